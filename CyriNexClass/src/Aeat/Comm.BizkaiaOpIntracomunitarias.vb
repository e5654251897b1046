' Queries and submits intra-community operation records through the Bizkaia web service proxy,
' converting between the proxy's types and Facturas.OpIntracomunitaria. A query pages through the
' service and builds oParam.lstOpIntracom. Submissions first build and serialize the whole
' request, then call the service, then register the send through GeneraNuevoEnvio. Per-record
' outcomes are applied to oParams.lstOpIntracom and written as one SQL batch only when that send
' id is positive and a response exists. Every call builds its own service client, using the shared
' P_alvirioTimeOut and the certificate carried in the parameter object.
Imports alvirioBizkaiaServiceOpIntracomunitarias = CyriNexClass.alvirioBizkaiaServiceOpIntracomunitarias

Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable

    Private Partial Class Comm

#Region "Consultar Facturas recibidas"

#Region "Bizkaia"

        ''' <summary>
        ''' Fetches every record for the holder and settlement period in oParam, page by page, into
        ''' oParam.lstOpIntracom. It appends each page's serialized response to oParam.XmlResponse.
        ''' Transport failures are reported through oParam.errCode and oParam.errDescription, not
        ''' thrown.
        ''' </summary>
        Private Sub BizkaiaConsultarOpIntracom(ByRef oParam As ConsultarOpIntracomParams)
            Dim oLRCnsDetOpIntracomunitarias As New alvirioBizkaiaServiceOpIntracomunitarias.LRConsultaDetOperIntracomunitariasType
            oLRCnsDetOpIntracomunitarias.Cabecera = New alvirioBizkaiaServiceOpIntracomunitarias.CabeceraConsultaAlvirio
            oLRCnsDetOpIntracomunitarias.Cabecera.IDVersionAlvirio = alvirioBizkaiaServiceOpIntracomunitarias.VersionAlvirioType.Item11
            oLRCnsDetOpIntracomunitarias.Cabecera.Titular = New alvirioBizkaiaServiceOpIntracomunitarias.PersonaFisicaJuridicaUnicaESType With {.NIF = oParam.TitularNif, .NombreRazon = oParam.TitularNombre}
            oLRCnsDetOpIntracomunitarias.FiltroConsulta = New alvirioBizkaiaServiceOpIntracomunitarias.LRFiltroDetOperIntracomunitariasType
            With oLRCnsDetOpIntracomunitarias.FiltroConsulta
                ' Periodo is one-based in the parameters, and the enum value sent is one lower.
                ' For example, Periodo 3 becomes the TipoPeriodoType member whose value is 2.
                .PeriodoLiquidacion = New alvirioBizkaiaServiceOpIntracomunitarias.RegistroAlvirioPeriodoLiquidacion With {.Ejercicio = oParam.Ejercicio.ToString, .Periodo = CType(oParam.Periodo - 1, alvirioBizkaiaServiceOpIntracomunitarias.TipoPeriodoType)}
            End With
            Dim oAlvirioService = New alvirioBizkaiaServiceOpIntracomunitarias.alvirioService With {.Timeout = P_alvirioTimeOut}
            'Ruta del certificado en el AlvirioService
            oAlvirioService.ClientCertificates.Add(oParam.cert)

            With oParam
                ' The response text is rebuilt from empty on each query, because pages are
                ' appended to it below.
                .XmlResponse = String.Empty
            End With

            Dim currentPage As Integer
            Dim hayMasFacturas As Boolean = True
            Dim oResponse As alvirioBizkaiaServiceOpIntracomunitarias.RespuestaConsultaLRDetOperIntracomunitariasType
            ' The loop runs once per page. Each pass clears the flag first, so any path that does
            ' not find a full page ends the loop, including an exception or a response without
            ' data.
            While hayMasFacturas
                hayMasFacturas = False
                currentPage += 1
                RaiseEvent E_Message(String.Format(ConsultandoOpIntracom, currentPage.ToString("N0")), EventLogEntryType.Information)

                Try
                    'llamada al webservice
                    oResponse = oAlvirioService.ConsultaLRDetOperacionIntracomunitaria(oLRCnsDetOpIntracomunitarias)
                Catch ex As Exception
                    ' Clearing the response skips all page processing below. Since the flag is
                    ' already False, the query stops after recording the error.
                    oResponse = Nothing
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try

                If oResponse IsNot Nothing Then
                    If oResponse.ResultadoConsulta = alvirioBizkaiaServiceOpIntracomunitarias.ResultadoConsultaType.ConDatos Then
                        ' Pages are concatenated one serialized response after another, in the
                        ' order they arrive.
                        oParam.XmlResponse &= Object2Xml(oResponse)
                        ' A page holding exactly K_MaxFacturas records is taken to mean more may
                        ' follow, and a shorter page ends the loop. A final page that is exactly
                        ' full therefore costs one extra request.
                        hayMasFacturas = (oResponse.RegistroRespuestaConsultaLRDetOperIntracomunitarias.Count = K_MaxFacturas)
                        ' The list is created only when the first page has data. A query that
                        ' returns nothing on page 1 leaves lstOpIntracom as it was before the
                        ' call.
                        If currentPage = 1 Then
                            oParam.lstOpIntracom = New List(Of Facturas.OpIntracomunitaria)
                        End If
                        ' The year is taken from the response's own settlement period, not from
                        ' oParam, and is passed to the converter with every record. The value is
                        ' converted with CShort, so it must be numeric text.
                        Dim nEjercicio As Short = CShort(oResponse.PeriodoLiquidacion.Ejercicio)
                        For Each oAlvirioFactura As alvirioBizkaiaServiceOpIntracomunitarias.RegistroRespuestaConsultaDetOperIntracomunitariasType In oResponse.RegistroRespuestaConsultaLRDetOperIntracomunitarias
                            oParam.lstOpIntracom.Add(BizkaiaOpIntracom2OpIntracom(oAlvirioFactura, oParam.acy_id, nEjercicio))
                        Next
                        ' The IDFactura of the page's last record becomes ClavePaginacion. The
                        ' next request reuses the same filter object, so it continues after that
                        ' invoice.
                        If hayMasFacturas Then ' si hay mas facturas que recuperar grabamos la clave ...
                            oLRCnsDetOpIntracomunitarias.FiltroConsulta.ClavePaginacion = oResponse.RegistroRespuestaConsultaLRDetOperIntracomunitarias(oResponse.RegistroRespuestaConsultaLRDetOperIntracomunitarias.Count - 1).IDFactura
                        End If
                    Else
                        ' A response without data is reported as code "0" with a description
                        ' instead of an exception. This also happens on a later page, where it
                        ' overwrites any earlier error text.
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                    End If
                End If
            End While

        End Sub

        ''' <summary>
        ''' Maps one record returned by the service onto a new OpIntracomunitaria. It takes the
        ''' emitter and counterparty identities, the operation details, and the service's
        ''' registration state and timestamps. The nEjercicio argument is accepted but not read
        ''' here.
        ''' </summary>
        Private Function BizkaiaOpIntracom2OpIntracom(ByVal oAlvirioFactura As alvirioBizkaiaServiceOpIntracomunitarias.RegistroRespuestaConsultaDetOperIntracomunitariasType, ByVal acy_id As Integer, nEjercicio As Short) As Facturas.OpIntracomunitaria
            Dim oOpIntracom As New Facturas.OpIntracomunitaria
            oOpIntracom.iop_acy_id = acy_id
            oOpIntracom.iop_docs = oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.FacturasODocumentacion
            oOpIntracom.iop_addres = oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.DireccionOperador
            With oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias
                ' TryParse leaves iop_plazo at 0 when PlazoOperacion is empty or not numeric.
                Short.TryParse(.PlazoOperacion, oOpIntracom.iop_plazo)
                ' The service enums start at 0 and the local ids start at 1, so one is added. For
                ' example, a TipoOperacion with value 0 is stored as 1. BizkaiaGetOpIntracomBaja
                ' applies the reverse offset when it builds an IDOtroType.
                oOpIntracom.iop_stz_id = CByte(.TipoOperacion + 1)
                oOpIntracom.iop_stl_id = CByte(.ClaveDeclarado + 1)
                oOpIntracom.iop_descri = .DescripcionBienes

            End With
            oOpIntracom.iop_eminom = oAlvirioFactura.IDFactura.IDEmisorFactura.NombreRazon
            Dim sIdEmFact As String
            Dim nIdPais As Short
            Dim nIdType As Byte
            ' The emitter's Item is either a plain NIF string or an IDOtroType. Anything that is
            ' not IDOtroType is treated as a Spanish NIF with id type 1. Otherwise the country
            ' comes from CodigoPais and the id type is IDType plus 1.
            If oAlvirioFactura.IDFactura.IDEmisorFactura.Item.[GetType] IsNot GetType(alvirioBizkaiaServiceOpIntracomunitarias.IDOtroType) Then
                nIdPais = SysTipos.GeoCountry.valEspana
                sIdEmFact = CType(oAlvirioFactura.IDFactura.IDEmisorFactura.Item, String)
                nIdType = 1
            Else
                With CType(oAlvirioFactura.IDFactura.IDEmisorFactura.Item, alvirioBizkaiaServiceOpIntracomunitarias.IDOtroType)
                    sIdEmFact = .ID
                    nIdPais = BizkaiaOpIntracomGetPaisIso(.CodigoPais)
                    nIdType = CByte(.IDType + 1)
                End With
            End If
            ' If the issue date cannot be parsed, TryParse sets iop_facdat to DateTime.MinValue.
            DateTime.TryParse(oAlvirioFactura.IDFactura.FechaExpedicionFacturaEmisor, oOpIntracom.iop_facdat)
            oOpIntracom.iop_ge1_em = nIdPais
            oOpIntracom.iop_eminum = oAlvirioFactura.IDFactura.NumSerieFacturaEmisor
            oOpIntracom.iop_eminif = sIdEmFact
            oOpIntracom.iop_std_em = nIdType

            ' The counterparty uses the same string-or-IDOtroType rule as the emitter. The same
            ' three locals are reused, so every branch must assign all of them before they are
            ' copied.
            oOpIntracom.iop_recnom = oAlvirioFactura.DatosDetOperIntracomunitarias.Contraparte.NombreRazon
            If oAlvirioFactura.DatosDetOperIntracomunitarias.Contraparte.Item.[GetType] IsNot GetType(alvirioBizkaiaServiceOpIntracomunitarias.IDOtroType) Then
                nIdPais = SysTipos.GeoCountry.valEspana
                sIdEmFact = CType(oAlvirioFactura.DatosDetOperIntracomunitarias.Contraparte.Item, String)
                nIdType = 1
            Else
                With CType(oAlvirioFactura.DatosDetOperIntracomunitarias.Contraparte.Item, alvirioBizkaiaServiceOpIntracomunitarias.IDOtroType)
                    sIdEmFact = .ID
                    nIdPais = BizkaiaOpIntracomGetPaisIso(.CodigoPais)
                    nIdType = CByte(.IDType + 1)
                End With
            End If
            oOpIntracom.iop_ge1_re = nIdPais
            oOpIntracom.iop_recnif = sIdEmFact
            oOpIntracom.iop_std_re = nIdType

            ' Both timestamps fall back to DateTime.MinValue when the text is missing or not
            ' parseable, because TryParse sets its output to that value on failure.
            DateTime.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion, oOpIntracom.aeatFechaPresentacion)
            DateTime.TryParse(oAlvirioFactura.EstadoFactura.TimestampUltimaModificacion, oOpIntracom.aeatFechaUltimaModificacion)
            oOpIntracom.aeatErrorCodigo = oAlvirioFactura.EstadoFactura.CodigoErrorRegistro
            oOpIntracom.aeatEstado = oAlvirioFactura.EstadoFactura.EstadoRegistro.ToString
            oOpIntracom.aeatErrorDescripcion = oAlvirioFactura.EstadoFactura.DescripcionErrorRegistro
            Return oOpIntracom
        End Function

