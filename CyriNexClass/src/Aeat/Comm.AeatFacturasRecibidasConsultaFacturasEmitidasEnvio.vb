' Converts AEAT query records into CyriNexClass.Facturas.Recibida objects and sends batches of
' CyriNexClass.Facturas.Emitida to the alvirioServiceFactEmitidas service, either as
' alta/modificación submissions or as baja submissions. Both send paths do the same steps in
' order: build a header plus one record per invoice, serialize the request to XML, call the
' service using the configured URL, P_alvirioTimeOut and the client certificate from the
' parameters, store the exchange through GeneraNuevoEnvio, then copy each response line's status
' back onto the matching invoice in oParams.lstFacturas and write the collected SQL in one batch.
' Each send method replaces the caller's DatosEnvio through ByRef, so the caller reads the XML,
' CSV and error fields from the new object.
Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable

#Region "Internals classes"

    Partial Private Class Comm


#Region "Conversion de facturas Recibidas"

        ''' <summary>
        ''' Builds one Recibida from a query record. The account, fiscal year and period come from
        ''' the caller, not from the record. Every date is read with DateTime.TryParse, so a missing
        ''' or unparsable value leaves the target field at DateTime.MinValue instead of throwing.
        ''' The emitter identity is set twice: first from IDFactura and then, when present, from
        ''' Contraparte, and the later assignment wins.
        ''' </summary>
        Private Function AeatFactura2FacturaRecibida(ByVal oAlvirioFactura As alvirioServiceFactRecibidas.RegistroRespuestaConsultaRecibidasType, ByVal acy_id As Integer, ByVal nEjercicio As Int16, ByVal nPeriodo As Byte) As CyriNexClass.Facturas.Recibida
            'Aeat Interface 2 ifr
            Dim oFacturaRecibida As CyriNexClass.Facturas.Recibida

            oFacturaRecibida = New CyriNexClass.Facturas.Recibida

            oFacturaRecibida.ifr_acy_id = acy_id
            oFacturaRecibida.ifr_factot = alvirioGetValue(oAlvirioFactura.DatosFacturaRecibida.ImporteTotal)
            oFacturaRecibida.ifr_faccuo = alvirioGetValue(oAlvirioFactura.DatosFacturaRecibida.CuotaDeducible)
            oFacturaRecibida.ifr_ejerci = nEjercicio
            oFacturaRecibida.ifr_period = nPeriodo

            ' If this parse fails, ifr_facdex holds DateTime.MinValue, and that value is also
            ' copied into ifr_facope when FechaOperacion is empty.
            DateTime.TryParse(oAlvirioFactura.IDFactura.FechaExpedicionFacturaEmisor, oFacturaRecibida.ifr_facdex)

            'v1.0.0.10 14/03/2023 - Controlar fechas como opcionales
            If Not String.IsNullOrEmpty(oAlvirioFactura.DatosFacturaRecibida.FechaOperacion) Then
                DateTime.TryParse(oAlvirioFactura.DatosFacturaRecibida.FechaOperacion, oFacturaRecibida.ifr_facope)
            Else
                ' FechaOperacion is optional, so the operation date falls back to the issue date
                ' parsed just above.
                oFacturaRecibida.ifr_facope = oFacturaRecibida.ifr_facdex
            End If
            DateTime.TryParse(oAlvirioFactura.DatosFacturaRecibida.FechaRegContable, oFacturaRecibida.ifr_facdat)

            oFacturaRecibida.ifr_eminum = oAlvirioFactura.IDFactura.NumSerieFacturaEmisor
            ' IDEmisorFactura.Item is either an IDOtroType (an ID, an ID type and a country) or a
            ' plain NIF string. The runtime type decides which fields are filled.
            If oAlvirioFactura.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioServiceFactRecibidas.IDOtroType) Then
                Dim oIdOtroEmisor As alvirioServiceFactRecibidas.IDOtroType
                oIdOtroEmisor = oAlvirioFactura.IDFactura.IDEmisorFactura.Item
                oFacturaRecibida.ifr_eminif = oIdOtroEmisor.ID
                oFacturaRecibida.ifr_std_em = oIdOtroEmisor.IDType
            Else
                oFacturaRecibida.ifr_eminif = oAlvirioFactura.IDFactura.IDEmisorFactura.Item
                oFacturaRecibida.ifr_std_em = 1
            End If
            ' The recipient side is always filled from the presenter NIF, with country fixed to
            ' SysTipos.GeoCountry.valEspana.
            oFacturaRecibida.ifr_recnif = oAlvirioFactura.DatosPresentacion.NIFPresentador
            oFacturaRecibida.ifr_ge1_re = SysTipos.GeoCountry.valEspana
            oFacturaRecibida.ifr_std_re = 1
            DateTime.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion, oFacturaRecibida.aeatFechaPresentacion)
            DateTime.TryParse(oAlvirioFactura.EstadoFactura.TimestampUltimaModificacion, oFacturaRecibida.aeatFechaUltimaModificacion)
            oFacturaRecibida.aeatErrorCodigo = oAlvirioFactura.EstadoFactura.CodigoErrorRegistro
            oFacturaRecibida.aeatErrorDescripcion = oAlvirioFactura.EstadoFactura.DescripcionErrorRegistro
            oFacturaRecibida.aeatEstado = oAlvirioFactura.EstadoFactura.EstadoRegistro.ToString
            ' The cuadre state becomes text through GetEnumDescription on the local
            ' SysTipos.EstadoCuadre enum.
            oFacturaRecibida.aeatContrasteEstado = aeatGetEstadoContrasteRecibida(oAlvirioFactura.EstadoFactura.EstadoCuadre)
            DateTime.TryParse(oAlvirioFactura.EstadoFactura.TimestampEstadoCuadre, oFacturaRecibida.aeatContrasteFecha)
            oFacturaRecibida.aeatCSV = oAlvirioFactura.DatosPresentacion.CSV

            ' RefExterna is stored with trailing spaces removed. When it is null or empty,
            ' ifr_refext keeps its default.
            If Not String.IsNullOrEmpty(oAlvirioFactura.DatosFacturaRecibida.RefExterna) Then
                oFacturaRecibida.ifr_refext = oAlvirioFactura.DatosFacturaRecibida.RefExterna.TrimEnd()
            End If
            If oAlvirioFactura.DatosDescuadreContraparte IsNot Nothing Then
                ' Discrepancy amounts are filled only when the service returns counterparty
                ' mismatch data. Amounts are converted with alvirioGetValue.
                oFacturaRecibida.aeatContrasteImporte = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.ImporteTotal)
                oFacturaRecibida.aeatContrasteBase = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.SumBaseImponible)
                oFacturaRecibida.aeatContrasteBaseIsp = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.SumBaseImponibleISP)
                oFacturaRecibida.aeatContrasteCuota = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.SumCuota)
                oFacturaRecibida.aeatContrasteCuotaRecargo = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.SumCuotaRecargoEquivalencia)
            End If
            ' Both enum values are shifted by one when converted to local ids. For example, the
            ' first TipoFactura member (ordinal 0) is stored as 1 and ordinal 4 as 5.
            oFacturaRecibida.ifr_stc_id = oAlvirioFactura.DatosFacturaRecibida.TipoFactura + 1
            oFacturaRecibida.ifr_stp_1 = oAlvirioFactura.DatosFacturaRecibida.ClaveRegimenEspecialOTrascendencia + 1
            oFacturaRecibida.ifr_faccon = oAlvirioFactura.DatosFacturaRecibida.DescripcionOperacion
            If Not String.IsNullOrEmpty(oAlvirioFactura.DatosFacturaRecibida.FechaOperacion) Then
                DateTime.TryParse(oAlvirioFactura.DatosFacturaRecibida.FechaOperacion, oFacturaRecibida.ifr_facope)
            End If
            ' When Contraparte is present it overrides the emitter NIF taken from IDFactura.
            ' NombreRazon is copied even when Item is Nothing.
            If oAlvirioFactura.DatosFacturaRecibida.Contraparte IsNot Nothing Then
                If oAlvirioFactura.DatosFacturaRecibida.Contraparte.Item IsNot Nothing Then
                    If oAlvirioFactura.DatosFacturaRecibida.Contraparte.Item.GetType() = GetType(alvirioServiceFactRecibidas.IDOtroType) Then
                        Dim oIdOtroEmisor As alvirioServiceFactRecibidas.IDOtroType
                        oIdOtroEmisor = oAlvirioFactura.DatosFacturaRecibida.Contraparte.Item
                        oFacturaRecibida.ifr_eminif = oIdOtroEmisor.ID
                        ' For a foreign identity, the country and the document type are both
                        ' looked up by enum member name through P_GeoCountry and P_SysTipoDoc.
                        oFacturaRecibida.ifr_ge1_em = AeatGetPaisIsoRecibidas(oIdOtroEmisor.CodigoPais)
                        oFacturaRecibida.ifr_std_em = P_SysTipoDoc.M_GetValue(oIdOtroEmisor.IDType.ToString)
                        oIdOtroEmisor = Nothing
                    Else
                        ' A plain NIF string sets country Spain and leaves ifr_std_em at the value
                        ' set in the IDFactura block.
                        oFacturaRecibida.ifr_eminif = oAlvirioFactura.DatosFacturaRecibida.Contraparte.Item
                        oFacturaRecibida.ifr_ge1_em = SysTipos.GeoCountry.valEspana
                    End If
                End If
                oFacturaRecibida.ifr_eminom = oAlvirioFactura.DatosFacturaRecibida.Contraparte.NombreRazon
            End If
            ' P_Ivas is always a new list, so callers never see Nothing. It stays empty when
            ' neither breakdown is present.
            oFacturaRecibida.P_Ivas = New List(Of CyriNexClass.Facturas.Recibida.RecibidaIva)
            If oAlvirioFactura.DatosFacturaRecibida.DesgloseFactura.DesgloseIVA IsNot Nothing Then
                ' Standard VAT lines are added with the first GetNewIva flag False and carry the
                ' REAGYP compensation percentage and amount.
                For Each oIva As alvirioServiceFactRecibidas.DetalleIVARecibidaType In oAlvirioFactura.DatosFacturaRecibida.DesgloseFactura.DesgloseIVA
                    oFacturaRecibida.P_Ivas.Add(CyriNexClass.Facturas.Recibida.GetNewIva(False,
                                                            GetTipoIva(oIva.TipoImpositivo),
                                                            alvirioGetValue(oIva.BaseImponible),
                                                            alvirioGetValue(oIva.CuotaSoportada),
                                                            GetTipoIvaRecargo(oIva.TipoRecargoEquivalencia),
                                                            alvirioGetValue(oIva.CuotaRecargoEquivalencia),
                                                            alvirioGetValue(oIva.PorcentCompensacionREAGYP),
                                                            alvirioGetValue(oIva.ImporteCompensacionREAGYP)))
                Next
            End If
            ' Inversión sujeto pasivo lines are appended to the same list with the flag True and
            ' zero for both compensation arguments. Consumers tell them apart by that flag, not by
            ' list position.
            If oAlvirioFactura.DatosFacturaRecibida.DesgloseFactura.InversionSujetoPasivo IsNot Nothing Then
                For Each oIva As alvirioServiceFactRecibidas.DetalleIVARecibida2Type In oAlvirioFactura.DatosFacturaRecibida.DesgloseFactura.InversionSujetoPasivo
                    oFacturaRecibida.P_Ivas.Add(CyriNexClass.Facturas.Recibida.GetNewIva(True,
                                                                    GetTipoIva(oIva.TipoImpositivo),
                                                                    alvirioGetValue(oIva.BaseImponible),
                                                                    alvirioGetValue(oIva.CuotaSoportada),
                                                                    GetTipoIvaRecargo(oIva.TipoRecargoEquivalencia),
                                                                    alvirioGetValue(oIva.CuotaRecargoEquivalencia),
                                                                    0,
                                                                    0))
                Next
            End If

            Return oFacturaRecibida
        End Function

        ''' <summary>
        ''' The cast goes by numeric value, so this mapping holds only while the service enum and
        ''' SysTipos.EstadoCuadre keep their members in the same order.
        ''' </summary>
        Private Function aeatGetEstadoContrasteRecibida(ByVal EstadoContraste As alvirioServiceFactRecibidas.EstadoCuadreType) As String
            Return GetEnumDescription(CType(EstadoContraste, CyriNexClass.SysTipos.EstadoCuadre))
        End Function

        ''' <summary>
        ''' The country goes through the service enum member's name rather than its number. The
        ''' result depends on P_GeoCountry.M_GetValue knowing that name.
        ''' </summary>
        Private Function AeatGetPaisIsoRecibidas(ByVal aeatPais As alvirioServiceFactRecibidas.CountryType2) As Int16
            Return P_GeoCountry.M_GetValue([Enum].GetName(GetType(alvirioServiceFactRecibidas.CountryType2), aeatPais))
        End Function

#End Region

#Region "Envio de facturas emitidas"

        ''' <summary>
        ''' Sends alta or modificación records for aFras. TipoEnvio is written to
        ''' Cabecera.TipoComunicacion, which decides which of the two the service applies. If the
        ''' call throws, the failure is recorded in oDatosEnvio and logged through GeneraNuevoEnvio,
        ''' and no invoice status is updated. E_Message events report each stage.
        ''' </summary>
        Private Sub AeatEnviarFacturasEmitidasAltaModif(ByRef oParams As EnviarFacturasEmitidasParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of CyriNexClass.Facturas.Emitida), ByVal TipoEnvio As Byte)

            Dim oReqFact As alvirioServiceFactEmitidas.SuministroLRFacturasEmitidas
            Dim oRspFact As alvirioServiceFactEmitidas.RespuestaLRFEmitidasType
            Dim oAlvirio As alvirioServiceFactEmitidas.alvirioService
            Dim nIdEnvio As Integer

            oReqFact = New alvirioServiceFactEmitidas.SuministroLRFacturasEmitidas
            oDatosEnvio = New DatosEnvio

            RaiseEvent E_Message("Preparando envio facturas emitidas...", Diagnostics.EventLogEntryType.Information)

            With oReqFact
                '@@@ Cabecera 
                .Cabecera = New alvirioServiceFactEmitidas.CabeceraAlvirio
                ' The request version is fixed to VersionAlvirioType.Item11, the same value the
                ' baja path uses.
                .Cabecera.IDVersionAlvirio = alvirioServiceFactEmitidas.VersionAlvirioType.Item11

                .Cabecera.TipoComunicacion = TipoEnvio

                .Cabecera.Titular = New alvirioServiceFactEmitidas.PersonaFisicaJuridicaESType With {
                    .NIF = oParams.TitularNif,
                    .NombreRazon = oParams.TitularNombre
                }

                '@@@ Registros
                .RegistroLRFacturasEmitidas = New alvirioServiceFactEmitidas.LRfacturasEmitidasType(aFras.Count - 1) {}
                ' The array has aFras.Count slots; an empty list gives a zero-length array. The
                ' counter starts at zero, so records keep the order of aFras.
                Dim nIdFactura As Integer
                For Each oFactura As CyriNexClass.Facturas.Emitida In aFras
                    .RegistroLRFacturasEmitidas.SetValue(AeatGetFacturaEmitida(oParams, oFactura), nIdFactura)
                    nIdFactura += 1
                Next

            End With

            RaiseEvent E_Message("Preparando Xml facturas emitidas...", Diagnostics.EventLogEntryType.Information)
            ' The request XML is captured before the call, so it is stored even when sending
            ' fails.
            oDatosEnvio.XmlRequest = Me.Object2Xml(oReqFact)

            RaiseEvent E_Message("Enviando facturas emitidas... ", Diagnostics.EventLogEntryType.Information)
            oAlvirio = New alvirioServiceFactEmitidas.alvirioService
            ' The proxy's built-in URL is used unless the setting is non-empty.
            If Not String.IsNullOrEmpty(My.Settings.CyriNexClass_alvirioServiceUrl) Then
                oAlvirio.Url = My.Settings.CyriNexClass_alvirioServiceUrl
            End If
            oAlvirio.Timeout = P_alvirioTimeOut
            ' The certificate in oParams.cert authenticates the call, so it must be set before
            ' this method runs.
            oAlvirio.ClientCertificates.Add(oParams.cert)
            ' Any exception, including a timeout or a SOAP fault, is caught here.
            ' GetRespuestaError splits the message into errCode and errDescription. XmlResponse
            ' keeps the full exception text, and oRspFact becomes Nothing so the status update
            ' below is skipped.
            Try
                oRspFact = oAlvirio.SuministroLRFacturasEmitidas(oReqFact)
                If oRspFact.CSV IsNot Nothing Then
                    oDatosEnvio.Csv = oRspFact.CSV
                Else
                    oDatosEnvio.Csv = String.Empty
                End If
                ' Only RespuestaLinea is serialized into XmlResponse. CSV is kept separately and
                ' set to an empty string when absent.
                oDatosEnvio.XmlResponse = Object2Xml(oRspFact.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception
                oRspFact = Nothing
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString
            End Try

            RaiseEvent E_Message("Guardando respuesta de facturas emitidas... ", Diagnostics.EventLogEntryType.Information)
            ' The exchange is stored whether the call succeeded or failed. Per-invoice updates
            ' need a positive id from this call because it is passed into each SQL fragment.
            nIdEnvio = GeneraNuevoEnvio(oParams.acy_id, 1, oDatosEnvio)

            If nIdEnvio > 0 AndAlso oRspFact IsNot Nothing Then
                Dim oSql As New Text.StringBuilder
                Dim bAnyErrors As Boolean
                Dim dtWhen As DateTime
                ' The presentation timestamp from the response becomes aeatFechaPresentacion on
                ' every matched invoice. The current time is used when it is missing or
                ' unparsable.
                If oRspFact.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oRspFact.DatosPresentacion.TimestampPresentacion, dtWhen) Then
                    dtWhen = DateTime.Now
                End If
                For Each oFra In oRspFact.RespuestaLinea
                    Dim lFra As Date
                    DateTime.TryParse(oFra.IDFactura.FechaExpedicionFacturaEmisor, lFra)
                    ' Answer lines are matched against oParams.lstFacturas by number and issue
                    ' date. A line with no match is skipped, and with duplicates
                    ' only the first invoice found is updated. If the date fails to parse, lFra is
                    ' DateTime.MinValue and the line matches nothing.
                    Dim oFact As CyriNexClass.Facturas.Emitida = oParams.lstFacturas.Find(Function(f) f.ife_eminum = oFra.IDFactura.NumSerieFacturaEmisor AndAlso f.ife_facdat = lFra)
                    If oFact IsNot Nothing Then
                        ' Status fields are written onto the shared objects in
                        ' oParams.lstFacturas, so the caller sees them even if the database write
                        ' fails. Each invoice also adds one SQL fragment, built by
                        ' M_GetConsultaRegistroEnvio from the send id, the state and the code
                        ' joined to the description by a space.
                        oFact.aeatErrorCodigo = oFra.CodigoErrorRegistro
                        oFact.aeatErrorDescripcion = oFra.DescripcionErrorRegistro
                        oFact.aeatEstado = oFra.EstadoRegistro.ToString
                        oFact.aeatFechaPresentacion = dtWhen
                        oSql.Append(oFact.M_GetConsultaRegistroEnvio(nIdEnvio, oFra.EstadoRegistro, oFra.CodigoErrorRegistro & Space(1) & oFra.DescripcionErrorRegistro))
                        ' One Incorrecto line is enough to mark the whole send. Other states, such
                        ' as partially accepted ones, do not set the flag.
                        If Not bAnyErrors AndAlso oFra.EstadoRegistro = alvirioServiceFactEmitidas.EstadoRegistroType.Incorrecto Then
                            bAnyErrors = True
                        End If
                    End If
                Next
                ' errDescription was cleared on success, so "Con errores" is the only text the
                ' caller finds there after a reply with rejected lines.
                If bAnyErrors Then
                    oDatosEnvio.errDescription = "Con errores"
                End If
                RaiseEvent E_Message("Escribiendo respuesta facturas emitidas... ", Diagnostics.EventLogEntryType.Information)

                ' No write happens when no response line matched an invoice. All fragments go to
                ' the database in a single M_DBSQLWrite call.
                If oSql.Length > 0 Then
                    ' A failed write ends the method without raising anything to the caller.
                    If Not P_Data.M_DBSQLWrite(oSql.ToString, Nothing) Then
                        Exit Sub
                    End If

                End If
            End If

        End Sub


        ''' <summary>
        ''' Does the same as the alta path but for cancellations. Records come from
        ''' AeatGetFacturaEmitidaBaja, the header has no TipoComunicacion, the service call is
        ''' AnulacionLRFacturasEmitidas, and no E_Message events are raised. Error handling, storing
        ''' the exchange and matching the response are the same.
        ''' </summary>
        Private Sub AeatEnviarFacturasEmitidasBaja(ByRef oParams As EnviarFacturasEmitidasParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of CyriNexClass.Facturas.Emitida))

            Dim oReqFact As alvirioServiceFactEmitidas.BajaLRFacturasEmitidas
            Dim oRspFact As alvirioServiceFactEmitidas.RespuestaLRBajaFEmitidasType
            Dim oAlvirio As alvirioServiceFactEmitidas.alvirioService
            Dim nIdEnvio As Integer

            oReqFact = New alvirioServiceFactEmitidas.BajaLRFacturasEmitidas
            oDatosEnvio = New DatosEnvio

            With oReqFact
                '@@@ Cabecera 
                .Cabecera = New alvirioServiceFactEmitidas.CabeceraAlvirioBaja
                .Cabecera.IDVersionAlvirio = alvirioServiceFactEmitidas.VersionAlvirioType.Item11
                .Cabecera.Titular = New alvirioServiceFactEmitidas.PersonaFisicaJuridicaESType With {
                    .NIF = oParams.TitularNif,
                    .NombreRazon = oParams.TitularNombre
                }

                '@@@ Registros
                .RegistroLRBajaExpedidas = New alvirioServiceFactEmitidas.LRBajaExpedidasType(aFras.Count - 1) {}
                Dim nIdFactura As Integer
                For Each oFactura As CyriNexClass.Facturas.Emitida In aFras
                    .RegistroLRBajaExpedidas.SetValue(AeatGetFacturaEmitidaBaja(oParams, oFactura), nIdFactura)
                    nIdFactura += 1
                Next

            End With

            ' The request is serialized before the call, as in the alta path, so a failed
            ' cancellation still keeps its XML.
            oDatosEnvio.XmlRequest = Object2Xml(oReqFact)

            oAlvirio = New alvirioServiceFactEmitidas.alvirioService
            If Not String.IsNullOrEmpty(My.Settings.CyriNexClass_alvirioServiceUrl) Then
                oAlvirio.Url = My.Settings.CyriNexClass_alvirioServiceUrl
            End If
            oAlvirio.Timeout = P_alvirioTimeOut
            oAlvirio.ClientCertificates.Add(oParams.cert)
            Try
                ' Exceptions from this call follow the same handling as the alta send: oRspFact is
                ' cleared and the error fields are filled from the message.
                oRspFact = oAlvirio.AnulacionLRFacturasEmitidas(oReqFact)
                If oRspFact.CSV IsNot Nothing Then
                    oDatosEnvio.Csv = oRspFact.CSV
                Else
                    oDatosEnvio.Csv = String.Empty
                End If
                oDatosEnvio.XmlResponse = Object2Xml(oRspFact.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception
                oRspFact = Nothing
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString
            End Try


            ' Stored with the same second argument as the alta path.
            nIdEnvio = GeneraNuevoEnvio(oParams.acy_id, 1, oDatosEnvio)

            If nIdEnvio > 0 AndAlso oRspFact IsNot Nothing Then
                Dim oSql As New Text.StringBuilder
                Dim bAnyErrors As Boolean
                Dim dtWhen As DateTime
                If oRspFact.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oRspFact.DatosPresentacion.TimestampPresentacion, dtWhen) Then
                    dtWhen = DateTime.Now
                End If
                ' Lines are matched by number and parsed issue date, as in the alta path.
                ' Unmatched or unparsable lines are skipped and with duplicates only the first
                ' Find result changes.
                For Each oFra In oRspFact.RespuestaLinea
                    Dim lFra As Date
                    DateTime.TryParse(oFra.IDFactura.FechaExpedicionFacturaEmisor, lFra)
                    Dim oFact As CyriNexClass.Facturas.Emitida = oParams.lstFacturas.Find(Function(f) f.ife_eminum = oFra.IDFactura.NumSerieFacturaEmisor AndAlso f.ife_facdat = lFra)
                    If oFact IsNot Nothing Then
                        oFact.aeatErrorCodigo = oFra.CodigoErrorRegistro
                        oFact.aeatErrorDescripcion = oFra.DescripcionErrorRegistro
                        oFact.aeatEstado = oFra.EstadoRegistro.ToString
                        oFact.aeatFechaPresentacion = dtWhen
                        oSql.Append(oFact.M_GetConsultaRegistroEnvio(nIdEnvio, oFra.EstadoRegistro, oFra.CodigoErrorRegistro & Space(1) & oFra.DescripcionErrorRegistro))
                        If Not bAnyErrors AndAlso oFra.EstadoRegistro = alvirioServiceFactEmitidas.EstadoRegistroType.Incorrecto Then
                            bAnyErrors = True
                        End If
                    End If
                Next
                ' The "Con errores" text reaches the caller through the ByRef oDatosEnvio.
                If bAnyErrors Then
                    oDatosEnvio.errDescription = "Con errores"
                End If
                If oSql.Length > 0 Then
                    If Not P_Data.M_DBSQLWrite(oSql.ToString, Nothing) Then
                        Exit Sub
                    End If
                End If
            End If

        End Sub

#Region "Funciones auxiliares Facturas emitidas"

        ''' <summary>
        ''' Builds the settlement period. An annual declaration always uses TipoPeriodoType.Item0A,
        ''' ignoring Periodo. Otherwise Periodo is turned into an enum ordinal by subtracting one:
        ''' Periodo 1 gives ordinal 0 and Periodo 12 gives ordinal 11. The year is sent as its
        ''' decimal text.
        ''' </summary>
        Private Function AeatGetFacturaEmitidaPeriodoLiquidacion(ByVal Ejercicio As Integer, ByVal Periodo As Integer, ByVal lEsAnual As Boolean) As alvirioServiceFactEmitidas.RegistroAlvirioPeriodoLiquidacion
            'v1.0.0.20 16/07/2024 - Añadir Bajas libro emitidas (CANCELACION)
            Dim oPeriodo As New alvirioServiceFactEmitidas.RegistroAlvirioPeriodoLiquidacion
            ' New on an enum only yields its zero member; both branches below overwrite it.
            Dim nPeriodo As New alvirioServiceFactEmitidas.TipoPeriodoType
            If lEsAnual Then
                nPeriodo = alvirioServiceFactEmitidas.TipoPeriodoType.Item0A
            Else
                nPeriodo = Periodo - 1
            End If
            oPeriodo.Ejercicio = Ejercicio.ToString
            oPeriodo.Periodo = nPeriodo
            Return oPeriodo
        End Function

        ''' <summary>
        ''' Builds one cancellation record that identifies the invoice by number, by issue date
        ''' formatted with alvirioDateFormat, and by emitter NIF. The settlement period comes from
        ''' the invoice's own year and period when both are non-zero. Otherwise it comes from the
        ''' operation date: ife_facope in March of a year Y gives Ejercicio Y and period ordinal 2.
        ''' DeclaracionAnual from the parameters overrides either choice.
        ''' </summary>
        Private Function AeatGetFacturaEmitidaBaja(ByRef oParams As EnviarFacturasEmitidasParams, ByRef oFacturaEmitida As CyriNexClass.Facturas.Emitida) As alvirioServiceFactEmitidas.LRBajaExpedidasType

            Dim oRegistroFacturaEmitida As alvirioServiceFactEmitidas.LRBajaExpedidasType

            oRegistroFacturaEmitida = New alvirioServiceFactEmitidas.LRBajaExpedidasType

            oRegistroFacturaEmitida.IDFactura = New alvirioServiceFactEmitidas.IDFacturaExpedidaBCType With {
                    .NumSerieFacturaEmisor = oFacturaEmitida.ife_eminum,
                    .FechaExpedicionFacturaEmisor = oFacturaEmitida.ife_facdat.ToString(alvirioDateFormat)
                }

            ' Both ife_period and ife_ejerci must be non-zero; if either is zero the operation
            ' date decides the period.
            If oFacturaEmitida.ife_period <> 0 AndAlso oFacturaEmitida.ife_ejerci.Equals(0) = False Then
                oRegistroFacturaEmitida.PeriodoLiquidacion = AeatGetFacturaEmitidaPeriodoLiquidacion(oFacturaEmitida.ife_ejerci, oFacturaEmitida.ife_period, oParams.DeclaracionAnual)
            Else
                oRegistroFacturaEmitida.PeriodoLiquidacion = AeatGetFacturaEmitidaPeriodoLiquidacion(oFacturaEmitida.ife_facope.Year, oFacturaEmitida.ife_facope.Month, oParams.DeclaracionAnual)
            End If

            ' Only a NIF is sent for the emitter; this record has no foreign identity branch.
            oRegistroFacturaEmitida.IDFactura.IDEmisorFactura = New alvirioServiceFactEmitidas.IDFacturaExpedidaBCTypeIDEmisorFactura With {
                    .NIF = oFacturaEmitida.ife_eminif
            }

            Return oRegistroFacturaEmitida

        End Function


#End Region


#End Region ' AEAT

    End Class


#End Region


End Class
End Namespace
