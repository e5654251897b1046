' A Windows Forms base form that the program's data-entry forms inherit, holding the per-form
' state they share: the data object, the user configuration, call parameters, a dirty flag and a
' security rule. It raises events at fixed points of the form's life: before data creation, on
' setup, load, activation, the save check, save, print and close. Derived forms react to these
' events instead of handling the Windows Forms events directly. On Load the form picks its
' configuration and data object, registers every control exposing M_InitializeControl into
' _Controls, applies language texts and initializes those controls. M_LoadForm then applies
' security, checks the database version and raises E_Load. Its data methods delegate to P_Data,
' and the ones that change rows also set P_Updated; M_DBSave and M_MustSave rely on that flag.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports ET_SysCfg

Partial Public Class ET_F_BaseClass
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
#Region " Separator "

    '
    '   DESARROLLO : METODOS PUBLICOS PROPIOS DE LA CLASE
    '
#End Region

#Region " Events "
    Public Event E_SetUp()
    Public Event E_WndActivated(ByVal nWindowState As Integer)
    Public Event E_WndDeactivated()
    Public Event E_OkToSave()
    Public Event E_DataHasBeenSaved()
    Public Event E_Print()
    Public Event E_FormClosing()
    Public Event E_FormClosed()
    Public Event E_Load()
    Public Event E_LoadBeforeDBCreate()

#End Region

#Region " Declaraciones"

    ''' <summary>
    ''' Object that every M_DB* wrapper delegates to; if nothing was assigned before Load, Load
    ''' takes it from P_App.P_App_Data.
    ''' </summary>
    Private _Data As BrisaNex.BrisaNex
    Private _UsrCfg As ET_SysCfg.ET_UsrCfg
    Private _DBId As Integer
    Private _SecurityId As Integer
    Private _WndActiveState As Integer
    Private _LanguageId As Integer
    ''' <summary>
    ''' A VB bound of 10 gives 11 slots, indices 0 to 10, all Nothing until filled; the P_Parameters
    ''' setter replaces the whole array.
    ''' </summary>
    Private _Parameters(10) As String
    Private _OkToSave As String
    ''' <summary>
    ''' Dirty flag: row-changing wrappers set it, a successful M_DBSave clears it, and M_DBSave and
    ''' M_MustSave decide from it whether a save is needed.
    ''' </summary>
    Private _Updated As Boolean
    Private _OkToClose As Boolean
    Private _OkToLoad As Boolean
    Private _StopSave As Boolean
    Private _OkToPrint As Boolean = False
    Private _TmpTable As DataTable
    Private _ReturnValue As String = String.Empty
    ''' <summary>
    ''' Both arrays start with one Nothing slot at index 0; _RegisterMyselfInParentForm appends
    ''' after it, so every loop over these arrays has to skip Nothing entries.
    ''' </summary>
    Public _Controls(0), _GrdsToRefresh(0) As Object
    ''' <summary>
    ''' Caption captured in Load after M_SetLanguage, so it holds the translated text rather than
    ''' the designer text.
    ''' </summary>
    Public _InitialCaption As String

#Region " Flag de activación de ventanas "
    Private _OkToActivate As Boolean = True
    ' The window whose Activated ran last (see M_Activate).
    Private Shared _LastActivated As ET_F_BaseClass
#End Region

#Region " Botones "
    ''' <summary>
    ''' Typed as Object so a button can be an ET_C_Button, a ToolStripButton or a Button; KeyDown
    ''' tells them apart.
    ''' </summary>
    Private _ButtonF1 As Object
    Private _ButtonF2 As Object
    Private _ButtonF3 As Object
    Private _ButtonF4 As Object
    Private _ButtonF5 As Object
    Private _ButtonF6 As Object
    Private _ButtonF7 As Object
    Private _ButtonF8 As Object
    Private _ButtonF9 As Object
    Private _ButtonF10 As Object
#End Region

