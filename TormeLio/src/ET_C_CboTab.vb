' Shows a lookup list of named codes from SYS_TAB2 in a combo box: users see names, and the
' control stores the matching numeric code as its current value. On Load it raises E_SetUp, and
' M_InitializeControl then reads the initial value and calls M_ResetCombo, which fills
' P_DBComboTable and the combo items. On Validating, the typed name is mapped back to a code,
' E_ControlValid can veto the change, and the result is committed through M_ControlValidOk.
' M_SetValue works the other way, from code to name. The context menu opens ET_F_CboTab; if the
' dialog writes a nonzero P_FrmResultId, the list is reloaded and that id is selected.
Imports ET_SysCfg
Imports QuaneDex
Imports System.ComponentModel.Design

<ToolboxBitmap(GetType(System.Windows.Forms.ComboBox))>
Public Partial Class ET_C_CboTab
    Inherits ET_C_BaseControl

#Region "PUBLIC DEFINITIONS"

    ''' <summary>
    ''' Filter text passed to M_GetSysTab2. If it contains "select" in any case, M_ResetCombo
    ''' instead appends it in parentheses to its own SQL where clause.
    ''' </summary>
    Private _SourceFilter As String
    ''' <summary>
    ''' Last committed display text. Validating compares the trimmed combo text with it to skip
    ''' unchanged edits, and restores it when a change is refused.
    ''' </summary>
    Private _CurrentText As String
    ''' <summary>
    ''' Id of the lookup group whose rows fill the list. It is used as tb2_tb1_id in the query and
    ''' passed to M_GetSysTab2 and M_GetTab1FieldOrder.
    ''' </summary>
    Private _SourceTab As Integer
    ''' <summary>
    ''' The dialog can reach this control through P_ET_CboTab. mn_AddDbItem_Click sets this to 0
    ''' before showing the dialog and treats a nonzero value afterwards as the id to select.
    ''' </summary>
    Private _FrmResultId As Integer

    ''' <summary>
    ''' Rows handed to the add-item dialog; mn_AddDbItem_Click fills it just before opening the
    ''' dialog.
    ''' </summary>
    Public Property P_TmpTable As DataTable
        Get
            Return _TmpTable
        End Get
        Set(Value As DataTable)
            _TmpTable = Value
        End Set
    End Property

    Public Property P_CurrentText As String
        Get
            Return _CurrentText
        End Get
        Set(Value As String)
            _CurrentText = Value
        End Set
    End Property

    ''' <summary>
    ''' Copy of the rows behind the combo items. M_GetCboId, M_GetCboText and M_SetValue search it
    ''' with DataTable.Select, so M_ResetCombo must have filled it first.
    ''' </summary>
    Public Property P_DBComboTable As DataTable
        Get
            Return _DbComboTable
        End Get
        Set(Value As DataTable)
            _DbComboTable = Value
        End Set
    End Property

    Public Property P_SourceTab As Integer
        Get
            Return _SourceTab
        End Get
        Set(Value As Integer)
            _SourceTab = Value
        End Set
    End Property

    Public Property P_SourceFilter As String
        Get
            Return _SourceFilter
        End Get
        Set(Value As String)
            _SourceFilter = Value
        End Set
    End Property

    Public Property P_FrmResultId As Integer
        Get
            Return _FrmResultId
        End Get
        Set(Value As Integer)
            _FrmResultId = Value
        End Set
    End Property

    Private _DbComboTable As DataTable
    Private _TmpTable As DataTable
    ''' <summary>
    ''' When true, M_ResetCombo adds a blank item after the loaded names so an empty entry can be
    ''' picked.
    ''' </summary>
    Private _AddEmptyValue As Boolean = True
    <System.ComponentModel.DefaultValue(True)>
    <System.ComponentModel.Browsable(True)>
    Public Property P_AddEmptyValue As Boolean
        Get
            Return _AddEmptyValue
        End Get
        Set(Value As Boolean)
            _AddEmptyValue = Value
        End Set
    End Property
    ''' <summary>
    ''' Raised from Load, before M_InitializeControl runs, so the host can set source properties
    ''' first.
    ''' </summary>
    Public Event E_SetUp()
    Public Event E_IndexChanged()
    ''' <summary>
    ''' Carries the id matched to the new text, or 0 when there is no single match; a handler
    ''' rejects the change by setting P_ValidOk to False.
    ''' </summary>
    Public Event E_ControlValid(nValue As Integer)

#End Region


#Region "DESIGN TIME CONTROL"

    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización posterior a la llamada a InitializeComponent().

    End Sub

#End Region

