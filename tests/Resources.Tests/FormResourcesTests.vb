Imports System.Reflection
Imports TormeLio
Imports Xunit

''' <summary>
''' Each form that a menu or a screen opens is built from its designer resources, and each grid
''' takes its columns from the GrdField definitions stored there.
''' </summary>
Public Class FormResourcesTests

    <Theory>
    <InlineData("TormeLio", "TormeLio.ET_F_DBTextBox", 0)>
    <InlineData("QuaneDex", "QuaneDex.ET_F_DBConnections", 7)>
    <InlineData("QuaneDex", "QuaneDex.ET_F_Search", 0)>
    <InlineData("QuaneDex", "QuaneDex.ET_F_Browse", 0)>
    <InlineData("QuaneDex", "QuaneDex.ET_F_MultiSearchResults", 0)>
    <InlineData("QuaneDex", "QuaneDex.ET_F_Chart", 0)>
    <InlineData("ET_Sys", "ET_Sys.Sys_Colors", 0)>
    <InlineData("ET_Sys", "ET_Sys.Sys_ParamEdi", 0)>
    <InlineData("ET_Sys", "ET_Sys.Sys_Tab_Edi", 0)>
    <InlineData("ET_Sys", "ET_Sys.Sys_Tab_Sub", 0)>
    <InlineData("ET_Sys", "ET_Sys.Sys_Usr_Edi", 4)>
    <InlineData("ET_Sys", "ET_Sys.Sys_Grp_Edi", 2)>
    <InlineData("ET_Sys", "ET_Sys.Sys_SrvReport", 0)>
    Public Sub Form_BuildsAndItsGridsShowTheirColumns(cAssembly As String, cForm As String, nFields As Integer)
        Using oForm = CType(Activator.CreateInstance(Assembly.Load(cAssembly).GetType(cForm, True)), Control)
            Dim nRead As Integer = 0
            ' Search screens keep the result grid's fields on the form itself.
            Dim oFormFields = oForm.GetType().GetProperty("P_GrdFields")
            If oFormFields IsNot Nothing Then
                For Each oField As ET_C_Grid.GrdField In CType(oFormFields.GetValue(oForm), IList)
                    Assert.False(String.IsNullOrEmpty(oField.Field))
                    nRead += 1
                Next
            End If
            For Each oGrid As Object In Descendants(oForm).Where(Function(c) TypeOf c Is ET_C_Grid OrElse TypeOf c Is ET_C_GridCmd)
                If oGrid.P_GrdFields.Count > 0 Then
                    nRead += oGrid.P_GrdFields.Count
                    AssertGridShowsItsFields(oGrid)
                End If
            Next
            Assert.Equal(nFields, nRead)
        End Using
    End Sub

    ' Loads the grid with an empty table holding its id column and its fields; each field must
    ' become a grid column with its caption.
    Private Shared Sub AssertGridShowsItsFields(oGrid As Object)
        Dim dtData As New DataTable()
        If Not String.IsNullOrEmpty(oGrid.P_GrdIdColumn) Then dtData.Columns.Add(CStr(oGrid.P_GrdIdColumn), GetType(Integer))
        For Each oField As ET_C_Grid.GrdField In oGrid.P_GrdFields
            dtData.Columns.Add(oField.Field, ColumnType(oField.DataType))
        Next
        oGrid.M_GrdReset2(dtData)
        For Each oField As ET_C_Grid.GrdField In oGrid.P_GrdFields
            Dim nCol As Integer = oGrid.grd_Datos.Cols.IndexOf(oField.Field)
            Assert.True(nCol > 0, oField.Field)
            Assert.Equal(oField.Caption, CStr(oGrid.grd_Datos.Cols(nCol).Caption))
        Next
    End Sub

    Private Shared Function ColumnType(nType As ET_C_Grid.GrdField.TiposGrid) As Type
        Select Case nType
            Case ET_C_Grid.GrdField.TiposGrid.TipoBoolean : Return GetType(Boolean)
            Case ET_C_Grid.GrdField.TiposGrid.TipoDecimal : Return GetType(Decimal)
            Case ET_C_Grid.GrdField.TiposGrid.TipoInteger : Return GetType(Integer)
            Case ET_C_Grid.GrdField.TiposGrid.TipoDate, ET_C_Grid.GrdField.TiposGrid.TipoDateTime : Return GetType(Date)
            Case Else : Return GetType(String)
        End Select
    End Function

    Private Shared Iterator Function Descendants(oParent As Control) As IEnumerable(Of Control)
        For Each oChild As Control In oParent.Controls
            Yield oChild
            For Each oInner In Descendants(oChild)
                Yield oInner
            Next
        Next
    End Function

End Class