#End Region

#End Region

#Region "Enviar Facturas emitidas"

#Region "Bizkaia"

        ''' <summary>
        ''' Sends aFras as one submission of type TipoEnvio and returns the request, response, CSV
        ''' and error text in a new DatosEnvio. It records the send through GeneraNuevoEnvio.
        ''' Per-line results are then applied to the matching entries of oParams.lstOpIntracom and
        ''' stored in the database.
        ''' </summary>
        Private Sub BizkaiaEnviarOpIntracomAltaModif(ByRef oParams As EnviarOpIntracomParams,
                                               ByRef oDatosEnvio As DatosEnvio,
                                               ByRef aFras As List(Of Facturas.OpIntracomunitaria),
                                               TipoEnvio As Byte)

            Dim oLrdoi As New alvirioBizkaiaServiceOpIntracomunitarias.SuministroLRDetOperacionIntracomunitaria
            oDatosEnvio = New DatosEnvio
            With oLrdoi
                .Cabecera = New alvirioBizkaiaServiceOpIntracomunitarias.CabeceraAlvirio()
                .Cabecera.IDVersionAlvirio = alvirioBizkaiaServiceOpIntracomunitarias.VersionAlvirioType.Item11
                ' TipoEnvio is cast straight to the enum with no offset, so the caller must pass
                ' the enum's own numeric value.
                .Cabecera.TipoComunicacion = CType(TipoEnvio, alvirioBizkaiaServiceOpIntracomunitarias.ClaveTipoComunicacionType)
                .Cabecera.Titular = New alvirioBizkaiaServiceOpIntracomunitarias.PersonaFisicaJuridicaESType() With {
                    .NIF = oParams.TitularNif,
                    .NombreRazon = oParams.TitularNombre
                }
                ' An upper bound of Count - 1 gives exactly one slot per record. An empty list
                ' produces a zero-length array.
                .RegistroLRDetOperacionIntracomunitaria = New alvirioBizkaiaServiceOpIntracomunitarias.LROperacionIntracomunitariaType(aFras.Count - 1) {}

                Dim i As Integer
                For Each oOpIntracom As Facturas.OpIntracomunitaria In aFras
                    .RegistroLRDetOperacionIntracomunitaria.SetValue(BizkaiaGetOpIntracom(oParams, oOpIntracom), i)
                    i += 1
                Next
            End With
            ' The request is serialized before the call, so DatosEnvio keeps it even when the call
            ' fails.
            oDatosEnvio.XmlRequest = Object2Xml(oLrdoi)

            'Procesar la llamada a la Aeat
            Dim oAlvirioService = New alvirioBizkaiaServiceOpIntracomunitarias.alvirioService With {.Timeout = P_alvirioTimeOut}
            'Ruta del certificado en el AlvirioService
            oAlvirioService.ClientCertificates.Add(oParams.cert)
            Dim oResponse As alvirioBizkaiaServiceOpIntracomunitarias.RespuestaLROComunitariasType
            Try
                'llamada al webservice
                oResponse = oAlvirioService.SuministroLRDetOperacionIntracomunitaria(oLrdoi)

                ' A missing CSV is stored as an empty string, so later code never sees Nothing
                ' there.
                oDatosEnvio.Csv = If(oResponse.CSV IsNot Nothing, oResponse.CSV, String.Empty)
                ' Only the per-line results are serialized, not the whole response object.
                oDatosEnvio.XmlResponse = Object2Xml(oResponse.RespuestaLinea)
                ' A successful call clears both error fields. Line results can later set
                ' errDescription again.
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty

            Catch ex As Exception
                ' Clearing the response prevents any per-record update. The exception text is
                ' still kept as the response XML, so the send record holds it.
                oResponse = Nothing
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString
            End Try
            ' The send is registered whether the call succeeded or failed. The per-record work
            ' below runs only with a positive id and a response.
            Dim nIdEnvio As Integer = GeneraNuevoEnvio(oParams.acy_id, 5, oDatosEnvio)
            ' Ahora ya podemos saber cual ha sido el resultado de la llamada
            If nIdEnvio > 0 AndAlso oResponse IsNot Nothing Then
                Dim sIdEmFact As String
                Dim emittDate As DateTime
                Dim sbSQL As New Text.StringBuilder
                Dim hayRecibidas As Boolean
                Dim timeStamp As DateTime
                ' The service's presentation timestamp is stamped on each matched record. The
                ' current local time is used when it is absent or unparsable.
                If oResponse.DatosPresentacion Is Nothing OrElse DateTime.TryParse(oResponse.DatosPresentacion.TimestampPresentacion, timeStamp) = False Then
                    timeStamp = DateTime.Now
                End If
                ' Each response line is matched back to local records by the parsed issue date and
                ' the emitter id only. Every match found is updated, so several local records can
                ' take the same result.
                For Each alvirioResppOpIntrac As alvirioBizkaiaServiceOpIntracomunitarias.RespuestaComunitariaType In oResponse.RespuestaLinea
                    Dim nIdPais As Short
                    Dim nIdType As Byte
                    ' emittDate is declared outside the loop and TryParse overwrites it on each
                    ' line. A line with an unparsable date matches against DateTime.MinValue.
                    DateTime.TryParse(alvirioResppOpIntrac.IDFactura.FechaExpedicionFacturaEmisor, emittDate)
                    If alvirioResppOpIntrac.IDFactura.IDEmisorFactura.Item.[GetType] IsNot GetType(alvirioBizkaiaServiceOpIntracomunitarias.IDOtroType) Then
                        nIdPais = SysTipos.GeoCountry.valEspana
                        sIdEmFact = CType(alvirioResppOpIntrac.IDFactura.IDEmisorFactura.Item, String)
                        nIdType = 1
                    Else
                        With CType(alvirioResppOpIntrac.IDFactura.IDEmisorFactura.Item, alvirioBizkaiaServiceOpIntracomunitarias.IDOtroType)
                            sIdEmFact = .ID
                            nIdPais = BizkaiaOpIntracomGetPaisIso(.CodigoPais)
                            nIdType = CByte(.IDType + 1)
                        End With
                    End If
                    ' Results are applied to oParams.lstOpIntracom, not to aFras, so that list
                    ' must hold the records that were sent.
                    For Each oOpIntracom As Facturas.OpIntracomunitaria In oParams.lstOpIntracom.FindAll(Function(f) f.aeatFechaExpedicion = emittDate AndAlso f.iop_eminif = sIdEmFact)
                        oOpIntracom.aeatErrorCodigo = alvirioResppOpIntrac.CodigoErrorRegistro
                        oOpIntracom.aeatErrorDescripcion = alvirioResppOpIntrac.DescripcionErrorRegistro
                        oOpIntracom.aeatEstado = alvirioResppOpIntrac.EstadoRegistro.ToString
                        oOpIntracom.aeatFechaPresentacion = timeStamp
                        ' The state's numeric value and the code plus description, joined by a
                        ' space, go into each record's statement. The statements are accumulated
                        ' so that they are written in one call after the loop.
                        sbSQL.Append(oOpIntracom.M_GetConsultaRegistroEnvio(nIdEnvio, CByte(alvirioResppOpIntrac.EstadoRegistro),
                                                                     alvirioResppOpIntrac.CodigoErrorRegistro & Space(1) &
                                                                     alvirioResppOpIntrac.DescripcionErrorRegistro))
                        ' A single line in state Incorrecto is enough to mark the whole send as
                        ' "Con errores".
                        If Not hayRecibidas AndAlso alvirioResppOpIntrac.EstadoRegistro = alvirioBizkaiaServiceOpIntracomunitarias.EstadoRegistroType.Incorrecto Then
                            hayRecibidas = True
                        End If
                    Next
                Next
                If hayRecibidas Then
                    oDatosEnvio.errDescription = "Con errores"
                End If
                If sbSQL.Length > 0 Then
                    ' The SQL batch is written once for the whole submission, and the write's
                    ' result does not change DatosEnvio.
                    If Not P_Data.M_DBSQLWrite(sbSQL.ToString, Nothing) Then
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Sends cancellations for aFras, with the same flow as BizkaiaEnviarOpIntracomAltaModif.
        ''' It builds the request, serializes it, calls the service and registers the send. It then
        ''' updates the matching entries of oParams.lstOpIntracom and writes their statements in one
        ''' batch.
        ''' </summary>
        Private Sub BizkaiaEnviarOpIntracomBaja(ByRef oParams As EnviarOpIntracomParams,
                                              ByRef oDatosEnvio As DatosEnvio,
                                              ByRef aFras As List(Of Facturas.OpIntracomunitaria))

            Dim oBjLrdoi As New alvirioBizkaiaServiceOpIntracomunitarias.BajaLRDetOperacionIntracomunitaria
            oDatosEnvio = New DatosEnvio
            With oBjLrdoi
                .Cabecera = New alvirioBizkaiaServiceOpIntracomunitarias.CabeceraAlvirioBaja()
                .Cabecera.IDVersionAlvirio = alvirioBizkaiaServiceOpIntracomunitarias.VersionAlvirioType.Item11
                .Cabecera.Titular = New alvirioBizkaiaServiceOpIntracomunitarias.PersonaFisicaJuridicaESType() With {
                    .NIF = oParams.TitularNif,
                    .NombreRazon = oParams.TitularNombre
                }
                ' As in the submission method, the array has one slot per record and is filled in
                ' list order through BizkaiaGetOpIntracomBaja.
                .RegistroLRBajaDetOperacionIntracomunitaria = New alvirioBizkaiaServiceOpIntracomunitarias.LRBajaOperacionIntracomunitariaType(aFras.Count - 1) {}

                Dim i As Integer
                For Each oOpIntracom As Facturas.OpIntracomunitaria In aFras
                    oBjLrdoi.RegistroLRBajaDetOperacionIntracomunitaria.SetValue(BizkaiaGetOpIntracomBaja(oParams, oOpIntracom), i)
                    i += 1
                Next
            End With
            oDatosEnvio.XmlRequest = Object2Xml(oBjLrdoi)

            'Procesar la llamada a la Aeat
            Dim oAlvirioService = New alvirioBizkaiaServiceOpIntracomunitarias.alvirioService With {.Timeout = P_alvirioTimeOut}
            'Ruta del certificado en el AlvirioService
            oAlvirioService.ClientCertificates.Add(oParams.cert)
            Dim oResponse As alvirioBizkaiaServiceOpIntracomunitarias.RespuestaLRBajaOComunitariasType
            Try
                'llamada al webservice
                oResponse = oAlvirioService.AnulacionLRDetOperacionIntracomunitaria(oBjLrdoi)

                ' CSV and error handling mirror the submission path. A failure keeps the exception
                ' text as the response XML and suppresses the per-record update.
                oDatosEnvio.Csv = If(oResponse.CSV IsNot Nothing, oResponse.CSV, String.Empty)
                oDatosEnvio.XmlResponse = Object2Xml(oResponse.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty

            Catch ex As Exception
                oResponse = Nothing
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString
            End Try
            Dim nIdEnvio As Integer = GeneraNuevoEnvio(oParams.acy_id, 5, oDatosEnvio)
            ' Ahora ya podemos saber cual ha sido el resultado de la llamada
            If nIdEnvio > 0 AndAlso oResponse IsNot Nothing Then
                Dim sIdEmFact As String
                Dim emittDate As DateTime
                Dim sbSQL As New Text.StringBuilder
                Dim hayRecibidas As Boolean
                Dim timeStamp As DateTime
                ' The same timestamp fallback applies: the current local time is used when the
                ' service gives no parseable presentation time.
                If oResponse.DatosPresentacion Is Nothing OrElse DateTime.TryParse(oResponse.DatosPresentacion.TimestampPresentacion, timeStamp) = False Then
                    timeStamp = DateTime.Now
                End If
                For Each alvirioResppOpIntrac As alvirioBizkaiaServiceOpIntracomunitarias.RespuestaComunitariaBajaType In oResponse.RespuestaLinea
                    Dim nIdPais As Short
                    DateTime.TryParse(alvirioResppOpIntrac.IDFactura.FechaExpedicionFacturaEmisor, emittDate)
                    ' Only the emitter id is needed here, because matching uses date and emitter
                    ' id. The country is still derived but not used in the match.
                    If alvirioResppOpIntrac.IDFactura.IDEmisorFactura.Item.[GetType] IsNot GetType(alvirioBizkaiaServiceOpIntracomunitarias.IDOtroType) Then
                        nIdPais = SysTipos.GeoCountry.valEspana
                        sIdEmFact = CType(alvirioResppOpIntrac.IDFactura.IDEmisorFactura.Item, String)
                    Else
                        With CType(alvirioResppOpIntrac.IDFactura.IDEmisorFactura.Item, alvirioBizkaiaServiceOpIntracomunitarias.IDOtroType)
                            sIdEmFact = .ID
                            nIdPais = BizkaiaOpIntracomGetPaisIso(.CodigoPais)
                        End With
                    End If
                    For Each oOpIntracom As Facturas.OpIntracomunitaria In oParams.lstOpIntracom.FindAll(Function(f) f.aeatFechaExpedicion = emittDate AndAlso f.iop_eminif = sIdEmFact)
                        oOpIntracom.aeatErrorCodigo = alvirioResppOpIntrac.CodigoErrorRegistro
                        oOpIntracom.aeatErrorDescripcion = alvirioResppOpIntrac.DescripcionErrorRegistro
                        oOpIntracom.aeatEstado = alvirioResppOpIntrac.EstadoRegistro.ToString
                        oOpIntracom.aeatFechaPresentacion = timeStamp
                        sbSQL.Append(oOpIntracom.M_GetConsultaRegistroEnvio(nIdEnvio, CByte(alvirioResppOpIntrac.EstadoRegistro),
                                                                     alvirioResppOpIntrac.CodigoErrorRegistro & Space(1) &
                                                                     alvirioResppOpIntrac.DescripcionErrorRegistro))
                        ' An Incorrecto line sets the flag that changes errDescription to "Con
                        ' errores" after the loop.
                        If Not hayRecibidas AndAlso alvirioResppOpIntrac.EstadoRegistro = alvirioBizkaiaServiceOpIntracomunitarias.EstadoRegistroType.Incorrecto Then
                            hayRecibidas = True
                        End If
                    Next
                Next
                If hayRecibidas Then
                    oDatosEnvio.errDescription = "Con errores"
                End If
                If sbSQL.Length > 0 Then
                    If Not P_Data.M_DBSQLWrite(sbSQL.ToString, Nothing) Then
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Builds the cancellation key for one record: settlement period, issue date, series number
        ''' and emitter identity.
        ''' </summary>
        Private Function BizkaiaGetOpIntracomBaja(ByRef oParams As EnviarOpIntracomParams,
                                                  ByRef oOpIntracom As Facturas.OpIntracomunitaria) As alvirioBizkaiaServiceOpIntracomunitarias.LRBajaOperacionIntracomunitariaType

            Dim oLroiBaja = New alvirioBizkaiaServiceOpIntracomunitarias.LRBajaOperacionIntracomunitariaType

            ' The year comes from the invoice's own date and the period is always Item0A, whatever
            ' the record's actual period is.
            oLroiBaja.PeriodoLiquidacion = New alvirioBizkaiaServiceOpIntracomunitarias.RegistroAlvirioPeriodoLiquidacion() With {
                    .Ejercicio = oOpIntracom.iop_facdat.Year.ToString,
                    .Periodo = alvirioBizkaiaServiceOpIntracomunitarias.TipoPeriodoType.Item0A
            }
            oLroiBaja.IDFactura = New alvirioBizkaiaServiceOpIntracomunitarias.IDFacturaComunitariaType()
            ' Dates are sent as dd-MM-yyyy, following alvirioDateFormat.
            oLroiBaja.IDFactura.FechaExpedicionFacturaEmisor = oOpIntracom.iop_facdat.ToString(alvirioDateFormat)
            oLroiBaja.IDFactura.NumSerieFacturaEmisor = oOpIntracom.iop_eminum
            oLroiBaja.IDFactura.IDEmisorFactura = New alvirioBizkaiaServiceOpIntracomunitarias.IDFacturaComunitariaTypeIDEmisorFactura()
            ' A Spanish emitter is sent as a bare NIF string, and any other country as an
            ' IDOtroType. This mirrors how responses are read in BizkaiaOpIntracom2OpIntracom.
            If oOpIntracom.iop_ge1_em = SysTipos.GeoCountry.valEspana Then
                oLroiBaja.IDFactura.IDEmisorFactura.Item = oOpIntracom.iop_eminif
            Else
                ' CodigoPaisSpecified must be True for the serializer to emit CodigoPais. IDType
                ' subtracts 1 to undo the one-based local id, so a stored iop_std_em of 2 is sent
                ' as enum value 1.
                oLroiBaja.IDFactura.IDEmisorFactura.Item = New alvirioBizkaiaServiceOpIntracomunitarias.IDOtroType() With {
                               .CodigoPaisSpecified = True,
                               .CodigoPais = BizkaiaOpIntracomGetPais(oOpIntracom.iop_ge1_em),
                               .IDType = CType(oOpIntracom.iop_std_em - 1,
                                             alvirioBizkaiaServiceOpIntracomunitarias.PersonaFisicaJuridicaIDTypeType),
                               .ID = oOpIntracom.iop_eminif
                           }
            End If
            Return oLroiBaja
        End Function

#End Region

#End Region

    End Class
End Class
End Namespace
