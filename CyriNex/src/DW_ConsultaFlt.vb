' Builds a checklist filter from one table of the parent query window's data set, lets the user
' add entries through a lookup control, and writes the checked entries back to that table. P_DBId
' (1, 2 or 3) selects both the parent table and the lookup's source table. SetUp creates
' GRD_FILTRO in this form's data set. The lookup handler and the OK handler both work on that
' table through the grid, and OK finally asks the parent to refresh its list.
Option Explicit On
Option Strict On
Imports QuaneDex

Public Class DW_ConsultaFlt
    Inherits QuaneDex.ET_F_BaseClass


    Private Sub DW_ConsultaFlt_E_SetUp() Handles Me.E_SetUp
        Dim drSourceRow As DataRow
        Dim tbFiltro As New DataTable("GRD_FILTRO")
        Dim tbSource As DataTable
        Dim cSourceField As String

        ' P_DBId is one-based while Tables is zero-based, so P_DBId 2 reads the parent's second
        ' table.
        tbSource = CType(P_ParentForm.P_Data, DataSet).Tables(P_DBId - 1)
        cSourceField = "XXXX"

        With tbFiltro
            .Columns.Add("n_id", GetType(Integer))
            .Columns.Add("c_abrev", GetType(String))
            .Columns.Add("l_ok", GetType(Boolean))
            ' Keying on n_id lets the lookup handler use Rows.Find, but duplicate ids in the
            ' parent table would make Rows.Add throw here.
            .PrimaryKey = New DataColumn() {.Columns(0)}
        End With
        For Each drSourceRow In tbSource.Rows
            ' Every copied row starts checked, so pressing OK without changes rebuilds the same
            ' list.
            tbFiltro.Rows.Add(New Object() {drSourceRow.Item(0), drSourceRow.Item(1), True})
        Next
        With Me.txt_Elemento
            .P_SourceFilter = String.Empty
            ReDim .P_SourceFields(0)
            ReDim .P_SourceFieldHeaders(0)
            .P_SourceFieldHeaders(0) = "Nombre"

            Select Case Me.P_DBId
                Case 1
                    .P_SourceFieldID = "tpl_id"
                    .P_SourceFields(0) = "tpl_name"
                    .P_SourceTable = "Tra_Platform"
                    cSourceField = "Centro expedición"

                Case 2
                    .P_SourceFieldID = "fve_id"
                    .P_SourceFields(0) = "fve_plate"
                    .P_SourceTable = "Fle_Vehicle"
                    cSourceField = "Vehículos"

                Case 3
                    .P_SourceFieldID = "cov_id"
                    .P_SourceFields(0) = "cov_name"
                    .P_SourceTable = "CON_PROV"
                    cSourceField = "Proveedores"

            End Select
        End With
        Me.Text = "Filtrar por " & cSourceField

        ' Dropping an existing GRD_FILTRO first avoids a duplicate table name if SetUp runs again
        ' on the same data set.
        If CType(Me.P_Data, DataSet).Tables.IndexOf(tbFiltro.TableName) > -1 Then CType(Me.P_Data, DataSet).Tables.Remove(tbFiltro.TableName)

        CType(Me.P_Data, DataSet).Tables.Add(tbFiltro)
        Me.grd_Filtro.M_GrdReset("GRD_FILTRO")
        Me.grd_Filtro.grd_Datos.Cols(3).Sort = C1.Win.C1FlexGrid.SortFlags.Ascending
        Me.grd_Filtro.grd_Datos.Sort(C1.Win.C1FlexGrid.SortFlags.UseColSort, 3)

    End Sub

    Private Sub cmd_Ok_E_Click() Handles cmd_Ok.E_Click
        Dim tbDestino As DataTable
        Dim n As Integer
        Dim s As Integer
        Dim oWin As DW_Consulta

        oWin = CType(Me.P_ParentForm, DW_Consulta)
        tbDestino = CType(oWin.P_Data, DataSet).Tables(Me.P_DBId - 1)
        ' Clearing and then accepting changes leaves the parent table with only the rows added
        ' below.
        tbDestino.Rows.Clear()
        tbDestino.AcceptChanges()
        n = 0
        ' Grid row 0 is skipped, and n counts only checked rows: if grid rows 1 and 3 are checked,
        ' they become table rows 0 and 1.
        For s = 1 To grd_Filtro.grd_Datos.Rows.Count - 1
            If CBool(grd_Filtro.grd_Datos.Item(s, 2)) Then
                tbDestino.Rows.Add()
                tbDestino.Rows(n).Item(0) = Me.grd_Filtro.grd_Datos.Item(s, 1)
                tbDestino.Rows(n).Item(1) = Me.grd_Filtro.grd_Datos.Item(s, 3)
                n += 1
            End If
        Next s
        oWin.RefreshList(Me.P_DBId)
        Me.Dispose()
    End Sub

    Private Sub txt_Elemento_E_ControlValid(nValue As Integer, cValue As String) Handles txt_Elemento.E_ControlValid
        ' A zero value leaves the filter untouched.
        If nValue = 0 Then Exit Sub
        Dim oFilter As DataTable = CType(Me.P_Data, DataSet).Tables("GRD_FILTRO")
        Dim oSource As DataTable = Me.txt_Elemento.P_FrmResultTable
        Dim oRow As DataRow
        Dim oWork() As DataRow
        Dim oFiltRow As DataRow

        With oSource
            ' Only rows ticked in the lookup result are merged, and the result's third column
            ' supplies the name.
            oWork = .Select("l_check")
            For Each oRow In oWork
                oFiltRow = oFilter.Rows.Find(oRow.Item(0))
                If oFiltRow Is Nothing Then
                    oFilter.Rows.Add(New Object() {oRow.Item(0), oRow.Item(2), True})
                Else
                    ' An id already in the filter is re-checked rather than added twice.
                    oFiltRow.Item(2) = True
                End If
            Next oRow
        End With
        Me.grd_Filtro.M_GrdRefresh()
        Me.txt_Elemento.P_ValidOk = False

    End Sub

    Private Sub cmd_Cancelar_E_Click() Handles cmd_Cancelar.E_Click
        ' Closing here skips the write-back, so the parent table keeps its previous rows.
        Me.Dispose()
    End Sub

End Class
