' Links an integer record ID from a database table to a pair of text boxes: TextBox holds the
' first source field and TextBoxExtended the second. When either box is left, its Validating
' handler calls TextBoxValidateValue. That routine normalises the text and skips the lookup if the
' text equals the last accepted one. Otherwise it queries P_SourceTable and accepts a single
' match, shows a selection dialog for several matches, or restores the previous text when there is
' none. M_InitializeControl and M_SetValue fill both boxes from a known ID. P_CurrentText and
' P_CurrentTextExtended hold the last accepted pair: it is used to skip repeated lookups and to
' restore the boxes on failure. Every database call casts ParentForm to ET_F_BaseClass, so the
' control must sit on such a form.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports QuaneDex

<ToolboxBitmap(GetType(System.Windows.Forms.TextBox))> _
Public Class ET_C_DBTextBoxExtended
    Inherits ET_C_BaseControl
    ''' <summary>
    ''' Passed to the application's M_App_DoForm by the add and open menu items; an empty P_EditForm
    ''' makes the add item raise E_SourceAddItem instead.
    ''' </summary>
    Private _EditForm As String, _EditFormAssembly As String
    ''' <summary>
    ''' Six slots; the lookup query adds each non-empty slot as a column after the ID, and slots 0
    ''' and 1 are the columns matched against, and read back into, the first and second box.
    ''' </summary>
    Private _SourceFields As String() = New String(5) {}
    ''' <summary>
    ''' Cloned into the selection dialog when a lookup returns more than one row.
    ''' </summary>
    Private _SourceFieldHeaders As String() = New String(5) {}
    ''' <summary>
    ''' Cloned into the selection dialog together with the headers.
    ''' </summary>
    Private _GrdColumnWidths As Integer() = New Integer(5) {}
    ''' <summary>
    ''' Default splitter distance; it reaches the splitter through P_LeftPanelWidth when the control
    ''' first becomes visible.
    ''' </summary>
    Private _LeftPanelWidth As Integer = 120
    ''' <summary>
    ''' ID column and table used to build every query; the ID is always the first selected column.
    ''' </summary>
    Private _SourceFieldID As String, _SourceTable As String
    Private _FrmResultTextExtended As String
    Private _FrmResultText As String
    ''' <summary>
    ''' Last accepted text of the first box; validation compares against it to skip a new query and
    ''' restores it when a lookup fails.
    ''' </summary>
    Private _CurrentText As String
    ''' <summary>
    ''' Last accepted text of the second box, used the same way as _CurrentText.
    ''' </summary>
    Private _CurrentTextExtended As String
    Private _SourceFilter As String
    Private _SourceFilterActive As String
    ''' <summary>
    ''' A non-zero value makes validation pass the first box's text through M_CleanValue with this
    ''' value.
    ''' </summary>
    Private _CleanValue As Integer
    ''' <summary>
    ''' The same as _CleanValue, applied to the second box.
    ''' </summary>
    Private _CleanValueExtended As Integer
    Private _FrmResultId As Integer
    Private _TmpTable As DataTable
    ''' <summary>
    ''' Result of the latest lookup; each query clears this table's rows and columns and then
    ''' replaces it with the new result.
    ''' </summary>
    Private _FrmResultTable As New DataTable()
    Private _SourceOkToAdd As Boolean
    Private _MultiSelect As Boolean, _Readonly As Boolean
    ''' <summary>
    ''' Stays False until the first VisibleChanged, so the splitter width is reapplied only once.
    ''' </summary>
    Private _lMyFirstTime As Boolean
    Private _MaxLengthExtended As Integer
    Private _MaxLength As Integer
    ''' <summary>
    ''' When False, M_InitializeControl keeps only the text of P_SourceTable before its first comma.
    ''' </summary>
    Private _DontCleanSourceTables As Boolean
    Private _Format As Short
    Private _Decimals As Short
    Private _FormatExtended As Short
    Private _DecimalsExtended As Short
    ''' <summary>
    ''' Raised at the end of Load, after the tab stops and context menu are set.
    ''' </summary>
    Event E_SetUp()
    ''' <summary>
    ''' Raised by the add menu item when no edit form is configured, so the host can create the item
    ''' itself.
    ''' </summary>
    Event E_SourceAddItem()
    ''' <summary>
    ''' Raised with the resolved ID and first text just before they are committed; a handler can set
    ''' P_ValidOk to False to reject the value.
    ''' </summary>
    Event E_ControlValid(nValue As Integer, cValue As String)

    '-----------------------------------------
    '              PROPIEDADES
    '-----------------------------------------
    <Description("Formulario a ejecutar para abrir el elemento o crear un elemento nuevo."), Category("ET")> _
    Public Property P_EditForm() As String
        Get
            Return _EditForm
        End Get
        Set(ByVal value As String)
            _EditForm = value
        End Set
    End Property
    <Description("Nombre del ensamblado donde está el formulario a ejecutar para abrir el elemento o crear un elemento nuevo (P_EditForm). Dejar en blanco si es el actual."), Category("ET")> _
    Public Property P_EditFormAssembly() As String
        Get
            Return _EditFormAssembly
        End Get
        Set(ByVal value As String)
            _EditFormAssembly = value
        End Set
    End Property
    <Description("Array con las anchuras de los campos a presentar."), Category("ET")> _
    Public Property P_GrdColumnWidths() As Integer()
        Get
            Return _GrdColumnWidths
        End Get
        Set(ByVal value As Integer())
            _GrdColumnWidths = value
        End Set
    End Property

    <Category("ET")> _
    Public Property P_SourceOkToAdd() As Boolean
        Get
            Return _SourceOkToAdd
        End Get
        Set(ByVal value As Boolean)
            _SourceOkToAdd = value
        End Set
    End Property

    <Category("ET")> _
    Public Property P_LeftPanelWidth() As Integer
        Get
            Return _LeftPanelWidth
        End Get
        Set(ByVal value As Integer)
            ' Negative widths fall back to 120. The value also goes straight to the splitter, and
            ' VisibleChanged calls this setter again once the control is shown.
            If value < 0 Then value = 120
            _LeftPanelWidth = value
            SplitContainer1.SplitterDistance = value
        End Set
    End Property
    <Category("ET")> _
   Public Property P_MaxLength() As Integer
        Get
            Return _MaxLength
        End Get
        Set(ByVal value As Integer)
            _MaxLength = value
            ' Limits typing in the first box; with format 6, validation also uses it as the target
            ' length when padding.
            TextBox.MaxLength = value
        End Set
    End Property
    <Category("ET")> _
  Public Property P_MaxLengthExtended() As Integer
        Get
            Return _MaxLengthExtended
        End Get
        Set(ByVal value As Integer)
            _MaxLengthExtended = value
            ' The same as P_MaxLength, for the second box.
            TextBoxExtended.MaxLength = value
        End Set
    End Property

    <Category("ET")> _
    Public Property P_FrmResultTable() As DataTable
        Get
            ' Replaced by each lookup, after the old table's rows and columns are cleared, so a
            ' reference taken earlier ends up pointing at an emptied table.
            Return _FrmResultTable
        End Get
        Set(ByVal value As DataTable)
            _FrmResultTable = value
        End Set
    End Property

    <Category("ET")> _
    Public Property P_MultiSelect() As Boolean
        Get
            Return _MultiSelect
        End Get
        Set(ByVal value As Boolean)
            ' When True, the lookup adds a constant l_check column right after the ID, which
            ' shifts the text columns one place to the right, and the multi-select dialog is used.
            _MultiSelect = value
        End Set
    End Property
    <Category("ET")> _
    Public Property P_Readonly() As Boolean
        Get
            Return _Readonly
        End Get
        Set(ByVal value As Boolean)
            _Readonly = value
            ActualizaColores()
            TextBox.ReadOnly = value
            TextBoxExtended.ReadOnly = value
        End Set
    End Property
    <Description("Filtro que se aplica tanto al inicializar el control como al seleccionar un valor."), Category("ET")> _
    Public Property P_SourceFilter() As String
        Get
            Return _SourceFilter
        End Get
        Set(ByVal value As String)
            ' Appended with " and " to the validation lookup, the M_InitializeControl query and
            ' the M_SetValue query.
            _SourceFilter = value
        End Set
    End Property
    <Description("Filtro que se aplica unicamente al seleccionar un valor."), Category("ET")> _
    Public Property P_SourceFilterActive() As String
        Get
            Return _SourceFilterActive
        End Get
        Set(ByVal value As String)
            ' Appended only to the validation lookup, so M_InitializeControl and M_SetValue still
            ' load an ID that this filter would exclude.
            _SourceFilterActive = value
        End Set
    End Property
    <Category("ET")> _
    Public Property P_TmpTable() As DataTable
        Get
            Return _TmpTable
        End Get
        Set(ByVal value As DataTable)
            _TmpTable = value
        End Set
    End Property
    <Category("ET")> _
    Public Property P_SourceFields() As String()
        Get
            Return _SourceFields
        End Get
        Set(ByVal value As String())
            _SourceFields = value
        End Set
    End Property
    <Category("ET")> _
    Public Property P_SourceFieldHeaders() As String()
        Get
            Return _SourceFieldHeaders
        End Get
        Set(ByVal value As String())
            _SourceFieldHeaders = value
        End Set
    End Property

    <Category("ET")> _
    Public Property P_CleanValue() As Integer
        Get
            Return _CleanValue
        End Get
        Set(ByVal value As Integer)
            _CleanValue = value
        End Set
    End Property
    <Category("ET")> _
    Public Property P_CleanValueExtended() As Integer
        Get
            Return _CleanValueExtended
        End Get
        Set(ByVal value As Integer)
            _CleanValueExtended = value
        End Set
    End Property
    <Category("ET")> _
    Public Property P_DontCleanSourceTables() As Boolean
        Get
            Return _DontCleanSourceTables
        End Get
        Set(ByVal value As Boolean)
            _DontCleanSourceTables = value
        End Set
    End Property
    <Description("Formato a aplicar: 1-Mayúsculas, 2-Minúsculas, 3-PreparaProper, 4-Numero sin separadores de miles, 5-Número con separadores, 6-Subcuenta contable."), Category("ET")> _
    Public Property P_Format() As Short
        Get
            Return _Format
        End Get
        Set(ByVal value As Short)
            ' Values outside 0 to 6 are ignored and the previous format is kept; format 5
            ' right-aligns the first box, and every other format left-aligns it.
            If value >= 0 And value < 7 Then
                _Format = value
                If value = 5 Then
                    TextBox.TextAlign = HorizontalAlignment.Right
                Else
                    TextBox.TextAlign = HorizontalAlignment.Left
                End If
            End If
        End Set
    End Property
    <Description("Número de decimales a aplicar cuando es numérico. Por defecto 2 decimales."), Category("ET")> _
    Public Property P_Decimals() As Short
        Get
            Return _Decimals
        End Get
        Set(ByVal value As Short)
            ' Accepted only from 0 to 6; any other value leaves the previous count in place.
            If value >= 0 And value < 7 Then
                _Decimals = value
            End If
        End Set
    End Property

    <Description("Formato a aplicar: 1-Mayúsculas, 2-Minúsculas, 3-PreparaProper, 4-Numero sin separadores de miles, 5-Número con separadores, 6-Subcuenta contable."), Category("ET")> _
    Public Property P_FormatExtended() As Short
        Get
            Return _FormatExtended
        End Get
        Set(ByVal value As Short)
            _FormatExtended = value
        End Set
    End Property
    <Description("Número de decimales a aplicar cuando es numérico. Por defecto 2 decimales."), Category("ET")> _
    Public Property P_DecimalsExtended() As Short
        Get
            Return _DecimalsExtended
        End Get
        Set(ByVal value As Short)
            ' Same 0 to 6 range as P_Decimals.
            If value >= 0 And value < 7 Then
                _DecimalsExtended = value
            End If
        End Set
    End Property
    <Category("ET")> _
    Public Property P_CurrentText() As String
        Get
            Return _CurrentText
        End Get
        Set(ByVal value As String)
            _CurrentText = value
        End Set
    End Property
    <Category("ET")> _
    Public Property P_CurrentTextExtended() As String
        Get
            Return _CurrentTextExtended
        End Get
        Set(ByVal value As String)
            _CurrentTextExtended = value
        End Set
    End Property
    <Category("ET")> _
    Public Property P_SourceTable() As String
        Get
            Return _SourceTable
        End Get
        Set(ByVal value As String)
            _SourceTable = value
        End Set
    End Property
    <Category("ET")> _
    Public Property P_SourceFieldID() As String
        Get
            Return _SourceFieldID
        End Get
        Set(ByVal value As String)
            _SourceFieldID = value
        End Set
    End Property
    '-----------------------------------------
    '               EVENTOS
    '-----------------------------------------
    Private Sub ET_C_DBTextBoxExtended_BackColorChanged(sender As Object, e As EventArgs) Handles MyBase.BackColorChanged
        ' Load copies the parent's background into BackColor, and that assignment reaches both
        ' inner boxes through this handler.
        Me.TextBox.BackColor = Me.BackColor
        Me.TextBoxExtended.BackColor = Me.BackColor
    End Sub
    Private Sub ET_C_DBTextBoxExtended_ForeColorChanged(sender As Object, e As EventArgs) Handles MyBase.ForeColorChanged
        Me.TextBox.ForeColor = Me.ForeColor
        Me.TextBoxExtended.ForeColor = Me.ForeColor
    End Sub
    Private Sub TextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox.KeyPress
        ' Only Enter (character 13) moves focus. Since navigation starts from Me, it goes forward
        ' past the whole composite control, wrapping at the end; any exception, such as a null
        ' FindForm, is swallowed.
        If Not e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then Exit Sub
        Try
            Me.FindForm().SelectNextControl(Me, True, True, True, True)
        Catch ex As Exception
            'avoid to destroy nothing
        End Try
    End Sub
    Private Sub TextBox_Extended_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxExtended.KeyPress
        ' Same Enter handling for the second box.
        If Not e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then Exit Sub
        Try
            Me.FindForm().SelectNextControl(Me, True, True, True, True)
        Catch ex As Exception
            'avoid to destroy nothing
        End Try
    End Sub
    Private Sub TextBox_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBox.MouseDown
        ' Updates the menu's enabled items before a right-click can open the context menu.
        RefreshContextMenu()
    End Sub
    Private Sub TextBox_TextChanged(sender As Object, e As EventArgs) Handles TextBox.TextChanged
        ' Runs on every change of the first box, including assignments made by validation and
        ' M_SetValue, so the format filter also applies to loaded text.
        TextBoxApplyFormat(TextBox, Me.P_Format)
        RefreshContextMenu()
    End Sub

    Private Sub TextBox_Extended_TextChanged(sender As Object, e As EventArgs) Handles TextBoxExtended.TextChanged
        ' The second box gets the same filtering but no context-menu refresh, because the menu
        ' state is read from the first box only.
        TextBoxApplyFormat(TextBoxExtended, Me.P_FormatExtended)
    End Sub
    ''' <summary>
    ''' Rewrites the text according to nFormat and puts the caret back. Formats 1 to 5 transform the
    ''' text; any other value leaves it unchanged but still reassigns it. Each character that is
    ''' dropped beeps and moves the caret back one place. Example with format 4: "12a" with the
    ''' caret at 3 becomes "12" with the caret at 2.
    ''' </summary>
    Private Sub TextBoxApplyFormat(ByRef oTextBox As System.Windows.Forms.TextBox, ByVal nFormat As Integer)
        Dim nSelectionStart As Integer = oTextBox.SelectionStart,
           cString As String = oTextBox.Text
        Select Case nFormat
            Case 1  'upper
                cString = cString.ToUpper()
            Case 2  'lower
                cString = cString.ToLower()
            Case 3
                cString = M_ProperCase(cString)
            Case 4
                Dim cNewString As String = String.Empty,
                          cTmpString As String
                For i As Integer = 0 To cString.Length - 1
                    cTmpString = cString.Substring(i, 1)
                    ' VB's And binds tighter than Or, so this keeps a comma (44) or a digit (48 to
                    ' 57) and drops everything else.
                    If Asc(cTmpString) = 44 Or
                        Asc(cTmpString) > 47 And Asc(cTmpString) < 58 Then
                        cNewString += cTmpString
                    Else
                        Beep()
                        nSelectionStart -= 1
                    End If
                Next i
                cString = cNewString
            Case 5
                Dim cNewString As String = String.Empty,
                          cTmpString As String
                For i As Integer = 0 To cString.Length - 1
                    cTmpString = cString.Substring(i, 1)
                    ' Format 5 also keeps hyphen (45) and period (46), so "1.234,5x" becomes
                    ' "1.234,5".
                    If Asc(cTmpString) = 44 Or
                        Asc(cTmpString) = 45 Or
                        Asc(cTmpString) = 46 Or
                        Asc(cTmpString) > 47 And Asc(cTmpString) < 58 Then
                        cNewString += cTmpString
                    Else
                        Beep()
                        nSelectionStart -= 1
                    End If
                Next i
                cString = cNewString
        End Select
        'recolocamos el contenido en el textbox
        oTextBox.Text = cString
        ' The caret can go below zero after several deletions, so it is clamped at 0.
        oTextBox.SelectionStart = Math.Max(0, nSelectionStart)
    End Sub
    Private Sub TextBox_DoubleClick(sender As Object, e As EventArgs) Handles TextBox.DoubleClick, TextBoxExtended.DoubleClick
        ' A double-click in either box acts like the open menu item, which opens the edit form for
        ' the current ID.
        mn_OpenDbItem.PerformClick()
    End Sub
    Private Sub RefreshContextMenu()
        ' Paste needs text on the clipboard. Delete, Cut and Copy need a selection in the first
        ' box, and Undo follows the first box's own undo buffer.
        mn_Paste.Enabled = My.Computer.Clipboard.ContainsText
        mn_Delete.Enabled = TextBox.SelectionLength <> 0
        mn_Cut.Enabled = mn_Delete.Enabled
        mn_Copy.Enabled = mn_Delete.Enabled
        mn_Undo.Enabled = TextBox.CanUndo
    End Sub
    Private Sub mn_SelectAll_Click(sender As Object, e As EventArgs) Handles mn_SelectAll.Click
        TextBox.SelectAll()
    End Sub
    Private Sub mn_Delete_Click(sender As Object, e As EventArgs) Handles mn_Delete.Click
        TextBox.SelectedText = String.Empty
    End Sub
    Private Sub mn_Paste_Click(sender As Object, e As EventArgs) Handles mn_Paste.Click
        ' Paste replaces the whole text of the focused first box, or otherwise of the second box,
        ' instead of inserting at the caret.
        If TextBox.Focused Then
            TextBox.Text = My.Computer.Clipboard.GetText()
        Else
            TextBoxExtended.Text = My.Computer.Clipboard.GetText()
        End If
    End Sub
    Private Sub mn_Undo_Click(sender As Object, e As EventArgs) Handles mn_Undo.Click
        TextBox.Undo()
    End Sub
    Private Sub mn_Cut_Click(sender As Object, e As EventArgs) Handles mn_Cut.Click
        ' Acts on the first box's selection; the item is enabled only when RefreshContextMenu last
        ' found a non-empty selection.
        My.Computer.Clipboard.SetText(TextBox.SelectedText)
        TextBox.SelectedText = String.Empty
    End Sub
    Private Sub mn_Copy_Click(sender As Object, e As EventArgs) Handles mn_Copy.Click
        My.Computer.Clipboard.SetText(TextBox.SelectedText)
    End Sub

    Private Sub mn_AddDbItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_AddDbItem.Click
        ' With an edit form, opens it through the application with ID 0 for a new item; otherwise
        ' the host handles the add through E_SourceAddItem.
        If Not String.IsNullOrEmpty(Me.P_EditForm) Then
            With DirectCast(Me.ParentForm, ET_F_BaseClass).P_App
                .M_App_DoForm(Me.P_EditForm, Me.P_EditFormAssembly, 0, "", "", "", "", "", "", "", "", "", "")
            End With
        Else
            RaiseEvent E_SourceAddItem()
        End If
    End Sub
    Private Sub mn_OpenDbItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_OpenDbItem.Click
        ' Opens the edit form only for a non-zero current ID and only when an edit form is
        ' configured; otherwise nothing happens.
        Dim nId As Integer = M_GetValue()
        If nId <> 0 Then
            If Not String.IsNullOrEmpty(Me.P_EditForm) Then
                With DirectCast(Me.ParentForm, ET_F_BaseClass).P_App
                    .M_App_DoForm(Me.P_EditForm, Me.P_EditFormAssembly, nId, "", "", "", "", "", "", "", "", "", "")
                End With
            End If
        Else
            'no hay item para abrir
        End If
    End Sub


    Private Sub TextBox_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox.Validating
        ' Cancelling keeps focus in the box when the lookup fails, the dialog is dismissed or
        ' E_ControlValid rejects the value.
        If Not TextBoxValidateValue(1) Then
            e.Cancel = True
        End If
    End Sub
    Private Sub TextBoxExtended_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBoxExtended.Validating
        If Not TextBoxValidateValue(2) Then
            e.Cancel = True
        End If
    End Sub

    '-----------------------------------------
    '               RUTINAS
    '-----------------------------------------
    Private Function TextBoxValidateValue(ByVal nWhatTextBox As Integer) As Boolean
        ' nValue starts at -1, meaning not yet resolved; it becomes 0 when the edited box is
        ' emptied, and in that case the query is skipped.
        Dim cValue As String, cValExtended As String, cValIdx As String,
              nValue As Integer = -1, nFormat As Short, nDecimals As Short,
              nMaxLength As Integer
        ' Both boxes are read because a resolved row sets both of them, whichever one was edited.
        cValue = TextBox.Text.Trim()
        cValExtended = TextBoxExtended.Text.Trim()
        If nWhatTextBox = 1 Then
            nFormat = Me.P_Format
            nDecimals = Me.P_Decimals
            nMaxLength = Me.P_MaxLength
            cValIdx = cValue
        Else
            nFormat = Me.P_FormatExtended
            nDecimals = Me.P_DecimalsExtended
            nMaxLength = Me.P_MaxLengthExtended
            cValIdx = cValExtended
        End If
        ' Numeric formats are normalised through a round trip to a number and back, using the
        ' box's decimals.
        If nFormat = 5 OrElse nFormat = 4 Then
            cValIdx = M_NumberToString(Convert.ToDouble(M_StringToNumber(cValIdx)), nDecimals, nFormat)
        ElseIf nFormat = 6 Then
            ' Format 6 pads only text that is shorter than the maximum length and contains a
            ' period. The period is replaced by enough zeros to reach that length, so with a
            ' maximum of 8, "43.5" becomes "43" plus five zeros plus "5".
            If nMaxLength > cValIdx.Length Then
                If cValIdx.Contains(".") Then
                    cValIdx = cValIdx.Replace(".", New String("0"c, nMaxLength - cValIdx.Length + 1))
                End If
            End If
        End If
        If nWhatTextBox = 1 Then
            cValue = cValIdx
            ' An unchanged text is written back in its normalised form and accepted, with no query
            ' and no E_ControlValid.
            If Me.P_CurrentText = cValue Then
                Me.TextBox.Text = cValue
                Return True
            End If
            cValue = M_RemoveDoubleSpaces(cValue)
            If Me.P_CleanValue <> 0 Then
                cValue = M_CleanValue(cValue, Me.P_CleanValue)
            End If
            ' Emptying the first box clears the second one too and resolves to ID 0.
            If String.IsNullOrEmpty(cValue) Then
                nValue = 0
                cValExtended = String.Empty
            End If
        Else
            cValExtended = cValIdx
            If Me.P_CurrentTextExtended = cValExtended Then
                Me.TextBoxExtended.Text = cValExtended
                Return True
            End If
            cValExtended = M_RemoveDoubleSpaces(cValExtended)
            If Me.P_CleanValueExtended <> 0 Then
                cValExtended = M_CleanValue(cValExtended, Me.P_CleanValueExtended)
            End If
            ' Emptying the second box likewise clears the first and resolves to ID 0.
            If String.IsNullOrEmpty(cValExtended) Then
                nValue = 0
                cValue = String.Empty
            End If
        End If
        ' A query runs only when the edited box holds a changed, non-empty text.
        If nValue = -1 Then
            Dim cField As String, cSelFields As String = String.Empty
            cField = Me.P_DBField
            With DirectCast(Me.ParentForm, ET_F_BaseClass)
                ' Builds "select id[,0 as l_check],fields from table where id > 0", then the text
                ' filter from M_GetSqlTextFieldFilter, the optional filters joined by " and ", and
                ' an ordering.
                cSelFields = "select " + Me.P_SourceFieldID
                If Me.P_MultiSelect Then
                    cSelFields += ",0 as l_check"
                End If
                ' Empty slots are skipped, so the column positions read back later (1 + nOff and 2
                ' + nOff) correspond to slots 0 and 1 only while both are filled.
                For i As Integer = 0 To Me.P_SourceFields.Length - 1
                    If Not String.IsNullOrEmpty(Me.P_SourceFields(i)) Then
                        cSelFields += "," + Me.P_SourceFields(i)
                    End If
                Next

                cSelFields += " from " + Me.P_SourceTable + " where " + Me.P_SourceFieldID + " > 0"
                If nWhatTextBox = 1 Then
                    cSelFields += .P_App.M_GetSqlTextFieldFilter(0, Me.P_SourceFields(0), cValue)
                Else
                    cSelFields += .P_App.M_GetSqlTextFieldFilter(0, Me.P_SourceFields(1), cValExtended)
                End If
                If Not String.IsNullOrEmpty(Me.P_SourceFilter) Then
                    cSelFields += " and " + Me.P_SourceFilter
                End If
                If Not String.IsNullOrEmpty(Me.P_SourceFilterActive) Then
                    cSelFields += " and " + Me.P_SourceFilterActive
                End If
                ' nWhatTextBox - 1 picks slot 0 or 1, so results are ordered by the field of the
                ' box being edited.
                cSelFields += " order by " + Me.P_SourceFields(nWhatTextBox - 1)
                If Me.P_FrmResultTable IsNot Nothing Then
                    Me.P_FrmResultTable.Rows.Clear()
                    Me.P_FrmResultTable.Columns.Clear()
                End If
                Me.P_FrmResultTable = .M_DBSQLExec(cSelFields, Me.Name, False, False, Nothing)
                ' A Nothing result is treated as a failed query: both boxes are restored and
                ' validation fails.
                If Me.P_FrmResultTable Is Nothing Then
                    TextBox.Text = Me.P_CurrentText
                    TextBoxExtended.Text = Me.P_CurrentTextExtended
                    Return False
                End If
                nValue = 0
                ' Skips the l_check column when multi-select added it.
                Dim nOff As Integer = If(Me.P_MultiSelect, 1, 0)
                Select Case Me.P_FrmResultTable.Rows.Count
                    ' With no match, a message is shown and only the edited box is restored.
                    Case 0  'no hay opciones por esas condiciones
                        M_WinControlsMsg(8, cValIdx, "")
                        If nWhatTextBox = 1 Then
                            TextBox.Text = Me.P_CurrentText
                        Else
                            TextBoxExtended.Text = Me.P_CurrentTextExtended
                        End If
                        Return False
                    ' With exactly one match, the row is accepted directly, without a dialog.
                    Case 1  'encontrado 1
                        With Me.P_FrmResultTable.Rows(0)
                            nValue = .Item(0)
                            cValue = .Item(1 + nOff).ToString()
                            cValExtended = .Item(2 + nOff).ToString()
                        End With
                    ' With several matches, the user picks in a modal dialog. Only
                    ' DialogResult.Yes supplies a row index through P_DialogResult; any other
                    ' close leaves -1, which restores both boxes and fails.
                    Case Else  'Encontrado >1
                        Dim nDialogResult As Integer = -1
                        If Me.P_MultiSelect Then
                            Dim frDBSelection As New ET_F_DBTextBoxMulti()
                            With frDBSelection
                                .P_Parentform = DirectCast(Me.ParentForm, ET_F_BaseClass)
                                .P_Table = P_FrmResultTable
                                .P_SourceFieldHeaders = Me.P_SourceFieldHeaders.Clone()
                                .P_GrdColumnWidths = Me.P_GrdColumnWidths.Clone()
                                .Owner = Me.ParentForm
                                If .ShowDialog() = DialogResult.Yes Then nDialogResult = .P_DialogResult
                            End With
                            frDBSelection.Dispose()
                        Else
                            Dim frDBSelection As New ET_F_DBTextBox()
                            With frDBSelection
                                .P_Parentform = DirectCast(Me.ParentForm, ET_F_BaseClass)
                                .P_Table = P_FrmResultTable
                                .P_SourceFieldHeaders = Me.P_SourceFieldHeaders.Clone()
                                .P_GrdColumnWidths = Me.P_GrdColumnWidths.Clone()
                                .Owner = Me.ParentForm
                                If .ShowDialog() = DialogResult.Yes Then nDialogResult = .P_DialogResult
                            End With
                            frDBSelection.Dispose()
                        End If
                        If nDialogResult = -1 Then
                            TextBox.Text = Me.P_CurrentText
                            TextBoxExtended.Text = Me.P_CurrentTextExtended
                            Return False
                        End If
                        ' The index refers to the same table that was handed to the dialog.
                        nValue = Me.P_FrmResultTable.Rows(nDialogResult)(0)
                        cValue = Me.P_FrmResultTable.Rows(nDialogResult)(1 + nOff).ToString()
                        cValExtended = Me.P_FrmResultTable.Rows(nDialogResult)(2 + nOff).ToString()
                End Select
            End With
        End If
        cValue = cValue.Trim()
        cValExtended = cValExtended.Trim()
        ' P_ValidOk is reset before raising E_ControlValid so that only the current handlers
        ' decide; a veto restores just the first box and returns False.
        Me.P_ValidOk = True
        RaiseEvent E_ControlValid(nValue, cValue)
        If Me.P_ValidOk Then
            TextBox.Text = cValue
            TextBoxExtended.Text = cValExtended
        Else
            TextBox.Text = P_CurrentText
            Return False
        End If

        ' The snapshot is updated only after acceptance, so the next validation of the same text
        ' short-circuits.
        Me.P_CurrentText = cValue
        Me.P_CurrentTextExtended = cValExtended
        Me.M_ControlValidOk(nValue, 0, 2, False)
        Return True
    End Function

    Public Overrides Sub M_InitializeControl()
        Dim cSql As String, dResult As DataTable,
              cValue As String, cValExtended As String

        ' Registers the control and loads its initial value; the default of 0 keeps the CInt below
        ' valid when no default is set.
        Me.M_RegisterControl()

        If Me.P_DefaultValue Is Nothing Then Me.P_DefaultValue = 0
        Me.M_GetMyInitialValue()
        ' With ID 0 the boxes are left as they are and no query runs.
        If CInt(Me.P_CurrentValue) = 0 Then Exit Sub
        With DirectCast(Me.ParentForm, ET_F_BaseClass)
            ' P_SourceTable may hold a comma-separated list; unless P_DontCleanSourceTables is
            ' True, only the first entry is queried here, so "a, b" becomes "a".
            Dim cSourceTable As String = Me.P_SourceTable.Trim()
            Dim nPos As Integer = cSourceTable.IndexOf(",")
            If nPos > 0 AndAlso Me.P_DontCleanSourceTables = False Then
                cSourceTable = cSourceTable.Substring(0, nPos)
            End If
            ' Reads slots 0 and 1 by position for the stored ID; P_SourceFilterActive is not
            ' applied.
            cSql = "select " + Me.P_SourceFields(0) + "," + Me.P_SourceFields(1) + " from " + cSourceTable +
                         " where " + Me.P_SourceFieldID + " > 0 and " + Me.P_SourceFieldID + " = " + Me.P_CurrentValue.ToString()
            If Not String.IsNullOrEmpty(Me.P_SourceFilter) Then
                cSql += " and " + Me.P_SourceFilter
            End If
            dResult = .M_DBSQLExec(cSql, Me.Name, False, False, Nothing)
            ' Only exactly one row fills the boxes and the snapshot; otherwise they stay
            ' unchanged.
            If dResult IsNot Nothing AndAlso dResult.Rows.Count = 1 Then
                cValue = dResult.Rows(0)(0).ToString.Trim()
                cValExtended = dResult.Rows(0)(1).ToString.Trim()
                Me.TextBox.Text = cValue
                Me.TextBoxExtended.Text = cValExtended
                Me.P_CurrentText = cValue
                Me.P_CurrentTextExtended = cValExtended
                ' When P_SetCaption is set, the form caption becomes its initial caption followed
                ' by the first text.
                If Me.P_SetCaption Then
                    .Text = ._InitialCaption + ": " + cValue
                End If
            End If
            dResult = Nothing
        End With
    End Sub

    Public Overrides Function M_OkToSave() As String
        ' Returns the configured caption as the reason not to save when empty is disallowed and
        ' the ID is 0; an empty string allows saving.
        If Me.P_NoSaveIfEmpty AndAlso CInt(Me.P_CurrentValue) = 0 Then
            Return Me.P_NoSaveIfEmptyCaption
        End If
        Return String.Empty
    End Function

    Private Sub ET_C_DBTextBoxExtended_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Inherits the parent's background and passes the composite control's tab stop on to both
        ' inner boxes.
        Me.BackColor = Me.Parent.BackColor
        Me.TextBox.TabStop = Me.TabStop
        Me.TextBoxExtended.TabStop = Me.TabStop
        ' The add and open menu is attached to the first box only when adding to the source is
        ' allowed.
        If Me.P_SourceOkToAdd Then
            Me.TextBox.ContextMenuStrip = Me.mn_AddDb
        End If
        RaiseEvent E_SetUp()
    End Sub


    Private Sub ET_C_DBTextBoxExtended_TabStopChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TabStopChanged
        ' Keeps both inner boxes' tab stops in line with the composite control.
        Me.TextBox.TabStop = Me.TabStop
        Me.TextBoxExtended.TabStop = Me.TabStop
    End Sub

    Public Function M_GetValue() As Integer
        Return Me.P_CurrentValue
    End Function
    Public Sub M_SetValue(ByVal nId As Integer)
        Dim cSql As String, cTextValue As String = String.Empty,
               cExtendedValue As String = String.Empty, dResult As DataTable

        ' ID 0 empties both boxes and the snapshot, then reports 0 through M_ControlValidOk.
        If nId = 0 Then
            Me.TextBox.Text = String.Empty
            Me.TextBoxExtended.Text = String.Empty
            Me.P_CurrentText = String.Empty
            Me.P_CurrentTextExtended = String.Empty
            Me.M_ControlValidOk(nId, 0, 2, False)
        Else
            ' Unlike M_InitializeControl, this query uses the full P_SourceTable and has no "id >
            ' 0" condition.
            cSql = "select " + Me.P_SourceFields(0) + "," + Me.P_SourceFields(1) + " from " + Me.P_SourceTable +
                          " where " + Me.P_SourceFieldID + " = " + nId.ToString()
            If Not String.IsNullOrEmpty(Me.P_SourceFilter) Then
                cSql += " and " + Me.P_SourceFilter
            End If
            dResult = DirectCast(Me.ParentForm, ET_F_BaseClass).M_DBSQLExec(cSql, "MYREAD", False, False, Nothing)
            ' When several rows come back, the first one is used; when none do, the ID is reported
            ' as 0 and both boxes are emptied.
            If dResult IsNot Nothing AndAlso dResult.Rows.Count > 0 Then
                cTextValue = dResult.Rows(0)(0).ToString()
                cExtendedValue = dResult.Rows(0)(1).ToString()
            Else
                nId = 0
            End If
            dResult = Nothing

            Me.TextBox.Text = cTextValue.Trim()
            Me.TextBoxExtended.Text = cExtendedValue.Trim()
            Me.P_CurrentText = cTextValue.Trim()
            Me.P_CurrentTextExtended = cExtendedValue.Trim()
            Me.M_ControlValidOk(nId, 0, 2, False)
        End If
    End Sub

    Private Sub ET_C_DBTextBoxExtended_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' The first visibility change reapplies the stored width through the property setter,
        ' which moves the splitter.
        If Not _lMyFirstTime Then
            Me._lMyFirstTime = True
            Me.P_LeftPanelWidth = _LeftPanelWidth
        End If
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim oTextBox As System.Windows.Forms.TextBox

        ' Clipboard shortcuts go to the second box when it has focus, and to the first box
        ' otherwise.
        If TextBoxExtended.Focused Then
            oTextBox = TextBoxExtended
        Else
            oTextBox = TextBox
        End If

        'Call the base class version to deal with the keys that we aren't.
        If _CopyPasteKeys(oTextBox, msg, keyData) = False Then
            Return MyBase.ProcessCmdKey(msg, keyData)
        Else
            'Eat the key!
            Return True
        End If
    End Function


End Class
