' Builds and sends Bizkaia received-invoice registers to a SOAP web service, either to register or
' modify invoices or to cancel them, and then stores the outcome. Each send method maps every
' invoice into one request array through BizkaiaGetFacturaRecibida or
' BizkaiaGetFacturaRecibidaBaja. It serializes the request into a DatosEnvio record, calls the
' proxy with the caller's client certificate, and keeps either the response or the exception text.
' GeneraNuevoEnvio then records the send. Only when that returns a positive number and the call
' succeeded are the response lines matched back to oParams.lstFacturas, which updates those
' invoices in memory and writes one SQL batch through P_Data.
Imports System.Security.Cryptography.X509Certificates
Imports BrisaNex
Imports System.Data.SqlClient
Imports System.Text
Imports System.Xml
Imports LumenWorks.Framework.IO

Namespace Aeat

    Partial Public Class ETAeat
        Implements IDisposable

        Partial Private Class Comm

#Region "Alvirio Bizkaia"

            ''' <summary>
            ''' Registers or modifies the given invoices in one request, and TipoEnvio goes
            ''' unchanged into the header's communication type. oDatosEnvio is replaced by a fresh
            ''' object, so the caller gets the request XML, CSV, response XML and error fields back
            ''' through this ByRef parameter.
            ''' </summary>
            Private Sub BizkaiaEnviarFacturasRecibidasAltaModif(ByRef oParams As EnviarFacturasRecibidasParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.Recibida), ByVal TipoEnvio As Byte)
                Dim oComm As New alvirioBizkaiaServiceFactRecibidas.SuministroLRFacturasRecibidas()
                oDatosEnvio = New DatosEnvio()

                RaiseEvent E_Message("Preparando envio facturas recibidas...", EventLogEntryType.Information)
                With oComm
                    .Cabecera = New alvirioBizkaiaServiceFactRecibidas.CabeceraAlvirio()
                    .Cabecera.IDVersionAlvirio = alvirioBizkaiaServiceFactRecibidas.VersionAlvirioType.Item11
                    .Cabecera.TipoComunicacion = TipoEnvio
                    .Cabecera.Titular = New alvirioBizkaiaServiceFactRecibidas.PersonaFisicaJuridicaESType() With {.NombreRazon = oParams.TitularNombre, .NIF = oParams.TitularNif}
                    ' ReDim to Count - 1 gives exactly one slot per invoice, and an empty list
                    ' gives a zero-length array. x keeps the slot position in step with the For
                    ' Each order.
                    ReDim .RegistroLRFacturasRecibidas(aFras.Count - 1)
                    Dim x As Integer
                    For Each oFra In aFras
                        ' BizkaiaGetFacturaRecibida can overwrite fields on the invoice it
                        ' receives, so entries in aFras may differ after this loop.
                        .RegistroLRFacturasRecibidas.SetValue(BizkaiaGetFacturaRecibida(oParams, oFra), x)
                        x += 1
                    Next

                End With

                RaiseEvent E_Message("Preparando Xml facturas recibidas...", EventLogEntryType.Information)
                ' The request is serialized before sending, so the stored record holds it even
                ' when the call throws.
                oDatosEnvio.XmlRequest = Object2Xml(oComm)

                Dim oResp As alvirioBizkaiaServiceFactRecibidas.RespuestaLRFRecibidasType = Nothing
                RaiseEvent E_Message("Enviando facturas recibidas... ", EventLogEntryType.Information)
                ' The certificate from oParams authenticates the call, and P_alvirioTimeOut bounds
                ' how long the call may block.
                Dim oProxy As New alvirioBizkaiaServiceFactRecibidas.alvirioService() With {.Timeout = P_alvirioTimeOut}
                oProxy.ClientCertificates.Add(oParams.cert)
                Try
                    ' A successful call leaves the error fields empty and stores the serialized
                    ' response lines. A missing CSV becomes an empty string rather than Nothing.
                    oResp = oProxy.SuministroLRFacturasRecibidas(oComm)
                    If oResp.CSV IsNot Nothing Then
                        oDatosEnvio.Csv = oResp.CSV
                    Else
                        oDatosEnvio.Csv = String.Empty
                    End If
                    oDatosEnvio.XmlResponse = Object2Xml(oResp.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    ' Clearing oResp here is what skips the per-invoice update further down. The
                    ' error code and description are parsed out of the exception message, and the
                    ' full exception text is kept as the response XML.
                    oResp = Nothing
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString
                End Try

                RaiseEvent E_Message("Guardando respuesta de facturas recibidas... ", EventLogEntryType.Information)
                ' The send record is created whether the call succeeded or failed. Only a positive
                ' send number lets the response lines be written against it.
                Dim nEnvio As Integer = GeneraNuevoEnvio(oParams.acy_id, 2, oDatosEnvio)
                If nEnvio > 0 Then
                    If oResp IsNot Nothing Then
                        Dim lConErrores As Boolean
                        Dim dFechaPresentacion As Date
                        With New StringBuilder
                            If oResp.DatosPresentacion IsNot Nothing Then
                                ' One presentation timestamp is shared by every matched invoice.
                                ' When the response has no presentation data, or its timestamp
                                ' does not parse, the local current time is used.
                                If Not Date.TryParse(oResp.DatosPresentacion.TimestampPresentacion, dFechaPresentacion) Then
                                    dFechaPresentacion = Date.Now
                                End If
                            Else
                                dFechaPresentacion = Date.Now
                            End If
                            For Each oRespLinea In oResp.RespuestaLinea
                                Dim dFechaExpedicion As Date
                                Dim sId As String
                                Dim nPais As Short
                                ' If the issue date does not parse, TryParse leaves Date.MinValue.
                                ' The date filter below can then match only an invoice whose
                                ' ifr_facdex carries that same minimum date.
                                Date.TryParse(oRespLinea.IDFactura.FechaExpedicionFacturaEmisor, dFechaExpedicion)
                                ' A foreign issuer comes back as an IDOtroType with its own ID and
                                ' country code, and that code is mapped back to the local country
                                ' value. Any other item is read as a Spanish NIF string, mirroring
                                ' how BizkaiaGetFacturaRecibida filled IDEmisorFactura.
                                If oRespLinea.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioBizkaiaServiceFactRecibidas.IDOtroType) Then
                                    With CType(oRespLinea.IDFactura.IDEmisorFactura.Item, alvirioBizkaiaServiceFactRecibidas.IDOtroType)
                                        sId = .ID
                                        nPais = BizkaiaGetPaisIsoRecibidas(.CodigoPais)
                                    End With
                                Else
                                    nPais = SysTipos.GeoCountry.valEspana 'Españita.
                                    sId = CType(oRespLinea.IDFactura.IDEmisorFactura.Item, String)
                                End If
                                ' Only invoices whose ifr_facdex equals the returned issue date
                                ' are matched. Other invoices get
                                ' no status row and keep their earlier error fields. Find returns
                                ' the first match only.
                                Dim oFact As Facturas.Recibida = oParams.lstFacturas.Find(Function(x) x.ifr_facdex.Date = dFechaExpedicion.Date AndAlso
                                                                                                      x.ifr_ge1_em = nPais AndAlso
                                                                                                      x.ifr_eminif = sId AndAlso
                                                                                                      x.ifr_eminum = oRespLinea.IDFactura.NumSerieFacturaEmisor)
                                If oFact IsNot Nothing Then
                                    ' The per-line status from the service is copied onto the
                                    ' in-memory invoice, so the caller can read it after the send;
                                    ' EstadoRegistro is kept as its enum name.
                                    oFact.aeatErrorCodigo = oRespLinea.CodigoErrorRegistro
                                    oFact.aeatErrorDescripcion = oRespLinea.DescripcionErrorRegistro
                                    oFact.aeatEstado = oRespLinea.EstadoRegistro.ToString
                                    oFact.aeatFechaPresentacion = dFechaPresentacion
                                    ' Each matched line adds one statement tied to nEnvio. The
                                    ' error text joins code and description with one space: code C
                                    ' with description D is stored as "C D", and a line with both
                                    ' empty is stored as a single space.
                                    .Append(oFact.M_GetConsultaRegistroEnvio(nEnvio, oRespLinea.EstadoRegistro, oRespLinea.CodigoErrorRegistro & Space(1) & oRespLinea.DescripcionErrorRegistro))
                                    ' One Incorrecto line is enough to mark the whole send; lines
                                    ' that matched no invoice never count.
                                    If Not lConErrores AndAlso oRespLinea.EstadoRegistro = alvirioBizkaiaServiceFactRecibidas.EstadoRegistroType.Incorrecto Then lConErrores = True
                                End If
                            Next
                            ' This runs after GeneraNuevoEnvio has already received oDatosEnvio,
                            ' so the flag reaches the caller through the ByRef parameter.
                            If lConErrores Then oDatosEnvio.errDescription = "Con errores"

                            RaiseEvent E_Message("Escribiendo respuesta facturas recibidas... ", EventLogEntryType.Information)
                            ' All statements go to the database in one batch, and nothing is
                            ' written when no line matched an invoice.
                            If .Length > 0 Then
                                If Not P_Data.M_DBSQLWrite(.ToString) Then
                                    'Error al grabar el resultado!
                                End If
                            End If
                        End With
                    End If
                End If
            End Sub

            ''' <summary>
            ''' Cancels the given invoices using the same flow as the register path, with three
            ''' differences. The header has no communication type, no progress messages are raised,
            ''' and the proxy's cancellation operation is called. The send is likewise recorded with
            ''' type 2.
            ''' </summary>
            Private Sub BizkaiaEnviarFacturasRecibidasBaja(ByRef oParams As EnviarFacturasRecibidasParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.Recibida))
                'Establecemos un documento a enviar y un servicio a ejecutar sobre dicho documento
                Dim oComm As New alvirioBizkaiaServiceFactRecibidas.BajaLRFacturasRecibidas()
                oDatosEnvio = New DatosEnvio()

                With oComm
                    .Cabecera = New alvirioBizkaiaServiceFactRecibidas.CabeceraAlvirioBaja()
                    .Cabecera.IDVersionAlvirio = alvirioBizkaiaServiceFactRecibidas.VersionAlvirioType.Item11
                    .Cabecera.Titular = New alvirioBizkaiaServiceFactRecibidas.PersonaFisicaJuridicaESType() With {.NombreRazon = oParams.TitularNombre, .NIF = oParams.TitularNif}

                    ReDim .RegistroLRBajaRecibidas(aFras.Count - 1)
                    Dim x As Integer
                    For Each oFra In aFras
                        .RegistroLRBajaRecibidas.SetValue(BizkaiaGetFacturaRecibidaBaja(oParams, oFra), x)
                        x += 1
                    Next
                End With

                ' Serialized before the call, so the request is kept even when sending fails.
                oDatosEnvio.XmlRequest = Object2Xml(oComm)

                Dim oResp As alvirioBizkaiaServiceFactRecibidas.RespuestaLRBajaFRecibidasType = Nothing
                Dim oProxy As New alvirioBizkaiaServiceFactRecibidas.alvirioService() With {.Timeout = P_alvirioTimeOut}
                oProxy.ClientCertificates.Add(oParams.cert)
                Try
                    ' Success and failure fill oDatosEnvio as in the register path. Success gives
                    ' the CSV or an empty string, the serialized lines and empty errors. Failure
                    ' gives the parsed error fields plus the exception text.
                    oResp = oProxy.AnulacionLRFacturasRecibidas(oComm)
                    If oResp.CSV IsNot Nothing Then
                        oDatosEnvio.Csv = oResp.CSV
                    Else
                        oDatosEnvio.Csv = String.Empty
                    End If
                    oDatosEnvio.XmlResponse = Object2Xml(oResp.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    oResp = Nothing
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString
                End Try

                ' As with registrations, the record is created even after a failed call. The lines
                ' are processed only when a response exists and nEnvio is positive.
                Dim nEnvio As Integer = GeneraNuevoEnvio(oParams.acy_id, 2, oDatosEnvio)
                If nEnvio > 0 Then
                    If oResp IsNot Nothing Then
                        Dim lConErrores As Boolean
                        Dim dFechaPresentacion As Date
                        With New StringBuilder
                            If oResp.DatosPresentacion IsNot Nothing Then
                                ' Falls back to the current time when presentation data is absent
                                ' or its timestamp does not parse.
                                If Not Date.TryParse(oResp.DatosPresentacion.TimestampPresentacion, dFechaPresentacion) Then
                                    dFechaPresentacion = Date.Now
                                End If
                            Else
                                dFechaPresentacion = Date.Now
                            End If
                            For Each oRespLinea In oResp.RespuestaLinea
                                Dim dFechaExpedicion As Date
                                Dim sId As String
                                Dim nPais As Short
                                Date.TryParse(oRespLinea.IDFactura.FechaExpedicionFacturaEmisor, dFechaExpedicion)
                                ' Foreign issuers return as IDOtroType with ID and country code;
                                ' anything else is read as a Spanish NIF.
                                If oRespLinea.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioBizkaiaServiceFactRecibidas.IDOtroType) Then
                                    With CType(oRespLinea.IDFactura.IDEmisorFactura.Item, alvirioBizkaiaServiceFactRecibidas.IDOtroType)
                                        sId = .ID
                                        nPais = BizkaiaGetPaisIsoRecibidas(.CodigoPais)
                                    End With
                                Else
                                    nPais = SysTipos.GeoCountry.valEspana 'Españita.
                                    sId = CType(oRespLinea.IDFactura.IDEmisorFactura.Item, String)
                                End If
                                ' Unlike the register path, this match ignores the issue date.
                                ' When two invoices share issuer, country and number, the first
                                ' one in lstFacturas receives the status and the other none.
                                Dim oFact As Facturas.Recibida = oParams.lstFacturas.Find(Function(x) x.ifr_ge1_em = nPais AndAlso
                                                                                                      x.ifr_eminif = sId AndAlso
                                                                                                      x.ifr_eminum = oRespLinea.IDFactura.NumSerieFacturaEmisor)
                                If oFact IsNot Nothing Then
                                    oFact.aeatErrorCodigo = oRespLinea.CodigoErrorRegistro
                                    oFact.aeatErrorDescripcion = oRespLinea.DescripcionErrorRegistro
                                    oFact.aeatEstado = oRespLinea.EstadoRegistro.ToString
                                    oFact.aeatFechaPresentacion = dFechaPresentacion
                                    ' Appends one statement per matched line, joining the error
                                    ' code and description with a space.
                                    .Append(oFact.M_GetConsultaRegistroEnvio(nEnvio, oRespLinea.EstadoRegistro, oRespLinea.CodigoErrorRegistro & Space(1) & oRespLinea.DescripcionErrorRegistro))
                                    If Not lConErrores AndAlso oRespLinea.EstadoRegistro = alvirioBizkaiaServiceFactRecibidas.EstadoRegistroType.Incorrecto Then lConErrores = True
                                End If
                            Next
                            ' Any matched Incorrecto line marks the whole cancellation send.
                            If lConErrores Then oDatosEnvio.errDescription = "Con errores"

                            ' Writes the batch only when at least one response line matched an
                            ' invoice.
                            If .Length > 0 Then
                                If Not P_Data.M_DBSQLWrite(.ToString) Then
                                    'Error al grabar el resultado!
                                End If
                            End If
                        End With
                    End If
                End If
            End Sub

            ''' <summary>
            ''' Maps one stored invoice onto the service's register record. The stored type and key
            ''' codes are one-based while the service enumerations start at zero, hence the repeated
            ''' - 1: for example, ifr_stc_id 1 becomes TipoFactura value 0.
            ''' </summary>
            Private Function BizkaiaGetFacturaRecibida(ByRef oParams As EnviarFacturasRecibidasParams, ByRef oFacturaRecibida As Facturas.Recibida) As alvirioBizkaiaServiceFactRecibidas.LRFacturasRecibidasType
                RaiseEvent E_Message("Preparando envio factura recibida " & oFacturaRecibida.ifr_eminum, EventLogEntryType.Information)

                Dim oPers As alvirioBizkaiaServiceFactRecibidas.PersonaFisicaJuridicaType

                Dim oFra As New alvirioBizkaiaServiceFactRecibidas.LRFacturasRecibidasType
                ' The settlement period comes from the invoice's year and period, or from the
                ' annual value when oParams.DeclaracionAnual is set.
                oFra.PeriodoLiquidacion = BizkaiaGetFacturaRecibidaPeriodoLiquidacion(oFacturaRecibida.ifr_ejerci, oFacturaRecibida.ifr_period, oParams.DeclaracionAnual)
                ' When ifr_stp_1 is 14, the invoice object itself is overwritten before mapping:
                ' its concept, deductible quota and registration date are replaced. Because the
                ' same object is read further down, those values go into the request and stay on
                ' the caller's invoice.
                If oFacturaRecibida.ifr_stp_1 = 14 Then
                    oFacturaRecibida.ifr_faccon = strPrimerSemestreConcepto
                    oFacturaRecibida.ifr_faccuo = 0
                    oFacturaRecibida.ifr_facdat = Date.Today
                End If
                oFra.IDFactura = New alvirioBizkaiaServiceFactRecibidas.IDFacturaRecibidaType() With {
                    .FechaExpedicionFacturaEmisor = oFacturaRecibida.ifr_facdex.ToString(alvirioDateFormat),
                    .NumSerieFacturaEmisor = oFacturaRecibida.ifr_eminum
                }
                oFra.IDFactura.IDEmisorFactura = New alvirioBizkaiaServiceFactRecibidas.IDFacturaRecibidaTypeIDEmisorFactura
                ' Spanish issuers are identified by their plain NIF. Any other country needs an
                ' IDOtroType with the country code, an ID type equal to ifr_std_em less one, and
                ' the ID. The same choice is repeated for Contraparte below.
                If oFacturaRecibida.ifr_ge1_em = SysTipos.GeoCountry.valEspana Then
                    oFra.IDFactura.IDEmisorFactura.Item = oFacturaRecibida.ifr_eminif
                Else
                    With oFra.IDFactura.IDEmisorFactura
                        Dim oOtro As New alvirioBizkaiaServiceFactRecibidas.IDOtroType
                        With oOtro
                            ' The Specified flag must be set, or the XML serializer leaves the
                            ' value-type country code out of the request.
                            .CodigoPaisSpecified = True
                            .CodigoPais = BizkaiaRecibidasGetPais(oFacturaRecibida.ifr_ge1_em)
                            .IDType = oFacturaRecibida.ifr_std_em - 1
                            .ID = oFacturaRecibida.ifr_eminif
                        End With
                        .Item = oOtro
                    End With
                End If
                oFra.FacturaRecibida = New alvirioBizkaiaServiceFactRecibidas.FacturaRecibidaType() With {
                    .ImporteTotal = alvirioImporte2String(oFacturaRecibida.ifr_factot, False)
                }
                oFra.FacturaRecibida.TipoFactura = oFacturaRecibida.ifr_stc_id - 1
                oFra.FacturaRecibida.ClaveRegimenEspecialOTrascendencia = oFacturaRecibida.ifr_stp_1 - 1
                ' A zero in ifr_stp_2 or ifr_stp_3 means no additional key, so its Specified flag
                ' stays false and the element is omitted.
                If oFacturaRecibida.ifr_stp_2 > 0 Then
                    oFra.FacturaRecibida.ClaveRegimenEspecialOTrascendenciaAdicional1Specified = True
                    oFra.FacturaRecibida.ClaveRegimenEspecialOTrascendenciaAdicional1 = oFacturaRecibida.ifr_stp_2 - 1
                End If
                If oFacturaRecibida.ifr_stp_3 > 0 Then
                    oFra.FacturaRecibida.ClaveRegimenEspecialOTrascendenciaAdicional2Specified = True
                    oFra.FacturaRecibida.ClaveRegimenEspecialOTrascendenciaAdicional2 = oFacturaRecibida.ifr_stp_3 - 1
                End If
                ' NumSerieFacturaEmisorResumenFin is filled from ifr_numend only when ifr_stc_id
                ' is 9.
                If oFacturaRecibida.ifr_stc_id = 9 Then
                    oFra.IDFactura.NumSerieFacturaEmisorResumenFin = oFacturaRecibida.ifr_numend
                End If
                oFra.FacturaRecibida.DescripcionOperacion = oFacturaRecibida.ifr_faccon
                oFra.FacturaRecibida.FechaOperacion = oFacturaRecibida.ifr_facope.ToString(alvirioDateFormat)
                oFra.FacturaRecibida.FechaRegContable = oFacturaRecibida.ifr_facdat.ToString(alvirioDateFormat)
                oFra.FacturaRecibida.CuotaDeducible = alvirioImporte2String(oFacturaRecibida.ifr_faccuo, True)
                ' Grouped invoices are listed only when ifr_stc_id is 2 and P_Agrupadas has
                ' entries. Otherwise FacturasAgrupadas stays Nothing and is not serialized.
                If (oFacturaRecibida.ifr_stc_id = 2) AndAlso
                   (oFacturaRecibida.P_Agrupadas IsNot Nothing AndAlso oFacturaRecibida.P_Agrupadas.Count > 0) Then
                    ReDim oFra.FacturaRecibida.FacturasAgrupadas(oFacturaRecibida.P_Agrupadas.Count - 1)
                    For a = 0 To oFacturaRecibida.P_Agrupadas.Count - 1
                        oFra.FacturaRecibida.FacturasAgrupadas(a) = New alvirioBizkaiaServiceFactRecibidas.IDFacturaARType() With {
                            .NumSerieFacturaEmisor = oFacturaRecibida.P_Agrupadas(a).irg_recnum,
                            .FechaExpedicionFacturaEmisor = oFacturaRecibida.P_Agrupadas(a).irg_recdat.ToString(alvirioDateFormat)
                        }
                    Next
                End If
                ' The counterpart repeats the issuer identity, adding the representative NIF only
                ' when ifr_emirep is non-empty.
                oPers = New alvirioBizkaiaServiceFactRecibidas.PersonaFisicaJuridicaType() With {
                    .NombreRazon = oFacturaRecibida.ifr_eminom
                }
                If Not String.IsNullOrEmpty(oFacturaRecibida.ifr_emirep) Then
                    oPers.NIFRepresentante = oFacturaRecibida.ifr_emirep
                End If
                If oFacturaRecibida.ifr_ge1_em = SysTipos.GeoCountry.valEspana Then
                    oPers.Item = oFacturaRecibida.ifr_eminif
                Else
                    With oPers
                        Dim oOtro As New alvirioBizkaiaServiceFactRecibidas.IDOtroType
                        With oOtro
                            .CodigoPaisSpecified = True
                            .CodigoPais = BizkaiaRecibidasGetPais(oFacturaRecibida.ifr_ge1_em)
                            .IDType = oFacturaRecibida.ifr_std_em - 1
                            .ID = oFacturaRecibida.ifr_eminif
                        End With
                        .Item = oOtro
                    End With
                End If
                oFra.FacturaRecibida.Contraparte = oPers
                ' Each of the two boolean flags becomes the service's S value with Specified set.
                ' When a flag is false, its element is left out entirely.
                If oFacturaRecibida.ifr_art723 Then
                    oFra.FacturaRecibida.FacturaSimplificadaArticulos72_73Specified = True
                    oFra.FacturaRecibida.FacturaSimplificadaArticulos72_73 = alvirioBizkaiaServiceFactRecibidas.SimplificadaCualificadaType.S
                End If
                If oFacturaRecibida.ifr_ggered Then
                    oFra.FacturaRecibida.RegPrevioGGEEoREDEMEoCompetenciaSpecified = True
                    oFra.FacturaRecibida.RegPrevioGGEEoREDEMEoCompetencia = alvirioBizkaiaServiceFactRecibidas.RegPrevioGGEEoREDEMEoCompetenciaType.S
                End If
                oFra.FacturaRecibida.DesgloseFactura = BizkaiaGetFacturaRecibidaIvaTipoDesglose(oFacturaRecibida)
                ' Corrective invoices send their type as irr_str_id less one. The amounts block is
                ' added only when irr_str_id is 1, and corrected invoices are listed only when
                ' P_RecFacturas has entries.
                If oFacturaRecibida.P_EsRectificativa Then

                    oFra.FacturaRecibida.TipoRectificativaSpecified = True
                    oFra.FacturaRecibida.TipoRectificativa = oFacturaRecibida.P_RecibidaRec.irr_str_id - 1
                    If oFacturaRecibida.P_RecibidaRec.irr_str_id = 1 Then
                        oFra.FacturaRecibida.ImporteRectificacion = New alvirioBizkaiaServiceFactRecibidas.DesgloseRectificacionType() _
                            With {.BaseRectificada = alvirioImporte2String(oFacturaRecibida.P_RecibidaRec.irr_recbas, True),
                                  .CuotaRectificada = alvirioImporte2String(oFacturaRecibida.P_RecibidaRec.irr_reccuo, True),
                                  .CuotaRecargoRectificado = alvirioImporte2String(oFacturaRecibida.P_RecibidaRec.irr_recacu, True)}
                    End If
                    If oFacturaRecibida.P_RecibidaRec.P_RecFacturas.Count > 0 Then
                        ReDim oFra.FacturaRecibida.FacturasRectificadas(oFacturaRecibida.P_RecibidaRec.P_RecFacturas.Count - 1)
                        For a = 0 To oFacturaRecibida.P_RecibidaRec.P_RecFacturas.Count - 1
                            oFra.FacturaRecibida.FacturasRectificadas(a) = New alvirioBizkaiaServiceFactRecibidas.IDFacturaARType() With {
                                .FechaExpedicionFacturaEmisor = oFacturaRecibida.P_RecibidaRec.P_RecFacturas(a).irn_recdat.ToString(alvirioDateFormat),
                                .NumSerieFacturaEmisor = oFacturaRecibida.P_RecibidaRec.P_RecFacturas(a).irn_recnum
                            }
                        Next
                    End If
                End If
                Return oFra
            End Function

            ''' <summary>
            ''' Converts a one-based period into the service enumeration, so Periodo 1 becomes enum
            ''' value 0. An annual declaration ignores Periodo and uses Item0A.
            ''' </summary>
            Private Function BizkaiaGetFacturaRecibidaPeriodoLiquidacion(ByVal Ejercicio As Integer, ByVal Periodo As Integer, ByVal lEsAnual As Boolean) As alvirioBizkaiaServiceFactRecibidas.RegistroAlvirioPeriodoLiquidacion
                Dim oPeriodo As alvirioBizkaiaServiceFactRecibidas.TipoPeriodoType = Nothing
                If Not lEsAnual Then
                    oPeriodo = Periodo - 1
                Else
                    oPeriodo = alvirioBizkaiaServiceFactRecibidas.TipoPeriodoType.Item0A
                End If
                Return New alvirioBizkaiaServiceFactRecibidas.RegistroAlvirioPeriodoLiquidacion() With {
                   .Ejercicio = Ejercicio.ToString,
                       .Periodo = oPeriodo
                   }
            End Function

            ''' <summary>
            ''' Splits the invoice's VAT lines by irv_invsuj: lines without it fill DesgloseIVA and
            ''' lines with it fill InversionSujetoPasivo. An empty group leaves its array Nothing,
            ''' so that section is not serialized.
            ''' </summary>
            Private Function BizkaiaGetFacturaRecibidaIvaTipoDesglose(ByRef oFact As Facturas.Recibida) As alvirioBizkaiaServiceFactRecibidas.DesgloseFacturaRecibidasType
                Dim oDesg As New alvirioBizkaiaServiceFactRecibidas.DesgloseFacturaRecibidasType()

                Dim oNoInversoIvas As List(Of Facturas.Recibida.RecibidaIva) = oFact.P_Ivas.FindAll(Function(x) Not x.irv_invsuj)
                Dim oInversoIvas As List(Of Facturas.Recibida.RecibidaIva) = oFact.P_Ivas.FindAll(Function(x) x.irv_invsuj)

                If oNoInversoIvas.Count > 0 Then
                    ReDim oDesg.DesgloseIVA(oNoInversoIvas.Count - 1)
                    For a = 0 To oNoInversoIvas.Count - 1
                        ' Rate codes come from the P_SysTipoIva and P_SysTipoIvaRec lookups by id,
                        ' and all amounts are formatted by alvirioImporte2String.
                        oDesg.DesgloseIVA(a) = New alvirioBizkaiaServiceFactRecibidas.DetalleIVARecibidaType() With {
                            .TipoImpositivo = P_SysTipoIva.M_GetCode(oNoInversoIvas(a).irv_stt_id),
                            .BaseImponible = alvirioImporte2String(oNoInversoIvas(a).irv_base, False),
                            .CuotaSoportada = alvirioImporte2String(oNoInversoIvas(a).irv_cuota, False),
                            .CuotaRecargoEquivalencia = alvirioImporte2String(oNoInversoIvas(a).irv_reccuo, False),
                            .TipoRecargoEquivalencia = P_SysTipoIvaRec.M_GetCode(oNoInversoIvas(a).irv_stq_id),
                            .PorcentCompensacionREAGYP = alvirioImporte2String(oNoInversoIvas(a).irv_ivagyp, False),
                            .ImporteCompensacionREAGYP = alvirioImporte2String(oNoInversoIvas(a).irv_impgyp, False)
                        }
                        ' Whenever the formatted compensation amount is non-empty, the tax rate is
                        ' cleared, so such a line carries the compensation fields without a rate.
                        If Not String.IsNullOrEmpty(oDesg.DesgloseIVA(a).ImporteCompensacionREAGYP) Then
                            oDesg.DesgloseIVA(a).TipoImpositivo = String.Empty
                        End If
                    Next
                End If
                If oInversoIvas.Count > 0 Then
                    ReDim oDesg.InversionSujetoPasivo(oInversoIvas.Count - 1)
                    For a = 0 To oInversoIvas.Count - 1
                        ' Same mapping as DesgloseIVA without the compensation fields. Here
                        ' CuotaSoportada is formatted with True as the second argument, as
                        ' CuotaDeducible is in the main record.
                        oDesg.InversionSujetoPasivo(a) = New alvirioBizkaiaServiceFactRecibidas.DetalleIVARecibida2Type() With {
                            .TipoImpositivo = P_SysTipoIva.M_GetCode(oInversoIvas(a).irv_stt_id),
                            .BaseImponible = alvirioImporte2String(oInversoIvas(a).irv_base, False),
                            .CuotaSoportada = alvirioImporte2String(oInversoIvas(a).irv_cuota, True),
                            .CuotaRecargoEquivalencia = alvirioImporte2String(oInversoIvas(a).irv_reccuo, False),
                            .TipoRecargoEquivalencia = P_SysTipoIvaRec.M_GetCode(oInversoIvas(a).irv_stq_id)
                        }
                    Next
                End If
                Return oDesg
            End Function

#End Region

        End Class

    End Class

End Namespace
