' Shows the rows of a source table in a C1List with a checkbox column and keeps the current value
' as a comma-wrapped list of checked ids. Initialization takes the data object from the parent
' form and loads or receives the source table. It then adds a boolean "marca" column and marks
' rows from either the stored value string or a relational child table. Toggling, adding and
' removing ids all change "marca" and call ActualizaValue to rebuild the value, and in relational
' mode a toggle also edits the child rows.
Imports C1.Win.C1List
Imports QuaneDex

<System.Drawing.ToolboxBitmap(GetType(System.Windows.Forms.ContainerControl))> _
Public Class ET_C_List
    Inherits TormeLio.ET_C_BaseControl

#Region "CLASS MEMBERS - Properties"
    Public Property P_SourceTable As String = String.Empty
    Public Property P_SourceFieldId As String = String.Empty
    Public Property P_SourceField As String = String.Empty
    Public Property P_SourceFilter As String = String.Empty
    Public Property P_RelationalField As String = String.Empty

    ''' <summary>
    ''' Holds the source rows with the added "marca" column; M_InitSourceList must fill it before
    ''' any value method selects from it.
    ''' </summary>
    Private dtSource As DataTable
    Private P_Data As BrisaNex.BrisaNex
#End Region

#Region "CLASS MEMBERS - Initialize & Load"
    Public Overrides Sub M_InitializeControl()
        Dim P_Frm As QuaneDex.ET_F_BaseClass

        P_Frm = Me.ParentForm
        Me.P_Data = P_Frm.P_Data
        P_Frm = Nothing

        Me.M_RegisterControl()
        Me.BackColor = (CType(Me.ParentForm, ET_F_BaseClass)).P_UsrCgf.P_ColorBCFrm
        If P_DefaultValue Is Nothing Then
            P_DefaultValue = String.Empty
        End If
        Me.M_GetMyInitialValue()
        Me.M_InitSourceList()
    End Sub
    Public Sub M_InitSourceList(Optional ByVal dtTable As DataTable = Nothing)
        Dim cSQL As String
        Dim objStyle As Style

        If dtTable Is Nothing Then
            ' With source table colors, id field id, display field name and no filter, the query
            ' is select id, name from colors order by name, so the list is sorted by its display
            ' text.
            cSQL = "select " & Me.P_SourceFieldId & ", " & Me.P_SourceField & " from " & Me.P_SourceTable
            If Not String.IsNullOrEmpty(Me.P_SourceFilter) Then
                cSQL &= " where " & Me.P_SourceFilter
            End If
            cSQL &= " order by " & Me.P_SourceField
            Me.dtSource = P_Data.M_DBSQLExec(cSQL, Me.Name & "Source", False, False, Nothing)
        Else
            Me.dtSource = dtTable
        End If
        With Me.dtSource
            Dim dcMarca As DataColumn

            ' The column is placed at ordinal 1, right after the first column, and starts false on
            ' every row; a table that already has a "marca" column makes Add throw.
            dcMarca = .Columns.Add("marca", GetType(Boolean))
            dcMarca.SetOrdinal(1)
            For Each dr As DataRow In .Rows
                dr(1) = False
            Next
        End With

        objStyle = New Style()
        objStyle.BackColor = Color.LightGray
        objStyle.HorizontalAlignment = AlignHorzEnum.Far

        With Me.C1List1
            .BeginInit()
            .ValueMember = Me.P_SourceFieldId
            .DisplayMember = Me.P_SourceField
            .DataSource = dtSource
            .EndInit()
            ' Column 0 is hidden and column 1 shows "marca" as a 50-pixel checkbox, while the last
            ' column stretches to the right edge.
            .Splits(0).DisplayColumns(0).Visible = False
            .ExtendRightColumn = True
            .ColumnHeaders = False
            .CaptionHeight = 0
            .Styles.Add(objStyle)
            .Columns(1).ValueItems.Presentation = PresentationEnum.CheckBox
            .Columns(1).DataField = "marca"
            .Splits(0).DisplayColumns(1).Width = 50
        End With

        ' Both paths pass true, so setup only sets the "marca" flags: M_AddValue is skipped and
        ' the value string is not rebuilt.
        If Not String.IsNullOrEmpty(Me.P_RelationalField) Then
            Me.FillListFromTable(True)
        Else
            Me.FillList(Me.P_CurrentValue, True)
        End If
    End Sub
    Private Sub FillListFromTable(ByVal lNoRaiseUpdated As Boolean)
        Dim dr() As DataRow

        Dim nValue As Integer
        ' Each child row whose relational field equals this record's id adds its P_DBField value;
        ' zero or negative values, and ids without exactly one source match, are skipped.
        For Each drTabla As DataRow In Me.P_Data.Tables(Me.P_DbTable).Select(Me.P_RelationalField & " = " & Me.P_DBId.ToString())
            nValue = drTabla(Me.P_DBField)
            If nValue > 0 Then
                dr = Me.dtSource.Select(Me.P_SourceFieldId & " = " & nValue.ToString)
                If dr.Length = 1 Then
                    dr(0)("marca") = True
                    If Not lNoRaiseUpdated Then
                        Me.M_AddValue(nValue, lNoRaiseUpdated)
                    End If
                End If
            End If
        Next
    End Sub
    Private Sub FillList(ByVal cValues As String, ByVal lNoRaiseUpdated As Boolean)
        Dim dr() As DataRow

        If Not String.IsNullOrEmpty(cValues) Then
            ' For example, "3,,7,x" splits into 3, 7 and x; x parses to 0 and is skipped, while 3
            ' and 7 are marked if each matches exactly one source row.
            For Each cValue As String In cValues.Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
                Dim nValue As Integer

                Integer.TryParse(cValue, nValue)
                If nValue > 0 Then
                    dr = Me.dtSource.Select(Me.P_SourceFieldId & " = " & cValue)
                    If dr.Length = 1 Then
                        dr(0)("marca") = True
                        If Not lNoRaiseUpdated Then
                            Me.M_AddValue(nValue, lNoRaiseUpdated)
                        End If
                    End If
                End If
            Next
        End If
    End Sub
