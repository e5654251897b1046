' Queries and submits intra-community operation records, and queries additional property records,
' against a SOAP web service through generated proxy classes, authenticating with a client
' certificate and an optional configured URL. Each query sends a header with the holder's NIF and
' name, then repeats the call page by page while a page comes back full, appending every page's
' serialized XML and the converted records to the parameter object. Each send builds one batch
' request from a list of OpIntracomunitaria, records its XML, calls the service and registers the
' submission through GeneraNuevoEnvio. It then matches every response line back to the caller's
' lstOpIntracom to update status fields, and writes one SQL batch through P_Data. Service
' exceptions are turned into errCode/errDescription by GetRespuestaError and are not rethrown.
Imports System.Text

Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable

    Partial Private Class Comm

        ''' <summary>
        ''' Results come back only through oParam's fields: XmlResponse, lstInmuebles, and
        ''' errCode/errDescription on failure or on an empty result.
        ''' </summary>
        Private Sub AeatConsultarInmuebles(ByRef oParam As ConsultarInmueblesParams)
            Dim oAlvirioPar As New alvirioServiceInmuebles.ConsultaInmueblesAdicionalesType()
            oAlvirioPar.Cabecera = New alvirioServiceInmuebles.CabeceraConsultaAlvirio()
            ' Every request built in this file declares version Item11 in its header.
            oAlvirioPar.Cabecera.IDVersionAlvirio = alvirioServiceInmuebles.VersionAlvirioType.Item11
            oAlvirioPar.Cabecera.Titular = New alvirioServiceInmuebles.PersonaFisicaJuridicaUnicaESType()
            oAlvirioPar.Cabecera.Titular.NIF = oParam.TitularNif
            oAlvirioPar.Cabecera.Titular.NombreRazon = oParam.TitularNombre
            oAlvirioPar.FiltroConsultaInmueblesAdicionales = New alvirioServiceInmuebles.LRFiltroInmueblesAdicionalesType()
            Dim oService As New alvirioServiceInmuebles.alvirioService()
            ' The proxy's built-in URL is replaced only when the setting is non-empty, so a blank
            ' setting keeps the default endpoint.
            If String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) = False Then
                oService.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
            End If
            oService.Timeout = P_alvirioTimeOut
            ' The certificate is attached to the proxy once and is presented on every page request
            ' made by the loop below.
            oService.ClientCertificates.Add(oParam.cert)
            ' Pages are appended with &=, so the accumulated XML must start empty on each call.
            oParam.XmlResponse = String.Empty
            Dim bMasInbuebles As Boolean = True
            Dim nPage As Integer
            Do While bMasInbuebles
                ' The flag is cleared before each request, so the loop ends unless a full page
                ' sets it again. An exception or a non-ConDatos result leaves it False and stops
                ' paging.
                bMasInbuebles = False
                nPage += 1
                RaiseEvent E_Message(String.Format(ConsultandoFacturasEmitidas, nPage.ToString("N0")), EventLogEntryType.Information)
                Dim oResp As alvirioServiceInmuebles.RespuestaConsultaInmueblesAdicionalesType
                Try
                    ' If this throws, oResp stays Nothing and GetRespuestaError fills the error
                    ' fields. Records and XML from earlier pages stay in oParam.
                    oResp = oService.ConsultaLRInmueblesAdicionales(oAlvirioPar)
                Catch ex As Exception
                    oResp = Nothing
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try
                If oResp Is Nothing = False Then
                    If oResp.ResultadoConsulta = alvirioServiceInmuebles.ResultadoConsultaType.ConDatos Then
                        oParam.XmlResponse &= Object2Xml(oResp)
                        ' A page of exactly K_MaxFacturas records is taken to mean more may
                        ' follow, and a shorter page ends the loop. For example, with a limit of
                        ' N, a page of N rows triggers another request, while N-1 rows ends it.
                        bMasInbuebles = oResp.RegistroRespuestaConsultaInmueblesAdicionales.Count = K_MaxFacturas
                        ' The list is recreated on the first page, so any list the caller passed
                        ' in is discarded. Later pages append to it.
                        If nPage = 1 OrElse oParam.lstInmuebles Is Nothing Then
                            oParam.lstInmuebles = New List(Of Facturas.Inmueble)
                        End If
                        For Each oAlvirioFactura As alvirioServiceInmuebles.RegistroRespuestaConsultaInmueblesAdicionalesType In oResp.RegistroRespuestaConsultaInmueblesAdicionales
                            oParam.lstInmuebles.Add(AeatFactura2Inmueble(oAlvirioFactura, oParam.acy_id))
                        Next
                        If bMasInbuebles Then
                            With oParam.lstInmuebles(oParam.lstInmuebles.Count - 1)
                            End With
                        End If
                    Else
                        ' Code "0" with "Sin datos" marks an answer without data, as distinct from
                        ' an exception.
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                    End If
                End If
            Loop
        End Sub

        Private Function AeatFactura2Inmueble(oAlvirioFactura As alvirioServiceInmuebles.RegistroRespuestaConsultaInmueblesAdicionalesType, acy_id As Integer) As Facturas.Inmueble
            Dim oInmueble As New Facturas.Inmueble()
            Return oInmueble
        End Function

        ''' <summary>
        ''' This follows the same paging pattern as the property query, but it filters by fiscal
        ''' year and period and advances pages through ClavePaginacion.
        ''' </summary>
        Private Sub AeatConsultarOpIntracom(ByRef oParam As ConsultarOpIntracomParams)
            Dim oAlvirioPar As New alvirioServiceOpIntracomunitarias.LRConsultaDetOperIntracomunitariasType()
            oAlvirioPar.Cabecera = New alvirioServiceOpIntracomunitarias.CabeceraConsultaAlvirio()
            oAlvirioPar.Cabecera.IDVersionAlvirio = alvirioServiceOpIntracomunitarias.VersionAlvirioType.Item11
            oAlvirioPar.Cabecera.Titular = New alvirioServiceOpIntracomunitarias.PersonaFisicaJuridicaUnicaESType()
            oAlvirioPar.Cabecera.Titular.NIF = oParam.TitularNif
            oAlvirioPar.Cabecera.Titular.NombreRazon = oParam.TitularNombre

            oAlvirioPar.FiltroConsulta = New alvirioServiceOpIntracomunitarias.LRFiltroDetOperIntracomunitariasType()
            With oAlvirioPar.FiltroConsulta
                .PeriodoLiquidacion = New alvirioServiceOpIntracomunitarias.RegistroAlvirioPeriodoLiquidacion()
                .PeriodoLiquidacion.Ejercicio = oParam.Ejercicio.ToString()
                ' The caller's period is one-based, while the enum's underlying values start at 0.
                ' For example, Periodo 1 is sent as enum value 0.
                .PeriodoLiquidacion.Periodo = CType(oParam.Periodo - 1, alvirioServiceOpIntracomunitarias.TipoPeriodoType)
            End With
            Dim oService As New alvirioServiceOpIntracomunitarias.alvirioService()
            oService.Timeout = P_alvirioTimeOut
            ' As in the other methods, the URL override applies only when the setting is
            ' non-empty.
            If String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) = False Then
                oService.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
            End If
            oService.ClientCertificates.Add(oParam.cert)
            oParam.XmlResponse = String.Empty
            Dim bMasOpIntracom As Boolean = True
            Dim nPage As Integer

            Do While bMasOpIntracom
                bMasOpIntracom = False
                nPage += 1
                RaiseEvent E_Message(String.Format(ConsultandoOpIntracom, nPage.ToString("N0")), EventLogEntryType.Information)
                Dim oResp As alvirioServiceOpIntracomunitarias.RespuestaConsultaLRDetOperIntracomunitariasType
                Try
                    oResp = oService.ConsultaLRDetOperacionIntracomunitaria(oAlvirioPar)
                Catch ex As Exception
                    oResp = Nothing
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try
                If oResp Is Nothing = False Then
                    If oResp.ResultadoConsulta = alvirioServiceOpIntracomunitarias.ResultadoConsultaType.ConDatos Then
                        oParam.XmlResponse &= Object2Xml(oResp)
                        ' A full page of K_MaxFacturas rows keeps the loop going, and any shorter
                        ' page ends it.
                        bMasOpIntracom = oResp.RegistroRespuestaConsultaLRDetOperIntracomunitarias.Count = K_MaxFacturas
                        ' A fresh list is created on the first page, and later pages add to it.
                        If nPage = 1 OrElse oParam.lstOpIntracom Is Nothing Then
                            oParam.lstOpIntracom = New List(Of Facturas.OpIntracomunitaria)
                        End If
                        ' The year is read once per page and passed to every conversion. A
                        ' non-numeric value makes CShort throw here, outside the Try, so the
                        ' exception reaches the caller.
                        Dim nEjercicio As Short = CShort(oResp.PeriodoLiquidacion.Ejercicio)
                        For Each oAlvirioFactura As alvirioServiceOpIntracomunitarias.RegistroRespuestaConsultaDetOperIntracomunitariasType In oResp.RegistroRespuestaConsultaLRDetOperIntracomunitarias
                            oParam.lstOpIntracom.Add(AeatOpIntracom2OpIntracom(oAlvirioFactura, oParam.acy_id, nEjercicio))
                        Next
                        If bMasOpIntracom Then
                            ' The same request object is reused across pages. Setting
                            ' ClavePaginacion to the last record's IDFactura makes the next call
                            ' continue after that record.
                            oAlvirioPar.FiltroConsulta.ClavePaginacion = oResp.RegistroRespuestaConsultaLRDetOperIntracomunitarias(oResp.RegistroRespuestaConsultaLRDetOperIntracomunitarias.Count - 1).IDFactura
                        End If
                    Else
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                    End If
                End If
            Loop
        End Sub

        ''' <summary>
        ''' Copies the detail fields into a new OpIntracomunitaria. Enum codes become ids by adding
        ''' 1, and the identities of the issuer and the counterparty are resolved from either a NIF
        ''' string or an IDOtroType.
        ''' </summary>
        Private Function AeatOpIntracom2OpIntracom(oAlvirioFactura As alvirioServiceOpIntracomunitarias.RegistroRespuestaConsultaDetOperIntracomunitariasType, acy_id As Integer, nEjercicio As Short) As Facturas.OpIntracomunitaria
            Dim oSfd As New Facturas.OpIntracomunitaria()

            oSfd.iop_acy_id = acy_id
            oSfd.iop_docs = oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.FacturasODocumentacion
            oSfd.iop_addres = oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.DireccionOperador
            ' TryParse writes 0 into iop_plazo when the text is not a valid Short.
            Short.TryParse(oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.PlazoOperacion, oSfd.iop_plazo)
            ' Adding 1 maps enum value 0 to id 1, and likewise for ClaveDeclarado below.
            oSfd.iop_stz_id = oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.TipoOperacion + 1
            oSfd.iop_stl_id = oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.ClaveDeclarado + 1
            oSfd.iop_descri = oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.DescripcionBienes
            oSfd.iop_eminom = oAlvirioFactura.IDFactura.IDEmisorFactura.NombreRazon
            Dim sNIF As String
            Dim nCif As Short
            Dim bTipo As Byte
            ' Item is either an IDOtroType or a plain NIF string. Anything that is not an
            ' IDOtroType is treated as a Spanish NIF, with country valEspana and type 1.
            If oAlvirioFactura.IDFactura.IDEmisorFactura.Item.GetType IsNot GetType(alvirioServiceOpIntracomunitarias.IDOtroType) Then
                nCif = SysTipos.GeoCountry.valEspana
                sNIF = oAlvirioFactura.IDFactura.IDEmisorFactura.Item
                bTipo = 1
            Else
                Dim oIdOtro As alvirioServiceOpIntracomunitarias.IDOtroType = oAlvirioFactura.IDFactura.IDEmisorFactura.Item
                sNIF = oIdOtro.ID
                ' The country code is converted to a Short id through AeatOpIntracomGetPaisIso.
                ' The identification type is IDType+1, so IDType 0 also yields 1.
                nCif = AeatOpIntracomGetPaisIso(oIdOtro.CodigoPais)
                bTipo = oIdOtro.IDType + 1
            End If
            ' An unparsable date leaves iop_facdat at Date.MinValue. The send methods match
            ' records on this date, parsed the same way from the response.
            Date.TryParse(oAlvirioFactura.IDFactura.FechaExpedicionFacturaEmisor, oSfd.iop_facdat)
            oSfd.iop_ge1_em = nCif
            oSfd.iop_eminum = oAlvirioFactura.IDFactura.NumSerieFacturaEmisor
            oSfd.iop_eminif = sNIF
            oSfd.iop_std_em = bTipo
            oSfd.iop_recnom = oAlvirioFactura.DatosDetOperIntracomunitarias.Contraparte.NombreRazon
            Dim sNIFRecep As String
            Dim nCifRecep As Short
            Dim bTipoRecep As Byte
            ' The counterparty identity is resolved with the same NIF-or-IDOtroType rule used for
            ' the issuer.
            If oAlvirioFactura.DatosDetOperIntracomunitarias.Contraparte.Item.GetType IsNot GetType(alvirioServiceOpIntracomunitarias.IDOtroType) Then
                nCifRecep = SysTipos.GeoCountry.valEspana
                sNIFRecep = oAlvirioFactura.DatosDetOperIntracomunitarias.Contraparte.Item
                bTipoRecep = 1
            Else
                Dim oIdOtroRecep As alvirioServiceOpIntracomunitarias.IDOtroType = oAlvirioFactura.DatosDetOperIntracomunitarias.Contraparte.Item
                sNIFRecep = oIdOtroRecep.ID
                nCifRecep = AeatOpIntracomGetPaisIso(oIdOtroRecep.CodigoPais)
                bTipoRecep = oIdOtroRecep.IDType + 1
            End If
            oSfd.iop_ge1_re = nCifRecep
            oSfd.iop_recnif = sNIFRecep
            oSfd.iop_std_re = bTipoRecep
            ' Both timestamps fall back to the default Date when parsing fails.
            Date.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion, oSfd.aeatFechaPresentacion)
            Date.TryParse(oAlvirioFactura.EstadoFactura.TimestampUltimaModificacion, oSfd.aeatFechaUltimaModificacion)
            ' The state is stored as the enum member's name text, not its number.
            oSfd.aeatEstado = oAlvirioFactura.EstadoFactura.EstadoRegistro.ToString
            oSfd.aeatErrorCodigo = oAlvirioFactura.EstadoFactura.CodigoErrorRegistro
            oSfd.aeatErrorDescripcion = oAlvirioFactura.EstadoFactura.DescripcionErrorRegistro
            Return oSfd
        End Function


        ''' <summary>
        ''' TipoEnvio is cast straight to ClaveTipoComunicacionType, so the caller's byte selects
        ''' the communication type. oDatosEnvio is replaced with a new instance that the caller
        ''' receives.
        ''' </summary>
        Private Sub AeatEnviarOpIntracomAltaModif(ByRef oParams As EnviarOpIntracomParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.OpIntracomunitaria), TipoEnvio As Byte)
            Dim oAlvirio As New alvirioServiceOpIntracomunitarias.SuministroLRDetOperacionIntracomunitaria()
            oDatosEnvio = New DatosEnvio()
            With oAlvirio
                .Cabecera = New alvirioServiceOpIntracomunitarias.CabeceraAlvirio()
                .Cabecera.IDVersionAlvirio = alvirioServiceOpIntracomunitarias.VersionAlvirioType.Item11
                .Cabecera.TipoComunicacion = CType(TipoEnvio, alvirioServiceOpIntracomunitarias.ClaveTipoComunicacionType)
                .Cabecera.Titular = New alvirioServiceOpIntracomunitarias.PersonaFisicaJuridicaESType()
                .Cabecera.Titular.NIF = oParams.TitularNif
                .Cabecera.Titular.NombreRazon = oParams.TitularNombre

                ' The array is sized as Count-1 in VB's upper-bound form. An empty aFras gives a
                ' zero-length array, and the request is still sent.
                .RegistroLRDetOperacionIntracomunitaria = New alvirioServiceOpIntracomunitarias.LROperacionIntracomunitariaType(aFras.Count - 1) {}
                Dim i As Integer
                For Each frs As Facturas.OpIntracomunitaria In aFras
                    ' Each element is built by AeatGetOpIntracom and placed at the position
                    ' matching its order in aFras.
                    .RegistroLRDetOperacionIntracomunitaria.SetValue(AeatGetOpIntracom(oParams, frs), i)
                    i += 1
                Next
            End With
            ' The request XML is captured before the call, so it is recorded even when the call
            ' fails.
            oDatosEnvio.XmlRequest = Object2Xml(oAlvirio)

            Dim oService As New alvirioServiceOpIntracomunitarias.alvirioService()
            oService.Timeout = P_alvirioTimeOut
            If String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) = False Then
                oService.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
            End If
            oService.ClientCertificates.Add(oParams.cert)
            Dim oResp As alvirioServiceOpIntracomunitarias.RespuestaLROComunitariasType
            Try
                ' On success the CSV is normalized from Nothing to empty, the response lines are
                ' serialized, and the error fields are cleared.
                oResp = oService.SuministroLRDetOperacionIntracomunitaria(oAlvirio)
                oDatosEnvio.Csv = If(oResp.CSV Is Nothing, String.Empty, oResp.CSV)
                oDatosEnvio.XmlResponse = Object2Xml(oResp.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception
                ' On failure XmlResponse holds the full exception text. Because oResp is Nothing,
                ' the submission is still registered below but no records are updated.
                oResp = Nothing
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString()
            End Try
            ' The per-record processing below runs only when GeneraNuevoEnvio returns a positive
            ' id and the service answered.
            Dim nIdEnv As Integer = GeneraNuevoEnvio(oParams.acy_id, 5, oDatosEnvio)
            If nIdEnv > 0 AndAlso oResp IsNot Nothing Then
                Dim sbfras As New StringBuilder()
                Dim fechaPresentacion As Date
                Dim bConErrores As Boolean
                Dim oFraDat As Date
                Dim sNIF As String
                ' If the response has no presentation data or its timestamp does not parse, the
                ' current local time is used instead.
                If oResp.DatosPresentacion Is Nothing OrElse Date.TryParse(oResp.DatosPresentacion.TimestampPresentacion, fechaPresentacion) = False Then fechaPresentacion = Date.Now
                For Each oRsp As alvirioServiceOpIntracomunitarias.RespuestaComunitariaType In oResp.RespuestaLinea
                    ' TryParse resets oFraDat to Date.MinValue on failure, so a value from a
                    ' previous line never carries over.
                    Date.TryParse(oRsp.IDFactura.FechaExpedicionFacturaEmisor, oFraDat)
                    Dim nCif As Short
                    Dim bTipo As Byte
                    If oRsp.IDFactura.IDEmisorFactura.Item.GetType IsNot GetType(alvirioServiceOpIntracomunitarias.IDOtroType) Then
                        nCif = SysTipos.GeoCountry.valEspana
                        sNIF = oRsp.IDFactura.IDEmisorFactura.Item
                        bTipo = 1
                    Else
                        Dim oIdOtro As alvirioServiceOpIntracomunitarias.IDOtroType = oRsp.IDFactura.IDEmisorFactura.Item
                        sNIF = oIdOtro.ID
                        nCif = AeatOpIntracomGetPaisIso(oIdOtro.CodigoPais)
                        bTipo = oIdOtro.IDType + 1
                    End If
                    ' Lines are matched against oParams.lstOpIntracom rather than aFras, by
                    ' invoice number, issuer ID and issue date. The country is not part of the
                    ' match, and every matching entry is updated.
                    For Each frs As Facturas.OpIntracomunitaria In oParams.lstOpIntracom.FindAll(Function(x As Facturas.OpIntracomunitaria) x.iop_eminum = oRsp.IDFactura.NumSerieFacturaEmisor AndAlso x.iop_eminif = sNIF AndAlso x.iop_facdat = oFraDat)
                        frs.aeatErrorCodigo = oRsp.CodigoErrorRegistro
                        frs.aeatErrorDescripcion = oRsp.DescripcionErrorRegistro
                        frs.aeatEstado = oRsp.EstadoRegistro.ToString
                        frs.aeatFechaPresentacion = fechaPresentacion
                        ' One SQL fragment per matched record is appended, carrying the submission
                        ' id, the numeric state, and the error code and description joined by a
                        ' space.
                        sbfras.Append(frs.M_GetConsultaRegistroEnvio(nIdEnv, CByte(oRsp.EstadoRegistro), oRsp.CodigoErrorRegistro & Space(1) & oRsp.DescripcionErrorRegistro))
                        ' Any line in state Incorrecto marks the whole batch.
                        If bConErrores = False AndAlso oRsp.EstadoRegistro = alvirioServiceOpIntracomunitarias.EstadoRegistroType.Incorrecto Then bConErrores = True
                    Next
                Next
                ' This overrides the empty description set on success, while errCode stays empty.
                If bConErrores Then oDatosEnvio.errDescription = "Con errores"
                ' All the statements are written in one call, and only when at least one response
                ' line matched a record.
                If sbfras.Length > 0 Then
                    If P_Data.M_DBSQLWrite(sbfras.ToString, Nothing) = False Then
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Follows the same flow as AeatEnviarOpIntracomAltaModif, but builds a cancellation
        ''' request. Its header has no communication type and its response lines are of the Baja
        ''' type.
        ''' </summary>
        Private Sub AeatEnviarOpIntracomBaja(ByRef oParams As EnviarOpIntracomParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.OpIntracomunitaria))
            Dim oAlvirio As New alvirioServiceOpIntracomunitarias.BajaLRDetOperacionIntracomunitaria()
            oDatosEnvio = New DatosEnvio()
            With oAlvirio
                .Cabecera = New alvirioServiceOpIntracomunitarias.CabeceraAlvirioBaja()
                .Cabecera.IDVersionAlvirio = alvirioServiceOpIntracomunitarias.VersionAlvirioType.Item11
                .Cabecera.Titular = New alvirioServiceOpIntracomunitarias.PersonaFisicaJuridicaESType()
                .Cabecera.Titular.NIF = oParams.TitularNif
                .Cabecera.Titular.NombreRazon = oParams.TitularNombre

                ' An empty aFras yields a zero-length array here as well.
                .RegistroLRBajaDetOperacionIntracomunitaria = New alvirioServiceOpIntracomunitarias.LRBajaOperacionIntracomunitariaType(aFras.Count - 1) {}
                Dim i As Integer
                For Each frs As Facturas.OpIntracomunitaria In aFras
                    oAlvirio.RegistroLRBajaDetOperacionIntracomunitaria.SetValue(AeatGetOpIntracomBaja(oParams, frs), i)
                    i += 1
                Next
            End With
            ' The request XML is recorded before sending, as in the alta/modification path.
            oDatosEnvio.XmlRequest = Object2Xml(oAlvirio)

            Dim oService As New alvirioServiceOpIntracomunitarias.alvirioService()
            oService.Timeout = P_alvirioTimeOut
            If String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) = False Then
                oService.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
            End If
            oService.ClientCertificates.Add(oParams.cert)
            Dim oResp As alvirioServiceOpIntracomunitarias.RespuestaLRBajaOComunitariasType
            Try
                ' Success and failure handling match the alta/modification path: the CSV is
                ' normalized or the exception text is stored.
                oResp = oService.AnulacionLRDetOperacionIntracomunitaria(oAlvirio)
                oDatosEnvio.Csv = If(oResp.CSV Is Nothing, String.Empty, oResp.CSV)
                oDatosEnvio.XmlResponse = Object2Xml(oResp.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception
                oResp = Nothing
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString()
            End Try
            ' The cancellation is registered through GeneraNuevoEnvio with the same arguments as
            ' the alta/modification submissions.
            Dim nIdEnv As Integer = GeneraNuevoEnvio(oParams.acy_id, 5, oDatosEnvio)
            If nIdEnv > 0 AndAlso oResp IsNot Nothing Then
                Dim sbfras As New StringBuilder()
                Dim fechaPresentacion As Date
                Dim bConErrores As Boolean
                Dim oFraDat As Date
                Dim sNIF As String
                ' The presentation date falls back to the current local time when it is missing or
                ' unparsable.
                If oResp.DatosPresentacion Is Nothing OrElse Date.TryParse(oResp.DatosPresentacion.TimestampPresentacion, fechaPresentacion) = False Then fechaPresentacion = Date.Now
                For Each oRsp As alvirioServiceOpIntracomunitarias.RespuestaComunitariaBajaType In oResp.RespuestaLinea
                    Date.TryParse(oRsp.IDFactura.FechaExpedicionFacturaEmisor, oFraDat)
                    Dim nCif As Short
                    ' Only the issuer NIF is taken from the identity here for matching. No
                    ' identification type is derived for cancellations.
                    If oRsp.IDFactura.IDEmisorFactura.Item.GetType IsNot GetType(alvirioServiceOpIntracomunitarias.IDOtroType) Then
                        nCif = SysTipos.GeoCountry.valEspana
                        sNIF = oRsp.IDFactura.IDEmisorFactura.Item
                    Else
                        Dim oIdOtro As alvirioServiceOpIntracomunitarias.IDOtroType = oRsp.IDFactura.IDEmisorFactura.Item
                        sNIF = oIdOtro.ID
                        nCif = AeatOpIntracomGetPaisIso(oIdOtro.CodigoPais)
                    End If
                    ' Entries are matched by number, NIF and date against oParams.lstOpIntracom,
                    ' the same way as in the alta/modification path.
                    For Each frs As Facturas.OpIntracomunitaria In oParams.lstOpIntracom.FindAll(Function(x As Facturas.OpIntracomunitaria) x.iop_eminum = oRsp.IDFactura.NumSerieFacturaEmisor AndAlso x.iop_eminif = sNIF AndAlso x.iop_facdat = oFraDat)
                        frs.aeatErrorCodigo = oRsp.CodigoErrorRegistro
                        frs.aeatErrorDescripcion = oRsp.DescripcionErrorRegistro
                        frs.aeatEstado = oRsp.EstadoRegistro.ToString
                        frs.aeatFechaPresentacion = fechaPresentacion
                        sbfras.Append(frs.M_GetConsultaRegistroEnvio(nIdEnv, CByte(oRsp.EstadoRegistro), oRsp.CodigoErrorRegistro & Space(1) & oRsp.DescripcionErrorRegistro))
                        ' Any line in state Incorrecto sets the batch flag that produces "Con
                        ' errores" below.
                        If bConErrores = False AndAlso oRsp.EstadoRegistro = alvirioServiceOpIntracomunitarias.EstadoRegistroType.Incorrecto Then bConErrores = True
                    Next
                Next
                If bConErrores Then oDatosEnvio.errDescription = "Con errores"
                ' The batched SQL is written only when at least one record was matched.
                If sbfras.Length > 0 Then
                    If P_Data.M_DBSQLWrite(sbfras.ToString, Nothing) = False Then
                    End If
                End If
            End If
        End Sub

    End Class

End Class
End Namespace