#Region "P_REDEFINED CONTROL SIZE & COLORS"

    ''' <summary>
    ''' Keeps the inner combo's colors in step with the control's own.
    ''' </summary>
    Private Sub ET_C_CboTab_BackColorChanged(sender As Object, e As EventArgs) Handles Me.BackColorChanged
        Me.ComboBox.BackColor = Me.BackColor
    End Sub

    Private Sub ET_C_CboTab_ForeColorChanged(sender As Object, e As EventArgs) Handles Me.ForeColorChanged
        Me.ComboBox.ForeColor = Me.ForeColor
    End Sub

#End Region

#Region "P_CONTEXTUAL MENU PROCESSING"

    ''' <summary>
    ''' Loads the group's rows ordered by tb2_name into P_TmpTable and opens the dialog modally.
    ''' ShowDialog blocks, so P_FrmResultId is read only after the dialog has closed. A nonzero
    ''' result first reloads the list, so the new row exists in P_DBComboTable when M_SetValue looks
    ''' it up.
    ''' </summary>
    Private Sub mn_AddDbItem_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles mn_AddDbItem.Click

        Dim frmT As ET_F_CboTab

        Dim frmParent As ET_F_BaseClass = Me.ParentForm

        Me.P_TmpTable = frmParent.P_App.M_GetSysTab2(Me.P_SourceTab, "tb2_name", "")

        Me.P_FrmResultId = 0

        frmT = New ET_F_CboTab
        With frmT
            .Owner = Me.ParentForm
            .P_ET_CboTab = Me
            .ShowDialog()
            .Dispose()
        End With
        If Me.P_FrmResultId <> 0 Then
            Me.M_ResetCombo()
            Me.M_SetValue(Me.P_FrmResultId)
        End If

    End Sub

#End Region

#Region "P_CONTROL.VALIDATING"

    Private Sub ET_C_CboTab_Load(ByVal sender As Object, _
                             ByVal e As System.EventArgs) Handles MyBase.Load

        RaiseEvent E_SetUp()

    End Sub
    ''' <summary>
    ''' Widens the drop-down to the widest item as rendered in the combo font, but only when that
    ''' exceeds the control width; the argument is not used. For example, items measuring 80 and 140
    ''' px on a 120 px control give DropDownWidth 140.
    ''' </summary>
    Private Sub CalculateMaxWidth(ByVal nFldText As Integer)

        Dim intMaxWidth As Integer

        If Me.ComboBox.Items.Count > 0 Then

            For Each cEntry As String In Me.ComboBox.Items
                intMaxWidth = Math.Max(intMaxWidth, _
                            TextRenderer.MeasureText(cEntry, Me.ComboBox.Font).Width)
            Next
            If intMaxWidth > Me.Width Then
                Me.ComboBox.DropDownWidth = intMaxWidth
            End If
        End If

    End Sub

    ''' <summary>
    ''' An unchanged trimmed text returns without raising any event. A disabled control reverts the
    ''' text and cancels, which keeps focus on it.
    ''' </summary>
    Private Sub ET_C_CboTab_Validating(ByVal sender As Object, _
                              ByVal e As System.ComponentModel.CancelEventArgs) _
                              Handles Me.Validating

        Dim nId As Integer
        Dim cValue As String

        cValue = Me.ComboBox.Text.Trim()
        If Me.P_CurrentText.Trim().Equals(cValue) Then

            Return
        End If

        If Not Me.P_Enabled Then
            Me.ComboBox.Text = Me.P_CurrentText
            e.Cancel = True
            Return
        End If

        ' Text matching no row, or several rows, gives id 0, so an unknown typed name is committed
        ' as an empty value unless a handler refuses it.
        nId = M_GetCboId(cValue)

        ' Set before raising the event, so the change is accepted when no handler intervenes.
        Me.P_ValidOk = True
        RaiseEvent E_ControlValid(nId)
        If Not Me.P_ValidOk Then
            Me.ComboBox.Text = Me.P_CurrentText
            e.Cancel = True
            Return
        End If

        Me.P_CurrentText = cValue
        ' Passes False where M_SetValue passes its lNoRaiseUpdated argument.
        M_ControlValidOk(nId, 0, 2, False)

        ' With P_SetCaption, the parent form's title becomes its initial caption, then ": ", then
        ' the chosen text.
        If Me.P_SetCaption Then
            Dim frmParent As ET_F_BaseClass = Me.ParentForm
            frmParent.Text = frmParent._InitialCaption + ": " + _
                             _CurrentText.Trim()
        End If

    End Sub
#End Region

