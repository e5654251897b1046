Imports System.ComponentModel
Imports System.Windows.Forms
Imports QuaneDex
Imports ET_ClassCfg

''' <summary>
''' Lookup text box that turns typed text into the integer key of a database row. Text is
''' reformatted as it is typed, and on Validating it is queried against P_SourceTable. The result is
''' taken directly when one row matches or chosen in a picker dialog when several do, then committed
''' through M_ControlValidOk together with the row's display text. P_CurrentText keeps the last
''' committed text, so a failed, cancelled or vetoed lookup restores it and cancels the focus
''' change, and unchanged text skips the query. M_InitializeControl and M_SetValue work the other
''' way, loading the display text for a known key, and every database path casts the parent form to
''' ET_F_BaseClass.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(System.Windows.Forms.TextBox))>
Public Class ET_C_DBTextBox
    Inherits ET_C_BaseControl
#Region ""
    ''' <summary>
    ''' Values passed as the match mode to M_GetSqlTextFieldFilter when P_SourceExactSearch is True;
    ''' numbering starts at 1, so the 0 passed for the non-exact search is never one of these
    ''' members.
    ''' </summary>
    Public Enum SourceExactSearchMode As Byte
        Igual = 1
        Comienze
        Termine
        Contenga
    End Enum
#End Region