#End Region

    <Description("Indica si se debe habilitar el botón de imprimir de la barra de herramientas desde este formulario"), Category("ET")> _
    Public Property P_OkToPrint() As Boolean
        Get
            Return _OkToPrint
        End Get
        Set(ByVal value As Boolean)
            _OkToPrint = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning P_ButtonF1 through P_ButtonF10 binds a function key to a button: KeyDown clicks
    ''' the bound button, and a key left unbound does nothing.
    ''' </summary>
    <Description("Contiene el objeto botón que responderá a la tecla F1"), Category("ET")> _
    Public Property P_ButtonF1() As Object
        Set(ByVal Value As Object)
            _ButtonF1 = Value
        End Set
        Get
            Return _ButtonF1
        End Get
    End Property

    <Description("Contiene el objeto botón que responderá a la tecla F2"), Category("ET")> _
    Public Property P_ButtonF2() As Object
        Set(ByVal Value As Object)
            _ButtonF2 = Value
        End Set
        Get
            Return _ButtonF2
        End Get
    End Property

    <Description("Contiene el objeto botón que responderá a la tecla F3"), Category("ET")> _
    Public Property P_ButtonF3() As Object
        Set(ByVal Value As Object)
            _ButtonF3 = Value
        End Set
        Get
            Return _ButtonF3
        End Get
    End Property

    <Description("Contiene el objeto botón que responderá a la tecla F4"), Category("ET")> _
    Public Property P_ButtonF4() As Object
        Set(ByVal Value As Object)
            _ButtonF4 = Value
        End Set
        Get
            Return _ButtonF4
        End Get
    End Property

    <Description("Contiene el objeto botón que responderá a la tecla F5"), Category("ET")> _
    Public Property P_ButtonF5() As Object
        Set(ByVal Value As Object)
            _ButtonF5 = Value
        End Set
        Get
            Return _ButtonF5
        End Get
    End Property

    <Description("Contiene el objeto botón que responderá a la tecla F6"), Category("ET")> _
    Public Property P_ButtonF6() As Object
        Set(ByVal Value As Object)
            _ButtonF6 = Value
        End Set
        Get
            Return _ButtonF6
        End Get
    End Property

    <Description("Contiene el objeto botón que responderá a la tecla F7"), Category("ET")> _
    Public Property P_ButtonF7() As Object
        Set(ByVal Value As Object)
            _ButtonF7 = Value
        End Set
        Get
            Return _ButtonF7
        End Get
    End Property

    <Description("Contiene el objeto botón que responderá a la tecla F8"), Category("ET")> _
    Public Property P_ButtonF8() As Object
        Set(ByVal Value As Object)
            _ButtonF8 = Value
        End Set
        Get
            Return _ButtonF8
        End Get
    End Property

    <Description("Contiene el objeto botón que responderá a la tecla F9"), Category("ET")> _
    Public Property P_ButtonF9() As Object
        Set(ByVal Value As Object)
            _ButtonF9 = Value
        End Set
        Get
            Return _ButtonF9
        End Get
    End Property

    <Description("Contiene el objeto botón que responderá a la tecla F10"), Category("ET")> _
    Public Property P_ButtonF10() As Object
        Set(ByVal Value As Object)
            _ButtonF10 = Value
        End Set
        Get
            Return _ButtonF10
        End Get
    End Property

    Public Function M_OkToSave() As String
        Return ("")
    End Function

    ''' <summary>
    ''' M_CheckNoSaveIfEmpty resets this to False before raising E_OkToSave; a handler that sets it
    ''' True stops the save with no dialog, unlike P_OkToSave.
    ''' </summary>
    <Description("Puesto a True, se detiene el proceso de guardado en la base de datos."), Category("ET")> _
    Public Property P_StopSave() As Boolean
        Get
            Return _StopSave
        End Get
        Set(ByVal value As Boolean)
            _StopSave = value
        End Set
    End Property

    ''' <summary>
    ''' M_LoadForm sets this True, then LoadSecurity or an E_Load handler may clear it, and the form
    ''' closes itself at the end.
    ''' </summary>
    <Description("Puesto a False, se detiene la creación del formulario."), Category("ET")> _
    Public Property P_OkToLoad() As Boolean
        Get
            Return _OkToLoad
        End Get
        Set(ByVal value As Boolean)
            _OkToLoad = value
        End Set
    End Property
    ''' <summary>
    ''' Filled in Load from the application, or created there; Load reads P_ColorBCFrm from it
    ''' immediately, so it is never Nothing after Load.
    ''' </summary>
    <Description("Referencia pública al objeto ET_UsrCfg del formulario"), Category("ET")> _
    Public Property P_UsrCgf() As ET_SysCfg.ET_UsrCfg
        Set(ByVal Value As ET_SysCfg.ET_UsrCfg)
            _UsrCfg = Value
        End Set
        Get
            Return _UsrCfg
        End Get
    End Property
    <Description("Referencia pública al objeto BrisaNex del formulario")> _
    Public Property P_Data() As BrisaNex.BrisaNex
        Set(ByVal Value As BrisaNex.BrisaNex)
            _Data = Value
        End Set
        Get
            Return _Data
        End Get
    End Property

    Public _ParentForm As ET_F_BaseClass

    <Description("En formularios hijos, contiene una referencia al formulario padre."), Category("ET")> _
    Public Property P_ParentForm() As ET_F_BaseClass
        Set(ByVal Value As ET_F_BaseClass)
            _ParentForm = Value
        End Set
        Get
            Return _ParentForm
        End Get
    End Property

    ''' <summary>
    ''' Starts as an empty string, so a parent reading it from a child that set nothing gets ""
    ''' rather than Nothing.
    ''' </summary>
    <Description("Se usa para retornar valores al formulario padre desde un formulario hijo."), Category("ET")> _
    Public Property P_ReturnValue() As String
        Set(ByVal Value As String)
            _ReturnValue = Value
        End Set
        Get
            Return (_ReturnValue)
        End Get
    End Property

    ''' <summary>
    ''' When False, Activated still records the form as _LastActivated but skips the counter, the
    ''' grid refresh and E_WndActivated; GotFocus still counts but raises nothing.
    ''' </summary>
    <Description("Si False, se impide la activación del formulario."), Category("ET")> _
    Public Property P_OkToActivate() As Boolean
        Set(ByVal Value As Boolean)
            _OkToActivate = Value
        End Set
        Get
            Return (_OkToActivate)
        End Get
    End Property

    ''' <summary>
    ''' FormClosing sets this True before raising E_FormClosing, so only a handler on that same
    ''' close can veto it.
    ''' </summary>
    <Description("Si False, se impide que se cierre el formulario."), Category("ET")> _
    Public Property P_OkToClose() As Boolean
        Set(ByVal Value As Boolean)
            _OkToClose = Value
        End Set
        Get
            Return (_OkToClose)
        End Get
    End Property

    <Description("Cadena para ser rellenada desde el evento E_OkToSave() con un texto explicativo de las condiciones que impiden el guardado. Si esta propiedad está vacía después de E_OkToSave(), el guardado se ejecuta. Si contiene algo el guardado se detiene y se presenta las explicaciones que contiene esta propiedad."), Category("ET")> _
    Public Property P_OkToSave() As String
        Set(ByVal Value As String)
            _OkToSave = Value
        End Set
        Get
            Return (_OkToSave)
        End Get
    End Property

    <Description("Referencia a una tabla temporal a usar en el formulario."), Category("ET")> _
    Public Property P_TmpTable() As DataTable
        Set(ByVal Value As DataTable)
            _TmpTable = Value
        End Set
        Get
            Return _TmpTable
        End Get
    End Property

    ''' <summary>
    ''' The default array has 11 slots, one more than this text says, because VB array bounds are
    ''' inclusive.
    ''' </summary>
    <Description("Array de 10 parámetros que recibe el formulario al inicializarse."), Category("ET")> _
    Public Property P_Parameters() As String()
        Set(ByVal Value As String())
            _Parameters = Value
        End Set
        Get
            Return (_Parameters)
        End Get
    End Property

    <Description("Si True, indica que ha habido alguna modificación en los datos presentados por el formulario."), Category("ET")> _
    Public Property P_Updated() As Boolean
        Set(ByVal Value As Boolean)
            _Updated = Value
        End Set
        Get
            Return (_Updated)
        End Get
    End Property

    ''' <summary>
    ''' Load resets it to 0. GotFocus adds one on every focus, and Activated adds one when
    ''' P_OkToActivate is True, so it counts those events, not distinct activations.
    ''' </summary>
    <Description("Contador de las veces que se ha activado un formulario. La primera vez es 1."), Category("ET")> _
    Public Property P_WndActiveState() As Integer
        Set(ByVal Value As Integer)
            _WndActiveState = Value
        End Set
        Get
            Return (_WndActiveState)
        End Get
    End Property

    ''' <summary>
    ''' Load appends it to the form's Name, and after a save M_DBSave passes it to EditControl's
    ''' M_SetValue; it must be set before Load for the name to include it.
    ''' </summary>
    <Description("Contiene el valor de la clave primaria del registro presentado por el formulario."), Category("ET")> _
    Public Property P_DBId() As Integer
        Set(ByVal Value As Integer)
            _DBId = Value
        End Set
        Get
            Return (_DBId)
        End Get
    End Property

    ''' <summary>
    ''' Zero means LoadSecurity applies no form-level read or write check.
    ''' </summary>
    <Description("Contiene el identificador de seguridad del formulario."), Category("ET")> _
    Public Property P_SecurityId() As Integer
        Set(ByVal Value As Integer)
            _SecurityId = Value
        End Set
        Get
            Return (_SecurityId)
        End Get
    End Property

    ''' <summary>
    ''' M_CheckVersion, LoadSecurity, FormClosed, M_Maximize and M_SetLanguage's caller chain read
    ''' this, and most do so without checking for Nothing, so it must be set before the form loads
    ''' or closes.
    ''' </summary>
    <Description("Contiene una referencia a la clase Aplicación (_WinMain)"), Category("ET")> _
    Public Property P_App() As ET_F_Main

    ''' <summary>
    ''' Governs both Escape closing in KeyDown and the extra class-style bit in CreateParams.
    ''' </summary>
    Public Property P_FormClosable() As Boolean = True

    ''' <summary>
    ''' True only inside Load's runtime block, from before E_LoadBeforeDBCreate until after E_SetUp,
    ''' so handlers can tell setup changes from user edits; it stays True if that block throws.
    ''' </summary>
    Protected Friend _IsLoading As Boolean
    Public ReadOnly Property P_IsLoading() As Boolean
        Get
            Return _IsLoading
        End Get
    End Property

    <Description("Contiene el nombre de la tabla de la base de datos representada por el formulario."), Category("ET")> _
    Public Property P_DbTable() As String = String.Empty

#Region " Lenguaje "
    ''' <summary>
    ''' Zero leaves the caption as designed; M_SetLanguage only replaces it for a nonzero id.
    ''' </summary>
    <Description("Indica el id del texto del lenguaje a utilizar para multilenguaje"), Category("ET")> _
    Public Property P_LanguageId() As Integer
        Set(ByVal Value As Integer)
            _LanguageId = Value
        End Set
        Get
            Return _LanguageId
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Set by LoadSecurity from the application's security object; stays Nothing when user control
    ''' is off or no rule exists for P_SecurityId.
    ''' </summary>
    Public Property P_SecurityRule() As ET_Security.ET_Security.SecurityRule
        Get
            Return _P_SecurityRule
        End Get
        Set(ByVal value As ET_Security.ET_Security.SecurityRule)
            _P_SecurityRule = value
        End Set
    End Property
    Dim _P_SecurityRule As ET_Security.ET_Security.SecurityRule

    ''' <summary>
    ''' Does nothing unless the application reports a version. Both strings are parsed with CLng, so
    ''' a non-numeric version throws, and the Catch shows it as an error box instead of stopping the
    ''' load.
    ''' </summary>
    Private Sub M_CheckVersion()

        Try
            If Not P_App.P_App_HasVersion Then Return
            Dim cVersionBBDD As String = _FrameWork.M_GetVersionBBDD(P_Data)
            ' Numeric comparison, so database "105" against application "104" warns, while equal
            ' or older database versions say nothing.
            If CLng(cVersionBBDD) > CLng(P_App.P_APP_Version()) Then
                MessageBox.Show(String.Format("Se ha detectado una nueva versión de la aplicación.{0}  Versión: {1}{2}Por favor, cierre y reinicie lo antes posible para tener la aplicación actualizada.", Environment.NewLine, cVersionBBDD.Trim, Environment.NewLine & Environment.NewLine), P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            MessageBox.Show(String.Format("Error al comprobar las versiones: {0}", ex.Message), "Error - " & P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Métodos de DBase traspasados al forms"

    '
    '   DESARROLLO : METODOS PUBLICOS PROPIOS DE LA CLASE
    '
#Region " M_DBBrowse()     "

    '----------------------------------------------------------------------------------------------------
    ' Procedimiento :       M_DBBrowse(cCursorName)
    ' Lanza una ventana con los datos del cursor que se indica como parámetro
    ' Parámetros :  cCursorName         - Nombre del cursor que se desea visualizar
    '----------------------------------------------------------------------------------------------------
    Public Sub M_DBBrowse(ByVal cCursorName As String)

        ' Looks the table up by name in P_Data.Tables, reports an unknown name through QuaneDexMsg
        ' and returns; otherwise shows it in a modal ET_F_Browse owned by this form.
        Dim nIndex As Integer
        Dim CliTable As DataTable

        cCursorName.ToUpper()
        nIndex = P_Data.Tables.IndexOf(cCursorName)
        If nIndex = -1 Then
            QuaneDexMsg.M_WinFormsMsg(15, cCursorName, "")
            Exit Sub
        End If

        CliTable = P_Data.Tables(nIndex)
        ' P_TmpTable holds the table only while the modal browse form is open and is reset to
        ' Nothing afterwards.
        P_TmpTable = CliTable
        Dim frmtmp As New ET_F_Browse
        frmtmp.Owner = Me
        frmtmp.P_Owner = Me
        frmtmp.ShowDialog()
        frmtmp.Close()
        frmtmp.Dispose()
        P_TmpTable = Nothing

    End Sub


#End Region

#Region " M_DBAppend() "
    '-------------------------------------------------------------------------------------------------------
    ' Funcion       :   M_DBAppend()
    ' Descripcion   :   Añadir un registro al final de un datatable y retornar una referencia de él
    '-------------------------------------------------------------------------------------------------------
    Function M_DBAppend(ByVal cCursorName As String, ByVal lValue As Boolean) As DataRow

        ' Returns the row created by P_Data; P_Updated is set only when a row actually came back,
        ' so a failed append leaves the form clean.
        Dim oDataRow As DataRow
        oDataRow = P_Data.M_DBAppend(cCursorName, lValue)
        If Not oDataRow Is Nothing Then P_Updated = True
        Return oDataRow

    End Function
    '-------------------------------------------------------------------------------------------------------
    ' Funcion       :   M_DBAppend()
    ' Descripcion   :   Añadir un registro al final de un datatable
    '-------------------------------------------------------------------------------------------------------
    Function M_DBAppend(ByVal cCursorName As String) As Integer
        ' The literal 1 is an Integer, so overload resolution picks the nRows overload below and
        ' appends exactly one row, returning the count.
        Return M_DBAppend(cCursorName, 1)
    End Function

    '-------------------------------------------------------------------------------------------------------
    ' Funcion       :   M_DBAppend()
    ' Descripcion   :   Añadir n registros al final de un datatable
    '-------------------------------------------------------------------------------------------------------
    Function M_DBAppend(ByVal cCursorName As String, ByVal nRows As Integer) As Integer

        ' Passes True as the third argument to P_Data; P_Updated is set only when at least one row
        ' was appended, so nRows = 0 leaves the flag alone.
        Dim nAppended As Integer
        nAppended = P_Data.M_DBAppend(cCursorName, nRows, _
                                                          True)
        If nAppended > 0 Then P_Updated = True
        Return nAppended

    End Function

#End Region

#Region " M_DBCreate() "
    '--------------------------------------------------------------------------------------------------------------
    'Funcion    :   M_DBCreate(cTable,cWhere) 
    'Descripcion:   Obtiene los datos de la tabla recibida como parametro segun el where que le enviamos
    '--------------------------------------------------------------------------------------------------------------
    Function M_DBCreate(ByVal cTable As String) As DataTable
        ' Read-only loaders: none of the M_DBCreate overloads touches P_Updated.
        Return P_Data.M_DBCreate(cTable)
    End Function
    Function M_DBCreate(ByVal cTable As String, ByVal nId As Integer) As DataTable
        Return P_Data.M_DBCreate(cTable, nId)

    End Function
    Function M_DBCreate(ByVal cTable As String, ByVal cWhere As String) As DataTable
        ' The typed Nothing selects P_Data's three-argument overload with no SQL parameters; an
        ' untyped Nothing could match more than one overload.
        Return P_Data.M_DBCreate(cTable, cWhere, CType(Nothing, SqlClient.SqlParameter()))
    End Function
#End Region

#Region " M_DBDelete() "
    Function M_DBDelete(ByVal cCursorName As String, ByVal nId As Integer) As Integer
        Dim nDeleted As Integer
        ' A positive count marks the form dirty; zero rows deleted leaves P_Updated unchanged.
        ' M_DBRecall below follows the same rule.
        nDeleted = P_Data.M_DBDelete(cCursorName, nId)
        If nDeleted > 0 Then P_Updated = True
        Return nDeleted
    End Function

    Function M_DBRecall(ByVal cCursorName As String, ByVal nId As Integer) As Integer

        Dim nReactivated As Integer

        nReactivated = P_Data.M_DBRecall(cCursorName, nId)

        If nReactivated > 0 Then P_Updated = True

        Return nReactivated

    End Function
#End Region

#Region " M_DBClose() "
    ''' <summary>
    ''' Defaults to "SQLRESULT", the same default cursor name as M_DBSQLExec and the M_ShowDataTable
    ''' prompt.
    ''' </summary>
    Function M_DBClose(Optional ByVal cCursorName As String = "SQLRESULT") As Boolean
        Return P_Data.M_DBClose(cCursorName)
    End Function
#End Region

#Region " M_DBGetId()    "

    Function M_DBGetId() As Integer
        Return P_Data.M_DBGetId(25, False)
    End Function
#End Region

#Region " M_SQLExec() "
    ''' <summary>
    ''' Pure pass-through; unlike the append, delete and recall wrappers, neither this nor
    ''' M_DBSQLWrite nor M_DBZap sets P_Updated, even when the SQL writes.
    ''' </summary>
    Function M_DBSQLExec(ByVal cSQL As String, _
                         Optional ByVal cCursorName As String = "SQLRESULT", _
                         Optional ByVal lAddControlFields As Boolean = False, _
                         Optional ByVal lAddToDataSet As Boolean = True, _
                         Optional ByVal a_parameters As SqlClient.SqlParameter() = Nothing) As DataTable
        Return P_Data.M_DBSQLExec(cSQL, cCursorName, lAddControlFields, lAddToDataSet, a_parameters)

    End Function

#End Region

#Region " M_SQLWrite() "

    Function M_DBSQLWrite(ByVal cSQL As String) As Boolean
        ' The SQL runs with no parameters.
        Return P_Data.M_DBSQLWrite(cSQL, Nothing)

    End Function

#End Region

#Region " M_DBReccount() "

    Function M_DBReccount(ByVal cCursorName As String, Optional ByVal cCondition As String = "") As Integer
        Return P_Data.M_DBReccount(cCursorName, cCondition)
    End Function

#End Region

#Region " M_DBGetRows() "

    Function M_DBGetRows(ByVal cCursorName As String, ByVal cCondition As String) As DataRow()
        Return P_Data.M_DBGetRows(cCursorName, cCondition)
    End Function
#End Region

#Region " M_DBMaxValue() "

    Public Function M_DBMaxValue(ByVal cTable As String, _
                                 ByVal cField As String, _
                                 Optional ByVal nInitialValue As Double = -999999999999999, _
                                 Optional ByVal nExcludeValue As Double = 0) As Double
        Return P_Data.M_DBMaxValue(cTable, cField, nInitialValue, nExcludeValue)
    End Function
#End Region

#Region " M_DBZap() "

    Function M_DBZap(ByVal cCursorName As String) As Boolean
        Return P_Data.M_DBZap(cCursorName)
    End Function
#End Region

#Region "M_DBSave"

    ''' <summary>
    ''' A clean form just closes, unless lRetainWindow is set, and reports True. A dirty form runs
    ''' M_CheckNoSaveIfEmpty and returns False if that blocks, leaving the window open. M_MustSave
    ''' calls this with True so the window stays open while the user is being asked.
    ''' </summary>
    Function M_DBSave(Optional ByVal lRetainWindow As Boolean = False) As Boolean

        If Not P_Updated Then
            If lRetainWindow = False Then Me.Close()
            Return True
        End If

        If Not M_CheckNoSaveIfEmpty() Then Return False

        ' Only after P_Data reports success is the flag cleared and E_DataHasBeenSaved raised, so
        ' handlers see a clean form.
        If P_Data.M_DBSave("") Then
            P_Updated = False
            RaiseEvent E_DataHasBeenSaved()
            ' When this form was opened from another control via M_EditControl, that control
            ' receives the saved record's P_DBId through a late-bound M_SetValue call, if it has
            ' one.
            If EditControl IsNot Nothing Then
                If HasMethod(EditControl, "M_SetValue") Then CallByName(EditControl, "M_SetValue", CallType.Method, P_DBId)
            End If
            If lRetainWindow = False Then Me.Close()
            Return True
        Else
            Return False
        End If

    End Function