#Region "P_COMBO FILLING PROCESSES"
    Public Sub M_ResetCombo()

        Dim frmParent As ET_F_BaseClass = Me.ParentForm
        Dim cTable As DataTable = Nothing

        If Me.P_DBComboTable IsNot Nothing Then
            Me.P_DBComboTable.Clear()
        End If
        Me.ComboBox.Items.Clear()
        ' A null filter, or one without "select", goes through M_GetSysTab2. A filter with
        ' "select" leaves cTable as Nothing so the SQL below runs; that SQL also runs when
        ' M_GetSysTab2 returns Nothing.
        If Me.P_SourceFilter Is Nothing OrElse Not Me.P_SourceFilter.ToLower.Contains("select") Then
            cTable = frmParent.P_App.M_GetSysTab2(Me.P_SourceTab, String.Empty, Me.P_SourceFilter)
        End If

        If cTable Is Nothing Then
            ' Selects the code and name for the source group, keeping only codes above 0, so 0
            ' stays free to mean "no value". The parentheses keep OR terms in the filter inside
            ' the AND.
            Dim cSqlStr As String = "select " + _
                                    frmParent.P_App.P_Tb2CodeField + ", " + _
                                    frmParent.P_App.P_Tb2NameField + " from SYS_TAB2 " + _
                                    "where tb2_tb1_id = " + _
                                    Me.P_SourceTab.ToString + " and " + _
                                    frmParent.P_App.P_Tb2CodeField + " > 0 and " + _
                                    "(" + Me.P_SourceFilter + ")"
            Dim cOrderStr As String = frmParent.P_App.M_GetTab1FieldOrder(Me.P_SourceTab)
            If Not String.IsNullOrEmpty(cOrderStr) Then
                cSqlStr += " order by " + cOrderStr

            End If
            cTable = frmParent.M_DBSQLExec(cSqlStr, "_SYS_TMP_CUR", False, False, Nothing)
        End If

        If cTable Is Nothing Then
            TormeLioMsg.M_WinControlsMsg(5, Me.Name, "")
        Else
            ' Moves a leading group-id column to the last position.
            If cTable.Columns(0).ColumnName = "tb2_tb1_id" Then
                cTable.Columns(0).SetOrdinal(cTable.Columns.Count - 1)
            End If

            ' DataTable.Copy takes structure and rows, so the lookups search their own table,
            ' separate from cTable.
            Me.P_DBComboTable = cTable.Copy

            Dim cComboText As String = String.Empty
            ' The current id is matched during the fill so its name can be shown again after the
            ' rebuild. If no row matches, the combo text is left as it was.
            Dim nComboId As Integer = Me.P_CurrentValue
            Dim nIdIndex As Integer = Me.P_DBComboTable.Columns. _
                                      IndexOf(frmParent.P_App.P_Tb2CodeField)
            Dim nTextIndex As Integer = Me.P_DBComboTable.Columns. _
                                        IndexOf(frmParent.P_App.P_Tb2NameField)

            For Each cRow As DataRow In Me.P_DBComboTable.Rows

                If CInt(cRow(nIdIndex)) = nComboId Then
                    cComboText = CStr(cRow(nTextIndex))
                End If

                ' Items hold only names, and ids are found again by name. Two rows with the same
                ' name therefore make M_GetCboId return 0.
                Me.ComboBox.Items.Add(CStr(cRow(nTextIndex)))
            Next
            Me.CalculateMaxWidth(0)

            If Me._AddEmptyValue Then

                Me.ComboBox.Items.Add(String.Empty)

            End If
            If Not String.IsNullOrEmpty(cComboText) Then

                Me.ComboBox.Text = cComboText
                Me.P_CurrentText = cComboText
                Me.P_CurrentText = cComboText
            End If
        End If

    End Sub
#End Region

#Region "P_TRATAMENT OF CONTROL-BUS WITH TEMPLATE FORM"
    ''' <summary>
    ''' M_GetMyInitialValue runs before M_ResetCombo because the fill looks up P_CurrentValue to
    ''' show its name.
    ''' </summary>
    Public Overrides Sub M_InitializeControl()

        Me.P_CurrentValue = 0
        Me.P_CurrentText = String.Empty

        Me.M_RegisterControl()
        Me.P_CurrentText = String.Empty

        ' A missing default becomes 0, the "no value" id.
        If Me.P_DefaultValue Is Nothing Then

            Me.P_DefaultValue = 0
        End If

        With CType(Me.ParentForm, ET_F_BaseClass).P_UsrCgf

            ' The user setting for flat combos applies flat style, its configured back color and a
            ' single border.
            If .P_FlatComboBox Then
                ComboBox.FlatStyle = FlatStyle.Flat

                ComboBox.BackColor = .P_FlatComboBoxBackColor
                Me.BorderStyle = BorderStyle.FixedSingle

            End If

        End With

        Me.M_GetMyInitialValue()

        Me.P_CurrentText = Me.P_CurrentText.Trim()

        ' An empty table gives M_ResetCombo's Clear a target before the first load.
        Me.P_DBComboTable = New DataTable("P_DBComboTable")

        Me.M_ResetCombo()

        If Me.P_SetCaption Then
            Dim frmParent As ET_F_BaseClass = Me.ParentForm
            frmParent.Text = frmParent._InitialCaption + ": " + _
                             _CurrentText.Trim()
        End If

    End Sub
    ''' <summary>
    ''' Returns the configured message when an empty value (id 0) may not be saved; an empty string
    ''' means saving is allowed.
    ''' </summary>
    Public Overrides Function M_OkToSave() As String
        If Me.P_NoSaveIfEmpty AndAlso CInt(Me.P_CurrentValue) = 0 Then
            Return Me.P_NoSaveIfEmptyCaption
        End If

        Return String.Empty
    End Function

