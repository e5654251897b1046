Imports Xunit
Imports CyriNex

''' <summary>
''' The Facturas menu's issued invoices: one typed in Inv_EmitidaEdi with two VAT lines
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
        Assert.True(s.Guarda(), s.Texto)
        oEdi.Activate()
    End Sub

    Private Shared Function Lee(cSql As String, nId As Integer) As List(Of Object)
        Return Database.NewData().M_DBSQLExecReader(cSql, {Database.P("@id", nId)})
    End Function

    ''' <summary>
    ''' Facturas > Nueva Factura Emitida: the header, two VAT lines (100 at 21 %, 50.50 at 10 %), saved.
    ''' </summary>
    Friend Shared Function NuevaFactura(s As Screens, cNumero As String) As Inv_EmitidaEdi
        Dim oEdi = s.Open(Of Inv_EmitidaEdi)(0)
        Screens.Teclea(oEdi, "TxtFacturaNumero", cNumero)
        Screens.Teclea(oEdi, "TxtFacturaFecha", New Date(2024, 3, 15))
        Screens.Teclea(oEdi, "TxtFacturaFechaOperacion", New Date(2024, 3, 15))
        Screens.Teclea(oEdi, "TxtFacturaEjercicio", 2024)
        Screens.Teclea(oEdi, "CboFacturaPeriodo", 3)
        Screens.Teclea(oEdi, "CboFacturaDesglose", 1)
        Screens.Teclea(oEdi, "TxtEmisorPais", 64)
        Screens.Teclea(oEdi, "CboEmisorTipoDocumentoEx", 1)
        Screens.Teclea(oEdi, "TxtReceptorPais", 64)
        Screens.Teclea(oEdi, "CboReceptorTipoDocumentoEx", 1)
        Screens.Teclea(oEdi, "CboFacturaTipo", 1)
        Screens.Teclea(oEdi, "CboClave1", 1)
        Screens.Teclea(oEdi, "TxtReceptorNif", "B12345674")
        Screens.Teclea(oEdi, "TxtReceptorNombre", "Cliente de pruebas")
        NuevaLineaIva(s, oEdi, 100D, 4)     ' 21 %
        NuevaLineaIva(s, oEdi, 50.5D, 3)    ' 10 %: 5.05
        Assert.Equal(2, oEdi.P_Data.Tables("TMP_IVAS").Rows.Count)
        Assert.True(s.Guarda(), s.Texto)
        Return oEdi
    End Function

    <Fact>
    Public Sub Emitida_ConDosLineasDeIva_SeGuardaSeEncuentraSeCambiaYSeBorra()
        Dim cNumero = "T" & Guid.NewGuid.ToString("N").Substring(0, 12)
        Using s As New Screens
            Dim oEdi = NuevaFactura(s, cNumero)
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
            Assert.Equal(2, oEdi.P_Data.Tables("TMP_IVAS").Rows.Count)
            Screens.Teclea(oEdi, "TxtReceptorNombre", "Cliente cambiado")
            Assert.True(s.Guarda(), s.Texto)
            Assert.Equal("Cliente cambiado", CStr(Lee("select ife_recnom from Inv_Emitida where ife_id = @id", nId)(0)).TrimEnd)
            oEdi.Close()

            ' Delete it from the search
            oBus.M_Delete(nId)
            s.Check()
            Assert.Equal(0, CInt(Lee("select count(*) from Inv_Emitida where ife_id = @id", nId)(0)))
            Assert.Equal(0, CInt(Lee("select count(*) from Inv_EmitidaIva where ifv_ife_id = @id", nId)(0)))
            Assert.Equal(0, CInt(Lee("select count(*) from Inv_Comm where ifm_ifx_id = @id", nId)(0)))
        End Using
    End Sub

    ''' <summary>
    ''' Reopened, the invoice's lists show their stored choices; going through each of them and
    ''' saving again leaves the row's values as they were.
    ''' </summary>
    <Fact>
    Public Sub Emitida_Reabierta_LosCombosMuestranYGuardanLoElegido()
        Using s As New Screens
            Dim nId = NuevaFactura(s, "L" & Guid.NewGuid.ToString("N").Substring(0, 12)).P_DBId
            s.Main.ActiveMdiChild.Close()
            Dim oEdi = s.Open(Of Inv_EmitidaEdi)(nId)
            For Each cCbo In {"CboFacturaTipo", "CboClave1", "CboFacturaDesglose", "CboReceptorTipoDocumentoEx"}
                Dim oCbo = Screens.Ctl(Of TormeLio.ET_C_CboDb)(oEdi, cCbo)
                Assert.Equal(oCbo.M_GetCboText(1), oCbo.ComboBox.Text)
                oEdi.ActiveControl = oCbo
            Next
            Assert.True(s.Guarda(), s.Texto)
            Assert.Equal({1, 1, 1, 1}, Lee("select ife_stf_id, ife_sto_1, ife_stg_id, ife_std_re from Inv_Emitida where ife_id = @id", nId).Select(Function(o) CInt(o)).ToArray)
        End Using
    End Sub

    Private Shared Sub Boton(oGrid As TormeLio.ET_C_GridCmd, cBoton As String)
        Screens.Ctl(Of ToolStrip)(oGrid, "ToolStrip1").Items(cBoton).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The notices tab of a new invoice: it already has its pending send notice (a second is
    ''' refused), it can be marked as not to send and then sent again; a cancellation needs an
    ''' invoice the agency accepted. A notice opens in Inv_CommSub; the NIF button checks the
    ''' receiver's NIF.
    ''' </summary>
    <Fact>
    Public Sub Emitida_Comunicaciones_PartesYComprobacionDelNif()
        Using s As New Screens
            Dim oEdi = NuevaFactura(s, "C" & Guid.NewGuid.ToString("N").Substring(0, 12))
            Dim nId = oEdi.P_DBId
            Dim oPaginas = Screens.Ctl(Of TormeLio.ET_C_PageFrame)(oEdi, "ET_C_PageFrame1")
            oPaginas.SelectedIndex = oPaginas.TabCount - 1
            Application.DoEvents()
            s.Check()
            Dim oGrid = Screens.Ctl(Of TormeLio.ET_C_GridCmd)(oEdi, "GrdComm")
            Dim oPartes = oEdi.P_Data.Tables("TMP_COMM")
            Assert.Equal(1, oPartes.Rows.Count)

            s.Messages.Clear()
            Boton(oGrid, "btNewParte")
            Assert.Contains("pendiente de comunicación", s.Texto)
            Boton(oGrid, "btNewBaja")
            Assert.Contains("no es aceptado", s.Texto)
            Boton(oGrid, "btNewCancel")
            Boton(oGrid, "btNewParte")
            s.Check()
            Assert.Equal(3, oPartes.Rows.Count)
            Assert.True(s.Guarda(), s.Texto)
            Dim aEstados = Database.NewData().M_DBSQLExec("select ifm_id, ifm_001001 from Inv_Comm where ifm_ifx_id = @id order by ifm_dat_cr, ifm_id", "T", False, False, {Database.P("@id", nId)})
            Assert.Equal({10, 9, 10}, aEstados.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(1))).ToArray)

            ' The last notice, as the grid opens it
            Dim oParte = s.Main.M_App_DoForm("Inv_CommSub", "CyriNex", CInt(aEstados.Rows(2)(0)))
            Application.DoEvents()
            s.Check()
            Assert.IsType(Of Inv_CommSub)(oParte)
            oParte.Close()
            oEdi.Activate()

            s.Messages.Clear()
            Screens.Ctl(Of TormeLio.ET_C_Button)(oEdi, "CmdValidaNif").Button.PerformClick()
            Application.DoEvents()
            Assert.Contains("Nif OK", s.Texto)
        End Using
    End Sub

    ''' <summary>
    ''' A rectifying invoice of a rent: the rectification tab (type, base, quota and a rectified
    ''' invoice, Inv_EmitidaRecEdi) and the property tab (Inv_EmitidaInmEdi), saved with it.
    ''' </summary>
    <Fact>
    Public Sub Emitida_RectificativaDeArrendamiento_GuardaRectificacionEInmueble()
        Using s As New Screens
            Dim oEdi = NuevaFactura(s, "R" & Guid.NewGuid.ToString("N").Substring(0, 12))
            Dim nId = oEdi.P_DBId
            Screens.Teclea(oEdi, "CboFacturaTipo", 3)
            Screens.Teclea(oEdi, "CboClave1", 12)
            Screens.Teclea(oEdi, "CboRectificativaTipo", 2)
            Screens.Teclea(oEdi, "TxtRectificativaBase", 10D)
            Screens.Teclea(oEdi, "TxtRectificativaCuota", 2.1D)

            Screens.GridNew(oEdi, "GrdRectificativaNumeros")
            Dim oRec = CType(s.Main.ActiveMdiChild, Inv_EmitidaRecEdi)
            Screens.Teclea(oRec, "TxtRectificativaNumero", "F-ORIGINAL")
            Screens.Teclea(oRec, "TxtRectificativaFecha", New Date(2024, 1, 10))
            Assert.True(s.Guarda(), s.Texto)
            oEdi.Activate()

            Screens.GridNew(oEdi, "GrdInmuebles")
            Dim oInm = CType(s.Main.ActiveMdiChild, Inv_EmitidaInmEdi)
            Screens.Teclea(oInm, "CboInmueblesSituacion", 1)
            Screens.Teclea(oInm, "TxtInmueblresReferencia", "1234567AB1234C0001XY")
            Assert.True(s.Guarda(), s.Texto)
            oEdi.Activate()

            Assert.True(s.Guarda(), s.Texto)
            Dim aRec = Lee("select ifr_str_id, ifr_recbas, ifr_reccuo, (select max(irt_recnum) from Inv_EmitidaRecNum where irt_ife_id = ifr_ife_id), (select max(ifi_inmref) from Inv_EmitidaInm where ifi_ife_id = ifr_ife_id) from Inv_EmitidaRec where ifr_ife_id = @id", nId)
            Assert.Equal(2, CInt(aRec(0)))
            Assert.Equal(10D, CDec(aRec(1)))
            Assert.Equal(2.1D, CDec(aRec(2)))
            Assert.Equal("F-ORIGINAL", CStr(aRec(3)).TrimEnd)
            Assert.Equal("1234567AB1234C0001XY", CStr(aRec(4)).TrimEnd)
        End Using
    End Sub

    ''' <summary>
    ''' A cash-basis invoice (key 07) has a collections tab; a collection added there
    ''' (Inv_CobroEmitidaEdi) is found by the collections search by the receiver's NIF and opens
    ''' from it.
    ''' </summary>
    <Fact>
    Public Sub Emitida_CobroDesdeLaFactura_SeEncuentraPorElNifDelReceptor()
        Using s As New Screens
            Dim oEdi = NuevaFactura(s, "K" & Guid.NewGuid.ToString("N").Substring(0, 12))
            Screens.Teclea(oEdi, "CboClave1", 7)
            Screens.Teclea(oEdi, "TxtReceptorNif", "A58818501")
            Assert.True(s.Guarda(), s.Texto)
            Dim oPaginas = Screens.Ctl(Of TormeLio.ET_C_PageFrame)(oEdi, "ET_C_PageFrame1")
            oPaginas.SelectedIndex = 3
            Application.DoEvents()
            Screens.GridNew(oEdi, "GrdCobros")
            Dim oCobro = CType(s.Main.ActiveMdiChild, Inv_CobroEmitidaEdi)
            Screens.Teclea(oCobro, "TxtCobroFechaOperacion", New Date(2024, 5, 5))
            Screens.Teclea(oCobro, "CboCobroMedio", 1)
            Screens.Teclea(oCobro, "TxtCobroNumero", "COBRO-1")
            Assert.True(s.Guarda(), s.Texto)
            Dim nCobro = oCobro.P_DBId
            Assert.Equal(oEdi.P_DBId, CInt(Lee("select ice_ife_id from Inv_CobroEmitida where ice_id = @id", nCobro)(0)))
            oCobro.Close()

            Dim oBus = s.Open(Of Inv_CobroEmitidaBus)(1)
            oBus.P_AssemblyName = "CyriNex"
            Screens.Teclea(oBus, "ReceptorNif", "A58818501")
            Screens.Teclea(oBus, "CobroNumero", "COBRO-1")
            oBus.bt_Search.PerformClick()
            Application.DoEvents()
            s.Check()
            Assert.Contains(nCobro, oBus.P_ResultForm.P_TmpTable.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
            oBus.M_Open(nCobro)
            s.Check()
            Assert.Equal(nCobro, CType(s.Main.ActiveMdiChild, Inv_CobroEmitidaEdi).P_DBId)
        End Using
    End Sub

    ''' <summary>
    ''' A capital good added from the invoice's tab (Inv_BienInversionEdi) shows in it as soon as
    ''' its window closes, and the tab, which holds one at most, offers no other.
    ''' </summary>
    <Fact>
    Public Sub Emitida_BienDeInversionDesdeLaFactura_SeMuestraAlCerrarse()
        Using s As New Screens
            Dim oEdi = NuevaFactura(s, "B" & Guid.NewGuid.ToString("N").Substring(0, 12))
            Dim oPaginas = Screens.Ctl(Of TormeLio.ET_C_PageFrame)(oEdi, "ET_C_PageFrame1")
            oPaginas.SelectedIndex = 4
            Application.DoEvents()
            Screens.GridNew(oEdi, "GrdBienInversion")
            Dim oBien = CType(s.Main.ActiveMdiChild, Inv_BienInversionEdi)
            Screens.Teclea(oBien, "TxtBienFechaInicio", New Date(2024, 4, 1))
            Screens.Teclea(oBien, "TxtBienIdentificacion", "Carretilla elevadora")
            Assert.True(s.Guarda(), s.Texto)
            oBien.Close()
            Application.DoEvents()
            s.Check()
            Assert.Equal("Carretilla elevadora", CStr(oEdi.P_Data.Tables("TMP_BIENESINVERSION").Rows.Cast(Of DataRow).Single()("ibi_conbie")).TrimEnd)
            Assert.False(Screens.Ctl(Of TormeLio.ET_C_GridCmd)(oEdi, "GrdBienInversion").bt_New.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' A summary entry (F4) lists the tickets (F2) it groups: one picked in Inv_EmitidaAgrEdi
    ''' shows its number and total in the grouped tab and is saved with the entry.
    ''' </summary>
    <Fact>
    Public Sub Emitida_AsientoResumen_AgrupaUnTicket()
        Using s As New Screens
            Dim cTicket = "F" & Guid.NewGuid.ToString("N").Substring(0, 12)
            Dim oTicket = NuevaFactura(s, cTicket)
            Screens.Teclea(oTicket, "CboFacturaTipo", 2)
            Assert.True(s.Guarda(), s.Texto)
            Dim nTicket = oTicket.P_DBId
            oTicket.Close()

            Dim oEdi = NuevaFactura(s, "S" & Guid.NewGuid.ToString("N").Substring(0, 12))
            Screens.Teclea(oEdi, "CboFacturaTipo", 9)
            Dim oPaginas = Screens.Ctl(Of TormeLio.ET_C_PageFrame)(oEdi, "ET_C_PageFrame1")
            oPaginas.SelectedIndex = 6
            Application.DoEvents()
            s.Check()
            Screens.GridNew(oEdi, "GrdResumenAgrupado")
            Dim oAgr = CType(s.Main.ActiveMdiChild, Inv_EmitidaAgrEdi)
            Screens.Teclea(oAgr, "TxtFactura", nTicket)
            Assert.True(s.Guarda(), s.Texto)
            oEdi.Activate()
            Dim oAgrupadas = oEdi.P_Data.Tables("TMP_AGRUPADO")
            Assert.Equal(cTicket, CStr(oAgrupadas.Rows.Cast(Of DataRow).Single()("ife_eminum")).TrimEnd)
            Assert.True(s.Guarda(), s.Texto)
            Assert.Equal(nTicket, CInt(Lee("select ifg_ife_as from Inv_EmitidaAgr where ifg_ife_id = @id", oEdi.P_DBId)(0)))
        End Using
    End Sub

    ''' <summary>
    ''' Saved once as type 2, whose receiver may be empty, the invoice turned back into type 1
    ''' needs its receiver's name again.
    ''' </summary>
    <Fact>
    Public Sub Emitida_DeTipo2ATipo1_PideDeNuevoElNombreDelReceptor()
        Using s As New Screens
            Dim oEdi = NuevaFactura(s, "N" & Guid.NewGuid.ToString("N").Substring(0, 12))
            Screens.Teclea(oEdi, "CboFacturaTipo", 2)
            Assert.True(s.Guarda(), s.Texto)
            Screens.Teclea(oEdi, "CboFacturaTipo", 1)
            Screens.Teclea(oEdi, "TxtReceptorNombre", "")
            s.Messages.Clear()
            Assert.False(s.Guarda())
            Assert.Contains("Nombre receptor", s.Texto)
        End Using
    End Sub

    ''' <summary>
    ''' Marked as not to send and then to be sent again, an invoice of type 1 still takes no end
    ''' number (only type 9 does).
    ''' </summary>
    <Fact>
    Public Sub Emitida_NoEnviarYEnviarDeNuevo_SigueSinNumeroFinal()
        Using s As New Screens
            Dim oEdi = NuevaFactura(s, "E" & Guid.NewGuid.ToString("N").Substring(0, 12))
            Dim oPaginas = Screens.Ctl(Of TormeLio.ET_C_PageFrame)(oEdi, "ET_C_PageFrame1")
            oPaginas.SelectedIndex = oPaginas.TabCount - 1
            Application.DoEvents()
            Dim oGrid = Screens.Ctl(Of TormeLio.ET_C_GridCmd)(oEdi, "GrdComm")
            Boton(oGrid, "btNewCancel")
            Boton(oGrid, "btNewParte")
            s.Check()
            Assert.False(Screens.Ctl(Of TormeLio.ET_C_TextBox)(oEdi, "TxtFacturaNumeroFin").P_Enabled)
        End Using
    End Sub

End Class