#Region "Propiedades"
    <Description("Formulario a ejecutar para abrir el elemento o crear un elemento nuevo."), Category("ET")>
    Public Property P_EditForm As String
        Get
            Return _EditForm
        End Get
        Set
            _EditForm = Value
        End Set
    End Property

    <Description("Nombre del ensamblado donde está el formulario a ejecutar para abrir el elemento o crear un elemento nuevo (P_EditForm). Dejar " &
                 "en blanco si es el actual."), Category("ET")>
    Public Property P_EditFormAssembly As String
        Get
            Return _EditFormAssembly
        End Get
        Set
            _EditFormAssembly = Value
        End Set
    End Property

    ''' <summary>
    ''' When False, Validating passes mode 0 to the filter builder and P_SourceExactSearchMode is
    ''' ignored; when True it passes P_SourceExactSearchMode instead.
    ''' </summary>
    <Description("Si True, se validará en la base de datos el texto exacto. Si False, se validará que comience por..."), Category("ET")>
    Public Property P_SourceExactSearch As Boolean
        Get
            Return _SourceExactSearch
        End Get
        Set
            _SourceExactSearch = Value
        End Set
    End Property

    <Description("Modo de busqueda especial que SOLO!!! se usará si se activa la propiedad P_SourceExactSearch. " &
                 "1 - Igual, 2 - Comienze, 3 - Termine, 4 - Contenga"), Category("ET"), DefaultValue(SourceExactSearchMode.Igual)>
    Public Property P_SourceExactSearchMode As SourceExactSearchMode
        Get
            Return _SourceExactSearchMode
        End Get
        Set
            _SourceExactSearchMode = Value
        End Set
    End Property

    <Description("Si True, se permite añadir elementos a la tabla de búsqueda."), Category("ET")>
    Public Property P_SourceOkToAdd As Boolean
        Get
            Return _SourceOkToAdd
        End Get
        Set
            _SourceOkToAdd = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds the rows of the last lookup. Validating replaces it with each query result, so column
    ''' 0 is the key and the display text is column 1, or column 2 when P_MultiSelect adds the
    ''' l_check column.
    ''' </summary>
    <Description(""), Category("ET")>
    Public Property P_FrmResultTable As DataTable
        Get
            Return _FrmResultTable
        End Get
        Set
            _FrmResultTable = Value
        End Set
    End Property

    <Description("Si True, se permitirá seleccionar más de un elemento de los que cumplen con el valor introducido " &
                 "en el control."), Category("ET")>
    Public Property P_MultiSelect As Boolean
        Get
            Return _MultiSelect
        End Get
        Set
            _MultiSelect = Value
        End Set
    End Property

    <Description("Indica si el control es de sólo lectura (True) o no (False)."), Category("ET")>
    Public Property P_Readonly As Boolean
        Get
            Return _Readonly
        End Get
        Set
            ' Mirrored onto the inner TextBox so typing is blocked at the TextBox itself, not only
            ' flagged on this control.
            _Readonly = Value
            TextBox.ReadOnly = Value
            ActualizaColores()
        End Set
    End Property

    ''' <summary>
    ''' Appended after " and " as raw SQL to the lookups in M_InitializeControl, M_SetValue and
    ''' Validating, so it must be a valid condition on the columns of P_SourceTable.
    ''' </summary>
    <Description("Filtro que se aplica tanto al inicializar el control como al seleccionar un valor."), Category("ET")>
    Public Property P_SourceFilter As String
        Get
            Return _SourceFilter
        End Get
        Set
            _SourceFilter = Value
        End Set
    End Property

    ''' <summary>
    ''' Only Validating appends this, so a key loaded through M_SetValue or M_InitializeControl can
    ''' show text for a row that this filter would reject if it were typed.
    ''' </summary>
    <Description("Filtro que se aplica unicamente al seleccionar un valor."), Category("ET")>
    Public Property P_SourceFilterActive As String
        Get
            Return _SourceFilterActive
        End Get
        Set
            _SourceFilterActive = Value
        End Set
    End Property

    Public Property P_TmpTable As DataTable
        Get
            Return _TmpTable
        End Get
        Set
            _TmpTable = Value
        End Set
    End Property

    ''' <summary>
    ''' Validating selects every non-empty entry after the key column. Element 0 is also the column
    ''' matched, sorted on and displayed, and the other lookups read only element 0, which
    ''' M_InitializeControl requires to be non-empty.
    ''' </summary>
    <Description("Array con la lista de campos a presentar de los registros que cumplen con el valor introducido " &
                 "en el control."), Category("ET")>
    Public Property P_SourceFields As String()
        Get
            Return _SourceFields
        End Get
        Set
            _SourceFields = Value
        End Set
    End Property

    <Description("Array con las cabeceras a usar en la lista de campos a presentar (P_SourceFields) de los registros que " &
                 "cumplen con el valor introducido en el control."), Category("ET")>
    Public Property P_SourceFieldHeaders As String()
        Get
            Return _SourceFieldHeaders
        End Get
        Set
            _SourceFieldHeaders = Value
        End Set
    End Property

    <Description("Array con las anchuras de los campos a presentar."), Category("ET")>
    Public Property P_GrdColumnWidths As Integer()
        Get
            Return _GrdColumnWidths
        End Get
        Set
            _GrdColumnWidths = Value
        End Set
    End Property

    ''' <summary>
    ''' Any non-zero value is passed to M_CleanValue in Validating after double spaces are removed;
    ''' 0 skips cleaning.
    ''' </summary>
    <Description("Si 1, se limpia el valor de todo lo que no sea letra o número. Si 2, se limpia de todo lo que no sea " &
                 "letra, número o espacio."), Category("ET")>
    Public Property P_CleanValue As Integer
        Get
            Return _CleanValue
        End Get
        Set
            _CleanValue = Value
        End Set
    End Property

