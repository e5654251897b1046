Imports Xunit
Imports CyriNexClass.Facturas

''' <summary>
''' The records of the invoice screens, driven through their Facturas classes as the edit forms
''' join them: ET_F_Edit creates or reads the row, the form wraps it, child forms add their rows
''' to the parent's tables, E_OkToSave asks M_Save and ET_F_Edit saves the dataset.
''' </summary>
<Collection("Database")>
Public Class FacturasTests
    Implements IDisposable

    ''' <summary>
    ''' Each record a test creates, as table, id column and id. Dispose deletes them with their
    ''' child rows and Inv_Comm entries. xUnit builds a new instance for each test, so the list
    ''' holds one test's records.
    ''' </summary>
    Private ReadOnly aCreados As New List(Of Tuple(Of String, String, Integer))

    ' ET_F_Edit on a new record: the table and a new row with a new id.
    Private Function Nuevo(oData As BrisaNex.BrisaNex, cTabla As String) As DataRow
        ' The table must be loaded before M_DBAppend can add a row to it.
        oData.M_DBCreate(cTabla)
        Dim oRow As DataRow = oData.M_DBAppend(cTabla, True)
        ' The first column is taken as the id column, and that is the name Dispose deletes by.
        aCreados.Add(Tuple.Create(cTabla, oRow.Table.Columns(0).ColumnName, CInt(oRow(0))))
        Return oRow
    End Function

    ' ET_F_Edit on a saved record, with a BrisaNex of its own.
    Private Shared Function Abre(cTabla As String, nId As Integer) As DataRow
        ' A fresh BrisaNex reads the row back from the database, so asserts on it see what was
        ' saved and not the dataset that did the editing.
        Return Database.NewData().M_DBCreate(cTabla, nId).Rows(0)
    End Function

    Private Shared Function Datos(oRow As DataRow) As BrisaNex.BrisaNex
        Return DirectCast(oRow.Table.DataSet, BrisaNex.BrisaNex)
    End Function

    ' The form's E_OkToSave and then ET_F_Edit's save.
    Private Shared Sub Guarda(oRow As DataRow, oRegistro As InvRegistro)
        ' M_Save returns an empty string to allow the save and a message otherwise, as the
        ' repeated-number tests show. Only after that is the dataset written.
        Assert.Equal(String.Empty, oRegistro.M_Save())
        ' M_DBSave reports failure as False, with the reason in P_ErrorDescription, which becomes
        ' the assert message.
        Assert.True(Datos(oRow).M_DBSave(""), Datos(oRow).P_ErrorDescription)
    End Sub

    Private Shared Function Numero() As String
        ' T plus twelve hex digits of a new GUID, 13 characters, so numbers do not repeat across
        ' tests and runs and do not trip the repeated-number check by accident.
        Return "T" & Guid.NewGuid.ToString("N").Substring(0, 12)
    End Function

    Private Shared Sub Rellena(oRow As DataRow, ParamArray aValores() As Object)
        ' Arguments come as name, value pairs. An odd count would index past the end of the array
        ' on the last name.
        For i = 0 To aValores.Length - 1 Step 2
            oRow(CStr(aValores(i))) = aValores(i + 1)
        Next
    End Sub

    Private Function NuevaEmitida(oData As BrisaNex.BrisaNex, cNumero As String) As DataRow
        Dim oRow = Nuevo(oData, "Inv_Emitida")
        ' Both dates fall in 2024, the year the repeated-number message names.
        Rellena(oRow, "ife_acy_id", 1, "ife_stf_id", 1, "ife_sto_1", 1, "ife_eminum", cNumero, "ife_facdat", New Date(2024, 3, 1),
                "ife_facope", New Date(2024, 3, 1), "ife_eminif", "B00000000", "ife_recnif", "12345678Z", "ife_recnom", "Cliente", "ife_ge1_re", 64)
        Return oRow
    End Function

    ' A VAT line as Inv_EmitidaIvaEdi leaves it in the parent's table.
    Private Shared Sub LineaIva(oEmi As DataRow, nTipo As Byte, nBase As Decimal, nCuota As Decimal)
        ' The line goes into the parent's own dataset, so the single M_DBSave in Guarda writes
        ' invoice and lines together. ifv_ife_id links the line to the invoice's new id.
        Dim oIva As DataRow = Datos(oEmi).M_DBAppend("Inv_EmitidaIva", True)
        Rellena(oIva, "ifv_ife_id", oEmi("ife_id"), "ifv_stv_id", 1, "ifv_stt_id", nTipo, "ifv_sts_id", 1, "ifv_sujeta", 1, "ifv_base", nBase, "ifv_cuota", nCuota)
    End Sub

    Private Function EmitidaGuardada(cNumero As String) As Integer
        Dim oRow = NuevaEmitida(Database.NewData(), cNumero)
        Dim oEmi As New Emitida(Datos(oRow), oRow)
        LineaIva(oRow, 4, 100D, 21D)
        ' Called after the lines are added so that the invoice's totals include them.
        oEmi.M_RefreshControls(True)
        Guarda(oRow, oEmi)
        Return CInt(oRow("ife_id"))
    End Function

    <Fact>
    Public Sub Emitida_WithTwoVatLines_IsSavedPendingAndReloaded()
        Dim oRow = NuevaEmitida(Database.NewData(), Numero())
        Dim oEmi As New Emitida(Datos(oRow), oRow)
        ' A new invoice starts pending to be sent.
        Assert.True(oEmi.ife_pencom)
        LineaIva(oRow, 4, 100D, 21D)
        LineaIva(oRow, 3, 50D, 5D)
        oEmi.M_RefreshControls(True)
        Guarda(oRow, oEmi)

        Dim oFila = Abre("Inv_Emitida", CInt(oRow("ife_id")))
        Dim oLeida As New Emitida(Datos(oFila), oFila)
        ' Read back from the database: two lines, and a total of 100 + 21 + 50 + 5 = 176.
        Assert.Equal(2, oLeida.P_Ivas.Count)
        Assert.Equal(176D, oLeida.ife_factot)
        Assert.True(oLeida.ife_pencom)
        Assert.False(oLeida.ife_errfor, oLeida.P_Incidencias)
        ' Never sent yet, so the status is still the pending-registration value.
        Assert.Equal(InvRegistro.valPendienteAlta, oLeida.P_StatusComm)
    End Sub

    <Fact>
    Public Sub Emitida_QuotaNotMatchingTheRate_IsSavedWithErrors()
        Dim oRow = NuevaEmitida(Database.NewData(), Numero())
        Dim oEmi As New Emitida(Datos(oRow), oRow)
        ' Base 100 at type 4 takes quota 21 elsewhere in this file. The 20 here does not match,
        ' which is an incident and not a block: Guarda still sees M_Save return empty.
        LineaIva(oRow, 4, 100D, 20D)
        oEmi.M_RefreshControls(True)
        Guarda(oRow, oEmi)
        ' Each incident ends with a new line. The line's text is kept and the invoice is saved
        ' with ife_errfor set to 1.
        Assert.Equal("La cuota no corresponde a la base y el tipo de IVA." & Environment.NewLine, oEmi.P_Ivas(0).P_Incidencias)
        Assert.Equal(1, CInt(oRow("ife_errfor")))
    End Sub

    <Fact>
    Public Sub Emitida_RepeatedNumber_BlocksTheSave()
        Dim cNumero = Numero()
        EmitidaGuardada(cNumero)
        Dim oRow = NuevaEmitida(Database.NewData(), cNumero)
        Dim oEmi As New Emitida(Datos(oRow), oRow)
        ' A second invoice with the same number in the same year is refused by M_Save, before
        ' anything is written.
        Assert.Equal("Ya existe la factura emitida " & cNumero & " en el ejercicio 2024.", oEmi.M_Save())
    End Sub

    <Fact>
    Public Sub Emitida_Sent_TakesACancellationNotice()
        Dim nId = EmitidaGuardada(Numero())
        Dim oFila = Abre("Inv_Emitida", nId)
        Dim oEmi As New Emitida(Datos(oFila), oFila)
        ' Still pending: there is nothing at the agency to cancel.
        Assert.False(oEmi.M_NuevoParteBaja())

        ' The sender writes the agency's answer (EstadoRegistro 0, Correcto) with the SQL it is given.
        Dim oData = Database.NewData()
        ' Runs on its own BrisaNex, apart from the invoice's dataset. The invoice is reopened
        ' afterwards to read the updated row.
        Assert.True(oData.M_DBSQLWrite(oEmi.M_GetConsultaRegistroEnvio(1, 0, "")), oData.P_ErrorDescription)

        oFila = Abre("Inv_Emitida", nId)
        oEmi = New Emitida(Datos(oFila), oFila)
        ' An accepted answer clears the pending flag, and that is what lets a cancellation notice
        ' be made.
        Assert.False(oEmi.ife_pencom)
        Assert.True(oEmi.M_NuevoParteBaja())
        Guarda(oFila, oEmi)

        ' Newest first, by date and then by id for rows created at the same instant, so row 0 is
        ' the cancellation notice and row 1 the first send.
        Dim oComm = Datos(oFila).M_DBSQLExec("select ifm_001001, ifm_scm_id from Inv_Comm where ifm_ifx_id = @id order by ifm_dat_cr desc, ifm_id desc", "TMP_C", False, False, {Database.P("id", nId)})
        Assert.Equal(2, oComm.Rows.Count)
        Assert.Equal(12, CInt(oComm.Rows(0)(0)))
        Assert.Equal(0, CInt(oComm.Rows(0)(1)))
        ' Saving the notice sets the invoice pending again, read here straight from the database.
        Assert.Equal(1, CInt(Datos(oFila).M_DBSQLExecReader("select ife_pencom from Inv_Emitida where ife_id = @id", {Database.P("id", nId)})(0)))
    End Sub

    <Fact>
    Public Sub Emitida_RejectedByTheAgency_StaysPendingWithErrors()
        Dim nId = EmitidaGuardada(Numero())
        Dim oFila = Abre("Inv_Emitida", nId)
        Dim oEmi As New Emitida(Datos(oFila), oFila)
        Dim oData = Database.NewData()
        ' EstadoRegistro 2, Incorrecto, with the agency's error text.
        Assert.True(oData.M_DBSQLWrite(oEmi.M_GetConsultaRegistroEnvio(1, 2, "1100 Valor o tipo incorrecto del campo: NIF 'X'")), oData.P_ErrorDescription)

        ' P_IfmId names the Inv_Comm row the answer was written to. The state is stored as 3, not
        ' the 2 passed in, and the error text is kept verbatim.
        Dim oComm = oData.M_DBSQLExecReader("select ifm_01001r, ifm_respon from Inv_Comm where ifm_id = @id", {Database.P("id", oEmi.P_IfmId)})
        Assert.Equal(3, CInt(oComm(0)))
        Assert.Equal("1100 Valor o tipo incorrecto del campo: NIF 'X'", CStr(oComm(1)))
        Dim oFlags = oData.M_DBSQLExecReader("select ife_pencom, ife_errfor from Inv_Emitida where ife_id = @id", {Database.P("id", nId)})
        ' A rejection leaves the invoice pending and marks it with errors.
        Assert.Equal(1, CInt(oFlags(0)))
        Assert.Equal(1, CInt(oFlags(1)))
    End Sub

    <Fact>
    Public Sub Recibida_IsSavedWithTotalAndDeductibleQuota()
        Dim oRow = Nuevo(Database.NewData(), "Inv_Recibida")
        Rellena(oRow, "ifr_acy_id", 1, "ifr_stc_id", 1, "ifr_stp_1", 1, "ifr_eminum", Numero(), "ifr_facdat", New Date(2024, 4, 2),
                "ifr_facdex", New Date(2024, 4, 2), "ifr_eminif", "A00000000", "ifr_eminom", "Proveedor", "ifr_ge1_em", 64)
        Dim oRec As New Recibida(Datos(oRow), oRow)
        Dim oIva As DataRow = Datos(oRow).M_DBAppend("Inv_RecibidaIva", True)
        ' Quota 42 on base 200 at type 4, so the totals come out as 242, with a deductible quota
        ' of 42.
        Rellena(oIva, "irv_ifr_id", oRow("ifr_id"), "irv_stt_id", 4, "irv_base", 200D, "irv_cuota", 42D)
        ' Inv_RecibidaEdi refreshes with totals when a VAT line comes back; its E_OkToSave asks nothing.
        oRec.M_RefreshControls(True)
        Assert.True(Datos(oRow).M_DBSave(""), Datos(oRow).P_ErrorDescription)

        Dim oFila = Abre("Inv_Recibida", CInt(oRow("ifr_id")))
        Dim oLeida As New Recibida(Datos(oFila), oFila)
        Assert.Equal(242D, oLeida.ifr_factot)
        Assert.Equal(42D, oLeida.ifr_faccuo)
        Assert.Single(oLeida.P_Ivas)
        Assert.False(oLeida.ifr_errfor, oLeida.P_Incidencias)
        Assert.Equal(InvRegistro.valPendienteAlta, oLeida.P_StatusComm)
    End Sub

    <Fact>
    Public Sub CobroEmitida_IsSavedForItsInvoice()
        Dim cNumero = Numero()
        Dim nFactura = EmitidaGuardada(cNumero)
        Dim oRow = Nuevo(Database.NewData(), "Inv_CobroEmitida")
        ' The invoice id is set before wrapping, and P_FacturaEmitida then yields the saved
        ' invoice's number.
        oRow("ice_ife_id") = nFactura
        Dim oCobro As New CobroEmitida(Datos(oRow), oRow)
        Assert.Equal(cNumero, oCobro.P_FacturaEmitida.ife_eminum)
        Rellena(oRow, "ice_datope", New Date(2024, 5, 1), "ice_total", 121D, "ice_stm_id", 1, "ice_accoun", "ES0000000000000000000000")
        oCobro.M_RefreshControls()
        Guarda(oRow, oCobro)

        Dim oFila = Abre("Inv_CobroEmitida", CInt(oRow("ice_id")))
        Dim oLeido As New CobroEmitida(Datos(oFila), oFila)
        Assert.Equal(121D, oLeido.ice_total)
        Assert.Equal(nFactura, oLeido.ice_ife_id)
        Assert.False(oLeido.ice_errfor, oLeido.P_Incidencias)
        Assert.Equal(InvRegistro.valPendienteAlta, oLeido.P_StatusComm)
    End Sub

    <Fact>
    Public Sub PagoRecibida_IsSavedForItsInvoice()
        Dim oData = Database.NewData()
        Dim nFactura = oData.M_DBGetId()
        Dim cNumero = Numero()
        ' Inserted by SQL and not through Nuevo, so it is added to aCreados by hand for Dispose to
        ' delete.
        aCreados.Add(Tuple.Create("Inv_Recibida", "ifr_id", nFactura))
        Assert.True(oData.M_DBSQLWrite("insert into Inv_Recibida (ifr_id, ifr_acy_id, ifr_eminum, ifr_eminif) values (@id, 1, @num, 'A00000000')",
                                       {Database.P("id", nFactura), Database.P("num", cNumero)}), oData.P_ErrorDescription)
        Dim oRow = Nuevo(Database.NewData(), "Inv_PagoRecibida")
        ' Set before the wrapper is built, as with the collection's ice_ife_id.
        oRow("icr_ifr_id") = nFactura
        Dim oPago As New PagoRecibida(Datos(oRow), oRow)
        Assert.Equal(cNumero, oPago.P_FacturaRecibida.ifr_eminum)
        Rellena(oRow, "icr_datope", New Date(2024, 5, 3), "icr_total", 60.5D, "icr_stm_id", 2)
        oPago.M_RefreshControls()
        Guarda(oRow, oPago)

        Dim oFila = Abre("Inv_PagoRecibida", CInt(oRow("icr_id")))
        Dim oLeido As New PagoRecibida(Datos(oFila), oFila)
        Assert.Equal(60.5D, oLeido.icr_total)
        Assert.False(oLeido.icr_errfor, oLeido.P_Incidencias)
        Assert.Equal(InvRegistro.valPendienteAlta, oLeido.P_StatusComm)
    End Sub

    ''' <summary>
    ''' The yearly and per-invoice books: each record is typed into its screen, saved and read back
    ''' pending to send, without incidents.
    ''' </summary>
    <Theory>
    <InlineData("Inv_CobroMetalico")>
    <InlineData("Inv_OpSeguro")>
    <InlineData("Inv_AgenciaViajes")>
    <InlineData("Inv_OpIntracom")>
    <InlineData("Inv_BienInversion")>
    Public Sub Operacion_IsSavedPendingAndReloaded(cTabla As String)
        Dim oRow = Nuevo(Database.NewData(), cTabla)
        ' Four-character prefix of the id column, for example ios_ for Inv_OpSeguro. It names the
        ' columns the three yearly books share.
        Dim cPfx As String = oRow.Table.Columns(0).ColumnName.Substring(0, 4)
        Select Case cTabla
            Case "Inv_OpIntracom"
                Rellena(oRow, "iop_acy_id", 1, "iop_eminum", Numero(), "iop_facdat", New Date(2024, 6, 1), "iop_stz_id", 1, "iop_stl_id", 1,
                        "iop_ge1_id", 10, "iop_descri", "Maquinaria", "iop_recnif", "FR00000000000")
            Case "Inv_BienInversion"
                Rellena(oRow, "ibi_acy_id", 1, "ibi_eminum", Numero(), "ibi_facdat", New Date(2024, 6, 1), "ibi_conbie", "Nave",
                        "ibi_datini", New Date(2024, 7, 1), "ibi_imppro", 80D)
            Case Else
                ' Substring keeps the T plus eight hex digits, nine characters, as the
                ' counterpart's NIF.
                Rellena(oRow, cPfx & "acy_id", 1, cPfx & "year", 2024, cPfx & "recnif", Numero().Substring(0, 9), cPfx & "recnom", "Contraparte",
                        cPfx & "ge1_re", 64, cPfx & "factot", 7500D)
                If cTabla = "Inv_OpSeguro" Then oRow("ios_stu_id") = 1
        End Select
        Dim oRegistro As InvRegistro = Envuelve(cTabla, oRow)
        oRegistro.M_RefreshControls()
        Guarda(oRow, oRegistro)

        ' Column 0 is the id column, as Nuevo assumed.
        Dim oFila = Abre(cTabla, CInt(oRow(0)))
        Dim oLeido As InvRegistro = Envuelve(cTabla, oFila)
        Assert.Equal(String.Empty, oLeido.P_Incidencias)
        Assert.Equal(1, CInt(oFila(cPfx & "pencom")))
        Assert.Equal(InvRegistro.valPendienteAlta, oLeido.P_StatusComm)
    End Sub

    <Fact>
    Public Sub BienInversion_SameGood_IsRepeatedOnlyOnAnotherInvoice()
        ' Facturas > Nuevo Bien de Inversión: the invoice is typed in, ibi_ifx_id stays 0.
        Dim cNumero = Numero()
        Dim aFacturas = {cNumero, Numero(), cNumero}
        For i = 0 To aFacturas.Length - 1
            Dim oRow = Nuevo(Database.NewData(), "Inv_BienInversion")
            ' The same good is on every record, so only the invoice number decides whether it
            ' repeats.
            Rellena(oRow, "ibi_acy_id", 1, "ibi_eminum", aFacturas(i), "ibi_facdat", New Date(2024, 6, 1), "ibi_conbie", "Carretilla elevadora",
                    "ibi_datini", New Date(2024, 7, 1))
            Dim oBien As New BienInversion(Datos(oRow), oRow)
            oBien.M_RefreshControls()
            ' The first two invoices differ; the third repeats the first.
            If i < 2 Then Guarda(oRow, oBien) Else Assert.Equal("Ya existe el bien Carretilla elevadora en la factura " & cNumero & ".", oBien.M_Save())
        Next
    End Sub

    Private Shared Function Envuelve(cTabla As String, oRow As DataRow) As InvRegistro
        Select Case cTabla
            Case "Inv_CobroMetalico" : Return New CobroMetalico(Datos(oRow), oRow)
            Case "Inv_OpSeguro" : Return New OpSeguro(Datos(oRow), oRow)
            Case "Inv_AgenciaViajes" : Return New AgenciaViajes(Datos(oRow), oRow)
            Case "Inv_OpIntracom" : Return New OpIntracomunitaria(Datos(oRow), oRow)
            ' Case Else covers Inv_BienInversion, and any other name passed in would also get a
            ' BienInversion.
            Case Else : Return New BienInversion(Datos(oRow), oRow)
        End Select
    End Function

    ''' <summary>
    ''' Runs after each test. For every record the Inv_Comm rows go first, then the invoice child
    ''' tables, then the record itself by its saved id column.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dim oData = Database.NewData()
        For Each oCreado In aCreados
            Dim aId = {Database.P("id", oCreado.Item3)}
            oData.M_DBSQLWrite("delete from Inv_Comm where ifm_ifx_id = @id", aId)
            If oCreado.Item1 = "Inv_Emitida" Then oData.M_DBSQLWrite("delete from Inv_EmitidaIva where ifv_ife_id = @id; delete from Inv_EmitidaRec where ifr_ife_id = @id", aId)
            If oCreado.Item1 = "Inv_Recibida" Then oData.M_DBSQLWrite("delete from Inv_RecibidaIva where irv_ifr_id = @id; delete from Inv_RecibidaRec where irr_ifr_id = @id; delete from Inv_RecibidaDua where iru_ifr_id = @id", aId)
            ' Table and column names come from aCreados and are concatenated into the SQL. Only
            ' the id is a parameter.
            oData.M_DBSQLWrite("delete from " & oCreado.Item1 & " where " & oCreado.Item2 & " = @id", aId)
        Next
    End Sub

End Class
