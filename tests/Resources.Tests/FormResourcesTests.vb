Imports System.Reflection
Imports TormeLio
Imports Xunit

''' <summary>
''' Each form that a menu or a screen opens is built from its designer resources, and each grid
''' takes its columns from the GrdField definitions stored there.
''' </summary>
Public Class FormResourcesTests

    ''' <summary>
    ''' Each row names an assembly, a form type in it and the total number of GrdField definitions
    ''' the test expects to read from that form, summed over its own P_GrdFields list and every grid
    ''' in its control tree. A row with 0 still proves that the form builds from its designer
    ''' resources. A field added to or removed from any grid of a listed form changes the total, so
    ''' the matching row must change with it.
    ''' </summary>
    <Theory>
    <InlineData("TormeLio", "TormeLio.ET_F_DBTextBox", 0)>
    <InlineData("TormeLio", "TormeLio.ET_F_CboTab", 0)>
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
    <InlineData("CyriNex", "CyriNex._DB_Setting", 0)>
    <InlineData("CyriNex", "CyriNex._Empresa", 0)>
    <InlineData("CyriNex", "CyriNex._Search", 0)>
    <InlineData("CyriNex", "CyriNex._WinMain", 0)>
    <InlineData("CyriNex", "CyriNex.Acc_CompanyEdi", 0)>
    <InlineData("CyriNex", "CyriNex.Com_ConfigEdi", 2)>
    <InlineData("CyriNex", "CyriNex.Com_Consultar", 0)>
    <InlineData("CyriNex", "CyriNex.Com_ProcesoBus", 3)>
    <InlineData("CyriNex", "CyriNex.Com_ProcesoEdi", 0)>
    <InlineData("CyriNex", "CyriNex.Com_RecuperarCSV", 5)>
    <InlineData("CyriNex", "CyriNex.Com_XmlShow", 0)>
    <InlineData("CyriNex", "CyriNex.DW_Chart", 0)>
    <InlineData("CyriNex", "CyriNex.DW_Consulta", 0)>
    <InlineData("CyriNex", "CyriNex.DW_ConsultaFlt", 0)>
    <InlineData("CyriNex", "CyriNex.DW_Cube", 0)>
    <InlineData("CyriNex", "CyriNex.DW_CubeLoadCfg", 0)>
    <InlineData("CyriNex", "CyriNex.DW_CubeSaveCfg", 0)>
    <InlineData("CyriNex", "CyriNex.DW_CubeSettings", 0)>
    <InlineData("CyriNex", "CyriNex.DW_ShowSQL", 0)>
    <InlineData("CyriNex", "CyriNex.Inv_AgenciaViajesBus", 8)>
    <InlineData("CyriNex", "CyriNex.Inv_AgenciaViajesEdi", 5)>
    <InlineData("CyriNex", "CyriNex.Inv_BienInversionBus", 9)>
    <InlineData("CyriNex", "CyriNex.Inv_BienInversionEdi", 5)>
    <InlineData("CyriNex", "CyriNex.Inv_CobroEmitidaBus", 15)>
    <InlineData("CyriNex", "CyriNex.Inv_CobroEmitidaEdi", 5)>
    <InlineData("CyriNex", "CyriNex.Inv_CobroMetalicoBus", 8)>
    <InlineData("CyriNex", "CyriNex.Inv_CobroMetalicoEdi", 5)>
    <InlineData("CyriNex", "CyriNex.Inv_CommSub", 0)>
    <InlineData("CyriNex", "CyriNex.Inv_EmitidaAgrEdi", 0)>
    <InlineData("CyriNex", "CyriNex.Inv_EmitidaBus", 11)>
    <InlineData("CyriNex", "CyriNex.Inv_EmitidaEdi", 26)>
    <InlineData("CyriNex", "CyriNex.Inv_EmitidaInmEdi", 0)>
    <InlineData("CyriNex", "CyriNex.Inv_EmitidaIvaEdi", 0)>
    <InlineData("CyriNex", "CyriNex.Inv_EmitidaRecEdi", 0)>
    <InlineData("CyriNex", "CyriNex.Inv_OpIntracomBus", 9)>
    <InlineData("CyriNex", "CyriNex.Inv_OpIntracomEdi", 5)>
    <InlineData("CyriNex", "CyriNex.Inv_OpSeguroBus", 8)>
    <InlineData("CyriNex", "CyriNex.Inv_OpSeguroEdi", 5)>
    <InlineData("CyriNex", "CyriNex.Inv_PagoRecibidaBus", 15)>
    <InlineData("CyriNex", "CyriNex.Inv_PagoRecibidaEdi", 5)>
    <InlineData("CyriNex", "CyriNex.Inv_RecibidaAgrEdi", 0)>
    <InlineData("CyriNex", "CyriNex.Inv_RecibidaBus", 12)>
    <InlineData("CyriNex", "CyriNex.Inv_RecibidaEdi", 18)>
    <InlineData("CyriNex", "CyriNex.Inv_RecibidaIvaEdi", 0)>
    <InlineData("CyriNex", "CyriNex.Inv_RecibidaRecEdi", 0)>
    <InlineData("CyriNex", "CyriNex.Inx_Importa0", 0)>
    <InlineData("CyriNex", "CyriNex.Inx_ImportaHelp", 18)>
    <InlineData("CyriNex", "CyriNex.Inx_ImportaEmitida", 13)>
    <InlineData("CyriNex", "CyriNex.Inx_ImportaRecibida", 9)>
    <InlineData("CyriNex", "CyriNex.Inx_Importa1", 0)>
    <InlineData("CyriNex", "CyriNex.Inx_ImportaCobro", 0)>
    <InlineData("CyriNex", "CyriNex.Inx_ImportaPago", 0)>
    <InlineData("CyriNex", "CyriNex.Com_Envio", 0)>
    <InlineData("CyriNex", "CyriNex.Com_EnvioMetalico", 0)>
    <InlineData("CyriNex", "CyriNex.Com_EnvioSeguros", 0)>
    <InlineData("CyriNex", "CyriNex.Com_EnvioAgenciaViajes", 0)>
    <InlineData("CyriNex", "CyriNex.Com_EnvioOpIntracomunitarias", 0)>
    <InlineData("CyriNex", "CyriNex.Inx_ProcesoBus", 3)>
    <InlineData("CyriNex", "CyriNex.Inx_ProcesoEdi", 52)>
    <InlineData("CyriNex", "CyriNex.Sys_About", 0)>
    <InlineData("CyriNex", "CyriNex.Sys_Resources", 1)>
    <InlineData("CyriNex", "CyriNex.Sys_Update", 0)>
    Public Sub Form_BuildsAndItsGridsShowTheirColumns(cAssembly As String, cForm As String, nFields As Integer)
        ' CreateInstance runs the form's parameterless constructor, which is where its designer
        ' resources load. GetType with True throws for a mistyped name instead of returning
        ' Nothing, so a bad row fails here. The cast to Control lets Using dispose the form and
        ' lets Descendants walk its controls.
        Using oForm = CType(Activator.CreateInstance(Assembly.Load(cAssembly).GetType(cForm, True)), Control)
            ' A single running total across both sources lets one comparison at the end catch lost
            ' fields and extra fields alike.
            Dim nRead As Integer = 0
            ' Search screens keep the result grid's fields on the form itself.
            Dim oFormFields = oForm.GetType().GetProperty("P_GrdFields")
            ' GetProperty looks the property up by name among public instance members and returns
            ' Nothing when the form has none, so only forms that declare P_GrdFields take this
            ' branch.
            If oFormFields IsNot Nothing Then
                Dim lstFields = CType(oFormFields.GetValue(oForm), List(Of ET_C_Grid.GrdField))
                ' An empty list adds nothing to the total and builds no grid.
                If lstFields.Count > 0 Then
                    nRead += lstFields.Count
                    ' The results screen builds its grid this way, the query's first column being the id.
                    Using oResults As New C1.Win.C1FlexGrid.C1FlexGrid()
                        ' The fields are laid over a fresh C1FlexGrid through M_GrdReset2, using
                        ' an empty table whose first column is "id" and a config naming "id" as
                        ' the id column, so the field columns come after it.
                        Call New ET_ControlsFunctions().M_GrdReset2(oResults, FieldsTable(lstFields, "id"), lstFields, New ET_C_Grid.GrdConfig With {.P_GrdIdColumn = "id"})
                        AssertColumns(lstFields, oResults)
                    End Using
                End If
            End If
            ' Descendants reaches grids nested at any depth, inside panels or tabs. Because the
            ' loop variable is typed Object, P_GrdFields, M_GrdReset2 and grd_Datos are late-bound
            ' calls and resolve on whichever of the two grid types the control is.
            For Each oGrid As Object In Descendants(oForm).Where(Function(c) TypeOf c Is ET_C_Grid OrElse TypeOf c Is ET_C_GridCmd)
                If oGrid.P_GrdFields.Count > 0 Then
                    nRead += oGrid.P_GrdFields.Count
                    ' The table is built with the grid's own id column, so the reset sees the same
                    ' column layout that the grid's real query would give it.
                    oGrid.M_GrdReset2(FieldsTable(oGrid.P_GrdFields, oGrid.P_GrdIdColumn))
                    AssertColumns(oGrid.P_GrdFields, oGrid.grd_Datos)
                End If
            Next
            ' For example, Inx_ProcesoEdi must yield exactly 52 fields in all; a field lost or an
            ' extra one both break this equality.
            Assert.Equal(nFields, nRead)
        End Using
    End Sub

    ' An empty table holding the grid's id column and one column per field.
    Private Shared Function FieldsTable(lstFields As List(Of ET_C_Grid.GrdField), cIdColumn As String) As DataTable
        ' The id column, when one is named, is added first as Integer; with an empty or Nothing
        ' name the table holds only the field columns. A field that shares the id column's name
        ' would make Columns.Add throw, since DataTable column names must be unique.
        Dim dtData As New DataTable()
        If Not String.IsNullOrEmpty(cIdColumn) Then dtData.Columns.Add(cIdColumn, GetType(Integer))
        For Each oField In lstFields
            dtData.Columns.Add(oField.Field, ColumnType(oField.DataType))
        Next
        Return dtData
    End Function

    ' Each field has become a grid column with its caption.
    Private Shared Sub AssertColumns(lstFields As List(Of ET_C_Grid.GrdField), oFlex As C1.Win.C1FlexGrid.C1FlexGrid)
        For Each oField In lstFields
            ' IndexOf finds the column by name and gives -1 when no column has that name.
            Dim nCol As Integer = oFlex.Cols.IndexOf(oField.Field)
            ' Requiring an index above 0 fails both a missing field (-1) and a field that landed
            ' in column 0; the message names the offending field.
            Assert.True(nCol > 0, oField.Field)
            Assert.Equal(oField.Caption, oFlex.Cols(nCol).Caption)
        Next
    End Sub

    ''' <summary>
    ''' TipoDate and TipoDateTime both map to Date, and any other value, including one not listed
    ''' here, falls through to String.
    ''' </summary>
    Private Shared Function ColumnType(nType As ET_C_Grid.GrdField.TiposGrid) As Type
        Select Case nType
            Case ET_C_Grid.GrdField.TiposGrid.TipoBoolean : Return GetType(Boolean)
            Case ET_C_Grid.GrdField.TiposGrid.TipoDecimal : Return GetType(Decimal)
            Case ET_C_Grid.GrdField.TiposGrid.TipoInteger : Return GetType(Integer)
            Case ET_C_Grid.GrdField.TiposGrid.TipoDate, ET_C_Grid.GrdField.TiposGrid.TipoDateTime : Return GetType(Date)
            Case Else : Return GetType(String)
        End Select
    End Function

    ''' <summary>
    ''' The walk is depth-first: each child is yielded before its own children, and the lazy
    ''' iterator only recurses as the caller's Where asks for more.
    ''' </summary>
    Private Shared Iterator Function Descendants(oParent As Control) As IEnumerable(Of Control)
        For Each oChild As Control In oParent.Controls
            Yield oChild
            For Each oInner In Descendants(oChild)
                Yield oInner
            Next
        Next
    End Function

End Class