#Region ""

    <Description("Formato a aplicar: 1-Mayúsculas, 2-Minúsculas, 3-PreparaProper, 5-Número con formato, 6-Subcuenta contable."), Category("ET")>
    Public Property P_Format As Short
        Get
            P_Format = _Format
        End Get
        Set
            ' Values outside 0 to 6 are ignored and keep the previous format; setting 7, for
            ' example, leaves _Format as it was. Only 5 right-aligns the text, and every other
            ' accepted value resets it to left.
            If Value >= 0 And Value < 7 Then
                _Format = Value
                If Value = 5 Then
                    Me.TextBox.TextAlign = HorizontalAlignment.Right
                Else
                    Me.TextBox.TextAlign = HorizontalAlignment.Left
                End If
            End If
        End Set
    End Property

    <Description("Número de decimales a aplicar cuando es numérico. Por defecto 2 decimales."), Category("ET")>
    Public Property P_Decimals As Short
        Get
            P_Decimals = _Decimals
        End Get
        Set
            ' Same 0 to 6 window as P_Format; out-of-range values are dropped without any message.
            If Value >= 0 And Value < 7 Then
                _Decimals = Value
            End If
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Last committed display text. Validating compares against it to skip unchanged input and
    ''' writes it back into the TextBox whenever a lookup fails, is cancelled or is vetoed.
    ''' </summary>
    <Description("Contiene el texto mostrado en el control (M_GetValue retorna el ID, no el texto)."), Category("ET")>
    Public Property P_CurrentText As String
        Get
            Return _CurrentText
        End Get
        Set
            _CurrentText = Value
        End Set
    End Property

    <Description("La o las tablas contra las que se validará el valor introducido en el control."), Category("ET")>
    Public Property P_SourceTable As String
        Get
            Return _SourceTable
        End Get
        Set
            _SourceTable = Value
        End Set
    End Property

    <Description("Nombre del campo que actúa de clave primaria en la tabla en la que se valida en valor introducido " &
                 "en el control."), Category("ET")>
    Public Property P_SourceFieldID As String
        Get
            Return _SourceFieldID
        End Get
        Set
            _SourceFieldID = Value
        End Set
    End Property

    ''' <summary>
    ''' Used only in Validating when no row matches, and only if P_EditForm is also non-empty; it is
    ''' opened with P_EditFormAssembly.
    ''' </summary>
    <Description("Si no se encuentra un resultado válido, indica el formulario a usar para crear una nueva ficha. " &
                 "Por lo general, será igual que el campo P_EditForm"), Category("ET")>
    Public Property P_NewForm As String
        Get
            Return [NewForm]
        End Get
        Set
            [NewForm] = value
        End Set
    End Property
#End Region

#Region "Definiciones"
    Private _EditForm As String
    Private _EditFormAssembly As String
    ''' <summary>
    ''' Declared with upper bound 5, so each of these arrays starts with six elements, all Nothing
    ''' or 0, until a designer or caller assigns a new array.
    ''' </summary>
    Private _SourceFields(5) As String
    Private _SourceFieldHeaders(5) As String
    Private _SourceFieldID As String
    Private _SourceTable As String
    Private _FrmResultText As String
    Private _CurrentText As String
    Private _SourceFilter As String
    Private _SourceFilterActive As String
    Private _CleanValue As Integer
    Private _FrmResultId As Integer
    Private _GrdColumnWidths(5) As Integer
    Private _Format As Short
    Private _Decimals As Short
    Private _TmpTable As DataTable
    ''' <summary>
    ''' Created non-null so Load can add its n_id and c_txt columns; Validating later replaces it
    ''' with the query result table.
    ''' </summary>
    Private _FrmResultTable As New DataTable
    Private _Readonly As Boolean = False
    Private _MultiSelect As Boolean = False
    Private _SourceOkToAdd As Boolean = False
    Private _SourceExactSearch As Boolean = False
    Private _SourceExactSearchMode As SourceExactSearchMode = SourceExactSearchMode.Igual