#End Region

#Region "CLASS MEMBERS - Form Controls"
    Private Sub ET_C_List_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        If Me.C1List1 IsNot Nothing Then
            With Me.C1List1
                .Top = 0
                .Left = 0
                ' The list takes the left half less 2 pixels, so a 300-pixel-wide control gives a
                ' 148-pixel list.
                .Width = CType(((Me.Width / 2) - 2), Integer)
                .Height = Me.Height
            End With
        End If
    End Sub
#End Region

#Region "CLASS MEMBERS -Modifiers"
    Public Function M_GetValue() As String
        Return Me.P_CurrentValue
    End Function
    Public Overrides Function M_OkToSave() As String
        ' An empty value means nothing is checked and returns the configured caption as the
        ' reason; any non-empty value passes.
        If String.IsNullOrEmpty(Me.P_CurrentValue) Then
            Return Me.P_NoSaveIfEmptyCaption
        Else
            Return String.Empty
        End If
    End Function
#End Region

#Region "CLASS MEMBERS -Control Modifiers"
    Private Sub C1List1_MouseDoubleClick(sender As Object, e As System.EventArgs) Handles C1List1.MouseDoubleClick
        ' Only a positive selected id is toggled, and this toggle raises updates.
        If Me.C1List1.SelectedValue IsNot Nothing AndAlso CType(Me.C1List1.SelectedValue, Integer) > 0 Then
            Me.M_InverseValue(CType(Me.C1List1.SelectedValue, Integer), False)
        End If
    End Sub
    Public Sub M_InverseValue(ByVal nId As Integer, ByVal lNoRaiseUpdated As Boolean)
        Dim dr() As DataRow

        dr = Me.dtSource.Select(Me.P_SourceFieldId & " = " & nId)
        If dr.Length > 0 Then
            Dim lMarca As Boolean

            ' lMarca is the state after the toggle.
            lMarca = Not CType(dr(0)("marca"), Boolean)
            If Not String.IsNullOrEmpty(Me.P_RelationalField) Then
                'Buscamos configuración en la tabla
                Dim drElem() As DataRow
                drElem = Me.P_Data.Tables(Me.P_DbTable).Select(Me.P_RelationalField & " = " & Me.P_DBId.ToString() & " and " & Me.P_DBField & " = " & nId.ToString)
                ' An existing single child row is soft-deleted when unchecked and restored when
                ' checked; otherwise a new child row is appended only when checking.
                If drElem.Length = 1 Then
                    drElem(0)("Q_Deleted") = (Not lMarca)
                Else
                    If lMarca Then
                        Dim drN As DataRow

                        ' The new row links this record to the id and is flagged as updated.
                        drN = Me.P_Data.M_DBAppend(Me.P_DbTable, True)
                        drN(Me.P_RelationalField) = Me.P_DBId
                        drN(Me.P_DBField) = nId
                        drN("Q_Updated") = True
                    End If
                End If
            End If
            dr(0)("marca") = lMarca
            Me.ActualizaValue(lNoRaiseUpdated)
        End If
    End Sub
    Public Sub M_AddValue(ByVal nId As Integer, ByVal lNoRaiseUpdated As Boolean)
        Dim dr() As DataRow

        ' Ids missing from the source are ignored; an already checked id is set again and the
        ' value is still rebuilt.
        dr = Me.dtSource.Select(Me.P_SourceFieldId & " = " & nId)
        If dr.Length > 0 Then
            dr(0)("marca") = True
            Me.ActualizaValue(lNoRaiseUpdated)
        End If
    End Sub
    Public Sub M_RemoveValue(ByVal nId As Integer, ByVal lNoRaiseUpdated As Boolean)
        Dim dr() As DataRow

        dr = Me.dtSource.Select(Me.P_SourceFieldId & " = " & nId)
        If dr.Length > 0 Then
            dr(0)("marca") = False
            Me.ActualizaValue(lNoRaiseUpdated)
        End If
    End Sub
    Private Sub ActualizaValue(ByVal lNoRaiseUpdated As Boolean)
        Dim nOrdId As Integer
        Dim cValues As String

        nOrdId = dtSource.Columns.IndexOf(Me.P_SourceFieldId)

        cValues = String.Empty
        ' Select("marca") keeps rows whose flag is true; with ids 3 and 7 checked the loop gives
        ' ",3,7", and the closing comma makes ",3,7,", while no checks leave an empty string.
        For Each dr As DataRow In dtSource.Select("marca")
            cValues &= "," & dr(nOrdId)
        Next
        If Not String.IsNullOrEmpty(cValues) Then
            cValues &= ","
        End If
        ' In relational mode the value is set directly and the parent, cast to ET_F_Edit, is
        ' marked updated, so lNoRaiseUpdated has no effect; otherwise the base validation receives
        ' the new string.
        If Not String.IsNullOrEmpty(Me.P_RelationalField) Then
            Me.P_CurrentValue = cValues
            CType(Me.ParentForm, ET_F_Edit).P_Updated = True
        Else
            Me.M_ControlValidOk(cValues, 0, 0, lNoRaiseUpdated)
        End If
    End Sub
#End Region

End Class
