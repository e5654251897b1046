' Converts local intra-community operation records to and from the
' alvirioGipuzkoaServiceOpIntracomunitarias web service types, and sends registrations,
' modifications and cancellations through that service. The two send methods build a request with
' one record per entry in aFras, using GipuzkoaGetOpIntracom or GipuzkoaGetOpIntracomBaja. They
' serialize the request, call the service with the caller's client certificate, and record the
' send through GeneraNuevoEnvio whether or not the call succeeded. When a response arrives, each
' response line is matched back to oParams.lstOpIntracom by issuer NIF, invoice number and date,
' the matched objects receive the returned status, and the database updates for all of them are
' written in one batch. Local ids for operation type, declared key and document type are stored
' one above the service's enum values, and countries are mapped between local ids and service
' enums by code name through P_GeoCountry.
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports Microsoft.VisualBasic.CallType
Imports CyriNexClass.WS_vTest


Namespace Aeat


    Partial Public Class ETAeat
        Implements IDisposable

        Partial Private Class Comm

            ''' <summary>
            ''' Builds a new local OpIntracomunitaria from one record of a detail query response,
            ''' undoing the conversions that GipuzkoaGetOpIntracom applies, and tags it with acy_id.
            ''' </summary>
            Private Function GipuzkoaOpIntracom2OpIntracom(ByVal oAlvirioFactura As alvirioGipuzkoaServiceOpIntracomunitarias.RegistroRespuestaConsultaDetOperIntracomunitariasType, ByVal acy_id As Integer, ByVal nEjercicio As Short) As Facturas.OpIntracomunitaria

                Dim oFra As New Facturas.OpIntracomunitaria
                Dim sNumFactura As String
                Dim oNumFactura As alvirioGipuzkoaServiceOpIntracomunitarias.IDOtroType
                Dim nPaisNif As Short
                Dim nTipoNif As Byte

                oFra.iop_acy_id = acy_id
                oFra.iop_docs = oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.FacturasODocumentacion
                oFra.iop_addres = oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.DireccionOperador

                ' If PlazoOperacion is not a valid Short, TryParse leaves iop_plazo at 0 instead
                ' of throwing; GipuzkoaGetOpIntracom sends the value back with ToString.
                Short.TryParse(oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.PlazoOperacion, oFra.iop_plazo)
                ' The service enums start at 0, while the local ids are stored one higher, so a
                ' TipoOperacion of value 0 becomes iop_stz_id 1. GipuzkoaGetOpIntracom subtracts
                ' the 1 again, and ClaveDeclarado follows the same rule.
                oFra.iop_stz_id = oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.TipoOperacion + 1
                oFra.iop_stl_id = oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.ClaveDeclarado + 1
                oFra.iop_descri = oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.DescripcionBienes

                oFra.iop_eminom = oAlvirioFactura.IDFactura.IDEmisorFactura.NombreRazon
                ' Item holds either a plain NIF string, which is treated as a Spanish VAT NIF, or
                ' an IDOtroType carrying country, document type and ID. Item must not be Nothing,
                ' because GetType on it would throw.
                If Not oAlvirioFactura.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioGipuzkoaServiceOpIntracomunitarias.IDOtroType) Then
                    nPaisNif = SysTipos.GeoCountry.valEspana
                    sNumFactura = oAlvirioFactura.IDFactura.IDEmisorFactura.Item
                    nTipoNif = SysTipos.SysTipoDoc.valNIFIva
                Else
                    oNumFactura = oAlvirioFactura.IDFactura.IDEmisorFactura.Item
                    sNumFactura = oNumFactura.ID
                    ' The service country enum is turned into a local country id by its member
                    ' name, and IDType is shifted up by one, so IDType 0 gives nTipoNif 1.
                    nPaisNif = GipuzkoaOpIntracomGetPaisIso(oNumFactura.CodigoPais)
                    nTipoNif = oNumFactura.IDType + 1
                    oNumFactura = Nothing
                End If

                ' If the issue date fails to parse, iop_facdat is left at Date.MinValue.
                Date.TryParse(oAlvirioFactura.IDFactura.FechaExpedicionFacturaEmisor, oFra.iop_facdat)
                oFra.iop_ge1_em = nPaisNif
                oFra.iop_eminum = oAlvirioFactura.IDFactura.NumSerieFacturaEmisor
                oFra.iop_eminif = sNumFactura
                oFra.iop_std_em = nTipoNif

                ' The counterparty is decoded by the same string-or-IDOtroType rule as the issuer.
                ' It reuses the same locals, and both branches overwrite all three of them.
                oFra.iop_recnom = oAlvirioFactura.DatosDetOperIntracomunitarias.Contraparte.NombreRazon
                If Not oAlvirioFactura.DatosDetOperIntracomunitarias.Contraparte.Item.GetType Is GetType(alvirioGipuzkoaServiceOpIntracomunitarias.IDOtroType) Then
                    nPaisNif = SysTipos.GeoCountry.valEspana
                    sNumFactura = oAlvirioFactura.DatosDetOperIntracomunitarias.Contraparte.Item
                    nTipoNif = SysTipos.SysTipoDoc.valNIFIva
                Else
                    oNumFactura = oAlvirioFactura.DatosDetOperIntracomunitarias.Contraparte.Item
                    sNumFactura = oNumFactura.ID
                    nPaisNif = GipuzkoaOpIntracomGetPaisIso(oNumFactura.CodigoPais)
                    nTipoNif = oNumFactura.IDType + 1
                    oNumFactura = Nothing
                End If
                oFra.iop_ge1_re = nPaisNif
                oFra.iop_recnif = sNumFactura
                oFra.iop_std_re = nTipoNif

                ' Timestamps that fail to parse leave these fields at Date.MinValue, and the
                ' registration status is stored as its enum member name.
                Date.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion, oFra.aeatFechaPresentacion)
                Date.TryParse(oAlvirioFactura.EstadoFactura.TimestampUltimaModificacion, oFra.aeatFechaUltimaModificacion)
                oFra.aeatErrorCodigo = oAlvirioFactura.EstadoFactura.CodigoErrorRegistro
                oFra.aeatErrorDescripcion = oAlvirioFactura.EstadoFactura.DescripcionErrorRegistro
                oFra.aeatEstado = oAlvirioFactura.EstadoFactura.EstadoRegistro.ToString

                Return oFra

            End Function

            ''' <summary>
            ''' Sends registrations or modifications in one request, copying TipoEnvio unchanged
            ''' into the header's TipoComunicacion, so the caller chooses the communication type. It
            ''' then stores the per-invoice results both on the matching objects and in the
            ''' database.
            ''' </summary>
            Private Sub GipuzkoaEnviarOpIntracomAltaModif(ByRef oParams As EnviarOpIntracomParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.OpIntracomunitaria), ByVal TipoEnvio As Byte)

                'https://sede.egoera.gipuzkoa.net/ejie/cert/requestResourcesService.do?ARTEAM_KEY=AEAT-REG-EJP.195.00&KEY=83023

                Dim alvirioRequest As New alvirioGipuzkoaServiceOpIntracomunitarias.SuministroLRDetOperacionIntracomunitaria
                Dim nNumRegistro As Integer
                Dim oService As alvirioGipuzkoaServiceOpIntracomunitarias.alvirioService
                Dim oResponse As alvirioGipuzkoaServiceOpIntracomunitarias.RespuestaLROComunitariasType
                Dim nIdEnvio As Integer

                ' Replacing the ByRef argument with a new object keeps request, response and error
                ' data from an earlier send out of this send's record.
                oDatosEnvio = New DatosEnvio()

                With alvirioRequest
                    .Cabecera = New alvirioGipuzkoaServiceOpIntracomunitarias.CabeceraAlvirio
                    .Cabecera.IDVersionAlvirio = alvirioGipuzkoaServiceOpIntracomunitarias.VersionAlvirioType.Item11
                    .Cabecera.TipoComunicacion = TipoEnvio
                    .Cabecera.Titular = New alvirioGipuzkoaServiceOpIntracomunitarias.PersonaFisicaJuridicaESType With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}
                    ' Sizing to Count - 1 gives one slot per invoice, and an empty list gives a
                    ' zero-length array. The loop fills the slots in list order, using
                    ' nNumRegistro as the running index.
                    ReDim .RegistroLRDetOperacionIntracomunitaria(aFras.Count - 1)
                    For Each oFra As Facturas.OpIntracomunitaria In aFras
                        .RegistroLRDetOperacionIntracomunitaria(nNumRegistro) = GipuzkoaGetOpIntracom(oParams, oFra)
                        nNumRegistro += 1
                    Next
                End With

                ' The request XML is captured before the call, so it is stored even when the call
                ' throws.
                oDatosEnvio.XmlRequest = Object2Xml(alvirioRequest)

                oService = New alvirioGipuzkoaServiceOpIntracomunitarias.alvirioService
                ' The call uses the configured timeout and the certificate in oParams.cert as its
                ' client certificate.
                oService.Timeout = P_alvirioTimeOut
                oService.ClientCertificates.Add(oParams.cert)

                ' On success the error fields are cleared, CSV is stored (empty when absent), and
                ' only the RespuestaLinea part of the response is kept as XML.
                Try
                    oResponse = oService.SuministroLRDetOperacionIntracomunitaria(alvirioRequest)
                    If oResponse.CSV IsNot Nothing Then oDatosEnvio.Csv = oResponse.CSV Else oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = Object2Xml(oResponse.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    oResponse = Nothing
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString()
                End Try

                ' The send is registered in both outcomes. Per-record updates run only when the
                ' returned id is positive and a response exists.
                nIdEnvio = GeneraNuevoEnvio(oParams.acy_id, 5, oDatosEnvio)

                If nIdEnvio > 0 AndAlso oResponse IsNot Nothing Then

                    Dim sSQL As New StringBuilder
                    Dim dtFechaPresentacion As Date

                    ' The submission date falls back to the current time when the response has no
                    ' presentation data or its timestamp does not parse.
                    If oResponse.DatosPresentacion Is Nothing OrElse Not (Date.TryParse(oResponse.DatosPresentacion.TimestampPresentacion, dtFechaPresentacion)) Then
                        dtFechaPresentacion = Now()
                    End If

                    Dim bHayErrores As Boolean
                    Dim sComentario As String
                    Dim sNumFactura As String
                    Dim dtFechaFactura As Date

                    For Each oLinea As alvirioGipuzkoaServiceOpIntracomunitarias.RespuestaComunitariaType In oResponse.RespuestaLinea
                        Dim nPaisNif As Short
                        Dim nTipoNif As Byte

                        ' Each line's issuer is decoded the same way as in
                        ' GipuzkoaOpIntracom2OpIntracom so it can be compared with the locally
                        ' stored NIF. nTipoNif is computed here, but the match below does not use
                        ' it.
                        Date.TryParse(oLinea.IDFactura.FechaExpedicionFacturaEmisor, dtFechaFactura)
                        If Not oLinea.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioGipuzkoaServiceOpIntracomunitarias.IDOtroType) Then
                            nPaisNif = SysTipos.GeoCountry.valEspana
                            sNumFactura = oLinea.IDFactura.IDEmisorFactura.Item
                            nTipoNif = SysTipos.SysTipoDoc.valNIFIva
                        Else
                            Dim oNumFactura As alvirioGipuzkoaServiceOpIntracomunitarias.IDOtroType
                            oNumFactura = oLinea.IDFactura.IDEmisorFactura.Item
                            sNumFactura = oNumFactura.ID
                            nPaisNif = GipuzkoaOpIntracomGetPaisIso(oNumFactura.CodigoPais)
                            nTipoNif = oNumFactura.IDType + 1
                            oNumFactura = Nothing
                        End If

                        ' Matching runs against oParams.lstOpIntracom on issuer NIF, invoice
                        ' number and exact date equality, time of day included. Every matching
                        ' object is updated, so duplicate entries for number A-1 under one NIF and
                        ' date all get the same status, and a line that matches nothing changes
                        ' nothing.
                        For Each oFra As Facturas.OpIntracomunitaria In oParams.lstOpIntracom.FindAll(Function(oOp) oOp.iop_eminif = sNumFactura AndAlso oOp.iop_eminum = oLinea.IDFactura.NumSerieFacturaEmisor AndAlso oOp.iop_facdat = dtFechaFactura)
                            oFra.aeatErrorCodigo = oLinea.CodigoErrorRegistro
                            oFra.aeatErrorDescripcion = oLinea.DescripcionErrorRegistro
                            oFra.aeatEstado = oLinea.EstadoRegistro.ToString
                            oFra.aeatFechaPresentacion = dtFechaPresentacion
                            ' Each matched object adds its own SQL, built from the send id, the
                            ' line status, and the error code and description joined by one space.
                            sSQL.Append(oFra.M_GetConsultaRegistroEnvio(nIdEnvio, oLinea.EstadoRegistro, oLinea.CodigoErrorRegistro & Space(1) & oLinea.DescripcionErrorRegistro))
                            ' The flag is raised once any matched line is Incorrecto; lines
                            ' without a local match never raise it.
                            If Not bHayErrores AndAlso oLinea.EstadoRegistro = alvirioGipuzkoaServiceOpIntracomunitarias.EstadoRegistroType.Incorrecto Then
                                bHayErrores = True
                            End If
                        Next
                    Next
                    ' Only the description is set, so errCode keeps the empty value it received
                    ' after the successful call.
                    If bHayErrores Then
                        oDatosEnvio.errDescription = "Con errores"
                    End If

                    ' All statements go to the database in a single M_DBSQLWrite call, which is
                    ' skipped when no response line matched a local object.
                    If sSQL.Length > 0 Then
                        If Not P_Data.M_DBSQLWrite(sSQL.ToString, Nothing) Then
                        End If
                    End If
                End If

            End Sub

            ''' <summary>
            ''' Cancels operations following the same flow as the registration send, but through
            ''' AnulacionLRDetOperacionIntracomunitaria, with a header that has no communication
            ''' type and records from GipuzkoaGetOpIntracomBaja.
            ''' </summary>
            Private Sub GipuzkoaEnviarOpIntracomBaja(ByRef oParams As EnviarOpIntracomParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.OpIntracomunitaria))

                Dim alvirioRequest As New alvirioGipuzkoaServiceOpIntracomunitarias.BajaLRDetOperacionIntracomunitaria
                Dim nNumRegistro As Integer
                Dim oService As alvirioGipuzkoaServiceOpIntracomunitarias.alvirioService
                Dim oResponse As alvirioGipuzkoaServiceOpIntracomunitarias.RespuestaLRBajaOComunitariasType
                Dim nIdEnvio As Integer

                oDatosEnvio = New DatosEnvio()

                With alvirioRequest
                    .Cabecera = New alvirioGipuzkoaServiceOpIntracomunitarias.CabeceraAlvirioBaja
                    .Cabecera.IDVersionAlvirio = alvirioGipuzkoaServiceOpIntracomunitarias.VersionAlvirioType.Item11
                    .Cabecera.Titular = New alvirioGipuzkoaServiceOpIntracomunitarias.PersonaFisicaJuridicaESType With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}
                    ' One slot per invoice, filled in list order; an empty list gives a
                    ' zero-length array.
                    ReDim .RegistroLRBajaDetOperacionIntracomunitaria(aFras.Count - 1)
                    For Each oFra As Facturas.OpIntracomunitaria In aFras
                        alvirioRequest.RegistroLRBajaDetOperacionIntracomunitaria(nNumRegistro) = GipuzkoaGetOpIntracomBaja(oParams, oFra)
                        nNumRegistro += 1
                    Next
                End With

                oDatosEnvio.XmlRequest = Object2Xml(alvirioRequest)

                oService = New alvirioGipuzkoaServiceOpIntracomunitarias.alvirioService
                oService.Timeout = P_alvirioTimeOut
                oService.ClientCertificates.Add(oParams.cert)

                Try
                    ' The CSV, response XML and error fields are handled exactly as in the
                    ' registration send.
                    oResponse = oService.AnulacionLRDetOperacionIntracomunitaria(alvirioRequest)
                    If oResponse.CSV IsNot Nothing Then oDatosEnvio.Csv = oResponse.CSV Else oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = Object2Xml(oResponse.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    oResponse = Nothing
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString()
                End Try

                ' As with registrations, the send is recorded whether or not the call succeeded,
                ' and only a positive id plus a response leads to per-record updates.
                nIdEnvio = GeneraNuevoEnvio(oParams.acy_id, 5, oDatosEnvio)

                If nIdEnvio > 0 AndAlso oResponse IsNot Nothing Then

                    Dim sSQL As New StringBuilder
                    Dim dtFechaPresentacion As Date

                    If oResponse.DatosPresentacion Is Nothing OrElse Not (Date.TryParse(oResponse.DatosPresentacion.TimestampPresentacion, dtFechaPresentacion)) Then
                        dtFechaPresentacion = Now()
                    End If

                    Dim bHayErrores As Boolean
                    Dim sComentario As String
                    Dim sNumFactura As String
                    Dim dtFechaFactura As Date

                    ' Cancellation lines are decoded for country and NIF only, because the match
                    ' below needs just the NIF, number and date.
                    For Each oLinea As alvirioGipuzkoaServiceOpIntracomunitarias.RespuestaComunitariaBajaType In oResponse.RespuestaLinea
                        Dim nPaisNif As Short

                        Date.TryParse(oLinea.IDFactura.FechaExpedicionFacturaEmisor, dtFechaFactura)
                        If Not oLinea.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioGipuzkoaServiceOpIntracomunitarias.IDOtroType) Then
                            nPaisNif = SysTipos.GeoCountry.valEspana
                            sNumFactura = oLinea.IDFactura.IDEmisorFactura.Item
                        Else
                            Dim oNumFactura As alvirioGipuzkoaServiceOpIntracomunitarias.IDOtroType
                            oNumFactura = oLinea.IDFactura.IDEmisorFactura.Item
                            sNumFactura = oNumFactura.ID
                            nPaisNif = GipuzkoaOpIntracomGetPaisIso(oNumFactura.CodigoPais)
                            oNumFactura = Nothing
                        End If

                        ' The match uses the same three-field rule as for registrations, including
                        ' the exact date comparison, so duplicates are all updated and unmatched
                        ' lines are ignored.
                        For Each oFra As Facturas.OpIntracomunitaria In oParams.lstOpIntracom.FindAll(Function(oOp) oOp.iop_eminif = sNumFactura AndAlso oOp.iop_eminum = oLinea.IDFactura.NumSerieFacturaEmisor AndAlso oOp.iop_facdat = dtFechaFactura)
                            oFra.aeatErrorCodigo = oLinea.CodigoErrorRegistro
                            oFra.aeatErrorDescripcion = oLinea.DescripcionErrorRegistro
                            oFra.aeatEstado = oLinea.EstadoRegistro.ToString
                            oFra.aeatFechaPresentacion = dtFechaPresentacion
                            sSQL.Append(oFra.M_GetConsultaRegistroEnvio(nIdEnvio, oLinea.EstadoRegistro, oLinea.CodigoErrorRegistro & Space(1) & oLinea.DescripcionErrorRegistro))
                            If Not bHayErrores AndAlso oLinea.EstadoRegistro = alvirioGipuzkoaServiceOpIntracomunitarias.EstadoRegistroType.Incorrecto Then
                                bHayErrores = True
                            End If
                        Next
                    Next
                    If bHayErrores Then
                        oDatosEnvio.errDescription = "Con errores"
                    End If

                    If sSQL.Length > 0 Then
                        If Not P_Data.M_DBSQLWrite(sSQL.ToString, Nothing) Then
                        End If
                    End If
                End If

            End Sub

            ''' <summary>
            ''' Builds a cancellation record that identifies an invoice only by period, issue date,
            ''' number and issuer ID; no names, counterparty or operation details are sent.
            ''' </summary>
            Private Function GipuzkoaGetOpIntracomBaja(ByRef oParams As EnviarOpIntracomParams, ByRef oOpIntracom As Facturas.OpIntracomunitaria) As alvirioGipuzkoaServiceOpIntracomunitarias.LRBajaOperacionIntracomunitariaType

                Dim oRegistro As New alvirioGipuzkoaServiceOpIntracomunitarias.LRBajaOperacionIntracomunitariaType

                ' Cancellations use the invoice year and month, as the registration does.
                oRegistro.PeriodoLiquidacion = New alvirioGipuzkoaServiceOpIntracomunitarias.RegistroAlvirioPeriodoLiquidacion With {
                  .Ejercicio = oOpIntracom.iop_facdat.Year.ToString,
                  .Periodo = oOpIntracom.iop_facdat.Month - 1
                            }


                ' The issue date is written with alvirioDateFormat, and response lines are later
                ' parsed back with Date.TryParse to be compared with iop_facdat.
                oRegistro.IDFactura = New alvirioGipuzkoaServiceOpIntracomunitarias.IDFacturaComunitariaType With {
                .FechaExpedicionFacturaEmisor = oOpIntracom.iop_facdat.ToString(alvirioDateFormat),
                .NumSerieFacturaEmisor = oOpIntracom.iop_eminum}


                oRegistro.IDFactura.IDEmisorFactura = New alvirioGipuzkoaServiceOpIntracomunitarias.IDFacturaComunitariaTypeIDEmisorFactura
                ' A Spanish issuer sends its NIF as a plain string. Any other country sends an
                ' IDOtroType with CodigoPaisSpecified set, so the country is serialized, and with
                ' iop_std_em lowered by one, so local 2 becomes IDType 1.
                If oOpIntracom.iop_ge1_em = SysTipos.GeoCountry.valEspana Then
                    oRegistro.IDFactura.IDEmisorFactura.Item = oOpIntracom.iop_eminif
                Else
                    oRegistro.IDFactura.IDEmisorFactura.Item = New alvirioGipuzkoaServiceOpIntracomunitarias.IDOtroType With {
                        .CodigoPaisSpecified = True,
                        .CodigoPais = GipuzkoaOpIntracomGetPais(oOpIntracom.iop_ge1_em),
                        .IDType = oOpIntracom.iop_std_em - 1,
                        .ID = oOpIntracom.iop_eminif
                    }
                End If

                Return oRegistro

            End Function

            ''' <summary>
            ''' Builds one registration record for the registration send, reversing the shifts that
            ''' GipuzkoaOpIntracom2OpIntracom applies when reading query results.
            ''' </summary>
            Private Function GipuzkoaGetOpIntracom(ByRef oParams As EnviarOpIntracomParams, ByRef oOpIntracom As Facturas.OpIntracomunitaria) As alvirioGipuzkoaServiceOpIntracomunitarias.LROperacionIntracomunitariaType

                Dim oRegistro As New alvirioGipuzkoaServiceOpIntracomunitarias.LROperacionIntracomunitariaType

                ' The period is the invoice month minus one, so an invoice issued in March gives
                ' Periodo 2. The year is sent as text.
                oRegistro.PeriodoLiquidacion = New alvirioGipuzkoaServiceOpIntracomunitarias.RegistroAlvirioPeriodoLiquidacion With {
                  .Ejercicio = oOpIntracom.iop_facdat.Year.ToString,
                  .Periodo = oOpIntracom.iop_facdat.Month - 1
                            }

                oRegistro.IDFactura = New alvirioGipuzkoaServiceOpIntracomunitarias.IDFacturaComunitariaType With {
                  .FechaExpedicionFacturaEmisor = oOpIntracom.iop_facdat.ToString(alvirioDateFormat),
                  .NumSerieFacturaEmisor = oOpIntracom.iop_eminum}


                oRegistro.IDFactura.IDEmisorFactura = New alvirioGipuzkoaServiceOpIntracomunitarias.IDFacturaComunitariaTypeIDEmisorFactura
                oRegistro.IDFactura.IDEmisorFactura.NombreRazon = oOpIntracom.iop_eminom
                ' The issuer is encoded as in the cancellation record, with the issuer name also
                ' included.
                If oOpIntracom.iop_ge1_em = SysTipos.GeoCountry.valEspana Then
                    oRegistro.IDFactura.IDEmisorFactura.Item = oOpIntracom.iop_eminif
                Else
                    oRegistro.IDFactura.IDEmisorFactura.Item = New alvirioGipuzkoaServiceOpIntracomunitarias.IDOtroType With {
                        .CodigoPaisSpecified = True,
                        .CodigoPais = GipuzkoaOpIntracomGetPais(oOpIntracom.iop_ge1_em),
                        .IDType = oOpIntracom.iop_std_em - 1,
                        .ID = oOpIntracom.iop_eminif
                    }
                End If


                oRegistro.Contraparte = New alvirioGipuzkoaServiceOpIntracomunitarias.PersonaFisicaJuridicaType With {
                  .NombreRazon = oOpIntracom.iop_recnom
                          }
                ' A representative NIF is sent only when one is set; both Nothing and an empty
                ' string leave it out.
                If Not String.IsNullOrEmpty(oOpIntracom.iop_clirep) Then
                    oRegistro.Contraparte.NIFRepresentante = oOpIntracom.iop_clirep
                End If
                ' The counterparty follows the issuer's rule, using iop_ge1_re for the country and
                ' iop_std_re minus one for the document type.
                If oOpIntracom.iop_ge1_re = SysTipos.GeoCountry.valEspana Then
                    oRegistro.Contraparte.Item = oOpIntracom.iop_recnif
                Else
                    oRegistro.Contraparte.Item = New alvirioGipuzkoaServiceOpIntracomunitarias.IDOtroType With {
                        .CodigoPaisSpecified = True,
                        .CodigoPais = GipuzkoaOpIntracomGetPais(oOpIntracom.iop_ge1_re),
                        .IDType = oOpIntracom.iop_std_re - 1,
                        .ID = oOpIntracom.iop_recnif
                    }
                End If

                ' The declared key and operation type are lowered by one to return to the
                ' service's enum values. The member state comes from iop_ge1_id, and the term is
                ' sent as text.
                oRegistro.OperacionIntracomunitaria = New alvirioGipuzkoaServiceOpIntracomunitarias.OperacionIntracomunitariaType With {
                  .ClaveDeclarado = oOpIntracom.iop_stl_id - 1,
                  .TipoOperacion = oOpIntracom.iop_stz_id - 1,
                  .DescripcionBienes = oOpIntracom.iop_descri,
                  .DireccionOperador = oOpIntracom.iop_addres,
                  .EstadoMiembro = GipuzkoaOpIntracomGetPaisMiembro(oOpIntracom.iop_ge1_id),
                  .FacturasODocumentacion = oOpIntracom.iop_docs,
                  .PlazoOperacion = oOpIntracom.iop_plazo.ToString()
              }

                Return oRegistro

            End Function


            ''' <summary>
            ''' Finds the local country id by the service enum member's name through
            ''' P_GeoCountry.M_GetValue. Enum.GetName returns Nothing for a value the enum does not
            ''' define.
            ''' </summary>
            Private Function GipuzkoaOpIntracomGetPaisIso(ByVal alvirioPais As alvirioGipuzkoaServiceOpIntracomunitarias.CountryType2) As Short
                Return Me.P_GeoCountry.M_GetValue([Enum].GetName(GetType(alvirioGipuzkoaServiceOpIntracomunitarias.CountryType2), alvirioPais))
            End Function

            ''' <summary>
            ''' Maps a local country id to its code via M_GetCode, then parses that code as a
            ''' CountryType2 name. Enum.Parse throws ArgumentException when the code is not a
            ''' member, so every country sent must exist in that enum.
            ''' </summary>
            Private Function GipuzkoaOpIntracomGetPais(ByVal ge1_id As Short) As alvirioGipuzkoaServiceOpIntracomunitarias.CountryType2
                Return CType([Enum].Parse(GetType(alvirioGipuzkoaServiceOpIntracomunitarias.CountryType2), Me.P_GeoCountry.M_GetCode(ge1_id)), alvirioGipuzkoaServiceOpIntracomunitarias.CountryType2)
            End Function

            ''' <summary>
            ''' Works like GipuzkoaOpIntracomGetPais but parses into CountryMiembroType, so
            ''' iop_ge1_id must map to a code in that enum, or building the registration record
            ''' throws.
            ''' </summary>
            Private Function GipuzkoaOpIntracomGetPaisMiembro(ByVal ge1_id As Short) As alvirioGipuzkoaServiceOpIntracomunitarias.CountryMiembroType
                Return CType([Enum].Parse(GetType(alvirioGipuzkoaServiceOpIntracomunitarias.CountryMiembroType), Me.P_GeoCountry.M_GetCode(ge1_id)), alvirioGipuzkoaServiceOpIntracomunitarias.CountryMiembroType)
            End Function


        End Class

    End Class

End Namespace