#End Region

    Private Sub ET_C_DBTextBox_BackColorChanged(sender As Object, e As EventArgs) Handles Me.BackColorChanged
        TextBox.BackColor = Me.BackColor
    End Sub

    Private Sub ET_C_DBTextBox_ForeColorChanged(sender As Object, e As EventArgs) Handles Me.ForeColorChanged
        TextBox.ForeColor = Me.ForeColor
    End Sub

    ''' <summary>
    ''' Double-click reuses the open-item menu handler, so it does nothing unless there is a
    ''' non-zero key and P_EditForm is set.
    ''' </summary>
    Private Sub TextBox_DoubleClick(sender As Object, e As EventArgs) Handles TextBox.DoubleClick
        mn_OpenDbItem.PerformClick()
    End Sub

    Private Sub TextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox.KeyPress
        ' Enter moves focus to the next tab stop, which raises Validating on this control; any
        ' exception, for instance when no form is found, is ignored.
        If e.KeyChar = Chr(Keys.Enter) Then
            Try
                Me.FindForm().SelectNextControl(Me, True, True, True, True)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the enabled states on each press so a right-click menu reflects the current
    ''' selection and clipboard.
    ''' </summary>
    Private Sub TextBox_MouseDown(sender As Object, e As MouseEventArgs) Handles TextBox.MouseDown
        Call Me.RefreshContextMenu()
    End Sub

    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox.TextChanged
        Dim vcCharacter As String
        Dim vcValue As String
        Dim vnIndex As Integer
        Dim vcNewString As String
        Dim vnPosCursor As Integer

        ' The position is saved first because assigning Text moves the caret, and each dropped
        ' character pulls it one place left. With format 5, typing x after 12 gives 12x; the x is
        ' dropped with a beep, leaving text 12 with the caret at 2.
        vnPosCursor = TextBox.SelectionStart
        vcValue = TextBox.Text
        Select Case Me.P_Format
            Case 1
                vcValue = vcValue.ToUpper
            Case 2
                vcValue = vcValue.ToLower
            Case 3
                vcValue = ET_C_Funciones.ET_ProperCase(vcValue)
            ' Format 4 keeps only commas (code 44) and digits (48 to 57); And binds tighter than
            ' Or, so the test reads comma or digit.
            Case 4
                vcNewString = String.Empty
                For vnIndex = 0 To vcValue.Length - 1
                    vcCharacter = vcValue.Substring(vnIndex, 1)
                    If Asc(vcCharacter) = 44 Or Asc(vcCharacter) > 47 And Asc(vcCharacter) < 58 Then
                        vcNewString = vcNewString & vcCharacter
                    Else
                        Beep()
                        vnPosCursor -= 1
                    End If
                Next
                vcValue = vcNewString
            Case 5
                vcNewString = String.Empty
                For vnIndex = 0 To vcValue.Length - 1
                    vcCharacter = vcValue.Substring(vnIndex, 1)
                    ' Format 5 also keeps minus (45) and period (46) so signed and decimal numbers
                    ' can be typed; the number itself is reformatted in Validating.
                    If Asc(vcCharacter) = 44 Or Asc(vcCharacter) = 45 Or Asc(vcCharacter) = 46 Or
                      (Asc(vcCharacter) > 47 And Asc(vcCharacter) < 58) Then
                        vcNewString = vcNewString & vcCharacter
                    Else
                        Beep()
                        vnPosCursor -= 1
                    End If
                Next
                vcValue = vcNewString
            Case Else
        End Select
        TextBox.Text = vcValue
        ' Math.Max stops the caret from going negative when more characters were dropped than it
        ' stood past, as when pasting text with no valid characters.
        TextBox.SelectionStart = Math.Max(0, vnPosCursor)
        RefreshContextMenu()
    End Sub

    ''' <summary>
    ''' Cut, Copy and Delete follow the selection length, Paste needs text on the clipboard, and
    ''' Undo follows the TextBox undo buffer.
    ''' </summary>
    Private Sub RefreshContextMenu()
        Me.mn_Paste.Enabled = My.Computer.Clipboard.ContainsText()
        Me.mn_Delete.Enabled = TextBox.SelectionLength <> 0
        Me.mn_Cut.Enabled = Me.mn_Delete.Enabled
        Me.mn_Copy.Enabled = Me.mn_Delete.Enabled
        Me.mn_Undo.Enabled = TextBox.CanUndo
    End Sub

    Private Sub mn_SelectAll_Click(sender As Object, e As EventArgs) Handles mn_SelectAll.Click
        TextBox.SelectAll()
    End Sub

    Private Sub mn_Delete_Click(sender As Object, e As EventArgs) Handles mn_Delete.Click
        TextBox.SelectedText = ""
    End Sub

    Private Sub mn_Paste_Click(sender As Object, e As EventArgs) Handles mn_Paste.Click
        ' Replaces the whole text with the clipboard text rather than inserting it at the caret;
        ' the format rules in TextChanged then apply to it.
        TextBox.Text = My.Computer.Clipboard.GetText()
    End Sub

    Private Sub mn_Undo_Click(sender As Object, e As EventArgs) Handles mn_Undo.Click
        TextBox.Undo()
    End Sub

    Private Sub mn_Cut_Click(sender As Object, e As EventArgs) Handles mn_Cut.Click
        My.Computer.Clipboard.SetText(TextBox.SelectedText)
        TextBox.SelectedText = ""
    End Sub

    Private Sub mn_Copy_Click(sender As Object, e As EventArgs) Handles mn_Copy.Click
        My.Computer.Clipboard.SetText(TextBox.SelectedText)
    End Sub

    ''' <summary>
    ''' E_SetUp is raised at the end of Load, E_PreValid first in Validating, and E_SourceAddItem by
    ''' the add menu when no P_EditForm is set. E_ControlValid is raised before any result,
    ''' including an empty one, is committed, and a handler can set P_ValidOk to False to reject it.
    ''' </summary>
    Public Event E_SetUp()
    Public Event E_SourceAddItem()
    Public Event E_ControlValid(ByVal nValue As Integer, ByVal cValue As String)
    Public Event E_PreValid()
    Private [NewForm] As String

    Private Sub mn_AddDbItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
         Handles mn_AddDbItem.Click

        ' With an edit form configured, the add item opens it with key 0 and empty extra
        ' arguments; otherwise the host form must handle E_SourceAddItem.
        If Not String.IsNullOrEmpty(P_EditForm) Then
            Dim oBaseForm As ET_F_BaseClass = DirectCast(Me.FindForm(), ET_F_BaseClass)
            oBaseForm.P_App.M_App_DoForm(P_EditForm, P_EditFormAssembly, 0, "", "", "", "", "", "", "", "", "", "")
        Else
            RaiseEvent E_SourceAddItem()
        End If
    End Sub

    Private Sub mn_OpenDbItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles mn_OpenDbItem.Click

        ' Key 0 means nothing is selected, so nothing opens; a non-zero key opens P_EditForm on
        ' that record.
        Dim [Value] As Integer = M_GetValue()

        If [Value] <> 0 Then
            If Not String.IsNullOrEmpty(P_EditForm) Then
                Dim oBaseForm As ET_F_BaseClass = DirectCast(Me.FindForm(), ET_F_BaseClass)
                oBaseForm.P_App.M_App_DoForm(P_EditForm, P_EditFormAssembly, [Value], "", "", "", "", "", "", "", "", "", "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the display text for the key that M_GetMyInitialValue leaves in P_CurrentValue; the
    ''' parent form must be an ET_F_BaseClass, because DirectCast throws otherwise.
    ''' </summary>
    Public Overrides Sub M_InitializeControl()
        Dim oBaseForm As ET_F_BaseClass = DirectCast(Me.ParentForm, ET_F_BaseClass)

        M_RegisterControl()

        ' A missing default becomes 0 before M_GetMyInitialValue runs.
        If P_DefaultValue Is Nothing Then P_DefaultValue = 0
        Call M_GetMyInitialValue()

        ' Key 0 means empty: the form caption is reset to its initial text when P_SetCaption is
        ' on, and no query runs.
        If CInt(P_CurrentValue) = 0 Then
            If P_SetCaption Then
                CType(oBaseForm, Form).Text = oBaseForm._InitialCaption
            End If
            Exit Sub
        End If

        ' The lookup needs a connection string, key column, first display field and table; if any
        ' is empty, message 6 is shown and the text is left untouched.
        If String.IsNullOrEmpty(oBaseForm.P_Data.P_AppCfg.P_DBConnectionString) OrElse
            String.IsNullOrEmpty(Me.P_SourceFieldID) OrElse
            String.IsNullOrEmpty(Me.P_SourceFields(0)) OrElse
            String.IsNullOrEmpty(Me.P_SourceTable) Then

            TormeLioMsg.M_WinControlsMsg(6, Me.Name, "")
            Exit Sub
        End If

        Dim vcSql As String
        vcSql = "select " & Me.P_SourceFields(0) & " from " & Me.P_SourceTable & " where " & Me.P_SourceFieldID & " = " & CInt(P_CurrentValue).ToString
        If Not String.IsNullOrEmpty(P_SourceFilter) Then vcSql = vcSql & " and " & P_SourceFilter

        Dim cValue As String
        Dim ColCcl As List(Of Object) = oBaseForm.P_Data.M_DBSQLExecReader(vcSql, Nothing)

        ' Exactly one row is required; zero or several rows leave the text empty, while the key in
        ' P_CurrentValue is not changed here.
        If ColCcl.Count = 1 Then
            cValue = RTrim(ColCcl.Item(0))
        Else
            cValue = String.Empty
        End If
        ColCcl = Nothing

        TextBox.Text = cValue
        Me.P_CurrentText = cValue

        If P_SetCaption Then
            With DirectCast(Me.ParentForm, ET_F_BaseClass)
                CType(oBaseForm, Form).Text = oBaseForm._InitialCaption & ": " & _CurrentText.Trim
            End With
        End If
    End Sub

    Public Overrides Function M_OkToSave() As String
        ' Returns the text of the problem, or an empty string when saving may go ahead; an empty
        ' control blocks saving only when P_NoSaveIfEmpty is set.
        If P_NoSaveIfEmpty Then
            If CInt(P_CurrentValue) = 0 Then M_OkToSave = P_NoSaveIfEmptyCaption : Exit Function
        End If
        M_OkToSave = String.Empty
    End Function

    Private Sub ET_C_DBTextBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.P_DefaultValue Is Nothing Then Me.P_DefaultValue = 0

        ' Gives the default result table its key and text columns only if it has none, so a
        ' repeated Load leaves existing columns alone.
        With _FrmResultTable.Columns
            If .Count = 0 Then
                .Add("n_id", GetType(Integer))
                .Add("c_txt", GetType(String))
            End If
        End With

        TextBox.TabStop = Me.TabStop
        ' The add menu replaces the TextBox context menu only when adding is allowed; otherwise
        ' the TextBox keeps whatever menu it already has.
        If P_SourceOkToAdd Then TextBox.ContextMenuStrip = Me.mn_AddDb
        RaiseEvent E_SetUp()

    End Sub

    Private Sub ET_C_DBTextBox_TabStopChanged(sender As Object, e As EventArgs) Handles Me.TabStopChanged
        TextBox.TabStop = Me.TabStop
    End Sub

    ''' <summary>
    ''' Resolves typed text to a key before focus leaves: reformat, skip if unchanged, query, pick a
    ''' row, let handlers veto, then commit. Every failure path restores P_CurrentText and sets
    ''' e.Cancel, which keeps focus on this control.
    ''' </summary>
    Private Sub ET_C_DBTextBox_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Validating

        Dim vnId As Integer
        Dim cSql As String
        Dim cValue As String
        Dim cField As String
        Dim oBaseForm As ET_F_BaseClass

        RaiseEvent E_PreValid()

        cValue = TextBox.Text.Trim

        Select Case Me.P_Format
            Case 5
                ' Format 5 passes the text through M_StringToNumber and M_NumberToString with
                ' P_Decimals, so the compared and looked-up text is the reformatted number rather
                ' than the keystrokes.
                cValue = M_NumberToString(M_StringToNumber(cValue), Me.P_Decimals, 5)
            Case 6
                ' Format 6 expands a dot into zeros up to P_MaxLength. With a length of 10, 43.5
                ' has 4 characters, so the dot becomes 10 - 4 + 1 = 7 zeros and the result is
                ' 4300000005.
                If Me.P_MaxLength > cValue.Length Then
                    If cValue.Contains(".") Then
                        cValue = cValue.Replace(".", New String("0"c, Me.P_MaxLength - cValue.Length + 1))
                    End If
                End If
                ' Single quotes are stripped for every format except 5 before the text is placed
                ' in the SQL filter below.
                cValue = cValue.Replace("'", "")
            Case Else
                cValue = cValue.Replace("'", "")
        End Select

        ' This comparison happens before double spaces and cleaning are applied; unchanged text
        ' skips the query, and E_ControlValid is not raised.
        If Me.P_CurrentText = cValue Then
            TextBox.Text = cValue
            Exit Sub
        End If

        cValue = M_RemoveDoubleSpaces(cValue)
        If Me.P_CleanValue <> 0 Then cValue = M_CleanValue(cValue, Me.P_CleanValue)

        cField = Me.P_DBField
        oBaseForm = DirectCast(Me.ParentForm, ET_F_BaseClass)
        ' Empty text commits key 0 without a query but still passes through E_ControlValid.
        If String.IsNullOrEmpty(cValue) Then
            vnId = 0
        Else
            ' Columns come out as the key, then l_check when multi-select is on, then the
            ' non-empty source fields; this order fixes the item indexes read below.
            cSql = "select " & Me.P_SourceFieldID
            If Me.P_MultiSelect Then cSql = cSql & ", cast(0 as bit) as l_check"
            For i As Integer = 0 To Me.P_SourceFields.Length - 1
                If Not String.IsNullOrEmpty(Me.P_SourceFields(i)) Then
                    cSql = cSql & "," & Me.P_SourceFields(i)
                End If
            Next
            ' The key > 0 condition excludes keys of 0 and below and gives the later conditions a
            ' where clause to attach to.
            cSql = cSql & " from " & Me.P_SourceTable & " where " & Me.P_SourceFieldID & " > 0"

            ' Matching is always on the first source field; the non-exact path passes mode 0 to
            ' M_GetSqlTextFieldFilter.
            If Not P_SourceExactSearch Then
                cSql = cSql & oBaseForm.P_App.M_GetSqlTextFieldFilter(0, Me.P_SourceFields(0), cValue)
            Else
                cSql = cSql & oBaseForm.P_App.M_GetSqlTextFieldFilter(_SourceExactSearchMode, Me.P_SourceFields(0), cValue)
            End If

            If Not String.IsNullOrEmpty(Me.P_SourceFilter) Then
                cSql = cSql & " and " & Me.P_SourceFilter
            End If
            If Not String.IsNullOrEmpty(Me.P_SourceFilterActive) Then
                cSql = cSql & " and " & Me.P_SourceFilterActive
            End If

            cSql = cSql & " order by " & Me.P_SourceFields(0)

            ' The previous result table is emptied in place before the new one is assigned.
            If Me.P_FrmResultTable IsNot Nothing Then
                Me.P_FrmResultTable.Rows.Clear()
                Me.P_FrmResultTable.Columns.Clear()
            End If

            Me.P_FrmResultTable = oBaseForm.M_DBSQLExec(cSql, Me.Name, False, False, Nothing)

            ' A null result means the query failed; the old text comes back and focus stays.
            If Me.P_FrmResultTable Is Nothing Then
                TextBox.Text = Me.P_CurrentText
                e.Cancel = True
                Exit Sub
            End If

            vnId = 0
            Select Case Me.P_FrmResultTable.Rows.Count
                ' No match: if P_EditForm and P_NewForm are both set and the user answers Yes,
                ' BackGroundNewForm is started with the typed text. Either way the old text is
                ' restored and validation is cancelled.
                Case 0
                    If Not String.IsNullOrEmpty(Me.P_EditForm) AndAlso
                       Not String.IsNullOrEmpty(Me.P_NewForm) Then
                        If TormeLioMsg.M_WinControlsMsg(9, "", "") = DialogResult.Yes Then
                            Dim bougForm As New BackGroundNewForm(oBaseForm, Me, cValue, Me.P_NewForm, Me.P_EditFormAssembly)
                            bougForm.Start()
                        End If
                    Else
                        TormeLioMsg.M_WinControlsMsg(8, cValue, "")
                    End If
                    TextBox.Text = Me.P_CurrentText
                    e.Cancel = True
                    Exit Sub
                Case 1
                    ' A single match is taken without a dialog; with multi-select the display
                    ' column is 2 because l_check sits at 1.
                    vnId = Me.P_FrmResultTable.Rows(0).Item(0)
                    If P_MultiSelect Then
                        cValue = Me.P_FrmResultTable.Rows(0).Item(2).ToString
                    Else
                        cValue = Me.P_FrmResultTable.Rows(0).Item(1).ToString
                    End If
                Case Else
                    ' r stays -1 unless the dialog closes with Yes, in which case P_DialogResult
                    ' is used as the chosen row index into P_FrmResultTable.
                    Dim r As Integer = -1
                    If P_MultiSelect Then
                        Dim Frm As New ET_F_DBTextBoxMulti
                        With Frm
                            .P_Parentform = oBaseForm
                            .P_Table = P_FrmResultTable
                            ' The header and width arrays are cloned so the dialog works on its
                            ' own copies.
                            .P_SourceFieldHeaders = Me.P_SourceFieldHeaders.Clone
                            .P_GrdColumnWidths = Me.P_GrdColumnWidths.Clone
                            .Owner = Me.ParentForm
                            If .ShowDialog() = DialogResult.Yes Then r = .P_DialogResult
                            .Dispose()
                        End With
                    Else
                        Dim Frm As New ET_F_DBTextBox
                        With Frm
                            .P_Parentform = oBaseForm
                            .P_Table = P_FrmResultTable
                            .P_SourceFieldHeaders = Me.P_SourceFieldHeaders.Clone
                            .P_GrdColumnWidths = Me.P_GrdColumnWidths.Clone
                            .Owner = Me.ParentForm
                            If .ShowDialog() = DialogResult.Yes Then r = .P_DialogResult
                            .Dispose()
                        End With
                    End If
                    If r = -1 Then
                        TextBox.Text = Me.P_CurrentText
                        e.Cancel = True
                        Exit Sub
                    Else
                        vnId = Me.P_FrmResultTable.Rows(r).Item(0)
                        If P_MultiSelect Then
                            cValue = Me.P_FrmResultTable.Rows(r).Item(2).ToString
                        Else
                            cValue = Me.P_FrmResultTable.Rows(r).Item(1).ToString
                        End If
                    End If
            End Select
        End If

        ' P_ValidOk is set to True before the event, so any E_ControlValid handler can veto by
        ' setting it to False, which restores the old text and cancels.
        cValue = cValue.Trim
        Me.P_ValidOk = True
        RaiseEvent E_ControlValid(vnId, cValue)
        If Not Me.P_ValidOk Then
            TextBox.Text = Me.P_CurrentText
            e.Cancel = True
            Exit Sub
        End If

        ' On success the text, P_CurrentText and the key (through M_ControlValidOk) are updated
        ' together, which keeps the unchanged-text check above consistent.
        TextBox.Text = cValue
        Me.P_CurrentText = cValue
        Call M_ControlValidOk(vnId, 0, 2, False)

        If P_SetCaption Then CType(oBaseForm, Form).Text = oBaseForm._InitialCaption & ": " & cValue
    End Sub

