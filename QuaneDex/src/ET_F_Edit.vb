Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Command
Imports BrisaNex.BrisaNex
Imports System.Security.Cryptography
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Data

Imports ET_SysCfg
''' <summary>
''' ------------------------------------------------------------------------------------------------------------------
''' Clase Formulario de edición ET, derivada de ET_F_BaseClass, que implementa códgio de tratamiento
''' de datos para operaciones de lectura/escritura, cancelar las mismas, cierre seguro y similar.
''' </summary>
''' <remarks>
''' ------------------------------------------------------------------------------------------------------------------
''' </remarks>
Partial Public Class ET_F_Edit
    Inherits ET_F_BaseClass

#Region "Private Declarations"
    Public Event E_DataHasBeenSavedInParent()
    Public Event E_SetUp()
    Public Event E_LoadBeforeDBCreate()
    Public Event E_LoadAfterDBCreate()
    Private _IsNew As Boolean = False
    Dim _IsTopLevelForm As Boolean = True
    ''' <summary>
    ''' After load, slot 0 holds this form and child edit forms follow. Closed children are not
    ''' removed but overwritten with this form, so the array never shrinks and code that walks it
    ''' skips entries whose Name equals this form's Name.
    ''' </summary>
    Public _ChildForms As Object()
    Dim _DBParentForm As ET_F_Edit = Nothing
    ''' <summary>
    ''' The Load handler exits at once when this is above zero, so its setup runs a single time per
    ''' instance.
    ''' </summary>
    Dim _LoadCounter As Integer = 0
    Private _ModalForm As Boolean = False
    ''' <summary>
    ''' Each entry names a table in P_ParentForm's dataset whose rows are copied into this form's
    ''' data on load, linked through that table's second column.
    ''' </summary>
    Private _DbChildTables As New List(Of ChildTable)
#End Region

#Region "Propiedades"
    <Category("ET"), Description("Indica si el formulario es modal o no (lanzado por DoForm o DoModalForm).")> _
    Public Property P_ModalForm As Boolean
        Get
            Return _ModalForm
        End Get
        Set(value As Boolean)
            _ModalForm = value
        End Set
    End Property

    <Category("ET"), Description("Si True, el formulario es de primer nivel. Si False, es un formulario hijo o de segundo nivel (subedición).")> _
    Public Property P_IsTopLevelForm As Boolean
        Get
            Return _IsTopLevelForm
        End Get
        Set(ByVal Value As Boolean)
            _IsTopLevelForm = Value
        End Set
    End Property

    ''' <summary>
    ''' After load, a top-level form points to itself here, so callers can go through P_DBParentForm
    ''' without checking the form level.
    ''' </summary>
    <Category("ET"), Description("En formulario hijos, contiene una referencia al formulario padre que contiene los cursores transaccionales de toda la familia.")> _
    Public Property P_DBParentForm As ET_F_Edit
        Get
            Return _DBParentForm
        End Get
        Set(ByVal Value As ET_F_Edit)
            _DBParentForm = Value
        End Set
    End Property


    <Category("ET"), Description("Indica si es un registro nuevo (True) o existente (False).")> _
    Public Property P_IsNew As Boolean
        Get
            Return _IsNew
        End Get
        Set(ByVal Value As Boolean)
            _IsNew = Value
        End Set
    End Property

    <Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), _
     Category("ET"), Description("Contiene una lista de tablas hijas que se deberán copiar desde el formulario padre (fundamentalemte tablas relacionadas a mas de 2 niveles)")> _
    Public Property P_DbChildTables As List(Of ChildTable)
        Get
            Return _DbChildTables
        End Get
        Set(ByVal Value As List(Of ChildTable))
            _DbChildTables = Value
        End Set
    End Property
#End Region


#Region "Form 'cancelar' button management"

    Private Sub bt_Cancel_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub
#End Region

#Region "Double click para mostrar datos de auditoria en formularios"
    'DOBLE CLICK PARA MOSTRAR DATOS DE AUDITORIA
    Private Sub ET_F_Edit_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Me.MouseDoubleClick
        ' Without a table name or with a record id of 0 there is nothing to show.
        If Me.P_DbTable Is Nothing OrElse String.IsNullOrEmpty(Me.P_DbTable.TrimEnd) OrElse Me.P_DBId = 0 Then Exit Sub
        ' No se produce comprobación de que debe o no tener auditoria (no existe criterio)
        Dim oTable As DataTable = CType(Me.P_Data, DataSet).Tables(Me.P_DbTable.TrimEnd)
        ' The first column is taken as the key, so the filter reads e.g. "cli_id = 42".
        Dim oRows() As DataRow = oTable.Select(oTable.Columns(0).ColumnName & " = " & Me.P_DBId)

        ' Audit columns share the key's four-character prefix ending in "_". For a key "cli_id"
        ' the code looks for cli_dat_cr, cli_syu_cr, cli_dat_mo, cli_syu_mo, cli_dat_ce and
        ' cli_syu_ce, and each line is added only when its column exists.
        If oRows.Length = 1 AndAlso oTable.Columns(0).ColumnName.Length > 5 Then
            Dim r_nPrefix As String = oTable.Columns(0).ColumnName.Substring(0, 4)
            If r_nPrefix.EndsWith("_") Then
                Dim c_Date_Cr, c_Usr_Cr, c_Date_Mo, c_usr_Mo, c_Date_Ce, c_usr_Ce As String
                Dim c_TableUsu, c_nAcNombre As String
                ' Se determina qué tablas contienen la información de los usuarios
                If Me.P_Data.P_DDBBType = BrisaNex.BrisaNex.ET_DDDBBType.ETSQLDatabase Then
                    c_TableUsu = "Sys_User"
                    c_nAcNombre = "syu_name"
                Else
                    c_TableUsu = "Sys_Us"
                    c_nAcNombre = "syu_name"
                End If
                Dim c_Msg As String = String.Empty
                c_Date_Cr = r_nPrefix & "dat_cr"
                If oTable.Columns.IndexOf(c_Date_Cr) > -1 Then
                    c_Msg += "Fª creación: " & CDate(oRows(0).Item(c_Date_Cr)).ToString & Environment.NewLine
                End If
                c_Usr_Cr = r_nPrefix & "syu_cr"
                ' A user id of 0 means no user was recorded, so no lookup is made.
                If oTable.Columns.IndexOf(c_Usr_Cr) > -1 AndAlso CInt(oRows(0).Item(c_Usr_Cr)) <> 0 Then
                    Dim oVals As List(Of Object) = Me.P_Data.M_DBSQLExecReader("select " & c_nAcNombre & " from " & c_TableUsu & " where syu_id = " & CInt(oRows(0).Item(c_Usr_Cr)), Nothing)
                    c_Msg += "Usuario creación: " & CStr(oVals(0)).TrimEnd.ToString & Environment.NewLine
                    oVals = Nothing
                End If
                c_Date_Mo = r_nPrefix & "dat_mo"
                If oTable.Columns.IndexOf(c_Date_Mo) > -1 Then
                    c_Msg += "Fª últ. modificacion: " & CDate(oRows(0).Item(c_Date_Mo)).ToString & Environment.NewLine
                End If
                c_usr_Mo = r_nPrefix & "syu_mo"
                If oTable.Columns.IndexOf(c_usr_Mo) > -1 AndAlso CInt(oRows(0).Item(c_usr_Mo)) <> 0 Then
                    Dim oVals As List(Of Object) = Me.P_Data.M_DBSQLExecReader("select " & c_nAcNombre & " from " & c_TableUsu & " where syu_id = " & CInt(oRows(0).Item(c_usr_Mo)), Nothing)
                    c_Msg += "Usuario últ. modificación: " & CStr(oVals(0)).TrimEnd.ToString & Environment.NewLine
                    oVals = Nothing
                End If
                c_Date_Ce = r_nPrefix & "dat_ce"
                If oTable.Columns.IndexOf(c_Date_Ce) > -1 Then
                    ' 1900-01-01 is the empty-date value (also the DateTime default of
                    ' _GetDefaultValue), so a record never closed shows no closing date.
                    If Not CDate(oRows(0).Item(c_Date_Ce)).Equals(New System.DateTime(1900, 1, 1, 0, 0, 0)) Then
                        c_Msg += "Fª cierre: " & CDate(oRows(0).Item(c_Date_Ce)).ToString & Environment.NewLine
                    End If
                End If
                c_usr_Ce = r_nPrefix & "syu_ce"
                If oTable.Columns.IndexOf(c_usr_Ce) > -1 AndAlso CInt(oRows(0).Item(c_usr_Ce)) <> 0 Then
                    Dim oVals As List(Of Object) = Me.P_Data.M_DBSQLExecReader("select " & c_nAcNombre & " from " & c_TableUsu & " where syu_id = " & CInt(oRows(0).Item(c_usr_Ce)), Nothing)
                    c_Msg += "Usuario cierre: " & CStr(oVals(0)).TrimEnd.ToString & Environment.NewLine
                    oVals = Nothing
                End If
                ' Shown only when at least one audit column was found.
                If Not String.IsNullOrEmpty(c_Msg) Then
                    MessageBox.Show(c_Msg, Me.P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
        oTable = Nothing
    End Sub

    Private Sub ET_F_Edit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' While P_OkToClose is False no close goes through. Otherwise M_OkToClose may still
        ' refuse, and M_FormClosed detaches from the parent only once the close goes ahead.
        If Not Me.P_OkToClose Then
            e.Cancel = True
        Else
            e.Cancel = Not Me.M_OkToClose()
            If Not e.Cancel Then Me.M_FormClosed()
        End If
    End Sub

#End Region


#Region "Form load and unload"
    Public Overrides Sub M_LoadForm()
        ' Blocks a child form when the active MDI child is exactly of type ET_F_Edit; the type
        ' test is exact, so derived form classes do not match. P_OkToLoad False stops the base
        ' load.
        If Not Me.P_IsTopLevelForm AndAlso Not (MdiParent Is Nothing OrElse MdiParent.ActiveMdiChild Is Nothing) AndAlso GetType(ET_F_Edit) Is MdiParent.ActiveMdiChild.GetType Then
            MessageBox.Show("Error de sistema. No se encuentra activa la ventana padre. Por favor, active correctamente la ventana antes de abrir la ventana hija", Me.P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.P_OkToLoad = False
            Exit Sub
        End If
        MyBase.M_LoadForm()
    End Sub

    Friend Overrides Sub ET_F_BaseClass_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me._LoadCounter > 0 Then
            Exit Sub
        End If
        Me.P_WndActiveState = 0 ' Por defecto no permitirá el maximizar o minimizar la ventana
        _LoadCounter += 1

        ' Inicializaciones
        Me._IsLoading = True
        ' Determinación de p_usrconfiguration
        If Not Me.P_App Is Nothing AndAlso Not Me.P_App.P_App_UsrCfg Is Nothing Then
            Me.P_UsrCgf = Me.P_App.P_App_UsrCfg
        Else
            If Not Me.P_Data Is Nothing Then
                Me.P_UsrCgf = New ET_SysCfg.ET_UsrCfg(Me.P_Data)
            Else
                Me.P_UsrCgf = New ET_SysCfg.ET_UsrCfg
            End If
        End If

        '02-Color Backgound Styles 
        Me.BackColor = Me.P_UsrCgf.P_ColorBCFrm

        ' The exit comes after P_UsrCgf and BackColor are set, so in the designer the colour is
        ' applied but no data are loaded.
        If Me.DesignMode Then Exit Sub

        ' Handlers of this event run before any data table exists for this form.
        RaiseEvent E_LoadBeforeDBCreate()

        ' Hacemos que el cursos se convierta en un reloj durante el proceso de carga
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' Inicio con C1, registramos el container para automatizar cultura de los controles
        ' y otras tareas de inicio común
        ET_F_BaseClass.M_ContainerRegister(Me)

        ' inicio de control de idioma
        Me.M_SetLanguage()

        ' Saved before the record id is appended to Name.
        Me._InitialCaption = Me.Text

        ' A partir de la definición del nombre de tabla que se ha pasado en la propiedad P_DBTable
        '   realizaremos todas las inicializaciones de Base de datos, tabla de cursor, etc
        Dim lnDBTable As String = Me.P_DbTable.ToUpper.Trim

        ' Si no se ha pasado el nombre de tabla, muestra mensaje de error
        '-------------------------------------------------------------------
        If String.IsNullOrEmpty(lnDBTable) Then
            Me.Cursor = System.Windows.Forms.Cursors.Default
            QuaneDexMsg.M_WinFormsMsg(55, "", "")
            Exit Sub
        End If

        ' Se crea el array de formularios hijos en cascada. Se define el primero
        '   que corresponde a la asignación de p_dbtable
        '-------------------------------------------------------------------
        ReDim Preserve Me._ChildForms(0)
        ' Load starts the array with this form alone; children add themselves later through
        ' M_RegisterChildForm on this form.
        Me._ChildForms(0) = Me

        ' se monta la cascada de relación entre los formularios
        If Me.P_IsTopLevelForm Then
            Me.P_DBParentForm = Me
        Else
            ' Without an explicit parent, the MDI child that was active when this form was opened
            ' (P_ParentForm; Mono already makes the new form the active child during Load) becomes
            ' the parent and must be an ET_F_Edit for CType to succeed. Registering lets the
            ' parent's close check find this form.
            If Me.P_DBParentForm Is Nothing Then Me.P_DBParentForm = CType(If(Me.P_ParentForm, Me.MdiParent.ActiveMdiChild), ET_F_Edit)
            Me.P_DBParentForm.M_RegisterChildForm(Me)
        End If

        ' Se determina si se trata de un registro nuevo o antiguo
        '-------------------------------------------------------------------
        If Me.P_DBId <> 0 Then
            ' Un valor == 0 es nuevo, existente != 0

            '----- EXISTENTE
            Me.P_IsNew = False

            '      c) Creación de cursor y configuración de tablas
            '      d) Append y lectura de fila de cursor
            '      e) Actualización de datos de pantall con el cursor
            If Me.P_IsTopLevelForm Then
                ' Only top-level forms read the record from the database.
                M_DBCreate(lnDBTable, Me.P_DBId)
            Else
                Dim lDtTemp As DataTable = CType(Me.P_DBParentForm.P_Data, DataSet).Tables(lnDBTable)
                ' A child copies its row from the parent's table of the same name, so it sees the
                ' parent's unsaved edits. The parent table must hold a row whose first column
                ' equals P_DBId, or indexing (0) fails.
                M_DBCreate(lnDBTable).ImportRow(lDtTemp.Select(lDtTemp.Columns(0).ColumnName & " = " & Me.P_DBId)(0))
                lDtTemp = Nothing
            End If
        Else
            '----- NUEVO
            Me.P_IsNew = True
            M_DBCreate(lnDBTable)
            Dim ldr As DataRow = Me.M_DBAppend(lnDBTable, True)
            ' The new id comes from column 0 of the appended row; for a child, column 1 receives
            ' the parent's id, so child tables keep the parent key second. The id is then appended
            ' to Name, which M_UnloadChildForm and M_OkToClose use to tell forms apart.
            Me.P_DBId = CInt(ldr(0))
            If Not Me.P_IsTopLevelForm Then ldr(1) = Me.P_DBParentForm.P_DBId
            ldr = Nothing
        End If
        ' Cambiamos el nombre del form, y le añadimos el ID del registro actual para disponer de una
        ' referencia en la lista de formularios activos y poder hacer el "seguimiento" del mismo
        Me.Name &= Me.P_DBId.ToString.Trim

        ' No row means the record was not found; P_OkToActivate False keeps the window from being
        ' activated and the remaining setup is skipped.
        If CType(Me.P_Data, DataSet).Tables(lnDBTable).Rows.Count = 0 Then
            Me.Cursor = System.Windows.Forms.Cursors.Default
            QuaneDexMsg.M_WinFormsMsg(1, "", "")
            Me.P_OkToActivate = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        Else
            ' Se copia información de tablas hija (normalmente de mas de 2 niveles) si se ha definido añadirlas a la caja P_DbChildTables
            If Me.P_DbChildTables.Count > 0 Then
                For Each oPar As ChildTable In Me.P_DbChildTables
                    ' Reads from P_ParentForm, not P_DBParentForm, passing the table's second
                    ' column as link column and this record's id.
                    Me.P_Data.M_DBCopyChildTable(CType(Me.P_ParentForm.P_Data, DataSet).Tables(oPar.TableName), CType(Me.P_ParentForm.P_Data, DataSet).Tables(oPar.TableName).Columns(1).ColumnName, Me.P_DBId)
                Next
            End If

            ' Hook order: E_LoadAfterDBCreate sees the record and copied child tables, M_StartForm
            ' runs next, E_SetUp fires last.
            RaiseEvent E_LoadAfterDBCreate()

            ' Inicio de formulario (ET_LoadForm) en base de código del desarrollador
            Me.M_StartForm()

            RaiseEvent E_SetUp()
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Me._IsLoading = False
        End If

    End Sub

    Private Sub M_FormClosed()
        If Not Me.P_IsTopLevelForm AndAlso Not Me.P_DBParentForm Is Nothing Then
            Me.P_DBParentForm.M_UnloadChildForm(Me.Name)
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the form may close. Children with pending changes block it; unchanged
    ''' children are closed here, which detaches them through their own M_FormClosed. Then the user
    ''' is asked about this form's own changes.
    ''' </summary>
    Private Function M_OkToClose() As Boolean
        If Not Me._ChildForms Is Nothing AndAlso Me._ChildForms.Length > 1 Then
            'Existen formularios hijos, si tuviera que haber mas de dos niveles, habría un for que recorrería
            '   todos los niveles
            Dim lColName As New List(Of ET_F_Edit)
            For Each oForm As ET_F_Edit In Me._ChildForms
                ' Skips slot 0 and freed slots, which hold this form.
                If Not oForm.Name = Me.Name Then
                    ' Se determina si el formulario hijo es actualizable, si el cursor de hijo tiene cambios (ha sido actualizado)
                    If oForm.P_Updated Then
                        'Si el cursor ha sido modificado, el formulario no puede ser cerrado
                        lColName.Add(oForm)
                    Else
                        ' El formulario hijo no puede tener cambios de cursor, además no puede haber nada en el 'portapapeles'
                        oForm.Close()
                    End If
                End If
            Next
            ' A Yes answer brings every blocked child to the front; either way the close is
            ' refused.
            If lColName.Count > 0 Then
                'Existe algún formulario que no puede ser cerrado. Se le muestra al usuario la lista
                If QuaneDexMsg.M_WinFormsMsg(2, "", "") = Windows.Forms.DialogResult.Yes Then
                    ' Se activan todos
                    For Each ofrm As Form In lColName
                        ofrm.Activate()
                    Next
                End If
                Return False
            End If
        End If


        ' Final de validaciones en formulario hijo
        '----------------------------------------------------------
        ' Preguntamos si se quieren salvar los datos.
        '   - Si el formulario es el padre, salvamos los datos de éste
        '   - Si el formulario es hijo, salvamos rn P_Data los datos del hijo antes de actualiar el padre
        '----------------------------------------------------------
        Dim lResult As DialogResult
        If Me.P_Updated Then
            lResult = QuaneDexMsg.M_WinFormsMsg(3, "", "")
            Select Case lResult
                Case Windows.Forms.DialogResult.Yes ' salvar
                    ' Saves with lRetainWindow True because the window is already closing; a
                    ' failed save keeps it open.
                    If Me.M_DBSave(True) Then
                        Return True
                    Else
                        Return False
                    End If
                Case Windows.Forms.DialogResult.Cancel
                    Return False
                Case Windows.Forms.DialogResult.No
                    Return True
            End Select
        End If
        ' Also reached by any dialog answer other than Yes, No or Cancel.
        Return True ' No habia cambios
    End Function


    ''' <summary>
    ''' Without changes it only closes the window unless lRetainWindow is set. A top-level form
    ''' saves through the base class; a child writes nothing to the database but copies its rows
    ''' into the parent's dataset and marks the parent updated, so the parent's save stores them.
    ''' </summary>
    Public Overloads Function M_DBSave(Optional ByVal lRetainWindow As Boolean = False) As Boolean
        If Not Me.P_Updated Then
            ' y se cierra la ventana
            If Not lRetainWindow Then
                ' M_FormClosed runs again from FormClosing during Close; the second call finds no
                ' slot, since the first replaced it with the parent.
                Me.M_FormClosed()
                Me.Close()
            End If
            Return True
        Else
            ' Si hija, salvamos el cursos hijo y actualizamos los cambios en el padre
            If Me.P_IsTopLevelForm Then
                Dim lOk As Boolean = MyBase.M_DBSave(lRetainWindow)
                ' P_IsNew is cleared only when the save succeeded.
                If lOk Then Me.P_IsNew = False
                Return lOk
            Else
                'Recuperamos los valores del cursor hija y se actualizan en el cursor padre. A partir de this, MustSave debe hacerse desde
                ' el formulario padre para cada hijo que tenga updates pendientes
                '------------------------------------------------------------------------------------
                If Not Me.M_CheckNoSaveIfEmpty Then Return False
                ' Se recupera la pk de la tabla hija
                Dim lNumReg As Integer
                For lNumTab As Integer = 0 To CType(Me.P_Data, DataSet).Tables.Count - 1
                    Dim lTabName As String = CType(Me.P_Data, DataSet).Tables(lNumTab).TableName
                    Dim lTabIdx As Integer = CType(Me.P_DBParentForm.P_Data, DataSet).Tables.IndexOf(lTabName)
                    ' Only tables that also exist in the parent's dataset and carry P_TableType
                    ' "T" are copied.
                    If lTabIdx >= 0 AndAlso TryCast(CType(Me.P_Data, DataSet).Tables(lNumTab).ExtendedProperties.Item("P_TableType"), String) = "T" Then
                        For lNumReg = 0 To CType(Me.P_Data, DataSet).Tables(lNumTab).Rows.Count - 1
                            Dim lRegId As Integer = CInt(CType(Me.P_Data, DataSet).Tables(lNumTab).Rows(lNumReg).Item(0))
                            ' Rows.Find needs a primary key on the parent table; missing rows are
                            ' added with just the id and filled below.
                            Dim lDtRow As DataRow = CType(Me.P_DBParentForm.P_Data, DataSet).Tables(lTabIdx).Rows.Find(lRegId)
                            If lDtRow Is Nothing Then
                                lDtRow = CType(Me.P_DBParentForm.P_Data, DataSet).Tables(lTabIdx).NewRow
                                lDtRow(0) = lRegId
                                CType(Me.P_DBParentForm.P_Data, DataSet).Tables(lTabIdx).Rows.Add(lDtRow)
                            End If

                            ' ItemArray copies by position, so child and parent tables must share
                            ' column order.
                            lDtRow.ItemArray = CType(Me.P_Data, DataSet).Tables(lNumTab).Rows(lNumReg).ItemArray
                        Next
                    End If
                Next

                ' Marcamos el formularioi padre como no "saneado"
                '  - Se vuelven a controlar los datos del formulario padre (Updated = True)
                '  - Se refrescan los datos y se muestran 
                '------------------------------------------------------------------------------
                Me.P_DBParentForm.P_Updated = True
                RaiseEvent E_DataHasBeenSavedInParent()
                ' Cleared before Close so the FormClosing check does not ask to save again.
                Me.P_Updated = False
                Me.P_IsNew = False
                If Not lRetainWindow Then Me.Close()
                Return True
            End If
        End If

    End Function

    ''' <summary>
    ''' Frees the named child's slot by putting this form there; slot 0 is never touched.
    ''' _ChildForms must already be set by Load.
    ''' </summary>
    Public Sub M_UnloadChildForm(ByVal cFormName As String)
        Dim lIdx As Integer
        Dim lLength As Integer = Me._ChildForms.Length
        If lLength = 0 Then
            Exit Sub
        End If

        For lIdx = 1 To lLength - 1
            If CType(Me._ChildForms(lIdx), Form).Name = cFormName Then
                Me._ChildForms(lIdx) = Me
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reuses the first freed slot (one holding this form, found by Name) or grows the array by
    ''' one. Example: [Me, A, Me] plus B gives [Me, A, B]; [Me, A] plus B gives [Me, A, B].
    ''' </summary>
    Public Sub M_RegisterChildForm(ByVal oForm As Object)
        Dim lBefore As Integer = Me._ChildForms.Length
        Dim lIdx As Integer
        Dim lnFound As Boolean = False
        lIdx = 1
        If lBefore > 1 Then
            For lIdx = 1 To lBefore - 1
                If CType(Me._ChildForms(lIdx), Form).Name = Me.Name Then
                    lnFound = True
                    Exit For
                End If
            Next
        End If
        If lnFound Then
            Me._ChildForms(lIdx) = oForm
        Else
            ReDim Preserve Me._ChildForms(lBefore)
            Me._ChildForms(lBefore) = oForm
        End If
    End Sub
#End Region

#Region "Validaciones de update pendientes y recursivas"

    'Valida si el formulario padre debe ser salvado o no en padres anidados
    Public Function M_MustSave() As Boolean
        'Saneo de la venta para obligar al salto si existe un control seleccionadod
        If Not Me.P_Updated Then
            ' Moving focus forward and back makes the active control leave and validate before
            ' P_Updated is tested again.
            Me.SelectNextControl(Me.ActiveControl, True, False, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, False, True, True)
        End If

        If Me.P_Updated Then
            ' Any answer but Yes leaves the result at its default, False.
            If QuaneDexMsg.M_WinFormsMsg(3, "", "") = Windows.Forms.DialogResult.Yes Then ' salvar
                M_MustSave = Me.M_DBSave(True)
            End If
        Else
            M_MustSave = True
        End If
    End Function

#End Region

#Region "ChildTable definition"
    <Serializable(), System.Runtime.InteropServices.ComVisible(True), AttributeUsage(AttributeTargets.Class Or AttributeTargets.Enum Or AttributeTargets.Struct Or AttributeTargets.Delegate, Inherited:=False)>
    Public Class ChildTable
        ''' <summary>
        ''' Fija o recupera el valor del P_TableName
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property TableName() As String
            Get
                Return _TableName
            End Get
            Set(ByVal value As String)
                _TableName = value
            End Set
        End Property
        Private _TableName As String
        ''' <summary>
        ''' Lets a ChildTable show its table name in lists and the designer.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Me.TableName
        End Function
    End Class
#End Region

End Class
