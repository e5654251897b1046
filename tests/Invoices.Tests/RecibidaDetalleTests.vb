Imports Xunit
Imports CyriNex

''' <summary>
''' The detail tabs of a received invoice (Inv_RecibidaEdi): the DUA of an import, the
''' rectification data with a rectified invoice (Inv_RecibidaRecEdi) and the invoices a summary
''' entry groups (Inv_RecibidaAgrEdi); saved, reopened and shown again.
''' </summary>
<Collection("Database")>
Public Class RecibidaDetalleTests

    Private Shared Function Lee(cSql As String, nId As Integer) As List(Of Object)
        Return Database.NewData().M_DBSQLExecReader(cSql, {Database.P("@id", nId)})
    End Function

    ''' <summary>
    ''' Facturas > Nueva Factura Recibida of the type given, with one VAT line.
    ''' </summary>
    Private Shared Function NuevaFactura(s As Screens, nTipo As Integer) As Inv_RecibidaEdi
        ' Id 0 opens the edit screen for a new invoice.
        Dim oEdi = s.Open(Of Inv_RecibidaEdi)(0)
        ' A random number after "D" keeps runs apart from the duplicate check on number, issuer
        ' NIF and year.
        Screens.Teclea(oEdi, "TxtFacturaNumero", "D" & Guid.NewGuid.ToString("N").Substring(0, 12))
        Screens.Teclea(oEdi, "TxtFacturaFecha", New Date(2024, 6, 3))
        Screens.Teclea(oEdi, "TxtFacturaFechaOperacion", New Date(2024, 6, 3))
        Screens.Teclea(oEdi, "TxtFacturaFechaExpedicion", New Date(2024, 6, 3))
        ' Year 2024 and period 6 agree with the June 2024 dates typed above.
        Screens.Teclea(oEdi, "TxtFacturaEjercicio", 2024)
        Screens.Teclea(oEdi, "CboFacturaPeriodo", 6)
        ' The caller's type: 10, 3 and 9 in the test below.
        Screens.Teclea(oEdi, "CboFacturaTipo", nTipo)
        Screens.Teclea(oEdi, "CboClave1", 1)
        Screens.Teclea(oEdi, "TxtFacturaConcepto", "Compra de pruebas")
        Screens.Teclea(oEdi, "TxtEmisorPais", 64)
        Screens.Teclea(oEdi, "CboEmisorTipoDocumentoEx", 1)
        Screens.Teclea(oEdi, "TxtEmisorNif", "B12345674")
        Screens.Teclea(oEdi, "TxtEmisorNombre", "Proveedor de pruebas")
        Screens.Teclea(oEdi, "TxtReceptorPais", 64)
        Screens.Teclea(oEdi, "CboReceptorTipoDocumentoEx", 1)
        Screens.Teclea(oEdi, "TxtReceptorNif", "A58818501")
        ' GridNew leaves the VAT line screen as the active MDI child, which the cast requires; the
        ' Guarda below saves that line screen, not the invoice.
        Screens.GridNew(oEdi, "GrdIvas")
        Dim oIva = CType(s.Main.ActiveMdiChild, Inv_RecibidaIvaEdi)
        Screens.Teclea(oIva, "TxtBase", 100D)
        Screens.Teclea(oIva, "CboTipoIva", 4)
        Assert.True(s.Guarda(), s.Texto)
        ' Activating the invoice again makes it the active child, so the caller's next Guarda
        ' saves the invoice.
        oEdi.Activate()
        Return oEdi
    End Function

    ''' <summary>
    ''' The screen is closed and the same id opened anew, so the checks read saved values rather
    ''' than what was typed; the old instance is closed, so callers must use the one returned.
    ''' </summary>
    Private Shared Function Reabre(s As Screens, oEdi As Inv_RecibidaEdi) As Inv_RecibidaEdi
        Dim nId = oEdi.P_DBId
        oEdi.Close()
        Application.DoEvents()
        oEdi = s.Open(Of Inv_RecibidaEdi)(nId)
        s.Check()
        Return oEdi
    End Function

    ''' <summary>
    ''' Selecting a tab may load its controls and data; DoEvents and Check make any error from that
    ''' fail here; the test uses tab 1 for the DUA, 2 for rectification and 3 for grouped invoices.
    ''' </summary>
    Private Shared Sub Pagina(s As Screens, oEdi As Inv_RecibidaEdi, nPagina As Integer)
        Screens.Ctl(Of TormeLio.ET_C_PageFrame)(oEdi, "ET_C_PageFrame1").SelectedIndex = nPagina
        Application.DoEvents()
        s.Check()
    End Sub

    <Fact>
    Public Sub Recibida_DuaRectificacionYAgrupadas_SeGuardanYSeMuestranAlReabrir()
        Using s As New Screens
            ' An import (F5): its DUA number and date; with them the invoice has no errors and
            ' can be sent
            Dim oEdi = NuevaFactura(s, 10)
            Pagina(s, oEdi, 1)
            Screens.Teclea(oEdi, "TxtDuaNumero", "24ES00281110012345")
            Screens.Teclea(oEdi, "TxtDuaFecha", New Date(2024, 5, 30))
            Assert.True(s.Guarda(), s.Texto)
            ' One query reads the DUA number and date and, through a subquery, the invoice's
            ' ifr_errfor.
            Dim aDua = Lee("select iru_number, iru_date, (select ifr_errfor from Inv_Recibida where ifr_id = iru_ifr_id) from Inv_RecibidaDua where iru_ifr_id = @id", oEdi.P_DBId)
            ' TrimEnd lets a value padded with trailing spaces compare equal.
            Assert.Equal("24ES00281110012345", CStr(aDua(0)).TrimEnd)
            Assert.Equal(New Date(2024, 5, 30), CDate(aDua(1)))
            Assert.Equal(0, CInt(aDua(2)))
            ' After reopening, the DUA controls must show the saved number and date.
            oEdi = Reabre(s, oEdi)
            Assert.Equal("24ES00281110012345", CStr(Screens.Ctl(Of TormeLio.ET_C_TextBox)(oEdi, "TxtDuaNumero").M_GetValue()).TrimEnd)
            Assert.Equal(New Date(2024, 5, 30), CDate(Screens.Ctl(Of TormeLio.ET_C_Date)(oEdi, "TxtDuaFecha").M_GetValue()))
            oEdi.Close()

            ' A rectifying invoice (R1): type, base, quota and the invoice it rectifies
            oEdi = NuevaFactura(s, 3)
            Pagina(s, oEdi, 2)
            Screens.Teclea(oEdi, "CboRectificativaTipo", 2)
            Screens.Teclea(oEdi, "TxtRectificativaBase", 10D)
            Screens.Teclea(oEdi, "TxtRectificativaCuota", 2.1D)
            ' The rectified invoice is a row of its own grid, typed in Inv_RecibidaRecEdi and
            ' stored in Inv_RecibidaRecNum.
            Screens.GridNew(oEdi, "GrdRectificativaNumeros")
            Dim oRec = CType(s.Main.ActiveMdiChild, Inv_RecibidaRecEdi)
            Screens.Teclea(oRec, "TxtRectificativaNumero", "F-RECTIFICADA")
            Screens.Teclea(oRec, "TxtRectificativaFecha", New Date(2024, 2, 12))
            ' The first Guarda saves the rectified-number screen, the active child; after
            ' Activate, the second saves the invoice with its rectification data.
            Assert.True(s.Guarda(), s.Texto)
            oEdi.Activate()
            Assert.True(s.Guarda(), s.Texto)
            ' max() in each subquery yields the single rectified number and date added above.
            Dim aRec = Lee("select irr_str_id, irr_recbas, irr_reccuo, (select max(irn_recnum) from Inv_RecibidaRecNum where irn_ifr_id = irr_ifr_id), (select max(irn_recdat) from Inv_RecibidaRecNum where irn_ifr_id = irr_ifr_id) from Inv_RecibidaRec where irr_ifr_id = @id", oEdi.P_DBId)
            Assert.Equal(2, CInt(aRec(0)))
            Assert.Equal(10D, CDec(aRec(1)))
            Assert.Equal(2.1D, CDec(aRec(2)))
            Assert.Equal("F-RECTIFICADA", CStr(aRec(3)).TrimEnd)
            Assert.Equal(New Date(2024, 2, 12), CDate(aRec(4)))
            oEdi = Reabre(s, oEdi)
            Pagina(s, oEdi, 2)
            Assert.Equal(2, CInt(Screens.Ctl(Of TormeLio.ET_C_CboDb)(oEdi, "CboRectificativaTipo").M_GetValue()))
            Assert.Equal(10D, CDec(Screens.Ctl(Of TormeLio.ET_C_TextBox)(oEdi, "TxtRectificativaBase").M_GetValue()))
            ' grd_Datos(1, "irn_recnum") reads the reopened grid's cell for row 1 in column
            ' irn_recnum.
            Assert.Equal("F-RECTIFICADA", CStr(Screens.Ctl(Of TormeLio.ET_C_GridCmd)(oEdi, "GrdRectificativaNumeros").grd_Datos(1, "irn_recnum")).TrimEnd)
            oEdi.Close()

            ' A summary entry (F4): an invoice it groups
            oEdi = NuevaFactura(s, 9)
            Pagina(s, oEdi, 3)
            ' Tab 3's grid opens Inv_RecibidaAgrEdi for the grouped invoice.
            Screens.GridNew(oEdi, "GrdAgrupadas")
            Dim oAgr = CType(s.Main.ActiveMdiChild, Inv_RecibidaAgrEdi)
            Screens.Teclea(oAgr, "TxtNumero", "F-AGRUPADA")
            ' In this screen the date control is named TxtRectificativaFecha, and its value is
            ' stored as irg_recdat.
            Screens.Teclea(oAgr, "TxtRectificativaFecha", New Date(2024, 6, 1))
            Assert.True(s.Guarda(), s.Texto)
            oEdi.Activate()
            ' As with the rectification: the grouped-invoice screen is saved first, then the
            ' invoice.
            Assert.True(s.Guarda(), s.Texto)
            Dim aAgr = Lee("select irg_recnum, irg_recdat from Inv_RecibidaAgr where irg_ifr_id = @id", oEdi.P_DBId)
            Assert.Equal("F-AGRUPADA", CStr(aAgr(0)).TrimEnd)
            Assert.Equal(New Date(2024, 6, 1), CDate(aAgr(1)))
            oEdi = Reabre(s, oEdi)
            Pagina(s, oEdi, 3)
            ' The reopened grid must list the grouped invoice's number.
            Assert.Equal("F-AGRUPADA", CStr(Screens.Ctl(Of TormeLio.ET_C_GridCmd)(oEdi, "GrdAgrupadas").grd_Datos(1, "irg_recnum")).TrimEnd)
        End Using
    End Sub

End Class
