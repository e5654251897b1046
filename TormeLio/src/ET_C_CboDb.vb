' A combo box bound to a database id/text table. It loads the table in one of three ways: by
' running P_SourceSQL through the parent form, by looking up a named table in the parent form's
' P_Data, or by copying a given DataTable. It binds column 0 as the value and another column as
' the display text, and it tracks the last accepted text in P_CurrentText. M_InitializeControl,
' the SQL and named-table resets and the caption updates cast ParentForm to ET_F_BaseClass, so the
' control must sit on such a form. On validation, handlers of E_ControlValid can reject a change
' through P_ValidOk; an accepted id goes to M_ControlValidOk.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Drawing

Imports QuaneDex.ET_F_BaseClass

<System.Drawing.ToolboxBitmap(GetType(System.Windows.Forms.ComboBox))> Public Class ET_C_CboDb
    Inherits ET_C_BaseControl

    Private _SourceSQL As String
    Private _CurrentText As String
    ''' <summary>
    ''' The working copy bound as DataSource, with the id in column 0 and the text in column 1 by
    ''' default; each reset replaces it with a copy, so the source table never gets the empty row
    ''' that _FillCombo adds.
    ''' </summary>
    Private _DbComboTable As DataTable
    Private _SourceOkToAdd As Boolean
    Private _ManualReset As Boolean
    ''' <summary>
    ''' When True, _FillCombo adds a row with id 0 and empty text so the user can pick "nothing".
    ''' </summary>
    Private _AddEmptyValue As Boolean = True


    Public Property P_ManualReset As Boolean
        Get
            Return _ManualReset
        End Get
        Set(value As Boolean)
            _ManualReset = value
        End Set
    End Property

    Public Property P_SourceOkToAdd As Boolean
        Get
            Return _SourceOkToAdd
        End Get
        Set(value As Boolean)
            _SourceOkToAdd = value
        End Set
    End Property

    Public Property P_CurrentText As String
        Get
            Return _CurrentText
        End Get
        Set(value As String)
            _CurrentText = value
        End Set
    End Property


    Public Property P_DBComboTable As DataTable
        Get
            Return _DbComboTable
        End Get
        Set(value As DataTable)
            _DbComboTable = value
        End Set
    End Property

    Public Property P_SourceSQL As String
        Get
            Return _SourceSQL
        End Get
        Set(value As String)
            _SourceSQL = value
        End Set
    End Property

    <DefaultValue(True)> _
    <Browsable(True)> _
    Public Property P_AddEmptyValue As Boolean
        Get
            Return _AddEmptyValue
        End Get
        Set(value As Boolean)
            _AddEmptyValue = value
        End Set
    End Property

    Public Event E_IndexChanged()
    Public Event E_ControlValid(ByVal nValue As Integer)
    Public Event E_SetUp()
    Public Event E_SourceAddItem()
    Public Event E_ResetCombo()

    Private Sub ET_C_CboDb_BackColorChanged(sender As Object, e As EventArgs) Handles Me.BackColorChanged
        ComboBox.BackColor = Me.BackColor
    End Sub

    Private Sub ET_C_CboDb_ForeColorChanged(sender As Object, e As EventArgs) Handles Me.ForeColorChanged
        ComboBox.ForeColor = Me.ForeColor
    End Sub

    Private Sub mn_AddDbItem_Click(sender As Object, e As System.EventArgs) Handles mn_AddDbItem.Click
        RaiseEvent E_SourceAddItem()
    End Sub

    Public Sub M_FillCombo()
        _FillCombo()
    End Sub

    ''' <summary>
    ''' The value is read from P_CurrentValue before rebinding and reselected afterwards, because
    ''' changing DataSource can move the selection; nFldText is the index of the display column.
    ''' </summary>
    Private Sub _FillCombo(Optional ByVal nFldText As Integer = 1)
        Dim nValue As Integer
        Dim drNew As DataRow

        nValue = P_CurrentValue

        If _AddEmptyValue Then
            ' The row is added only when no key equals 0, so repeated fills never duplicate it;
            ' its text always goes into column 1 whatever nFldText is.
            If P_DBComboTable.Select(P_DBComboTable.Columns(0).ColumnName & " = 0").Length = 0 Then
                drNew = P_DBComboTable.Rows.Add()
                drNew(0) = 0
                drNew(1) = String.Empty
                drNew = Nothing
            End If
        End If

        ComboBox.DataSource = P_DBComboTable

        ComboBox.ValueMember = P_DBComboTable.Columns(0).ColumnName
        ComboBox.DisplayMember = P_DBComboTable.Columns(nFldText).ColumnName

        ' Runs after binding because it walks ComboBox.Items, which the DataSource fills.
        CalculateMaxWidth(nFldText)

        ' Mono matches SelectedValue with Equals, so the id goes in as the key column's type (Byte
        ' in the type tables).
        ComboBox.SelectedValue = CTypeDynamic(nValue, P_DBComboTable.Columns(0).DataType)
        ' Validating compares the combo text against this value; an id with no matching row leaves
        ' it empty.
        P_CurrentText = M_GetCboText(nValue)
    End Sub

    ''' <summary>
    ''' The table is cleared first; if the query returns Nothing, message 5 is shown and the
    ''' cleared, still-bound table stays in place.
    ''' </summary>
    Public Sub M_ResetCombo()
        'Reset del combo con los valores por defecto
        Dim LData As BrisaNex.ET_AppCfg = CType(Me.ParentForm, QuaneDex.ET_F_BaseClass).P_Data.P_AppCfg

        ' Resetear solo las cosas necesarias
        If P_DBComboTable IsNot Nothing Then P_DBComboTable.Clear()

        Dim dtOri = CType(Me.ParentForm, QuaneDex.ET_F_BaseClass).M_DBSQLExec(P_SourceSQL, "_SYS_TMP_CUR",
                                                      False, False, Nothing)

        If dtOri Is Nothing Then
            TormeLioMsg.M_WinControlsMsg(5, Me.Name, "")
        Else
            ' Copying keeps the returned table unbound and keeps the empty row out of it.
            P_DBComboTable = dtOri.Copy
            _FillCombo()
        End If
    End Sub

    ''' <summary>
    ''' If the name is not in the parent form's tables, message 30 reports it and the combo keeps
    ''' its cleared table.
    ''' </summary>
    Public Sub M_ResetCombo(ByVal cTable As String)
        ' Resetear solo las cosas necesarias
        If P_DBComboTable IsNot Nothing Then P_DBComboTable.Clear()

        Dim nI As Integer

        With CType(Me.ParentForm, QuaneDex.ET_F_BaseClass)
            nI = .P_Data.Tables.IndexOf(cTable)
            If nI < 0 Then
                TormeLioMsg.M_WinControlsMsg(30, Me.Name + ".M_ResetCombo()", cTable)
            Else
                M_ResetCombo(.P_Data.Tables(nI))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Copies the table and passes the display column index through to _FillCombo.
    ''' </summary>
    Public Sub M_ResetCombo(ByVal dtTable As DataTable, Optional ByVal nFldText As Integer = 1)
        ' Resetear solo las cosas necesarias
        P_DBComboTable = dtTable.Copy
        _FillCombo(nFldText)
    End Sub

    Private Sub ET_C_CboDb_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The menu's item raises E_SourceAddItem, so the form decides how a new source row is
        ' added.
        If P_SourceOkToAdd Then
            ComboBox.ContextMenuStrip = mn_AddDb
        End If

        ComboBox.MaxDropDownItems = 20
        RaiseEvent E_SetUp()
    End Sub

    ''' <summary>
    ''' Measures each row's display text in the combo's font and widens only the drop-down list; for
    ''' example, a widest text of 240 px in a 180 px control gives DropDownWidth 240, and narrower
    ''' text leaves it unchanged.
    ''' </summary>
    Private Sub CalculateMaxWidth(ByVal nFldText As Integer)
        If ComboBox.Items.Count > 0 Then
            Dim maxWidth As Integer
            For Each l_oRow As DataRowView In ComboBox.Items
                maxWidth = Math.Max(maxWidth, TextRenderer.MeasureText(l_oRow(nFldText).ToString, ComboBox.Font).Width)
            Next
            If maxWidth > Me.Width Then
                ComboBox.DropDownWidth = maxWidth
            End If
        End If
    End Sub

    Private Sub ET_C_CboDB_Validating(sender As Object, e As CancelEventArgs) Handles Me.Validating
        Dim currentText As String = ComboBox.Text

        ' An unchanged text skips validation; P_CurrentText is set to an empty string in
        ' M_InitializeControl, so it is not Nothing here.
        If P_CurrentText.Equals(currentText) Then Exit Sub

        ' A disabled control reverts to the last accepted text and keeps focus.
        If Not Me.P_Enabled Then
            ComboBox.Text = P_CurrentText
            e.Cancel = True
        Else
            Dim newVal As Integer
            newVal = M_GetCboId()
            ' Set before raising the event, so a handler rejects the id by setting P_ValidOk to
            ' False.
            P_ValidOk = True
            RaiseEvent E_ControlValid(newVal)
            If Not P_ValidOk Then
                ComboBox.Text = P_CurrentText
                e.Cancel = True
            Else
                P_CurrentText = currentText
                M_ControlValidOk(newVal, 0, 2, False)
                ' The form caption shows its initial caption followed by the accepted text.
                If P_SetCaption Then
                    With CType(Me.ParentForm, QuaneDex.ET_F_BaseClass)
                        .Text = ._InitialCaption + ": " + _CurrentText.Trim
                    End With
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The order matters: the initial value is set before the table is filled, so _FillCombo can
    ''' reselect it, and P_DBComboTable is created so that the resets can clear it. With
    ''' P_ManualReset the form fills the combo through E_ResetCombo instead of through P_SourceSQL.
    ''' </summary>
    Public Overrides Sub M_InitializeControl()
        ' Registrar
        M_RegisterControl()

        ' Inicializar el texto de la última selección
        P_CurrentText = String.Empty

        'Establece el valor por defecto en 0 (todos) si no está asignado
        If P_DefaultValue Is Nothing Then
            P_DefaultValue = 0
        End If

        'Cambia el aspecto del combo según la configuración del usuario
        With CType(Me.ParentForm, QuaneDex.ET_F_BaseClass).P_UsrCgf
            If .P_FlatComboBox Then
                ComboBox.FlatStyle = FlatStyle.Flat
                ComboBox.BackColor = .P_FlatComboBoxBackColor
                Me.BorderStyle = BorderStyle.FixedSingle
            End If
        End With

        ' Inicializar el valor por defecto
        M_GetMyInitialValue()

        ' Uso esta tabla para tener una cache que siempre esté funcionando y me gestione
        ' el datasource del combo incluso cuando necesite cambiar el dataset usado.
        P_DBComboTable = New DataTable("P_DBComboTable")
        If P_ManualReset Then
            RaiseEvent E_ResetCombo()
        Else
            M_ResetCombo()
        End If

        ' Activate initial text
        If P_SetCaption Then
            With CType(Me.ParentForm, QuaneDex.ET_F_BaseClass)
                .Text = ._InitialCaption + ": " + _CurrentText.Trim
            End With
        End If
    End Sub

    ''' <summary>
    ''' An empty string means the value may be saved; with P_NoSaveIfEmpty, id 0 (the empty row)
    ''' returns the caption to show.
    ''' </summary>
    Public Overrides Function M_OkToSave() As String
        If Me.P_NoSaveIfEmpty Then
            If CInt(Me.P_CurrentValue) = 0 Then
                Return Me.P_NoSaveIfEmptyCaption
            End If
        End If
        Return String.Empty
    End Function

    Public Function M_GetCboId() As Integer
        ' With nothing selected, SelectedValue is Nothing and CInt turns it into 0.
        Return CInt(ComboBox.SelectedValue)
    End Function

    ''' <summary>
    ''' Builds a filter such as "Id = 3" on the key column and returns column 1 only for exactly one
    ''' match; no match or duplicate keys give an empty string.
    ''' </summary>
    Public Function M_GetCboText(ByVal nId As Integer) As String
        Dim cText As String = String.Empty

        Dim adrs() As DataRow

        ' Cargo el comentario
        adrs = _DbComboTable.Select(_DbComboTable.Columns(0).ColumnName + " = " + CStr(nId))
        If adrs.Length = 1 Then
            cText = adrs(0).Item(1)
        End If

        Return cText
    End Function

    Public Sub M_SetValue(ByVal nId As Integer, Optional ByVal lNoRaiseUpdated As Boolean = False)
        ' As in _FillCombo, the id takes the key column's type once the list is filled.
        ComboBox.SelectedValue = If(ComboBox.DataSource Is Nothing, nId, CTypeDynamic(nId, P_DBComboTable.Columns(0).DataType))
        ' Reading back the shown text makes a later Validating see no change.
        P_CurrentText = ComboBox.Text
        Me.M_ControlValidOk(nId, 0, 2, lNoRaiseUpdated)
    End Sub

    Private Sub ComboBox_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox.KeyDown
        If e.KeyData = Keys.Delete Then
            ' Delete selects id 0, the empty row.
            M_SetValue(0)
        ElseIf e.KeyData = Keys.Enter Then
            Try
                ' Enter moves focus to the next control in tab order.
                Me.FindForm().SelectNextControl(Me, True, True, True, True)
            Catch ex As Exception
                'Esta selección falla en los ComboBox si no es la primera línea
            End Try
        End If

    End Sub

    Public Sub ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox.SelectedIndexChanged
        RaiseEvent E_IndexChanged()
    End Sub

    Public Function M_GetValue() As Integer
        ' Returns the last value passed to M_ControlValidOk through P_CurrentValue, not the
        ' combo's live selection.
        M_GetValue = P_CurrentValue
    End Function

End Class
