' Loads every row of Sys_Language into a grid and adds one editable text column for each table
' column from the third onward. Each edited cell is written straight back to the database. The
' setup handler must run first, because the edit handler relies on grid column names matching
' table column names. The Excel button exports the grid as it is shown.
Imports TormeLio

Public Class Sys_Resources
    Inherits QuaneDex.ET_F_BaseClass
    Const SqlUpdate As String = "update Sys_Language set Sys_Language.[{0}] = @losyltext where syl_id = @losylid"

    Private Sub Sys_Resources_E_SetUp() Handles Me.E_SetUp
        Dim wLen As Integer
        Dim wCol As ET_C_Grid.GrdField
        P_Data.M_DBSQLExec("select * from Sys_Language", "TMP_LANGUAGES", False, True, Nothing)
        wLen = P_Data.Tables("TMP_LANGUAGES").Columns.Count - 1
        ' Columns 0 and 1 get no added field. With five columns, wLen is 4, so indexes 2, 3 and 4
        ' become language columns.
        For i As Integer = 2 To wLen
            wCol = New ET_C_Grid.GrdField()
            wCol.AllowEdit = True
            ' The caption drops the first four characters of the column name, so names need at
            ' least four characters.
            wCol.Caption = P_Data.Tables("TMP_LANGUAGES").Columns(i).ColumnName.Substring(4)
            wCol.Field = P_Data.Tables("TMP_LANGUAGES").Columns(i).ColumnName
            wCol.Width = 400
            wCol.DataType = ET_C_Grid.GrdField.TiposGrid.TipoString
            GrdTextos.P_GrdFields.Add(wCol)
        Next
        GrdTextos.M_GrdReset2(P_Data.Tables("TMP_LANGUAGES"))
        Me.GrdTextos.grd_Datos.Cols(1).Visible = True
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        Me.M_Maximize()
    End Sub

    Private Sub GrdTextos_E_GrdAfterEdit() Handles GrdTextos.E_GrdAfterEdit
        ' A selected id of zero or less means there is no row to update, so the user gets a
        ' warning instead.
        If GrdTextos.P_SelectedId > 0 Then
            Dim wValue As String
            Dim wSql As String
            Dim wstrUpdateFieldName As String
            Dim wparams(1) As SqlClient.SqlParameter

            ' Reads the selected cell and trims trailing spaces before saving.
            wValue = CType(Me.GrdTextos.grd_Datos.GetData(Me.GrdTextos.grd_Datos.RowSel, Me.GrdTextos.grd_Datos.ColSel), String).TrimEnd()
            wstrUpdateFieldName = Me.GrdTextos.grd_Datos.Cols(Me.GrdTextos.grd_Datos.ColSel).Name
            wparams(0) = New SqlClient.SqlParameter("losylid", SqlDbType.Int) With {.Value = GrdTextos.P_SelectedId}
            wparams(1) = New SqlClient.SqlParameter("losyltext", SqlDbType.VarChar) With {.Value = wValue}
            ' A column name can't be passed as a parameter, so it is bracket-quoted in the SQL
            ' with any ']' doubled. The id and the text go in as parameters.
            wSql = String.Format(SqlUpdate, wstrUpdateFieldName.Replace("]", "]]"))
            P_Data.M_DBSQLWrite(wSql, wparams)
        Else
            MessageBox.Show("No se pudo actualizar el texto", P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub BtnExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExcel.Click
        Dim wFunc As New TormeLio.ET_ControlsFunctions
        wFunc.M_ExportGrdToExcel(GrdTextos.grd_Datos, P_App.P_ExcelSaveMode, "")
        wFunc = Nothing
    End Sub
End Class
