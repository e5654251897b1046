Imports Xunit
Imports CyriNex

''' <summary>
''' Job 1 of the Facturas menu: an issued invoice typed in Inv_EmitidaEdi with two VAT lines
''' (Inv_EmitidaIvaEdi), saved, found by Inv_EmitidaBus, reopened, changed and deleted from the
''' search.
''' </summary>
<Collection("Database")>
Public Class EmitidaScreenTests

    Private Shared Sub NuevaLineaIva(s As Screens, oEdi As Inv_EmitidaEdi, nBase As Decimal, nTipoIva As Integer)
        Screens.GridNew(oEdi, "GrdIvas")
        Dim oIva = CType(s.Main.ActiveMdiChild, Inv_EmitidaIvaEdi)
        Screens.Teclea(oIva, "CboTipoOperacion", 1)
        Screens.Teclea(oIva, "ChkSujeta", True)
        Screens.Teclea(oIva, "TxtBase", nBase)
        Screens.Teclea(oIva, "CboTipoIva", nTipoIva)
        Assert.True(s.Guarda())
        oEdi.Activate()
    End Sub

    Private Shared Function Lee(cSql As String, nId As Integer) As List(Of Object)
        Return Database.NewData().M_DBSQLExecReader(cSql, {Database.P("@id", nId)})
    End Function

    <Fact>
    Public Sub Emitida_ConDosLineasDeIva_SeGuardaSeEncuentraSeCambiaYSeBorra()
        Dim cNumero = "T" & Guid.NewGuid.ToString("N").Substring(0, 12)
        Using s As New Screens
            ' Facturas > Nueva Factura Emitida
            Dim oEdi = s.Open(Of Inv_EmitidaEdi)(0)
            Screens.Teclea(oEdi, "TxtFacturaNumero", cNumero)
            Screens.Teclea(oEdi, "TxtFacturaFecha", New Date(2024, 3, 15))
            Screens.Teclea(oEdi, "CboFacturaTipo", 1)
            Screens.Teclea(oEdi, "CboClave1", 1)
            Screens.Teclea(oEdi, "TxtReceptorNif", "B12345674")
            Screens.Teclea(oEdi, "TxtReceptorNombre", "Cliente de pruebas")
            NuevaLineaIva(s, oEdi, 100D, 4)     ' 21 %
            NuevaLineaIva(s, oEdi, 50.5D, 3)    ' 10 %: 5.05
            Assert.Equal(2, CType(oEdi.P_Data, DataSet).Tables("TMP_IVAS").Rows.Count)
            Assert.True(s.Guarda())
            Dim nId = oEdi.P_DBId

            Dim aFactura = Lee("select ife_eminum, ife_factot, ife_errfor, (select count(*) from Inv_EmitidaIva where ifv_ife_id = ife_id), (select sum(ifv_cuota) from Inv_EmitidaIva where ifv_ife_id = ife_id) from Inv_Emitida where ife_id = @id", nId)
            Assert.Equal(cNumero, CStr(aFactura(0)).TrimEnd)
            Assert.Equal(176.55D, CDec(aFactura(1)))
            Assert.Equal(0, CInt(aFactura(2)))
            Assert.Equal(2, CInt(aFactura(3)))
            Assert.Equal(26.05D, CDec(aFactura(4)))
            oEdi.Close()

            ' Facturas > Buscar Facturas Emitidas, by its number
            Dim oBus = s.Open(Of Inv_EmitidaBus)(1)
            oBus.P_AssemblyName = "CyriNex"
            Screens.Teclea(oBus, "NumeroFactura", cNumero)
            oBus.bt_Search.PerformClick()
            Application.DoEvents()
            s.Check()
            Dim oRes = oBus.P_ResultForm.P_TmpTable
            Assert.Equal(1, oRes.Rows.Count)
            Assert.Equal(nId, CInt(oRes.Rows(0)("ife_id")))

            ' Open it from the results, change the receiver's name, save
            oBus.M_Open(nId)
            oEdi = CType(s.Main.ActiveMdiChild, Inv_EmitidaEdi)
            Assert.Equal(nId, oEdi.P_DBId)
            Assert.Equal(2, CType(oEdi.P_Data, DataSet).Tables("TMP_IVAS").Rows.Count)
            Screens.Teclea(oEdi, "TxtReceptorNombre", "Cliente cambiado")
            Assert.True(s.Guarda())
            Assert.Equal("CLIENTE CAMBIADO", CStr(Lee("select ife_recnom from Inv_Emitida where ife_id = @id", nId)(0)).TrimEnd)
            oEdi.Close()

            ' Delete it from the search
            oBus.M_Delete(nId)
            s.Check()
            Assert.Equal(0, CInt(Lee("select count(*) from Inv_Emitida where ife_id = @id", nId)(0)))
            Assert.Equal(0, CInt(Lee("select count(*) from Inv_EmitidaIva where ifv_ife_id = @id", nId)(0)))
            Assert.Equal(0, CInt(Lee("select count(*) from Inv_Comm where ifm_ifx_id = @id", nId)(0)))
        End Using
    End Sub

End Class
