Imports Xunit
Imports CyriNex

''' <summary>
''' The Facturas menu's received invoices: one typed in Inv_RecibidaEdi with two VAT
''' lines (Inv_RecibidaIvaEdi), saved, found by Inv_RecibidaBus and deleted from it; a payment
''' added from the invoice (Inv_PagoRecibidaEdi) and found by Inv_PagoRecibidaBus.
''' </summary>
<Collection("Database")>
Public Class RecibidaScreenTests

    ''' <summary>
    ''' The grid's New button opens the line screen as the active child; Guarda saves that line, and
    ''' Activate hands the active child back to the invoice so the next Guarda saves the invoice; a
    ''' refused line save fails here.
    ''' </summary>
    Private Shared Sub NuevaLineaIva(s As Screens, oEdi As Inv_RecibidaEdi, nBase As Decimal, nTipoIva As Integer)
        Screens.GridNew(oEdi, "GrdIvas")
        Dim oIva = CType(s.Main.ActiveMdiChild, Inv_RecibidaIvaEdi)
        Screens.Teclea(oIva, "TxtBase", nBase)
        Screens.Teclea(oIva, "CboTipoIva", nTipoIva)
        Assert.True(s.Guarda(), s.Texto)
        oEdi.Activate()
    End Sub

    ''' <summary>
    ''' Each call opens a fresh data object and returns the first row's columns by position.
    ''' </summary>
    Private Shared Function Lee(cSql As String, nId As Integer) As List(Of Object)
        Return Database.NewData().M_DBSQLExecReader(cSql, {Database.P("@id", nId)})
    End Function

    ''' <summary>
    ''' nClave goes to CboClave1: 1 for ordinary invoices, 7 in the payments test.
    ''' </summary>
    Private Shared Function NuevaFactura(s As Screens, cNumero As String, nClave As Integer) As Inv_RecibidaEdi
        Dim oEdi = s.Open(Of Inv_RecibidaEdi)(0)
        Screens.Teclea(oEdi, "TxtFacturaNumero", cNumero)
        Screens.Teclea(oEdi, "TxtFacturaFecha", New Date(2024, 4, 2))
        Screens.Teclea(oEdi, "TxtFacturaFechaOperacion", New Date(2024, 4, 2))
        Screens.Teclea(oEdi, "TxtFacturaFechaExpedicion", New Date(2024, 4, 2))
        Screens.Teclea(oEdi, "TxtFacturaEjercicio", 2024)
        Screens.Teclea(oEdi, "CboFacturaPeriodo", 4)
        ' Type 1 is also the TipoFactura filter of the payments search below.
        Screens.Teclea(oEdi, "CboFacturaTipo", 1)
        Screens.Teclea(oEdi, "CboClave1", nClave)
        Screens.Teclea(oEdi, "TxtFacturaConcepto", "Compra de pruebas")
        Screens.Teclea(oEdi, "TxtEmisorPais", 64)
        Screens.Teclea(oEdi, "CboEmisorTipoDocumentoEx", 1)
        Screens.Teclea(oEdi, "TxtEmisorNif", "B12345674")
        Screens.Teclea(oEdi, "TxtEmisorNombre", "Proveedor de pruebas")
        Screens.Teclea(oEdi, "TxtReceptorPais", 64)
        Screens.Teclea(oEdi, "CboReceptorTipoDocumentoEx", 1)
        Screens.Teclea(oEdi, "TxtReceptorNif", "A58818501")
        ' Base 200 plus quota 42 and base 10 plus quota 0.40 give the total 252.40 that is checked
        ' as ifr_factot.
        NuevaLineaIva(s, oEdi, 200D, 4)     ' 21 %: 42
        NuevaLineaIva(s, oEdi, 10D, 2)      ' 4 %: 0.40
        ' This save stores the invoice itself; the screen is returned open with P_DBId set.
        Assert.True(s.Guarda(), s.Texto)
        Return oEdi
    End Function

    <Fact>
    Public Sub Recibida_ConDosLineasDeIva_SeGuardaSeEncuentraYSeBorra()
        ' The random number lets the search by number return exactly this invoice.
        Dim cNumero = "P" & Guid.NewGuid.ToString("N").Substring(0, 12)
        Using s As New Screens
            Dim oEdi = NuevaFactura(s, cNumero, 1)
            Dim nId = oEdi.P_DBId
            ' The subquery counts the invoice's VAT lines, two expected.
            Dim aFactura = Lee("select ifr_factot, (select count(*) from Inv_RecibidaIva where irv_ifr_id = ifr_id) from Inv_Recibida where ifr_id = @id", nId)
            Assert.Equal(252.4D, CDec(aFactura(0)))
            Assert.Equal(2, CInt(aFactura(1)))
            oEdi.Close()

            Dim oBus = s.Open(Of Inv_RecibidaBus)(1)
            oBus.P_AssemblyName = "CyriNex"
            Screens.Teclea(oBus, "NumeroFactura", cNumero)
            oBus.bt_Search.PerformClick()
            Application.DoEvents()
            s.Check()
            ' Single throws if the search returns no row or more than one.
            Assert.Equal(nId, CInt(oBus.P_ResultForm.P_TmpTable.Rows.Cast(Of DataRow).Single()("ifr_id")))
            ' M_Open leaves the invoice as the active MDI child, checked and closed next.
            oBus.M_Open(nId)
            Assert.Equal(nId, CType(s.Main.ActiveMdiChild, Inv_RecibidaEdi).P_DBId)
            s.Main.ActiveMdiChild.Close()

            ' The delete must remove both the invoice and its VAT lines, as the two counts show.
            oBus.M_Delete(nId)
            s.Check()
            Assert.Equal(0, CInt(Lee("select count(*) from Inv_Recibida where ifr_id = @id", nId)(0)))
            Assert.Equal(0, CInt(Lee("select count(*) from Inv_RecibidaIva where irv_ifr_id = @id", nId)(0)))
        End Using
    End Sub

    ''' <summary>
    ''' A second invoice with the same number, issuer NIF and year is refused with its message.
    ''' </summary>
    <Fact>
    Public Sub Recibida_Repetida_NoSeGuarda()
        Dim cNumero = "D" & Guid.NewGuid.ToString("N").Substring(0, 12)
        Using s As New Screens
            ' The first invoice is saved and closed; the second repeats its number, the issuer NIF
            ' fixed in NuevaFactura and year 2024.
            NuevaFactura(s, cNumero, 1).Close()
            ' A refused save makes an Assert.True inside NuevaFactura throw TrueException, which
            ' Assert.Throws expects.
            Assert.Throws(Of Xunit.Sdk.TrueException)(Sub() NuevaFactura(s, cNumero, 1))
            ' The refusal's message box text, recorded by the timer handler, is read back through
            ' Texto.
            Assert.Contains("Ya existe la factura recibida " & cNumero & " del emisor B12345674 en el ejercicio 2024.", s.Texto)
        End Using
    End Sub

    ''' <summary>
    ''' A cash-basis invoice (key 07) has a payments tab; a payment added there is found by the
    ''' payments search, filtered by the invoice type among the received invoices' types.
    ''' </summary>
    <Fact>
    Public Sub Recibida_PagoDesdeLaFactura_SeEncuentraEnLaBusquedaDePagos()
        Dim cNumero = "Q" & Guid.NewGuid.ToString("N").Substring(0, 12)
        Using s As New Screens
            Dim oEdi = NuevaFactura(s, cNumero, 7)
            Dim oPaginas = Screens.Ctl(Of TormeLio.ET_C_PageFrame)(oEdi, "ET_C_PageFrame1")
            ' Tab index 4 is the payments tab of this key-7 invoice.
            oPaginas.SelectedIndex = 4
            Application.DoEvents()
            s.Check()
            Screens.GridNew(oEdi, "GrdPagos")
            Dim oPago = CType(s.Main.ActiveMdiChild, Inv_PagoRecibidaEdi)
            Screens.Teclea(oPago, "TxtPagoFechaOperacion", New Date(2024, 5, 5))
            Screens.Teclea(oPago, "CboPagoMedio", 1)
            ' The payment equals the invoice total, 252.40.
            Screens.Teclea(oPago, "TxtPagoImporte", 252.4D)
            Screens.Teclea(oPago, "TxtPagoNumero", "PAGO-1")
            Assert.True(s.Guarda(), s.Texto)
            ' The payment's id is kept; the query checks that icr_ifr_id links it to the invoice.
            Dim nPago = oPago.P_DBId
            Assert.Equal(oEdi.P_DBId, CInt(Lee("select icr_ifr_id from Inv_PagoRecibida where icr_id = @id", nPago)(0)))
            oPago.Close()

            Dim oBus = s.Open(Of Inv_PagoRecibidaBus)(1)
            Screens.Teclea(oBus, "NumeroFactura", cNumero)
            ' Type 1 matches the CboFacturaTipo typed in NuevaFactura.
            Screens.Teclea(oBus, "TipoFactura", 1)
            ' The filter's list must have as many rows as the main window's P_SysTipoReci table.
            Dim oTipos = CType(Screens.Ctl(Of TormeLio.ET_C_CboDb)(oBus, "TipoFactura").ComboBox.DataSource, DataTable)
            Assert.Equal(s.Main.P_SysTipoReci.M_GetDatatable.Rows.Count, oTipos.Rows.Count)
            oBus.bt_Search.PerformClick()
            Application.DoEvents()
            s.Check()
            ' Filtering by number and type leaves one row, whose first column is the payment's id.
            Assert.Equal(nPago, CInt(oBus.P_ResultForm.P_TmpTable.Rows.Cast(Of DataRow).Single()(0)))
        End Using
    End Sub

    ''' <summary>
    ''' A capital good opened from a received invoice's tab takes the supplier's name as issuer.
    ''' </summary>
    <Fact>
    Public Sub Recibida_BienDeInversion_TomaElNombreDelProveedor()
        Using s As New Screens
            Dim oEdi = NuevaFactura(s, "I" & Guid.NewGuid.ToString("N").Substring(0, 12), 1)
            ' Id 0 opens a new capital good, with the invoice id and "2" passed as its first two
            ' screen parameters.
            Dim oBien = s.Open(Of Inv_BienInversionEdi)(0, oEdi.P_DBId.ToString, "2")
            s.Check()
            ' The new record's row in P_Data, under its P_DbTable, must carry the issuer name
            ' typed in NuevaFactura.
            Assert.Equal("Proveedor de pruebas", CStr(oBien.P_Data.Tables(oBien.P_DbTable).Rows(0)("ibi_eminom")).TrimEnd)
        End Using
    End Sub

End Class