#End Region

#End Region

#Region " Evento FormClosing"

    ' .NET Framework validates only the active control when the form closes (Validate(True)) and
    ' before a save (Validate). Mono leaves Validate undone and validates every control, hidden ones
    ' too, when the form closes; there both go through the active control, as M_MustSave does.
    Public Overrides Function ValidateChildren() As Boolean
        ' Type.GetType("Mono.Runtime") returns a type only under Mono, so on .NET Framework the
        ' base behaviour is kept unchanged.
        If Type.GetType("Mono.Runtime") Is Nothing Then Return MyBase.ValidateChildren()
        Return Validate()
    End Function

    Public Overloads Function Validate() As Boolean
        ' On Mono, moving focus forward and straight back makes the active control run its leave
        ' and validation handlers. The method then returns True whatever they decided; without an
        ' active control it falls back to the base method.
        If Type.GetType("Mono.Runtime") Is Nothing OrElse ActiveControl Is Nothing Then Return MyBase.Validate()
        SelectNextControl(ActiveControl, True, False, True, True)
        SelectNextControl(ActiveControl, False, False, True, True)
        Return True
    End Function

    Private Sub ET_F_BaseClass_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Reset on every close attempt so a veto from an earlier attempt does not carry over.
        P_OkToClose = True
        RaiseEvent E_FormClosing()
        e.Cancel = Not P_OkToClose

    End Sub
