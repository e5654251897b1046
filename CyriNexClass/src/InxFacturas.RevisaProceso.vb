' Reviews invoice-type records read for an import before they are saved, and queues SQL text for
' insurance operations. RevisaProceso is the entry point. It builds one FacturaIncid over every
' record list, then runs a fixed series of passes: issued invoices, received invoices,
' collections, payments, cash collections, intra-community operations and insurance operations.
' Each pass follows the same pattern: fill in or normalise fields, ask FacturaIncid for duplicate
' ids, derive P_StatusComm (or negate the record id) from those ids, then call the record's own
' M_RevisaImportacion. The collection and payment passes read state that the invoice passes have
' already written, so the order of the passes matters. The helper functions at the end turn text
' into numbers and return zero when the text cannot be parsed.
Imports System.Data.SqlClient
Imports System.Reflection
Imports BrisaNex.Config
Imports BrisaNex.Types
Imports ET_System
Imports LumenWorks.Framework.IO.Csv
Imports CyriNexClass.Facturas
Partial Public Module Interfaces
    Partial Public MustInherit Class InxFacturas

        ''' <summary>
        ''' Company data used during the review; acy_code is the value that each NIF check below
        ''' compares the records' issuer or receiver NIF against.
        ''' </summary>
        Protected Friend Class DatosEmpresa
            Public Property acy_id As Integer
            Public Property acy_code As String
            Public Property acy_ge1_id As Short
        End Class

        ''' <summary>
        ''' Adds two SQL fragments to oSqlBuilder for each insurance operation: the text returned by
        ''' the record's M_SaveImport, and a row built from strInsertInxProcX that links the
        ''' operation to process nIxpId. Nothing is executed here; the builder only collects text,
        ''' one fragment per line. Does nothing when the list is Nothing or empty.
        ''' </summary>
        Private Sub GuardaOpSeguros(ByRef oConn As SqlClient.SqlConnection, ByRef oSqlBuilder As System.Text.StringBuilder, ByVal nIxpId As Integer)
            If lstOperacionSeguro IsNot Nothing Then
                '...Op. Seguros.
                If lstOperacionSeguro.Count > 0 Then
                    ' The total count is formatted once into the template, and only the {0} slot
                    ' changes per item, e.g. "Preparando Op. Seguros... (20 / 1.234)"-style text
                    ' with the culture's group separator.
                    Dim cMsgTmp As String = "Preparando Op. Seguros... ({0} / " & lstOperacionSeguro.Count.ToString("N0") & ")"
                    Dim nProcessedItems As Integer
                    For Each oSeguro In lstOperacionSeguro
                        nProcessedItems += 1
                        ' Progress is reported every 10th item here, not every 100th as in the
                        ' review passes; with 25 items, messages appear at 10 and 20 only.
                        If nProcessedItems Mod 10 = 0 Then
                            NewMessage(String.Format(cMsgTmp, nProcessedItems), EventLogEntryType.Information)
                        End If

                        oSqlBuilder.Append(oSeguro.M_SaveImport(oConn, nIxpId))
                        ' Each row gets a fresh id from P_Data.M_DBGetId(25, False) and carries
                        ' nIxpId, the fixed character "7" and the operation's ios_id, in the
                        ' placeholder order of strInsertInxProcX.
                        oSqlBuilder.Append(String.Format(strInsertInxProcX, P_Data.M_DBGetId(25, False).ToString, nIxpId.ToString, "7"c, oSeguro.ios_id.ToString) & Environment.NewLine)
                    Next
                End If
            End If
        End Sub


        ''' <summary>
        ''' Entry point of the review. A new FacturaIncid is created on every call, so duplicate
        ''' lookups never reuse an object from an earlier run.
        ''' </summary>
        Protected Friend Sub RevisaProceso()
            '...Incidencias (Facturas emitidas).
            oFacturaIncid = New FacturaIncid(P_Data)
            oFacturaIncid.P_FacturasEmitidas = lstFacturasEmitidas
            oFacturaIncid.P_FacturasRecibidas = lstFacturasRecibidas
            oFacturaIncid.P_CobrosEmitidas = lstCobrosEmitidas
            oFacturaIncid.P_PagosRecibidas = lstPagosRecibidas
            oFacturaIncid.P_CobrosMetalico = lstCobrosMetalico
            oFacturaIncid.P_OpIntracom = lstFacturasIntracom
            oFacturaIncid.P_OpSeguros = lstOperacionSeguro
            ' P_BienesInversion and P_AgenciaViajes are given to the incidence object, but none of
            ' the passes called below reviews those two lists.
            oFacturaIncid.P_BienesInversion = lstBienesInversion
            oFacturaIncid.P_AgenciaViajes = lstAgenciaViajes
            ' Order matters. ProcesaCobrosEmitidas looks up parents in lstFacturasEmitidas and
            ' reads their P_FacturasDuplicadas and ife_id, which this pass fills in or negates.
            ' ProcesaPagosRecibidas depends on ProcesaFacturasRecibidas in the same way. Each pass
            ' checks P_Cancel itself, so a cancel makes every later pass return at once.
            Call ProcesaFacturasEmitidas()
            Call ProcesaFacturasRecibidas()
            Call ProcesaCobrosEmitidas()
            Call ProcesaPagosRecibidas()
            Call ProcesaCobrosMetalico()
            Call procesaOpIntracom()
            Call procesaOpSeguro()
        End Sub
        ''' <summary>
        ''' Reviews each issued invoice. It clears a foreign issuer NIF, derives the fiscal year and
        ''' period, normalises dates and the three ife_sto values, resolves the invoice's tickets,
        ''' collects duplicate ids and sets P_StatusComm or negates ife_id. Does nothing when the
        ''' list is Nothing or cancel is already set.
        ''' </summary>
        Private Sub ProcesaFacturasEmitidas()
            '...Validamos los datos y comprobamos duplicados.
            If lstFacturasEmitidas IsNot Nothing AndAlso Not P_Cancel Then
                Dim cMsgTmp As String = "Revisando facturas emitidas ({0} / " & lstFacturasEmitidas.Count.ToString("N0") & ")..."
                NewMessage(String.Format(cMsgTmp, 0), EventLogEntryType.Information)

                ' Shared (class-level) reference, so every Emitida instance uses this run's
                ' incidence object; it must be set before any invoice below is reviewed.
                Emitida.oFacturaIncid = oFacturaIncid
                ' Starts as Nothing and the same variable is passed to every duplicate lookup in
                ' the loop.
                Dim oConn As SqlConnection = Nothing

                ' Must run before the loop. The loop blanks mismatching NIFs, after which they
                ' could no longer be detected. A single error message is logged however many
                ' invoices mismatch.
                If lstFacturasEmitidas.FindAll(Function(x) Not x.ife_eminif.Equals(oDatosEmpresa.acy_code)).Count > 0 Then
                    NewMessage("Se han encontrado facturas emitidas cuyo Nif del emisor no se corresponde con el de la empresa activa.", EventLogEntryType.Error)
                End If

                Dim nProcessedItems As Integer
                For Each oFactura In lstFacturasEmitidas
                    ' Cancel is checked per item; invoices after the cancel point are left
                    ' unreviewed with their fields unchanged.
                    If P_Cancel Then Exit For

                    If Not oFactura.ife_eminif.Equals(oDatosEmpresa.acy_code) Then
                        '...Quitamos el Nif. Puede que hayan diferentes emisores.
                        oFactura.ife_eminif = String.Empty
                    End If

                    nProcessedItems += 1
                    ' Reports every 100th item only, so for 250 invoices the messages show 0, 100
                    ' and 200, and the final count is not reported.
                    If nProcessedItems Mod 100 = 0 Then
                        NewMessage(String.Format(cMsgTmp, nProcessedItems.ToString("N0")), EventLogEntryType.Information)
                    End If

                    ' A zero fiscal year means none was supplied; year and period are taken from
                    ' ife_facope as it stands at this point, before the date adjustments below.
                    If oFactura.ife_ejerci = 0 Then
                        oFactura.ife_ejerci = oFactura.ife_facope.Year
                        oFactura.ife_period = oFactura.ife_facope.Month
                    End If

                    oFactura.P_Data = P_Data

                    ' Reset for each invoice so the duplicate lookup starts from an empty list and
                    ' ids from a previous run are not carried over.
                    oFactura.P_FacturasDuplicadas = New List(Of Integer)

                    If oFactura.ife_facdat < P_Data.P_EmptyDate Then
                        oFactura.ife_facope = P_Data.P_EmptyDate
                    End If

                    ' The operation date falls back to the invoice date when it is at or before
                    ' P_EmptyDate, including the case set just above.
                    If oFactura.ife_facope <= P_Data.P_EmptyDate Then
                        oFactura.ife_facope = oFactura.ife_facdat
                    End If

                    ' The third value is compared before the second, so equal values collapse from
                    ' the top. For example, (5,5,5) becomes (5,5,0) and then (5,0,0). Checking the
                    ' second first would leave (5,0,5).
                    If oFactura.ife_sto_3 > 0 AndAlso oFactura.ife_sto_3.Equals(oFactura.ife_sto_2) Then
                        oFactura.ife_sto_3 = 0
                    End If

                    If oFactura.ife_sto_2 > 0 AndAlso oFactura.ife_sto_2.Equals(oFactura.ife_sto_1) Then
                        oFactura.ife_sto_2 = 0
                    End If

                    ' Ticket ids are resolved before the duplicate lookup, so the lookup and
                    ' M_RevisaImportacion see ifg_ife_as already set.
                    Call ProcesaFacturasEmitidasAgrupadas(oFactura)

                    ' Fills oFactura.P_FacturasDuplicadas and may set P_StatusComm; everything
                    ' after depends on both.
                    oFacturaIncid.M_GetFacturaEmitidaDuplicada(oFactura, oConn)

                    ' Status 0 means no status has been given yet. If no duplicate id is below
                    ' 100000, zero duplicates gives NotFound and exactly one gives Found. Two or
                    ' more leave the status at 0.
                    If oFactura.P_StatusComm = 0 Then
                        If oFactura.P_FacturasDuplicadas.FindAll(Function(x) x < 100000).Count = 0 Then
                            '...No hay facturas duplicadas en el ALVIRIO.
                            Select Case oFactura.P_FacturasDuplicadas.Count
                                Case 0
                                    oFactura.P_StatusComm = Facturas.FacturaImportacion.Statuses.NotFound
                                Case 1
                                    oFactura.P_StatusComm = Facturas.FacturaImportacion.Statuses.Found
                            End Select
                        Else
                            ' At least one duplicate id is below 100000, so the status stays 0 and
                            ' the id's sign is flipped (42 becomes -42). Code that reads ife_id
                            ' later, such as the collection pass, sees the negative value.
                            oFactura.ife_id = oFactura.ife_id * -1
                        End If
                    Else
                        ' Only valPendienteBaja is changed here; any other existing status is kept
                        ' as it is.
                        If oFactura.P_StatusComm = InvRegistro.valPendienteBaja AndAlso oFactura.P_FacturasDuplicadas.Count = 0 Then
                            '...No hay duplicados en el ALVIRIO.
                            oFactura.P_StatusComm = InvRegistro.valNoEnviar
                        End If
                    End If

                    ' Runs for every invoice reached, whatever status was chosen above.
                    oFactura.M_RevisaImportacion()
                Next
            End If
        End Sub
        ''' <summary>
        ''' For a summary invoice, looks up each ticket in Inv_Emitida by company, ife_stf_id 2,
        ''' number and date. ifg_ife_as gets the single matching id, -1 when there is no match, or
        ''' -2 when several rows match. If the query returns Nothing, the ticket's value is left
        ''' unchanged. Invoices that are not summaries are skipped.
        ''' </summary>
        Private Sub ProcesaFacturasEmitidasAgrupadas(ByRef oFact As Emitida)
            '...Vemos si está importada.
            If oFact.P_EsResumen Then
                Dim cSQL As String = "select ife_id from Inv_Emitida where ife_acy_id = @loacyid and ife_stf_id = 2 and ife_eminum = @lofacnum and ife_facdat = @lofacdat"
                ' One parameter array is built once and reused. Only values 1 and 2 change per
                ' ticket, while the company id stays the same for the whole loop.
                Dim oPrms() As SqlParameter = {New SqlParameter("loacyid", SqlDbType.Int), New SqlParameter("lofacnum", SqlDbType.Char), New SqlParameter("lofacdat", SqlDbType.SmallDateTime)}

                oPrms(0).Value = AcyId
                Dim oDt As DataTable
                For Each oFact2 In oFact.P_Tickets
                    oPrms(1).Value = oFact2.ife_eminum
                    oPrms(2).Value = oFact2.ife_facdat
                    oDt = P_Data.M_DBSQLExec(cSQL, "TMP_TICKET", False, False, oPrms)
                    If oDt IsNot Nothing Then
                        If oDt.Rows.Count = 1 Then
                            oFact2.ifg_ife_as = oDt.Rows(0).Field(Of Integer)(0)
                        ElseIf oDt.Rows.Count = 0 Then
                            oFact2.ifg_ife_as = -1
                        Else
                            oFact2.ifg_ife_as = -2
                        End If
                    End If
                Next
            End If
        End Sub
        ''' <summary>
        ''' Mirrors the issued-invoice pass for received invoices, using the receiver NIF, the
        ''' issue-date fields and the ifr_stp values. There is no ticket step here. Does nothing
        ''' when the list is Nothing or cancel is set.
        ''' </summary>
        Private Sub ProcesaFacturasRecibidas()
            '...Validamos los datos y comprobamos duplicados.
            If lstFacturasRecibidas IsNot Nothing AndAlso Not P_Cancel Then
                Dim cMsgTmp As String = "Revisando facturas recibidas ({0} / " & lstFacturasRecibidas.Count.ToString("N0") & ")..."
                NewMessage(String.Format(cMsgTmp, 0), EventLogEntryType.Information)

                Recibida.oFacturaIncid = oFacturaIncid
                Dim oConn As SqlConnection = Nothing

                ' As in the issued pass, this must come before the loop blanks mismatching
                ' receiver NIFs. It logs one error for any number of mismatches.
                If lstFacturasRecibidas.FindAll(Function(x) Not x.ifr_recnif.Equals(oDatosEmpresa.acy_code)).Count > 0 Then
                    '...Comprobamos que no hayan recibidas que se hayan indicado.
                    NewMessage("Se han encontrado facturas recibidas cuyo Nif del receptor no se corresponde con el de la empresa activa.", EventLogEntryType.Error)
                End If

                Dim nProcessedItems As Integer
                For Each oFactura In lstFacturasRecibidas
                    If P_Cancel Then Exit For
                    nProcessedItems += 1
                    If nProcessedItems Mod 100 = 0 Then
                        NewMessage(String.Format(cMsgTmp, nProcessedItems.ToString("N0")), EventLogEntryType.Information)
                    End If

                    If Not oFactura.ifr_recnif.Equals(oDatosEmpresa.acy_code) Then
                        '...Quitamos el Nif. Puede que hayan diferentes receptores.
                        oFactura.ifr_recnif = String.Empty
                    End If

                    oFactura.P_Data = P_Data

                    oFactura.P_FacturasDuplicadas = New List(Of Integer)

                    ' ifr_facdex is raised to P_EmptyDate when it is earlier, so the fallback at
                    ' the operation-date check never copies a date earlier than P_EmptyDate.
                    If oFactura.ifr_facdex < P_Data.P_EmptyDate Then
                        oFactura.ifr_facdex = P_Data.P_EmptyDate
                    End If

                    If oFactura.ifr_facdat < P_Data.P_EmptyDate Then
                        oFactura.ifr_facope = P_Data.P_EmptyDate
                    End If

                    ' The comparison here is strictly less than, so an operation date equal to
                    ' P_EmptyDate is kept, unlike the issued pass, which uses at-or-before.
                    If oFactura.ifr_facope < P_Data.P_EmptyDate Then
                        '...Si falta la fecha de operación se pondrá la fecha de expedición de la factura original.
                        oFactura.ifr_facope = oFactura.ifr_facdex
                    End If

                    ' Collapses repeated ifr_stp values in the same top-down order as the issued
                    ' pass: (3,3,3) becomes (3,0,0).
                    If oFactura.ifr_stp_3 > 0 AndAlso oFactura.ifr_stp_3.Equals(oFactura.ifr_stp_2) Then
                        oFactura.ifr_stp_3 = 0
                    End If

                    If oFactura.ifr_stp_2 > 0 AndAlso oFactura.ifr_stp_2.Equals(oFactura.ifr_stp_1) Then
                        oFactura.ifr_stp_2 = 0
                    End If

                    ' Fills P_FacturasDuplicadas and may set P_StatusComm; the status decision
                    ' below is the same as for issued invoices.
                    oFacturaIncid.M_GetFacturaRecibidaDuplicada(oFactura, oConn)

                    If oFactura.P_StatusComm = 0 Then
                        If oFactura.P_FacturasDuplicadas.FindAll(Function(x) x < 100000).Count = 0 Then
                            '...No hay facturas duplicadas en el ALVIRIO.
                            Select Case oFactura.P_FacturasDuplicadas.Count
                                Case 0
                                    oFactura.P_StatusComm = Facturas.FacturaImportacion.Statuses.NotFound
                                Case 1
                                    oFactura.P_StatusComm = Facturas.FacturaImportacion.Statuses.Found
                            End Select
                        Else
                            ' Negating ifr_id here is what ProcesaPagosRecibidas later copies when
                            ' the parent has other than exactly one duplicate.
                            oFactura.ifr_id = oFactura.ifr_id * -1
                        End If
                    Else
                        If oFactura.P_StatusComm = InvRegistro.valPendienteBaja AndAlso oFactura.P_FacturasDuplicadas.Count = 0 Then
                            '...No hay duplicados en el ALVIRIO.
                            oFactura.P_StatusComm = InvRegistro.valNoEnviar
                        End If
                    End If

                    oFactura.M_RevisaImportacion()
                Next
            End If
        End Sub
        ''' <summary>
        ''' Reviews collections on issued invoices. It first links each collection to its parent
        ''' invoice, then runs the duplicate lookup and the status decision. It needs
        ''' ProcesaFacturasEmitidas to have run first on the same list.
        ''' </summary>
        Private Sub ProcesaCobrosEmitidas()
            If lstCobrosEmitidas IsNot Nothing AndAlso Not P_Cancel Then
                Dim cMsgTmp As String = "Revisando cobros emitidas ({0} / " & lstCobrosEmitidas.Count.ToString("N0") & ")..."
                NewMessage(String.Format(cMsgTmp, 0), EventLogEntryType.Information)

                ' Shared reference that CobroEmitida instances use for this run; it is set before
                ' the loop.
                CobroEmitida.oFacturaIncid = oFacturaIncid
                Dim oConn As SqlConnection = Nothing

                Dim nProcessedItems As Integer
                For Each oCobro In lstCobrosEmitidas
                    If P_Cancel Then Exit For
                    nProcessedItems += 1
                    If nProcessedItems Mod 100 = 0 Then
                        NewMessage(String.Format(cMsgTmp, nProcessedItems.ToString("N0")), EventLogEntryType.Information)
                    End If

                    oCobro.P_Data = P_Data

                    oCobro.P_CobrosDuplicados = New List(Of Integer)

                    ' A parent is looked up among this import's invoices only when the collection
                    ' carries a positive parent key. The first invoice whose P_ClaveImp matches is
                    ' used.
                    If lstFacturasEmitidas IsNot Nothing AndAlso oCobro.P_ClaveImpPadre > 0 Then
                        oCobro.P_FacturaImp = lstFacturasEmitidas.Find(Function(x) x.P_ClaveImp = oCobro.P_ClaveImpPadre)
                    End If

                    ' When no parent from this import is found, M_Busca searches for the invoice,
                    ' and its id is copied to ice_ife_id only when it is positive; otherwise
                    ' ice_ife_id is left as it was.
                    If oCobro.P_FacturaImp Is Nothing Then
                        '...El padre no ha sido importado en esta tanda de importación.
                        oCobro.P_FacturaEmitida.M_Busca(oConn)
                        If oCobro.P_FacturaEmitida.ife_id > 0 Then
                            oCobro.ice_ife_id = oCobro.P_FacturaEmitida.ife_id
                        End If
                    Else
                        '...Se obtiene el padre importado.
                        If oCobro.P_FacturaImp.P_FacturasDuplicadas.Count = 1 Then
                            ' With exactly one duplicate, that existing id becomes the parent id;
                            ' for example, duplicates [523] give 523. In every other case the
                            ' imported parent's own ife_id is used, which may be negative after
                            ' the issued pass.
                            oCobro.P_FacturaEmitida.ife_id = oCobro.P_FacturaImp.P_FacturasDuplicadas(0)
                        Else
                            oCobro.P_FacturaEmitida.ife_id = oCobro.P_FacturaImp.ife_id
                        End If
                    End If

                    ' Runs after the parent id is set, so the lookup can use it.
                    oFacturaIncid.M_GetCobroEmitidaDuplicada(oCobro, oConn)

                    If oCobro.P_StatusComm = 0 Then
                        ' Same rule as for invoices: with no duplicate below 100000, counts 0 and
                        ' 1 map to NotFound and Found. Otherwise ice_id is negated.
                        If oCobro.P_CobrosDuplicados.FindAll(Function(x) x < 100000).Count = 0 Then
                            '...No hay facturas duplicadas en el ALVIRIO.
                            Select Case oCobro.P_CobrosDuplicados.Count
                                Case 0
                                    oCobro.P_StatusComm = Facturas.FacturaImportacion.Statuses.NotFound
                                Case 1
                                    oCobro.P_StatusComm = Facturas.FacturaImportacion.Statuses.Found
                            End Select
                        Else
                            oCobro.ice_id = oCobro.ice_id * -1
                        End If
                    Else
                        If oCobro.P_StatusComm = InvRegistro.valPendienteBaja AndAlso oCobro.P_CobrosDuplicados.Count = 0 Then
                            '...No hay duplicados en el ALVIRIO.
                            oCobro.P_StatusComm = InvRegistro.valNoEnviar
                        End If
                    End If

                    oCobro.M_RevisaImportacion()
                Next
            End If
        End Sub
        ''' <summary>
        ''' Same as the issued-collection pass, but for payments on received invoices. Parents are
        ''' taken from lstFacturasRecibidas, so ProcesaFacturasRecibidas must have run first.
        ''' </summary>
        Private Sub ProcesaPagosRecibidas()
            If lstPagosRecibidas IsNot Nothing AndAlso Not P_Cancel Then
                Dim cMsgTmp As String = "Revisando pagos recibidas ({0} / " & lstPagosRecibidas.Count.ToString("N0") & ")..."
                NewMessage(String.Format(cMsgTmp, 0), EventLogEntryType.Information)

                PagoRecibida.oFacturaIncid = oFacturaIncid
                Dim oConn As SqlConnection = Nothing

                Dim nProcessedItems As Integer
                For Each oPago In lstPagosRecibidas
                    If P_Cancel Then Exit For
                    nProcessedItems += 1
                    If nProcessedItems Mod 100 = 0 Then
                        NewMessage(String.Format(cMsgTmp, nProcessedItems.ToString("N0")), EventLogEntryType.Information)
                    End If

                    oPago.P_Data = P_Data

                    oPago.P_PagosDuplicados = New List(Of Integer)

                    ' Matches on P_ClaveImp against the payment's parent key; the first match
                    ' wins, and keys of zero or less skip the search.
                    If lstFacturasRecibidas IsNot Nothing AndAlso oPago.P_ClaveImpPadre > 0 Then
                        oPago.P_FacturaImp = lstFacturasRecibidas.Find(Function(x) x.P_ClaveImp = oPago.P_ClaveImpPadre)
                    End If

                    ' Falls back to M_Busca. icr_ifr_id is only set when the search yields a
                    ' positive ifr_id.
                    If oPago.P_FacturaImp Is Nothing Then
                        '...El padre no ha sido importado en esta tanda de importación.
                        oPago.P_FacturaRecibida.M_Busca(oConn)
                        If oPago.P_FacturaRecibida.ifr_id > 0 Then
                            oPago.icr_ifr_id = oPago.P_FacturaRecibida.ifr_id
                        End If
                    Else
                        '...Se obtiene el padre importado.
                        If oPago.P_FacturaImp.P_FacturasDuplicadas.Count = 1 Then
                            ' A single duplicate of the parent gives its existing id; otherwise
                            ' the parent's own ifr_id is used, which may already be negated.
                            oPago.P_FacturaRecibida.ifr_id = oPago.P_FacturaImp.P_FacturasDuplicadas(0)
                        Else
                            oPago.P_FacturaRecibida.ifr_id = oPago.P_FacturaImp.ifr_id
                        End If
                    End If

                    oFacturaIncid.M_GetPagoRecibidaDuplicada(oPago, oConn)

                    ' With no duplicate below 100000, zero duplicates gives NotFound and one gives
                    ' Found. Otherwise icr_id is negated, for example 17 becomes -17.
                    If oPago.P_StatusComm = 0 Then
                        If oPago.P_PagosDuplicados.FindAll(Function(x) x < 100000).Count = 0 Then
                            '...No hay facturas duplicadas en el ALVIRIO.
                            Select Case oPago.P_PagosDuplicados.Count
                                Case 0
                                    oPago.P_StatusComm = Facturas.FacturaImportacion.Statuses.NotFound
                                Case 1
                                    oPago.P_StatusComm = Facturas.FacturaImportacion.Statuses.Found
                            End Select
                        Else
                            oPago.icr_id = oPago.icr_id * -1
                        End If
                    Else
                        If oPago.P_StatusComm = InvRegistro.valPendienteBaja AndAlso oPago.P_PagosDuplicados.Count = 0 Then
                            '...No hay duplicados en el ALVIRIO.
                            oPago.P_StatusComm = InvRegistro.valNoEnviar
                        End If
                    End If

                    oPago.M_RevisaImportacion()
                Next
            End If
        End Sub
        ''' <summary>
        ''' Reviews cash collections. There is no parent lookup and no NIF check, only the duplicate
        ''' lookup, the status decision and the record's own review.
        ''' </summary>
        Private Sub ProcesaCobrosMetalico()
            If lstCobrosMetalico IsNot Nothing AndAlso Not P_Cancel Then
                Dim cMsgTmp As String = "Revisando cobros metálico ({0} / " & lstCobrosMetalico.Count.ToString("N0") & ")..."
                NewMessage(String.Format(cMsgTmp, 0), EventLogEntryType.Information)

                CobroEmitida.oFacturaIncid = oFacturaIncid
                Dim oConn As SqlConnection = Nothing

                Dim nProcessedItems As Integer
                For Each oCobro In lstCobrosMetalico
                    If P_Cancel Then Exit For
                    nProcessedItems += 1
                    If nProcessedItems Mod 100 = 0 Then
                        NewMessage(String.Format(cMsgTmp, nProcessedItems.ToString("N0")), EventLogEntryType.Information)
                    End If

                    oCobro.P_Data = P_Data

                    ' A fresh list is created for each collection before the lookup fills it.
                    oCobro.P_CobrosMetalicoDuplidados = New List(Of Integer)

                    oFacturaIncid.M_GetCobroMetalicoDuplicado(oCobro, oConn)

                    If oCobro.P_StatusComm = 0 Then
                        ' With no duplicate id below 100000, counts 0 and 1 give NotFound and
                        ' Found, and more leave 0. Otherwise icm_id is negated.
                        If oCobro.P_CobrosMetalicoDuplidados.FindAll(Function(x) x < 100000).Count = 0 Then
                            '...No hay facturas duplicadas en el ALVIRIO.
                            Select Case oCobro.P_CobrosMetalicoDuplidados.Count
                                Case 0
                                    oCobro.P_StatusComm = Facturas.FacturaImportacion.Statuses.NotFound
                                Case 1
                                    oCobro.P_StatusComm = Facturas.FacturaImportacion.Statuses.Found
                            End Select
                        Else
                            oCobro.icm_id = oCobro.icm_id * -1
                        End If
                    Else
                        If oCobro.P_StatusComm = InvRegistro.valPendienteBaja AndAlso oCobro.P_CobrosMetalicoDuplidados.Count = 0 Then
                            '...No hay duplicados en el ALVIRIO.
                            oCobro.P_StatusComm = InvRegistro.valNoEnviar
                        End If
                    End If

                    oCobro.M_RevisaImportacion()
                Next
            End If
        End Sub
        ''' <summary>
        ''' Reviews intra-community operations. It warns once about foreign NIFs, then for each
        ''' operation runs the duplicate lookup and the same status rule as the invoice passes.
        ''' Unlike those passes, it does not blank mismatching NIFs.
        ''' </summary>
        Private Sub procesaOpIntracom()
            If lstFacturasIntracom IsNot Nothing AndAlso Not P_Cancel Then
                '...Op. Intracomunitarias.
                Dim cMsgTmp As String = "Revisando Op. Intracomunitarias ({0} / " & lstFacturasIntracom.Count.ToString("N0") & ")..."
                NewMessage(String.Format(cMsgTmp, 0), EventLogEntryType.Information)

                OpIntracomunitaria.oFacturaIncid = oFacturaIncid
                Dim oConn As SqlConnection = Nothing

                ' An operation is counted when either its issuer NIF or its receiver NIF differs
                ' from acy_code. A single error is logged for any number of such operations.
                If lstFacturasIntracom.FindAll(Function(x) Not x.iop_eminif.Equals(oDatosEmpresa.acy_code) OrElse Not x.iop_recnif.Equals(oDatosEmpresa.acy_code)).Count > 0 Then
                    '...Comprobamos que no hayan facturas expedidas o recibidas que se hayan indicado.
                    NewMessage("Se han encontrado Op. Intracomunitarias cuyo Nif del emisor o receptor no se corresponde con el de la empresa activa.", EventLogEntryType.Error)
                End If

                Dim nProcessedItems As Integer
                For Each oOpIntracom In lstFacturasIntracom
                    If P_Cancel Then Exit For
                    nProcessedItems += 1
                    If nProcessedItems Mod 100 = 0 Then
                        NewMessage(String.Format(cMsgTmp, nProcessedItems.ToString("N0")), EventLogEntryType.Information)
                    End If

                    oOpIntracom.P_Data = P_Data

                    oOpIntracom.P_OpIntracomDuplicados = New List(Of Integer)

                    ' Fills P_OpIntracomDuplicados and may set P_StatusComm before the decision
                    ' below.
                    oFacturaIncid.M_GetOpIntracomDuplicada(oOpIntracom, oConn)

                    If oOpIntracom.P_StatusComm = 0 Then
                        ' With no duplicate below 100000, count 0 gives NotFound and 1 gives
                        ' Found. Otherwise iop_id is negated.
                        If oOpIntracom.P_OpIntracomDuplicados.FindAll(Function(x) x < 100000).Count = 0 Then
                            '...No hay facturas duplicadas en el ALVIRIO.
                            Select Case oOpIntracom.P_OpIntracomDuplicados.Count
                                Case 0
                                    oOpIntracom.P_StatusComm = Facturas.FacturaImportacion.Statuses.NotFound
                                Case 1
                                    oOpIntracom.P_StatusComm = Facturas.FacturaImportacion.Statuses.Found
                            End Select
                        Else
                            oOpIntracom.iop_id = oOpIntracom.iop_id * -1
                        End If
                    Else
                        If oOpIntracom.P_StatusComm = InvRegistro.valPendienteBaja AndAlso oOpIntracom.P_OpIntracomDuplicados.Count = 0 Then
                            '...No hay duplicados en el ALVIRIO.
                            oOpIntracom.P_StatusComm = InvRegistro.valNoEnviar
                        End If
                    End If

                    oOpIntracom.M_RevisaImportacion()
                Next
            End If
        End Sub
        ''' <summary>
        ''' Reviews insurance operations with the same steps as the other passes, except that the
        ''' status depends only on the number of duplicates.
        ''' </summary>
        Private Sub procesaOpSeguro()
            If lstOperacionSeguro IsNot Nothing AndAlso Not P_Cancel Then
                '...Operaciones de seguro.
                Dim cMsgTmp As String = "Revisando operaciones de seguros ({0} / " & lstOperacionSeguro.Count.ToString("N0") & ")..."
                NewMessage(String.Format(cMsgTmp, 0), EventLogEntryType.Information)

                OpSeguro.oFacturaIncid = oFacturaIncid
                Dim oConn As SqlConnection = Nothing

                Dim nProcessedItems As Integer
                For Each oOpSeguro In lstOperacionSeguro
                    If P_Cancel Then Exit For
                    nProcessedItems += 1
                    If nProcessedItems Mod 100 = 0 Then
                        NewMessage(String.Format(cMsgTmp, nProcessedItems.ToString("N0")), EventLogEntryType.Information)
                    End If

                    oOpSeguro.P_Data = P_Data

                    oOpSeguro.P_SegurosDuplidados = New List(Of Integer)

                    oFacturaIncid.M_GetOpSeguroDuplicado(oOpSeguro, oConn)

                    ' There is no 100000 threshold and no id negation here. Zero duplicates gives
                    ' NotFound, one gives Found, and two or more leave the status at 0.
                    If oOpSeguro.P_StatusComm = 0 Then
                        Select Case oOpSeguro.P_SegurosDuplidados.Count
                            Case 0
                                oOpSeguro.P_StatusComm = Facturas.FacturaImportacion.Statuses.NotFound
                            Case 1
                                oOpSeguro.P_StatusComm = Facturas.FacturaImportacion.Statuses.Found
                        End Select
                    Else
                        If oOpSeguro.P_StatusComm = InvRegistro.valPendienteBaja AndAlso oOpSeguro.P_SegurosDuplidados.Count = 0 Then
                            '...No hay duplicados en el ALVIRIO.
                            oOpSeguro.P_StatusComm = InvRegistro.valNoEnviar
                        End If
                    End If

                    oOpSeguro.M_RevisaImportacion()
                Next
            End If
        End Sub

        ''' <summary>
        ''' Parses text with the invariant culture, so the decimal point is "." and "," is a group
        ''' separator; for example, "1,234.50" gives 1234.50. Text that cannot be parsed, including
        ''' Nothing, yields 0 because TryParse leaves the output at its default.
        ''' </summary>
        Protected Friend Function alvirioGetValue(ByVal cValor As String) As Decimal
            Dim dTmp As Decimal
            Decimal.TryParse(cValor, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, dTmp)
            Return dTmp
        End Function
        ''' <summary>
        ''' Same invariant parsing as for Decimal but to Single; "3.5" gives 3.5, and text that
        ''' cannot be parsed gives 0.
        ''' </summary>
        Protected Friend Function alvirioGetSingle(ByVal cValor As String) As Single
            Dim dTmp As Single
            Single.TryParse(cValor, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, dTmp)
            Return dTmp
        End Function
        ''' <summary>
        ''' Values outside the Short range fail to parse, so "40000" returns 0 rather than raising
        ''' an error.
        ''' </summary>
        Protected Friend Function alvirioGetShort(ByVal cValor As String) As Short
            Dim dTmp As Short
            Short.TryParse(cValor, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, dTmp)
            Return dTmp
        End Function
        ''' <summary>
        ''' A Byte cannot be negative or above 255, so "-1" and "300" both fail and return 0.
        ''' </summary>
        Protected Friend Function alvirioGetByte(ByVal cValor As String) As Byte
            Dim dTmp As Byte
            Byte.TryParse(cValor, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, dTmp)
            Return dTmp
        End Function

        ''' <summary>
        ''' Stores the data context that every review pass assigns to each record and uses for
        ''' dates, ids and queries.
        ''' </summary>
        Public Sub New(ByRef oData As BrisaNex.BrisaNex)
            P_Data = oData
        End Sub

        ''' <summary>
        ''' Handler shape for progress and error messages: the text plus an EventLogEntryType, the
        ''' same pair that NewMessage is called with throughout the review passes.
        ''' </summary>
        Public Delegate Sub E_MessageEventHandler(ByVal cMessage As String, ByVal MessageType As System.Diagnostics.EventLogEntryType)
    End Class

End Module
