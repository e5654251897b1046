Imports System.Data.SqlClient
Imports CyriNex
Imports Xunit

''' <summary>
''' Informes y listados: the query of each cube (DW_SQL.CubeGetSQL, asked as DW_Cube asks it, with
''' the company and date filter DW_Consulta writes) run on the database, and the saved layouts that
''' DW_CubeLoadCfg lists. Each test works on a company and a report id of its own.
''' </summary>
<Collection("Database")>
Public Class ReportsTests

    Private Const IdEmpresa As Integer = 910601
    Private Const IdOtraEmpresa As Integer = 910602
    Private Const IdInforme As Integer = 910601
    Private ReadOnly oData As BrisaNex.BrisaNex = Database.NewData()

    Public Sub New()
        Dim aKey = {Database.P("@acy", IdEmpresa), Database.P("@otra", IdOtraEmpresa), Database.P("@dwo", IdInforme)}
        For Each cSql In {
            "delete from Inv_Comm where ifm_ifx_id in (select ife_id from Inv_Emitida where ife_acy_id in (@acy, @otra)) or ifm_ifx_id in (select ifr_id from Inv_Recibida where ifr_acy_id in (@acy, @otra))",
            "delete from Inv_EmitidaIva where ifv_ife_id in (select ife_id from Inv_Emitida where ife_acy_id in (@acy, @otra))",
            "delete from Inv_RecibidaIva where irv_ifr_id in (select ifr_id from Inv_Recibida where ifr_acy_id in (@acy, @otra))",
            "delete from Inv_Emitida where ife_acy_id in (@acy, @otra)",
            "delete from Inv_Recibida where ifr_acy_id in (@acy, @otra)",
            "delete from DW_CubeCfg where dwc_dwo_id in (@dwo, @dwo + 1)",
            "delete from Sys_User where syu_name = 'Otro usuario de informes'"}
            Assert.True(oData.M_DBSQLWrite(cSql, aKey), oData.P_ErrorDescription)
        Next
    End Sub

    Private Function Inserta(cTabla As String, cId As String, ParamArray aValores() As Object) As Integer
        Dim nId As Integer = oData.M_DBGetId()
        Dim lstCols As New List(Of String) From {cId}
        Dim lstPars As New List(Of SqlParameter) From {Database.P("@p0", nId)}
        For i = 0 To aValores.Length - 1 Step 2
            lstCols.Add(CStr(aValores(i)))
            lstPars.Add(Database.P("@p" & lstPars.Count, aValores(i + 1)))
        Next
        Dim cSql As String = "insert into " & cTabla & " (" & String.Join(", ", lstCols) & ") values (" &
                             String.Join(", ", lstPars.Select(Function(p) p.ParameterName)) & ")"
        Assert.True(oData.M_DBSQLWrite(cSql, lstPars.ToArray), oData.P_ErrorDescription)
        Return nId
    End Function

    ' A communication of the invoice: message state (Sys_Tab2 1001) and the agency's state.
    Private Sub Comunicacion(nFactura As Integer, nEstado As Integer, nEstadoAeat As Integer, dFecha As Date)
        Inserta("Inv_Comm", "ifm_id", "ifm_ifx_id", nFactura, "ifm_001001", nEstado, "ifm_01001r", nEstadoAeat, "ifm_dat_cr", dFecha)
    End Sub

    ' Issued and received invoices of December 2025 (E-1 with two VAT lines and two communications,
    ' the latest correct; E-2 with one of each), one of November and one of another company.
    Private Sub Facturas()
        For Each oFra In {Tuple.Create("E-1", IdEmpresa, New Date(2025, 12, 5), 2),
                          Tuple.Create("E-2", IdEmpresa, New Date(2025, 12, 20), 1),
                          Tuple.Create("E-NOV", IdEmpresa, New Date(2025, 11, 30), 1),
                          Tuple.Create("E-OTRA", IdOtraEmpresa, New Date(2025, 12, 10), 1)}
            Dim nEmi = Inserta("Inv_Emitida", "ife_id", "ife_acy_id", oFra.Item2, "ife_eminum", oFra.Item1, "ife_facdat", oFra.Item3,
                               "ife_facope", oFra.Item3, "ife_stf_id", 1, "ife_sto_1", 1, "ife_ge1_re", 64, "ife_recnif", "12345678Z",
                               "ife_recnom", "Cliente", "ife_factot", 121D * oFra.Item4)
            Dim nRec = Inserta("Inv_Recibida", "ifr_id", "ifr_acy_id", oFra.Item2, "ifr_eminum", oFra.Item1.Replace("E-", "R-"),
                               "ifr_facdat", oFra.Item3, "ifr_facope", oFra.Item3, "ifr_facdex", oFra.Item3, "ifr_stc_id", 1,
                               "ifr_stp_1", 1, "ifr_ge1_em", 64, "ifr_eminif", "B22222222", "ifr_eminom", "Proveedor",
                               "ifr_period", 12, "ifr_factot", 121D * oFra.Item4, "ifr_faccuo", 21D * oFra.Item4)
            For i = 1 To oFra.Item4
                Inserta("Inv_EmitidaIva", "ifv_id", "ifv_ife_id", nEmi, "ifv_stt_id", 4, "ifv_sujeta", 1, "ifv_base", 100D, "ifv_cuota", 21D)
                Inserta("Inv_RecibidaIva", "irv_id", "irv_ifr_id", nRec, "irv_stt_id", 4, "irv_base", 100D, "irv_cuota", 21D)
            Next
            For Each nId In {nEmi, nRec}
                If oFra.Item4 = 2 Then Comunicacion(nId, 3, 3, New Date(2025, 12, 6))
                Comunicacion(nId, 1, 1, New Date(2025, 12, 7))
            Next
        Next
    End Sub

    ''' <summary>
    ''' With "Estado de la factura" (cubes 1-4) the batch with the temporary table adds each
    ''' invoice's latest communication state.
    ''' </summary>
    <Theory>
    <InlineData(1, "0", "E-1,E-2", "ife_recnif,ope_year,ope_month,ife_eminum,ope_tri,stf_text,sto_text,ife_recnom,pais_rec,ife_facdat,ife_facope,cuantos,ife_factot")>
    <InlineData(2, "0", "E-1,E-1,E-2", "ife_recnif,ope_year,ope_month,ife_eminum,ope_tri,stf_text,sto_text,ife_recnom,pais_rec,stt_text,stq_text,ifv_sujeta,ifv_exenta,ife_facdat,ife_facope,ifv_base,ifv_cuota,ifv_reccuo")>
    <InlineData(3, "0", "R-1,R-2", "ifr_eminif,ope_year,ope_month,ifr_eminum,ope_tri,stc_text,stp_text,ifr_eminom,pais_emi,ifr_period,ifr_facdat,ifr_facope,ifr_facdex,ifr_refext,cuantos,ifr_factot,ifr_faccuo")>
    <InlineData(4, "0", "R-1,R-1,R-2", "ifr_eminif,ope_year,ope_month,ifr_eminum,ope_tri,stc_text,stp_text,ifr_eminom,pais_emi,stt_text,stq_text,irv_invsuj,ifr_period,ifr_facdat,ifr_facope,ifr_facdex,ifr_refext,irv_base,irv_cuota,irv_reccuo")>
    <InlineData(100, "0", "E-1,E-1,E-2", "estado,estadoAEAT,ope_year,ope_month,ife_recnif,ife_eminum,ope_tri,stf_text,sto_text,ife_recnom,pais_rec,scm_csv,ife_facdat,ife_facope,cuantos")>
    <InlineData(101, "0", "R-1,R-1,R-2", "estado,estadoAEAT,ope_year,ope_month,ifr_eminif,ifr_eminum,ope_tri,stc_text,stp_text,ifr_eminom,pais_emi,scm_csv,ifr_facdat,ifr_facope,ifr_facdex,ifr_refext,cuantos")>
    <InlineData(1, "1", "E-1,E-2", "ife_recnif,ife_eminum,cuantos,ife_factot")>
    <InlineData(4, "1", "R-1,R-1,R-2", "ifr_eminif,ifr_eminum,irv_base,irv_cuota,irv_reccuo")>
    Public Sub CubeSql_ReturnsTheFilteredInvoicesWithTheCubeFields(nCubo As Integer, cEstado As String, cNumeros As String, cCampos As String)
        Facturas()
        ' DW_Consulta: the company by the date column's prefix, interval 1 (December 2025), years, months.
        Dim cFecha As String = If({1, 2, 100}.Contains(nCubo), "ife_facdat", "ifr_facdat")
        Dim cFiltro As String = cFecha.Substring(0, 3) & "_acy_id = " & IdEmpresa & " and  (" & cFecha & " >= '20251201' and " & cFecha & " < '20260101')" &
                                " and year(" & cFecha & ") in (2024,2025) and month(" & cFecha & ") in (11,12)"

        Dim cSql As String = New DW_SQL().CubeGetSQL(oData, nCubo, cFiltro, "", "111111", cFecha, cEstado)
        Dim oTabla As DataTable = oData.M_DBSQLExec(cSql, "CUBO", False, False)
        Assert.True(oTabla IsNot Nothing, oData.P_ErrorDescription)

        ' DW_Cube adds these two fields when the state is asked for.
        Dim lstCampos = cCampos.Split(","c).ToList
        If cEstado = "1" Then lstCampos.AddRange({"estadoAEAT", "tipomensaje"})
        Assert.Empty(lstCampos.Where(Function(c) Not oTabla.Columns.Contains(c)))
        Dim cNum As String = cFecha.Substring(0, 3) & "_eminum"
        Assert.Equal(cNumeros.Split(","c), oTabla.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(cNum))).OrderBy(Function(c) c).ToArray)
        If cEstado = "1" Then
            Assert.All(oTabla.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("Correcto", CStr(r("tipomensaje")).TrimEnd))
        End If
    End Sub

    ' The names the grid of DW_CubeLoadCfg shows (column 3: dwc_name).
    Private Shared Function Nombres(oLista As DW_CubeLoadCfg) As String()
        Dim oGrid = DirectCast(oLista.Controls.Find("grd_Cfg", True).Single, TormeLio.ET_C_Grid).grd_Datos
        Return Enumerable.Range(1, oGrid.Rows.Count - 1).Select(Function(r) CStr(oGrid(r, 3)).TrimEnd).ToArray
    End Function

    ''' <summary>
    ''' Opened from DW_Consulta for a report, the list shows the user's own layouts of that report,
    ''' and with "Generales" also those other users share.
    ''' </summary>
    <Fact>
    Public Sub CubeLoadCfg_ListsTheUsersLayoutsOfTheReport()
        Dim nOtro = Inserta("Sys_User", "syu_id", "syu_name", "Otro usuario de informes")
        For Each oCfg In {Tuple.Create(IdInforme, 1, 0, "Mía"), Tuple.Create(IdInforme, nOtro, 1, "General de otro"),
                          Tuple.Create(IdInforme, nOtro, 0, "Privada de otro"), Tuple.Create(IdInforme + 1, 1, 0, "Mía de otro informe")}
            Inserta("DW_CubeCfg", "dwc_id", "dwc_dwo_id", oCfg.Item1, "dwc_syu_id", oCfg.Item2, "dwc_gen", oCfg.Item3, "dwc_name", oCfg.Item4)
        Next

        ' As M_App_DoModalForm opens it over DW_Consulta, for user 1.
        Dim oMain As New QuaneDex.ET_F_Main With {.P_App_UsrCfg = New ET_SysCfg.ET_UsrCfg With {.P_UsrId = 1, .P_UsrName = "Administrador"}}
        Using oConsulta As New DW_Consulta With {.P_CubeId = IdInforme},
              oLista As New DW_CubeLoadCfg With {.P_App = oMain, .P_ParentForm = oConsulta, .P_Data = Database.NewData()}
            oLista.M_LoadForm()
            oLista.Show()
            Assert.Equal({"Mía"}, Nombres(oLista))

            DirectCast(oLista.Controls.Find("chk_Generales", True).Single, TormeLio.ET_C_CheckBox).M_SetValue(1)
            Assert.Equal({"Mía", "General de otro"}, Nombres(oLista))
        End Using
    End Sub

    ' A heading item of the cube, as RowHeading gives it for an invoice number.
    Private Class Elemento : Implements DataDynamics.DynamiCube.Interop.DataItem
        Public Function get_Picture() As stdole.StdPicture Implements DataDynamics.DynamiCube.Interop.IDataItem.get_Picture
            Return Nothing
        End Function
        Public Sub let_Picture(retval As stdole.StdPicture) Implements DataDynamics.DynamiCube.Interop.IDataItem.let_Picture
        End Sub
        Public Sub set_Picture(ByRef retval As stdole.StdPicture) Implements DataDynamics.DynamiCube.Interop.IDataItem.set_Picture
        End Sub
        Public ReadOnly Property Name As String = "E-1" Implements DataDynamics.DynamiCube.Interop.IDataItem.Name
        Public Property Caption As String = "E-1" Implements DataDynamics.DynamiCube.Interop.IDataItem.Caption
        Public Property Visible As Boolean = True Implements DataDynamics.DynamiCube.Interop.IDataItem.Visible
    End Class

    ' A cube whose rows have one heading level, an item.
    Private Class Cubo : Inherits AxDataDynamics.DynamiCube.Interop.AxDCube
        Public Overrides Function GetRowDepth(row As Integer) As Integer
            Return 1
        End Function
        Public Overrides Function RowHeading(row As Integer, depth As Integer) As Object
            Return New Elemento
        End Function
    End Class

    ''' <summary>
    ''' The text export stops at the first total row, so a row headed by an item is no total.
    ''' </summary>
    <Fact>
    Public Sub CubeRowHasTotal_IsFalseForARowHeadedByAnItem()
        Using oCube As New DW_Cube With {.AxDCube1 = New Cubo}
            Dim oRowHasTotal = GetType(DW_Cube).GetMethod("RowHasTotal", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Assert.False(CBool(oRowHasTotal.Invoke(oCube, {0})))
        End Using
    End Sub

End Class