#End Region

#Region " Evento FormClosed "

    Private Sub ET_F_BaseClass_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Handlers run before the application is told, and the name passed is the per-record Name
        ' built in Load.
        RaiseEvent E_FormClosed()
        P_App.M_FormClosed(Me.Name)
        ' The MDI child that comes back to the front is activated, as on Windows.
        If Not MdiParent Is Nothing AndAlso TypeOf MdiParent.ActiveMdiChild Is ET_F_BaseClass Then CType(MdiParent.ActiveMdiChild, ET_F_BaseClass).M_Activate()

    End Sub

#End Region

#Region " Evento GotFocus "

    Private Sub ET_F_BaseClass_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus

        ' Counts every focus gain, even when P_OkToActivate suppresses the event.
        P_WndActiveState += 1
        If P_OkToActivate Then RaiseEvent E_WndActivated(P_WndActiveState)

    End Sub

#End Region

#Region " Evento LostFocus"

    Private Sub ET_F_BaseClass_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus

        ' Tied to LostFocus, not to Deactivate, so it also fires when the form itself loses
        ' keyboard focus within the application.
        RaiseEvent E_WndDeactivated()

    End Sub

#End Region

#Region " Evento Activated "

    Private Sub ET_F_BaseClass_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Dim nI As Integer

        ' Recorded before the P_OkToActivate check so M_Activate will not replay an activation
        ' that ran here but was suppressed.
        _LastActivated = Me
        If P_OkToActivate Then

            P_WndActiveState += 1

            ' Grids refresh on every activation. Entries are matched by exact type: ET_C_GridCmd
            ' gets M_GrdRefresh(Nothing), and anything else is cast to ET_C_Grid, so every entry
            ' must be one of those. The Nothing at index 0 is skipped.
            If Not _GrdsToRefresh Is Nothing Then
                For nI = 0 To _GrdsToRefresh.Length - 1
                    If Not _GrdsToRefresh(nI) Is Nothing Then
                        If _GrdsToRefresh(nI).GetType Is GetType(TormeLio.ET_C_GridCmd) Then
                            CType(_GrdsToRefresh(nI), TormeLio.ET_C_GridCmd).M_GrdRefresh(Nothing)
                        Else
                            CType(_GrdsToRefresh(nI), TormeLio.ET_C_Grid).M_GrdRefresh()
                        End If
                    End If
                Next nI
            End If

            RaiseEvent E_WndActivated(P_WndActiveState)

        End If

    End Sub

    ''' <summary>
    ''' Mono raises no Activated on the MDI child that comes back to the front when another closes
    ''' or when it is chosen from the window list: its Activated code runs here, once, unless it
    ''' was the last to run it.
    ''' </summary>
    Friend Sub M_Activate()
        ' Called from another child's FormClosed; the _LastActivated check keeps a window that is
        ' already current from refreshing its grids and raising E_WndActivated twice.
        If Not _LastActivated Is Me Then ET_F_BaseClass_Activated(Me, EventArgs.Empty)
    End Sub

#End Region

#Region " Evento KeyDown"

    ''' <summary>
    ''' Only the first matching branch runs. A function key is honoured only when its button is
    ''' assigned. Escape closes the form when P_FormClosable is True, which still goes through
    ''' FormClosing, so E_FormClosing can veto it.
    ''' </summary>
    Private Sub ET_F_BaseClass_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Dim oButton As Object = Nothing

        If e.KeyCode = System.Windows.Forms.Keys.F1 AndAlso Not IsNothing(P_ButtonF1) Then
            oButton = P_ButtonF1
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F2 AndAlso Not IsNothing(P_ButtonF2) Then
            oButton = P_ButtonF2
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F3 AndAlso Not IsNothing(P_ButtonF3) Then
            oButton = P_ButtonF3
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F4 AndAlso Not IsNothing(P_ButtonF4) Then
            oButton = P_ButtonF4
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F5 AndAlso Not IsNothing(P_ButtonF5) Then
            oButton = P_ButtonF5
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F6 AndAlso Not IsNothing(P_ButtonF6) Then
            oButton = P_ButtonF6
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F7 AndAlso Not IsNothing(P_ButtonF7) Then
            oButton = P_ButtonF7
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F8 AndAlso Not IsNothing(P_ButtonF8) Then
            oButton = P_ButtonF8
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F9 AndAlso Not IsNothing(P_ButtonF9) Then
            oButton = P_ButtonF9
        ElseIf e.KeyCode = System.Windows.Forms.Keys.F10 AndAlso Not IsNothing(P_ButtonF10) Then
            oButton = P_ButtonF10
        ElseIf e.KeyCode = System.Windows.Forms.Keys.Escape AndAlso P_FormClosable Then
            Me.Close()
        End If
        If Not IsNothing(oButton) Then
            ' Exact type checks pick the click method; any other object is cast to Button, so a
            ' bound object of another kind throws here.
            If oButton.GetType Is GetType(TormeLio.ET_C_Button) Then
                CType(oButton, TormeLio.ET_C_Button).PerformClick()
            ElseIf oButton.GetType Is GetType(ToolStripButton) Then
                CType(oButton, ToolStripButton).PerformClick()
            Else
                CType(oButton, Button).PerformClick()
            End If
        End If

    End Sub
