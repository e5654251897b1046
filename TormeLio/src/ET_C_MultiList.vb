' A two-pane picker: the left list shows the rows that are still available from a source table,
' and the right list shows the chosen rows. Double-clicking a row moves it to the other pane by
' copying it into one DataTable and deleting it from the other, so a row sits in one pane at a
' time. After each move, the selected ids are joined into a string such as ",3,7," and passed to
' M_ControlValidOk unless that is suppressed. M_InitializeControl must run first: it takes the
' data object from the parent form, reads the initial value, then builds both lists and replays
' that value.
Imports QuaneDex
Imports C1.Win.C1List
Imports ET_SysCfg
Imports System.Data.SqlClient

Public Class ET_C_MultiList
    Inherits ET_C_BaseControl

#Region "Declaración"
    Public Property P_SourceTable() As String
    Public Property P_SourceFieldId() As String
    Public Property P_SourceField() As String
    Public Property P_SourceFilter() As String

    Private dtSource As DataTable
    Private dtSelected As DataTable
    Private P_Data As BrisaNex.BrisaNex
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Overrides Function M_OkToSave() As String
        ' An empty selection returns P_NoSaveIfEmptyCaption; any selection returns an empty
        ' string.
        If String.IsNullOrEmpty(CType(P_CurrentValue, String)) Then
            M_OkToSave = P_NoSaveIfEmptyCaption
        Else
            M_OkToSave = String.Empty
        End If
    End Function

    Public Overrides Sub M_InitializeControl()
        Me.M_RegisterControl()
        ' DirectCast throws if the parent form is not an ET_F_BaseClass, and the queries below
        ' need this P_Data.
        P_Data = DirectCast(Me.ParentForm, ET_F_BaseClass).P_Data
        ' This must come before M_InitSourceList, because that method ends by moving the rows
        ' named in P_CurrentValue into the selected pane.
        Me.M_GetMyInitialValue()
        Me.M_InitSourceList()
    End Sub

    Public Sub M_InitSourceList(Optional ByVal dtTable As DataTable = Nothing)
        If dtTable Is Nothing Then
            ' The id column is selected first and the display column second; later lines hide
            ' column 0 and caption column 1, so this order matters.
            Dim cSql As String = "select " & Me.P_SourceFieldId & ", " & Me.P_SourceField & " from " & Me.P_SourceTable
            If Not String.IsNullOrEmpty(Me.P_SourceFilter) Then
                cSql &= " where " & Me.P_SourceFilter
            End If
            dtSource = Me.P_Data.M_DBSQLExec(cSql, Me.Name & "Source", False, False, Nothing)
        Else
            dtSource = dtTable
        End If

        Dim styHead As New Style
        styHead.BackColor = Color.LightGray
        styHead.HorizontalAlignment = AlignHorzEnum.Center

        Me.C1List1.BeginInit()
        Me.C1List1.ValueMember = Me.P_SourceFieldId
        Me.C1List1.DisplayMember = Me.P_SourceField
        Me.C1List1.DataSource = dtSource
        Me.C1List1.EndInit()
        Me.C1List1.Splits.Item(0).DisplayColumns(0).Visible = False
        Me.C1List1.ExtendRightColumn = True
        Me.C1List1.CaptionHeight = 0
        Me.C1List1.Columns(1).Caption = "Disponible"

        Me.C1List1.Styles.Add(styHead)
        C1List1.Splits(0).DisplayColumns(1).HeadingStyle = styHead

        ' Clone copies the columns without any rows, so the selected pane starts empty and rows
        ' can be imported between the two tables.
        dtSelected = dtSource.Clone
        Me.C1List2.BeginInit()
        Me.C1List2.ValueMember = Me.P_SourceFieldId
        Me.C1List2.DisplayMember = Me.P_SourceField
        Me.C1List2.DataSource = dtSelected
        Me.C1List2.EndInit()
        Me.C1List2.Splits.Item(0).DisplayColumns(0).Visible = False
        Me.C1List2.CaptionHeight = 0
        Me.C1List2.Columns(1).Caption = "Seleccionado"
        Me.C1List2.ExtendRightColumn = True
        Me.C1List2.Styles.Add(styHead)
        C1List2.Splits(0).DisplayColumns(1).HeadingStyle = styHead

        ' True keeps the restored value from being reported back through M_ControlValidOk.
        Me.FillList(CType(Me.P_CurrentValue, String), True)
    End Sub

    Private Sub FillList(ByVal cValues As String, ByVal lNoRaiseUpdated As Boolean)
        If Not String.IsNullOrEmpty(cValues) Then
            ' For ",3,x,7," the parts are "3", "x" and "7"; "x" fails TryParse, leaves nId at 0
            ' and is skipped; a valid id is moved only if exactly one source row matches it.
            Dim aValuesToFill As String() = cValues.Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
            For Each cValue As String In aValuesToFill
                Dim nId As Integer
                Integer.TryParse(cValue, nId)
                If nId > 0 AndAlso Me.dtSource.Select(Me.P_SourceFieldId & " = " & cValue).Length = 1 Then
                    Me.M_AddValue(nId, lNoRaiseUpdated)
                End If
            Next
        End If
    End Sub

    Public Sub M_AddValue(ByVal nId As Integer, ByVal lNoRaiseUpdated As Boolean)
        ' An id that is already selected, or unknown, matches no source row, so nothing changes.
        Dim Rows() As DataRow = dtSource.Select(Me.P_SourceFieldId & " = " & CType(nId, String))
        If Rows.Length > 0 Then
            Me.dtSelected.ImportRow(Rows(0))
            Me.dtSource.Rows.Remove(Rows(0))
            Me.ActualizaValue(lNoRaiseUpdated)
        End If
    End Sub
    Public Sub M_RemoveValue(ByVal nId As Integer, ByVal lNoRaiseUpdated As Boolean)
        Dim Rows() As DataRow = Me.dtSelected.Select(Me.P_SourceFieldId & " = " & CType(nId, String))
        If Rows.Length > 0 Then
            Me.dtSource.ImportRow(Rows(0))
            Me.dtSelected.Rows.Remove(Rows(0))
            Me.ActualizaValue(lNoRaiseUpdated)
        End If
    End Sub

    Private Sub C1List1_DoubleClick(sender As Object, e As EventArgs) Handles C1List1.DoubleClick
        If C1List1.SelectedValue IsNot Nothing AndAlso
           CType(C1List1.SelectedValue, Integer) > 0 Then
            Me.M_AddValue(CType(C1List1.SelectedValue, Integer), False)
        End If
    End Sub

    Private Sub C1List2_DoubleClick(sender As Object, e As EventArgs) Handles C1List2.DoubleClick
        If C1List2.SelectedValue IsNot Nothing AndAlso
           CType(C1List2.SelectedValue, Integer) > 0 Then
            Me.M_RemoveValue(CType(C1List2.SelectedValue, Integer), False)
        End If
    End Sub

    Private Sub ActualizaValue(ByVal lNoRaiseUpdated As Boolean)
        ' The column index is taken from dtSource, and it also fits dtSelected because the two
        ' tables share one column layout.
        Dim nIndex As Integer = Me.dtSource.Columns.IndexOf(Me.P_SourceFieldId)
        Dim cNewValue As String = String.Empty
        ' If ids 3 and then 7 are selected, this gives ",3,7," after the trailing comma is added;
        ' with no selection the value stays empty.
        For Each Row As DataRow In dtSelected.Rows
            cNewValue &= "," & CType(Row.Item(nIndex), String)
        Next
        If Not String.IsNullOrEmpty(cNewValue) Then
            cNewValue &= ","
        End If

        ' When the update is suppressed, the string is built but never used.
        If Not lNoRaiseUpdated Then
            Me.M_ControlValidOk(cNewValue, 0, 2, False)
        End If
    End Sub

    Public Sub M_SetValue(cValues As String, Optional ByVal lNoRaiseUpdated As Boolean = False)
        ' FillList only adds rows, so rows selected earlier stay in the selected pane.
        Me.FillList(cValues, lNoRaiseUpdated)
        Me.ActualizaValue(lNoRaiseUpdated)
    End Sub

    Public Function M_GetValue() As String
        Return CType(P_CurrentValue, String)
    End Function

    Private Sub ET_C_MultiList_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Layout is skipped until C1List2 exists.
        If C1List2 IsNot Nothing Then
            With C1List1
                .Top = 0
                .Left = 0
                ' Each list gets half the width minus 2 pixels; for a width of 400, the left list
                ' covers 0–198 and the right list starts at 202, leaving a 4-pixel gap.
                .Width = CInt(Me.Width / 2 - 2)
                .Height = Me.Height
            End With
            With C1List2
                .Top = C1List1.Top
                .Left = CInt(Me.Width / 2 + 2)
                .Width = C1List1.Width
                .Height = C1List1.Height
            End With
        End If
    End Sub
End Class