#Region "Functions"

    ''' <summary>
    ''' Returns the committed key, not the text; 0 means no selection.
    ''' </summary>
    Public Function M_GetValue() As Integer
        M_GetValue = P_CurrentValue
    End Function

    ''' <summary>
    ''' Sets the control from a key and looks up its text with P_SourceFields(0) and P_SourceFilter;
    ''' lNoRaiseUpdated is passed unchanged to M_ControlValidOk.
    ''' </summary>
    Public Overloads Sub M_SetValue(ByVal nId As Integer, Optional ByVal lNoRaiseUpdated As Boolean = False)
        If nId = 0 Then
            TextBox.Text = String.Empty
            Me.P_CurrentText = String.Empty
            Me.M_ControlValidOk(nId, 0, 2, lNoRaiseUpdated)
            Exit Sub
        End If

        Dim vcSql As String
        vcSql = "select " & Me.P_SourceFields(0) & " from " & Me.P_SourceTable & " where " & Me.P_SourceFieldID & " = " & nId.ToString
        If Not String.IsNullOrEmpty(P_SourceFilter) Then vcSql = vcSql & " and " & P_SourceFilter
        Dim cValue As String
        With CType(Me.ParentForm, QuaneDex.ET_F_BaseClass)

            cValue = String.Empty
            Dim vtResult As DataTable = .M_DBSQLExec(vcSql, Me.Name, False, False, Nothing)
            ' A failed query, a result without exactly one row, or an empty text all fall back to
            ' key 0; for example, a key of 25 that the filter excludes is committed as 0 with
            ' empty text.
            If vtResult IsNot Nothing AndAlso vtResult.Rows.Count = 1 Then cValue = vtResult.Rows(0)(0).ToString.Trim
            If String.IsNullOrEmpty(cValue) Then
                cValue = String.Empty
                nId = 0
            End If

            TextBox.Text = cValue
            Me.P_CurrentText = cValue

            Me.M_ControlValidOk(nId, 0, 2, lNoRaiseUpdated)
        End With
    End Sub

#End Region

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message,
                                               ByVal keyData As System.Windows.Forms.Keys) _
                                               As Boolean

        ' Copy and paste shortcuts go to _CopyPasteKeys first; when it returns True the key is
        ' consumed and base processing is skipped.
        If ET_C_Funciones._CopyPasteKeys(Me.TextBox, msg, keyData) Then
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

End Class