#End Region

#Region " Evento Load "
    ''' <summary>
    ''' The configuration comes from the application if it has one, else a new ET_UsrCfg from
    ''' P_Data, else a default one. At this point P_Data is only what was assigned before Load,
    ''' because the fallback to the application's data comes below.
    ''' </summary>
    Friend Overridable Sub ET_F_BaseClass_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Not P_App Is Nothing AndAlso Not P_App.P_App_UsrCfg Is Nothing Then
            P_UsrCgf = P_App.P_App_UsrCfg
        Else
            If Not P_Data Is Nothing Then
                Dim _UsrCfg As New ET_UsrCfg(P_Data)
                P_UsrCgf = _UsrCfg
            Else
                P_UsrCgf = New ET_UsrCfg()
            End If
        End If
        ' Applied in design mode too, so the designer shows the configured background colour.
        Me.BackColor = P_UsrCgf.P_ColorBCFrm

        If Not DesignMode Then
            ' Incialización de variables privadas
            If _Data Is Nothing AndAlso Not P_App Is Nothing Then
                Me._Data = P_App.P_App_Data
            End If

            P_WndActiveState = 0
            _IsLoading = True
            ShowIcon = False
            Cursor = Cursors.WaitCursor
            If Me.WindowState = FormWindowState.Maximized Then
                WindowState = FormWindowState.Normal
                WindowState = FormWindowState.Maximized
            End If

            ' Se avisa al desarrollador para que pueda
            ' ejectuar información antes de la carga de datos
            ' en el DataSet, p.e. M_ContainerRegister()
            RaiseEvent E_LoadBeforeDBCreate()

            ' Runs after E_LoadBeforeDBCreate so controls created by its handlers are registered,
            ' and before M_StartForm, which initializes only what is in _Controls.
            ET_F_BaseClass.M_ContainerRegister(Me)

            'Multilenguaje
            M_SetLanguage()

            ' Taken after M_SetLanguage, so it holds the translated caption.
            _InitialCaption = Me.Text

            ' Makes each open record's form name distinct: a form named "frmClient" showing P_DBId
            ' 42 becomes "frmClient42", the name FormClosed passes to P_App.
            Me.Name = Me.Name + P_DBId.ToString.Trim

            ' Initializes the controls just registered; derived forms then finish their own setup
            ' in E_SetUp, with the controls ready.
            M_StartForm()

            RaiseEvent E_SetUp()

            ' Reached only if nothing above threw, so an exception leaves the wait cursor and
            ' _IsLoading = True.
            Cursor = Cursors.Default
            _IsLoading = False

        End If

    End Sub
#End Region

#Region " M_ContainerRegister() "
    '----------------------------------------------------------------------------------------------------
    '
    ' Descripción   :   Registro de controles de un objeto formulario
    '
    ' Modificación  :   Recorrido recursivo de los contenedores con los controles
    '----------------------------------------------------------------------------------------------------
    Shared Sub M_ContainerRegister(ByRef oForm As ET_F_BaseClass)


        ' Only the form's direct children are walked here; the recursive method descends from each
        ' one.
        For Each oControl As Control In oForm.Controls
            M_ContainerRegisterRecursive(oForm, oControl)
        Next oControl

    End Sub

    Shared Sub M_ContainerRegisterRecursive(ByRef oForm As ET_F_BaseClass, ByRef oControl As Control)
        ' A control exposing M_InitializeControl is registered before its children, so containers
        ' precede their contents in _Controls. An ET_C_EditBoxXml, matched by exact type, is
        ' registered but its inner controls are not walked.
        If HasMethod(oControl, "M_InitializeControl") Then _RegisterMyselfInParentForm(oForm, oControl)
        If oControl.Controls.Count > 0 AndAlso oControl.GetType IsNot GetType(TormeLio.ET_C_EditBoxXml) Then
            For Each oSubControl As Control In oControl.Controls
                ' Skips a child that equals its parent, which keeps the walk from revisiting the
                ' same control.
                If Not oControl.Equals(oSubControl) Then
                    ' Registro de controles
                    ET_F_BaseClass.M_ContainerRegisterRecursive(oForm, oSubControl)
                End If
            Next oSubControl
        End If
    End Sub

    Overloads Function M_HasMethod(ByVal objectToCheck As Object, ByVal methodName As String) As Boolean

        Return HasMethod(objectToCheck, methodName)

    End Function

    Overloads Shared Function HasMethod(ByVal objectToCheck As Object, ByVal methodName As String) As Boolean

        ' Matches any public method of that name, any overload, inherited or static, with a
        ' case-sensitive comparison; objectToCheck must not be Nothing, because GetType is called
        ' on it.
        Return (Array.FindIndex(objectToCheck.GetType().GetMethods(), Function(p) p.Name.Equals(methodName)) > -1)

    End Function

    Overloads Function M_HasProperty(ByVal objectToCheck As Object, ByVal propertyName As String) As Boolean

        Return HasProperty(objectToCheck, propertyName)

    End Function

    Overloads Shared Function HasProperty(ByVal objectToCheck As Object, ByVal propertyName As String) As Boolean

        ' Same check as HasMethod, against public property names.
        Return (Array.FindIndex(objectToCheck.GetType().GetProperties(), Function(p) p.Name.Equals(propertyName)) > -1)

    End Function

    ''' <summary>
    ''' Only SplitterPanel children are handled. A control with more than one child is walked
    ''' recursively, and one with at most one child is registered only if it has
    ''' M_InitializeControl, so a single-child container's child is never reached.
    ''' </summary>
    <Obsolete()> _
    Shared Sub _SplitcontainerRegister(ByVal oSplitContainer As SplitContainer, ByRef oForm As ET_F_BaseClass)

        Dim oPanel As Control

        For Each oPanel In oSplitContainer.Controls
            If oPanel.GetType Is GetType(SplitterPanel) Then
                For Each oControl As Control In oPanel.Controls
                    If oControl.Controls.Count > 1 Then
                        M_ContainerRegisterRecursive(oForm, oControl)
                    ElseIf HasMethod(oControl, "M_InitializeControl") Then
                        _RegisterMyselfInParentForm(oForm, oControl)
                    End If
                Next oControl
            End If
        Next oPanel

    End Sub

    ''' <summary>
    ''' Registers only the direct children of each tab page; it does not descend into nested
    ''' containers.
    ''' </summary>
    Shared Sub _C1DockingTabRegister(ByVal oC1DockingTab As C1.Win.C1Command.C1DockingTab, _
                              ByRef oForm As ET_F_BaseClass)

        Dim oPage As C1.Win.C1Command.C1DockingTabPage

        For Each oPage In oC1DockingTab.TabPages
            For Each oControl As Control In oPage.Controls
                If HasMethod(oControl, "M_InitializeControl") Then
                    _RegisterMyselfInParentForm(oForm, oControl)
                End If
            Next oControl
        Next oPage

    End Sub

    ''' <summary>
    ''' Registers only direct children of oParent, with no recursion.
    ''' </summary>
    Shared Sub _NativeControlRegister(ByVal oParent As Control, ByRef oForm As ET_F_BaseClass)

        For Each oChild As Control In oParent.Controls
            If HasMethod(oChild, "M_InitializeControl") Then
                _RegisterMyselfInParentForm(oForm, oChild)
            End If
        Next oChild

    End Sub

    ''' <summary>
    ''' Grows _Controls by one slot per call. The first control lands at index 1, behind the initial
    ''' Nothing, making the length 2; ReDim Preserve copies the array each time.
    ''' </summary>
    Private Shared Sub _RegisterMyselfInParentForm(ByVal oForm As ET_F_BaseClass, ByVal oControl As Control)

        With oForm
            Dim nLength As Integer = ._Controls.GetLength(0)
            ReDim Preserve ._Controls(nLength)
            ._Controls(nLength) = oControl
        End With

    End Sub

#End Region

#Region " GetDefaultValue() "

    Public Function M_GetDefaultValue(ByVal oType As Type) _
    As Object
        ' Delegates to ET_F_Functions; M_GetType below does the same.
        Return ET_F_Functions._GetDefaultValue(oType)
    End Function

#End Region

#Region " GetType() "

    Public Function M_GetType(ByVal oType As Type) As Integer

        Return ET_F_Functions._GetType(oType)

    End Function

#End Region

#Region " CreateParams "
    ''' <summary>
    ''' Windows Forms reads this when the window handle is created. With P_FormClosable False an
    ''' extra class-style bit is OR-ed in; otherwise the style is returned unchanged. A later change
    ''' to P_FormClosable matters only if the handle is recreated.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams

            If Not P_FormClosable Then
                cp.ClassStyle = cp.ClassStyle Or &H200
            Else
                cp.ClassStyle = cp.ClassStyle
            End If

            Return cp
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Not wired to any event in this class, so it runs only when something calls it. Security
    ''' decides first; the version check, E_Load and the automatic tab order run only if loading is
    ''' still allowed. An E_Load handler can clear P_OkToLoad too, which closes the form.
    ''' </summary>
    Public Overridable Sub M_LoadForm()
        P_OkToLoad = True

        LoadSecurity()

        If P_OkToLoad Then
            M_CheckVersion()
            RaiseEvent E_Load()
            ' Runs after E_Load so controls added by its handlers get a tab position as well.
            If P_AutoOrdenacionTabulacion Then M_OrdenarTabulacionAuto(Me)
        End If


        If Not P_OkToLoad Then Me.Close()
    End Sub

    Friend Sub LoadSecurity()
        ' Does nothing unless the application has user control and a security object. For example,
        ' a rule with read True and write False lets the load continue, disables every
        ' ET_C_BaseControl in the form and skips the per-control checks.
        If P_App.P_App_HasUserControl AndAlso Not P_App.P_App_Security Is Nothing Then
            P_SecurityRule = P_App.P_App_Security.M_GetRule(P_SecurityId)

            ' With a nonzero P_SecurityId, a missing rule or missing read access stops the load, and
            ' a missing rule or missing write access disables every matching control.
            If P_SecurityId <> 0 Then
                If P_SecurityRule Is Nothing Then
                    MessageBox.Show("La opción no está configurada." & Environment.NewLine & " Por favor, contacte con el administrador", P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    P_OkToLoad = False
                ElseIf Not P_SecurityRule.read Then
                    MessageBox.Show("No tiene acceso a la opción seleccionada", P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    P_OkToLoad = False
                End If
                If P_SecurityRule Is Nothing OrElse Not P_SecurityRule.write Then
                    DisableSubControls(Me)
                End If
            End If

            ' Runs when the rule is Nothing, so with P_SecurityId = 0 and no rule, per-control
            ' rules are still applied.
            If (P_SecurityRule Is Nothing OrElse P_SecurityRule.write) Then
                SecurityForControls(Me)
            End If
        End If
    End Sub

    Private Sub SecurityForControls(ByVal oCtrl As Control)
        ' Only controls whose direct base type is exactly ET_C_BaseControl are checked; deeper
        ' subclasses are skipped, though their children are still visited. A missing rule for a
        ' control leaves it enabled, unlike the form-level case.
        If oCtrl.GetType.BaseType.Equals(GetType(TormeLio.ET_C_BaseControl)) Then
            Dim baseControl As TormeLio.ET_C_BaseControl = oCtrl
            Dim securityRule As ET_Security.ET_Security.SecurityRule
            ' Se trabaja con el control que sea contenedor
            If baseControl.P_SecurityId <> 0 Then
                securityRule = P_App.P_App_Security.M_GetRule(baseControl.P_SecurityId)
                If Not securityRule Is Nothing AndAlso Not securityRule.read Then
                    ' A denied control gets its whole subtree disabled and is then itself marked
                    ' P_Enabled = False.
                    DisableSubControls(baseControl)
                    baseControl.P_Enabled = False
                End If
            End If
        End If

        For Each childControl As Control In oCtrl.Controls
            SecurityForControls(childControl)
        Next
    End Sub

    Private Sub DisableSubControls(ByVal oCtrl As Control)
        ' Se deshabilitan sólo los controles hijos del elemento que no tiene acceso para leer

        If oCtrl.GetType.BaseType.Equals(GetType(TormeLio.ET_C_BaseControl)) Then
            Dim baseControl As TormeLio.ET_C_BaseControl = oCtrl
            ' The control itself is disabled as well as everything below it, using the same exact
            ' base-type test as SecurityForControls.
            baseControl.M_DisableControl()

        End If
        For Each childControl As Control In oCtrl.Controls
            DisableSubControls(childControl)
        Next
    End Sub


    Public Sub M_Print()

        ' Printing is left entirely to E_Print handlers; nothing else happens here.
        RaiseEvent E_Print()

    End Sub

    ''' <summary>
    ''' Returns True only when no E_OkToSave handler set P_StopSave and neither the handlers'
    ''' P_OkToSave text nor any control reported a message. When messages exist they are shown
    ''' together in the modal ET_F_StopSave, and the result is False.
    ''' </summary>
    Public Function M_CheckNoSaveIfEmpty() As Boolean

        Dim cControlsMsg As String

        P_OkToSave = String.Empty
        P_StopSave = False

        RaiseEvent E_OkToSave()
        If P_StopSave Then Return False

        ' Collected even when a handler already objected, so the dialog lists form and control
        ' reasons together.
        cControlsMsg = M_CheckControlsEmpty()
        If Not String.IsNullOrEmpty(P_OkToSave) OrElse Not String.IsNullOrEmpty(cControlsMsg) Then
            Dim frmNoSave As New ET_F_StopSave
            frmNoSave.P_ParentForm = Me
            frmNoSave.txt_Form.Text = P_OkToSave
            frmNoSave.txt_Controls.Text = cControlsMsg
            frmNoSave.ShowDialog()
            frmNoSave.Close()
            frmNoSave.Dispose()
            Return False
        End If

        Return True
    End Function

    Public Function M_CheckControlsEmpty() As String

        Dim cMsg, cControlMsg As String
        Dim oControlType As Type
        cMsg = String.Empty

        ' Walks the registered controls that expose M_OkToSave. Buttons are skipped, ET_C_Rdo is
        ' called directly, and every other control is cast to ET_C_BaseControl. Each non-empty
        ' message is added with a line break, so "Name required" and "Date required" give two
        ' lines, each ending in a newline.
        For Each oControl As Control In _Controls
            If (Not oControl Is Nothing) AndAlso M_HasMethod(oControl, "M_OkToSave") Then
                cControlMsg = String.Empty
                oControlType = oControl.GetType
                If oControlType Is GetType(TormeLio.ET_C_Rdo) Then
                    cControlMsg = DirectCast(oControl, TormeLio.ET_C_Rdo).M_OkToSave()
                ElseIf oControlType Is GetType(TormeLio.ET_C_Button) Then
                    Continue For
                Else
                    cControlMsg = DirectCast(oControl, TormeLio.ET_C_BaseControl).M_OkToSave()
                End If
                If Not String.IsNullOrEmpty(cControlMsg) Then cMsg &= cControlMsg & Environment.NewLine
            End If
        Next

        Return cMsg

    End Function
    Public Sub M_StartForm()
        ' Only runtime initialization; in the designer the registered controls are left untouched.
        If DesignMode Then Return

        Dim oControlType As Type
        For Each oControl As Control In _Controls
            ' Skips the Nothing at index 0 and anything without M_InitializeControl, then
            ' dispatches by exact type, as M_CheckControlsEmpty does; other types must derive from
            ' ET_C_BaseControl.
            If oControl Is Nothing OrElse Not HasMethod(oControl, "M_InitializeControl") Then Continue For
            oControlType = oControl.GetType
            If oControlType Is GetType(TormeLio.ET_C_Rdo) Then
                CType(oControl, TormeLio.ET_C_Rdo).M_InitializeControl()
            ElseIf oControlType Is GetType(TormeLio.ET_C_Button) Then
                CType(oControl, TormeLio.ET_C_Button).M_InitializeControl()
            Else
                CType(oControl, TormeLio.ET_C_BaseControl).M_InitializeControl()
            End If

        Next

    End Sub

#Region "M_ControlChanged"

    ''' <summary>
    ''' Empty hook for derived forms to override; this class never calls it.
    ''' </summary>
    Public Overridable Sub M_ControlChange(ByVal oControl As Control, ByVal oValue As Object, Optional ByVal nFormat As Short = 0)

    End Sub

#End Region

#Region "Metodos Públicos de la ventana"

    Sub M_ShowDataTable()

        Dim cName As String
        ' InputBox returns an empty string on Cancel, so after the trim nothing is browsed; only
        ' trailing spaces are removed.
        cName = InputBox("Tabla", "Seleccione un nombre de datatable", "SQLRESULT")

        cName = cName.TrimEnd()
        If Not String.IsNullOrEmpty(cName) Then
            M_DBBrowse(cName)
        End If

    End Sub

    Sub M_Maximize()

        ' Fills the application's client area instead of using the Maximized state, and only for
        ' sizable forms: a 1024×768 client area gives a 1019×713 form at 0,0.
        If FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable Then
            Top = 0
            Left = 0
            Width = P_App.ClientSize.Width - 5
            Height = P_App.ClientSize.Height - 55
        End If

    End Sub

    Public Function M_MustSave() As Boolean

        Dim nReply As Integer

        ' Moving focus forward and back makes the active control commit its pending edit, which
        ' may set P_Updated; the check is then repeated.
        If Not P_Updated Then
            'Para saber si hay no estoy seguro si desactivar el control activo ya que se desactivara tambien el postfocouschanged
            SelectNextControl(Me.ActiveControl, True, False, True, True)
            SelectNextControl(Me.ActiveControl, False, False, True, True)
        End If

        If Not P_Updated Then Return (True)

        ' Asks through QuaneDexMsg whether to save. Yes saves with the window kept open and
        ' returns the save's result; any other reply falls through to End Function, which returns
        ' Boolean's default, False.
        nReply = QuaneDexMsg.M_WinFormsMsg(3, "", "")

        If nReply = Windows.Forms.DialogResult.Yes Then
            ' No deben coincidir los datos que hay en la pantalla con la base de datos.
            If M_DBSave(True) Then
                Return (True)
            Else
                Return (False)
            End If
        End If

    End Function
    '''''----------------------------------------------------------
    '''''Funcion para poner el texto desde el lenguaje
    ''----------------------------------------------------------
    Public Sub M_SetLanguage()
        ' Only the form's direct children are translated; controls inside containers are not
        ' visited. The Integer P_LanguageId is used as the condition, so any nonzero id counts as
        ' set.
        If Not P_App Is Nothing AndAlso P_App.P_Multilanguage Then
            If _LanguageId <> 0 Then
                Me.Text = P_App.M_GetLanguage(_LanguageId)
            End If
            For Each control As Control In Me.Controls
                Dim languageControl As TormeLio.ET_C_BaseControl = TryCast(control, TormeLio.ET_C_BaseControl)
                If Not languageControl Is Nothing AndAlso languageControl.P_LanguageId Then
                    languageControl.M_SetText(P_App.M_GetLanguage(languageControl.P_LanguageId))
                End If
            Next
        End If
    End Sub
#End Region

#Region "Funciones para ficha secundaria"
    ''' <summary>
    ''' Stores the control that opened this form, then lets handlers fill in its text. The stored
    ''' control is what M_DBSave later sends the new P_DBId to.
    ''' </summary>
    <Description("Metodo el control (DBTextBox o DBExtendedText) desde el que hemos abierto la ficha actual para crear o editar."), Category("ET")> _
    Public Sub M_EditControl(ByRef oControl As Control, ByVal cValue As String)
        EditControl = oControl
        RaiseEvent E_EditControlSetText(oControl, cValue)
    End Sub
    ' Control (DBTextBox o DBExtendedText) desde el que se llamó la ficha actualmente abierta.
    Protected Friend EditControl As Control

    ''' <summary>
    ''' Handlers receive the originating control ByRef together with the text it passed.
    ''' </summary>
    <Description("Evento que se desencadena al crear una nueva ficha desde un control (DBTextBox o DBExtendedText). Hay que implementarlo para indicar el texto el control principal"), Category("ET")> _
    Public Event E_EditControlSetText(ByRef oControl As Control, ByVal cValue As String)
#End Region

#Region "Funciones para la tabulación automática"
    ''' <summary>
    ''' Read only by M_LoadForm, after E_Load; setting it later has no effect until M_LoadForm runs
    ''' again.
    ''' </summary>
    <Category("ET"), _
    Description("Si está a 'True', ordenará automáticamente la tabulación de arriba a abajo y de izquierda a derecha en el 'Load' del formulario")> _
    Public Property P_AutoOrdenacionTabulacion() As Boolean
        Get
            Return _P_AutoOrdenacionTabulacion
        End Get
        Set(ByVal value As Boolean)
            _P_AutoOrdenacionTabulacion = value
        End Set
    End Property
    Private _P_AutoOrdenacionTabulacion As Boolean

    Sub M_OrdenarTabulacionAuto(ByVal myForm As Form)
        OrdenarTabulacionAutoRecursivo(myForm, 0)
    End Sub

    Private Sub OrdenarTabulacionAutoRecursivo(ByVal oControlContenedor As Control, ByVal Orden As Integer)
        Dim lista As New List(Of Control)
        For Each oControl As Control In oControlContenedor.Controls
            lista.Add(oControl)
        Next
        ' Siblings are ordered top to bottom and then left to right: controls at (10,5), (200,5)
        ' and (10,40) get 0, 1 and 2.
        For Each oControl In (From control1 In lista.ToArray Order By control1.Location.Y Ascending, control1.Location.X Ascending)
            ' Only containers with more than one child are renumbered inside; a container with a
            ' single child leaves that child's TabIndex as it was.
            If oControl.Controls.Count > 1 Then
                OrdenarTabulacionAutoRecursivo(oControl, Orden)
            End If
            ' Set on the control itself. A nested container's children are numbered from
            ' the same starting value, which is fine because TabIndex only orders siblings inside
            ' one container.
            oControl.TabIndex = Orden
            ' Orden is passed ByVal, so increments made inside a nested call do not shift the
            ' numbering of later siblings here.
            Orden += 1
        Next
    End Sub
#End Region

End Class