#End Region

#Region "FUNCIONES PÚBLICAS"
    ''' <summary>
    ''' Returns 0, which is what Nothing becomes for Integer, for blank text or a name that doesn't
    ''' match exactly one row. Single quotes are doubled so names containing an apostrophe still
    ''' form a valid Select expression.
    ''' </summary>
    Public Function M_GetCboId(cValue As String) As Integer

        If String.IsNullOrEmpty(cValue.Trim) Then

            Return Nothing
        End If

        Dim frmParent As ET_F_BaseClass = Me.ParentForm
        Dim RowsS() As DataRow = Me.P_DBComboTable. _
                                           Select(frmParent.P_App.P_Tb2NameField +
                                                  " = '" + cValue.Replace("'", "''") + "'")

        If RowsS.Length <> 1 Then
            Return Nothing
        End If

        Return RowsS(0)(P_DBComboTable.Columns.
                        IndexOf(frmParent.P_App.P_Tb2CodeField))

    End Function
    ''' <summary>
    ''' Returns the name for an id, taking the first matching row, or an empty string for 0 or an
    ''' unknown id.
    ''' </summary>
    Public Function M_GetCboText(nId As Integer) As String

        Dim cText As String = String.Empty

        If nId <> 0 Then
            Dim frmParent As ET_F_BaseClass = Me.ParentForm
            Dim oRows() As DataRow = Me.P_DBComboTable.Select(frmParent.P_App.P_Tb2CodeField + " = " + nId.ToString)
            If oRows.Length > 0 Then

                cText = oRows(0)("tb2_name").ToString()
            End If
        End If
        Return cText
    End Function
#End Region

#Region "P_CONTROL EVENTS CONTROL"
    ''' <summary>
    ''' Delete clears the value through M_SetValue(0). Enter moves focus to the next tab stop, and
    ''' any exception from that is ignored.
    ''' </summary>
    Private Sub ComboBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox.KeyDown

        If e.KeyData = Keys.Delete Then

            M_SetValue(0)

        ElseIf e.KeyData = System.Windows.Forms.Keys.Enter Then
            Try

                Me.FindForm.SelectNextControl(Me, True, True, True, True)


            Catch ex As Exception

            End Try

        End If

    End Sub

    Private Sub ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox.SelectedIndexChanged
        RaiseEvent E_IndexChanged()
    End Sub

#End Region

#Region "P_VALUE TRANSFER TO A DATA FIELD"
    Public Function M_GetValue() As Integer

        Return Me.P_CurrentValue

    End Function

    ''' <summary>
    ''' Id 0 clears the text and commits 0. Any other id must match exactly one row; otherwise text
    ''' and value stay unchanged. For example, M_SetValue(7) with a row coded 7 named "North" shows
    ''' "North" and commits 7, while M_SetValue(99) with no such row does nothing.
    ''' </summary>
    Public Sub M_SetValue(nId As Integer, Optional ByVal lNoRaiseUpdated As Boolean = False)

        Dim cText As String = String.Empty

        If nId <> 0 Then

            Dim frmParent As ET_F_BaseClass = Me.ParentForm
            Dim RowsS() As DataRow = Me.P_DBComboTable.Select(frmParent.P_App.P_Tb2CodeField + " = " + nId.ToString)
            If RowsS.Length = 1 Then

                cText = RowsS(0)(frmParent.P_App.P_Tb2NameField).ToString()

            End If

        End If

        If nId = 0 OrElse Not String.IsNullOrEmpty(cText) Then
            Me.ComboBox.Text = cText
            Me.P_CurrentText = cText
            Me.M_ControlValidOk(nId, 0, 2, lNoRaiseUpdated)
        End If

    End Sub

#End Region

End Class
