Imports CyriNexClass.Facturas
Imports System.Security.Cryptography
Imports System.Globalization

Namespace Aeat

    Partial Public Class ETAeat
        Implements IDisposable


        Partial Private Class Comm

#Region " ALVIRIO Bizkaia "

            ''' <summary>
            ''' Builds the Sujeta block of a Bizkaia issued-invoice request from the invoice's VAT
            ''' lines. Subject lines are split into exempt and non-exempt ones. All exempt lines
            ''' collapse into a single DetalleExenta whose base is their sum, while each non-exempt
            ''' line becomes its own DesgloseIVA entry, in list order. The invoice is only read
            ''' here, for its ife_stf_id. The result can be Nothing, so callers must check for it
            ''' before using it.
            ''' </summary>
            Private Function BizkaiaGetFacturaEmitidaIvaSujeta(ByRef oFacturaEmitida As Emitida, ByVal oIvas As List(Of Emitida.EmitidaIva)) As alvirioBizkaiaServiceFactEmitidas.SujetaType

                Dim oSujeta As alvirioBizkaiaServiceFactEmitidas.SujetaType
                ' Exempt subject lines. Lines with ifv_sujeta False are handled by neither list,
                ' because BizkaiaGetFacturaEmitidaIvaNoSujeta covers them.
                Dim oIvasConExenta As List(Of Emitida.EmitidaIva) = oIvas.FindAll(Function(x) x.ifv_sujeta AndAlso x.ifv_exenta)
                Dim lIsExentaCorrecta As Boolean
                ' Non-exempt subject lines, kept in their original order, which becomes the order
                ' of the DesgloseIVA entries below.
                Dim oIvasNoExenta As List(Of Emitida.EmitidaIva) = oIvas.FindAll(Function(x) x.ifv_sujeta AndAlso Not x.ifv_exenta)
                Dim lTipoOperacionLC As Boolean

                ' Nothing when no line is subject, so the caller gets no Sujeta structure for
                ' fully non-subject invoices.
                If oIvasConExenta.Count > 0 OrElse oIvasNoExenta.Count > 0 Then

                    oSujeta = New alvirioBizkaiaServiceFactEmitidas.SujetaType

                    If oIvasConExenta.Count > 0 Then
                        ' The bases of every exempt line are added together. For example, lines of
                        ' 200 and 50 give a single BaseImponible of 250.
                        Dim ImporteBase As Decimal = oIvasConExenta.Sum(Function(x) x.ifv_base)
                        ' A Decimal used as a condition is True for any non-zero sum, negative
                        ' ones included. Exempt lines whose bases cancel out, such as 100 and
                        ' -100, produce no Exenta block.
                        If ImporteBase Then
                            ' A one-element array (upper bound 0), because all exempt lines are
                            ' reported as one detail.
                            Dim oExentas(0) As alvirioBizkaiaServiceFactEmitidas.DetalleExentaType
                            oExentas(0) = New alvirioBizkaiaServiceFactEmitidas.DetalleExentaType
                            oExentas(0).BaseImponible = alvirioImporte2String(ImporteBase, False)
                            ' All exempt lines are merged into one detail, and only the first
                            ' line's cause is sent.
                            If oIvasConExenta(0).ifv_sts_id > 0 Then
                                oExentas(0).CausaExencionSpecified = True
                                ' Internal cause ids sit four above the numeric values of
                                ' CausaExencionType. This reverses the +4 applied when reading
                                ' invoices in BizkaiaFactura2FacturaEmitida, so sts_id 5 is sent
                                ' as enum value 1. An id of 0 leaves CausaExencionSpecified False,
                                ' so no cause is serialized.
                                oExentas(0).CausaExencion = CType(oIvasConExenta(0).ifv_sts_id - 4, alvirioBizkaiaServiceFactEmitidas.CausaExencionType)
                            End If
                            oSujeta.Exenta = oExentas
                        End If
                    End If

                    ' Unlike the exempt branch, this block is built whenever non-exempt lines
                    ' exist, even when their bases add up to zero.
                    If oIvasNoExenta.Count > 0 Then
                        oSujeta.NoExenta = New alvirioBizkaiaServiceFactEmitidas.SujetaTypeNoExenta
                        ' TipoNoExenta comes only from the first non-exempt line's sts_id, minus
                        ' one, which reverses the +1 in the reading code. For example, sts_id 2 is
                        ' sent as 1. The sts_id values of the other lines do not affect it.
                        oSujeta.NoExenta.TipoNoExenta = oIvasNoExenta(0).ifv_sts_id - 1
                        ' The array is sized to the number of non-exempt lines. Three lines give
                        ' bounds 0 to 2, filled by the loop below.
                        oSujeta.NoExenta.DesgloseIVA = New alvirioBizkaiaServiceFactEmitidas.DetalleIVAEmitidaType(oIvasNoExenta.Count - 1) {}
                        For i As Integer = 0 To oIvasNoExenta.Count - 1
                            ' True only for invoice types 4 and 5. It depends on the invoice, not
                            ' on the line, so every base in the breakdown gets the same flag.
                            lTipoOperacionLC = Array.IndexOf(New Byte() {4, 5}, oFacturaEmitida.ife_stf_id) > -1
                            lIsExentaCorrecta = (oIvasNoExenta(i).ifv_sts_id = 2)
                            oSujeta.NoExenta.DesgloseIVA(i) = New alvirioBizkaiaServiceFactEmitidas.DetalleIVAEmitidaType
                            ' The base takes lTipoOperacionLC as its flag, whereas the quota
                            ' always passes True and the surcharge always passes False. For
                            ' invoice types 4 and 5 the base is therefore formatted the same way
                            ' as the quota.
                            oSujeta.NoExenta.DesgloseIVA(i).BaseImponible = alvirioImporte2String(oIvasNoExenta(i).ifv_base, lTipoOperacionLC)
                            oSujeta.NoExenta.DesgloseIVA(i).CuotaRepercutida = alvirioImporte2String(oIvasNoExenta(i).ifv_cuota, True)
                            ' The rate text is the P_SysTipoIva code for the line's stt_id. The
                            ' reading side turns it back into an id with P_SysTipoIva.M_GetValue.
                            oSujeta.NoExenta.DesgloseIVA(i).TipoImpositivo = P_SysTipoIva.M_GetCode(oIvasNoExenta(i).ifv_stt_id)
                            oSujeta.NoExenta.DesgloseIVA(i).CuotaRecargoEquivalencia = alvirioImporte2String(oIvasNoExenta(i).ifv_reccuo, False)
                            ' The surcharge rate text comes from P_SysTipoIvaRec for the line's
                            ' stq_id. The surcharge quota is formatted with the False flag.
                            oSujeta.NoExenta.DesgloseIVA(i).TipoRecargoEquivalencia = P_SysTipoIvaRec.M_GetCode(oIvasNoExenta(i).ifv_stq_id)
                        Next
                    End If

                Else
                    oSujeta = Nothing
                End If

                Return oSujeta

            End Function

            ''' <summary>
            ''' Builds the NoSujeta block by summing the bases of non-subject lines, grouped by
            ''' ifv_stn_id. Id 1 feeds ImportePorArticulos7_14_Otros and id 2 feeds
            ''' ImporteTAIReglasLocalizacion. For example, bases of 50 and 30 with stn_id 1 plus 20
            ''' with stn_id 2 give 80 and 20. When both sums are zero the result is Nothing.
            ''' </summary>
            Private Function BizkaiaGetFacturaEmitidaIvaNoSujeta(ByRef oFacturaEmitida As Emitida, ByVal oIvas As List(Of Emitida.EmitidaIva)) As alvirioBizkaiaServiceFactEmitidas.NoSujetaType

                Dim oNoSujeta As alvirioBizkaiaServiceFactEmitidas.NoSujetaType
                Dim oIvasNoExenta As List(Of Emitida.EmitidaIva) = oIvas.FindAll(Function(x) Not x.ifv_sujeta AndAlso x.ifv_stn_id = 1)
                Dim ImporteArticulos_7_14_Otros As Decimal = oIvasNoExenta.Sum(Function(x) x.ifv_base)
                Dim oIvasLocalizacion As List(Of Emitida.EmitidaIva) = oIvas.FindAll(Function(x) Not x.ifv_sujeta AndAlso x.ifv_stn_id = 2)
                Dim ImporteTAIReglasLocalizacion As Decimal = oIvasLocalizacion.Sum(Function(x) x.ifv_base)

                ' Both sums must be zero for the block to be Nothing. Only lines with stn_id 1 or
                ' 2 are counted, and any other value is ignored.
                If ImporteArticulos_7_14_Otros OrElse ImporteTAIReglasLocalizacion Then

                    oNoSujeta = New alvirioBizkaiaServiceFactEmitidas.NoSujetaType

                    ' Each amount is set only when its own sum is non-zero. A block that holds
                    ' only localization amounts therefore leaves ImportePorArticulos7_14_Otros
                    ' unset.
                    If ImporteArticulos_7_14_Otros Then
                        oNoSujeta.ImportePorArticulos7_14_Otros = alvirioImporte2String(ImporteArticulos_7_14_Otros, False)
                    End If

                    If ImporteTAIReglasLocalizacion Then
                        oNoSujeta.ImporteTAIReglasLocalizacion = alvirioImporte2String(ImporteTAIReglasLocalizacion, False)
                    End If

                Else
                    oNoSujeta = Nothing
                End If

                ' The result is returned by assigning to the function name, so Nothing reaches the
                ' caller when the Else branch ran.
                BizkaiaGetFacturaEmitidaIvaNoSujeta = oNoSujeta

            End Function

            ''' <summary>
            ''' Converts the service's country enum back into an internal country id. The enum
            ''' member's name is used as the lookup text, so the names in CountryType2 must match
            ''' the codes kept in P_GeoCountry.
            ''' </summary>
            Private Function BizkaiaEmitidasGetPaisIso(ByVal alvirioPais As alvirioBizkaiaServiceFactEmitidas.CountryType2) As Int16
                ' The enum member name is used as the code looked up in P_GeoCountry, the reverse
                ' of BizkaiaEmitidasGetPais.
                BizkaiaEmitidasGetPaisIso = P_GeoCountry.M_GetValue([Enum].GetName(GetType(alvirioBizkaiaServiceFactEmitidas.CountryType2), alvirioPais))
            End Function

            ''' <summary>
            ''' Converts an internal country id into the service's country enum, using the code that
            ''' P_GeoCountry returns for that id.
            ''' </summary>
            Private Function BizkaiaEmitidasGetPais(ByVal ge1_id As Int16) As alvirioBizkaiaServiceFactEmitidas.CountryType2

                ' Enum.Parse throws ArgumentException when the stored code is not a name in
                ' CountryType2.
                BizkaiaEmitidasGetPais = [Enum].Parse(GetType(alvirioBizkaiaServiceFactEmitidas.CountryType2), P_GeoCountry.M_GetCode(ge1_id))

            End Function

            ''' <summary>
            ''' Queries the Bizkaia service for the issued invoices of the holder, year and period
            ''' given in oParam, one page per loop pass. Each record is mapped through
            ''' BizkaiaFactura2FacturaEmitida into oParam.lstFacturasEmitidas, and each page's
            ''' serialized answer is added to oParam.XmlResponse. Failures and empty answers are
            ''' reported through errCode and errDescription. The loop only continues after a full
            ''' page that came back with data.
            ''' </summary>
            Private Sub BizkaiaConsultarFacturasEmitidas(ByRef oParam As ConsultarFacturasEmitidasParams)

                ' A single request object is reused for every page. Between requests only
                ' FiltroConsulta.ClavePaginacion changes.
                Dim oReqFacturasEmitidas As New alvirioBizkaiaServiceFactEmitidas.LRConsultaEmitidasType
                Dim respuesta As alvirioBizkaiaServiceFactEmitidas.RespuestaConsultaLRFacturasEmitidasType
                Dim lMasFacturas As Boolean
                Dim lPagina As Int32
                Dim oAlvirioService As New alvirioBizkaiaServiceFactEmitidas.alvirioService

                oReqFacturasEmitidas.Cabecera = New alvirioBizkaiaServiceFactEmitidas.CabeceraConsultaAlvirio
                ' Every query is sent with the fixed version value Item11.
                oReqFacturasEmitidas.Cabecera.IDVersionAlvirio = alvirioBizkaiaServiceFactEmitidas.VersionAlvirioType.Item11
                oReqFacturasEmitidas.Cabecera.Titular = New alvirioBizkaiaServiceFactEmitidas.PersonaFisicaJuridicaUnicaESType
                oReqFacturasEmitidas.Cabecera.Titular.NIF = oParam.TitularNif
                oReqFacturasEmitidas.Cabecera.Titular.NombreRazon = oParam.TitularNombre

                oReqFacturasEmitidas.FiltroConsulta = New alvirioBizkaiaServiceFactEmitidas.LRFiltroEmitidasType
                oReqFacturasEmitidas.FiltroConsulta.PeriodoLiquidacion = New alvirioBizkaiaServiceFactEmitidas.RegistroAlvirioPeriodoLiquidacion
                ' The year is sent as the plain text of the number.
                oReqFacturasEmitidas.FiltroConsulta.PeriodoLiquidacion.Ejercicio = oParam.Ejercicio.ToString
                ' The period goes to the service one lower than the caller's value, so period 1 is
                ' sent as 0.
                oReqFacturasEmitidas.FiltroConsulta.PeriodoLiquidacion.Periodo = oParam.Periodo - 1

                ' The timeout comes from P_alvirioTimeOut and applies to each page request separately.
                oAlvirioService.Timeout = P_alvirioTimeOut
                ' Every request is sent with the caller's client certificate attached.
                oAlvirioService.ClientCertificates.Add(oParam.cert)

                ' Emptied before the first page so text from an earlier query on the same
                ' parameters does not carry over.
                oParam.XmlResponse = String.Empty

                ' Starts as True so that the first page is always requested. Each pass resets it
                ' at the top, so any path that does not set it again ends the loop.
                lMasFacturas = True
                Do While lMasFacturas
                    lMasFacturas = False
                    ' lPagina starts at 0 by default, so the first request is page 1.
                    lPagina += 1
                    ' The page number is formatted with the current culture's digit grouping.
                    RaiseEvent E_Message(String.Format(ConsultandoFacturasEmitidas, lPagina.ToString("N0")), EventLogEntryType.Information)

                    Try
                        ' One service call is made per pass, with the same certificate, timeout
                        ' and header each time.
                        respuesta = oAlvirioService.ConsultaLRFacturasEmitidas(oReqFacturasEmitidas)
                    Catch ex As Exception
                        respuesta = Nothing
                        ' The exception text is turned into errCode and errDescription. With
                        ' respuesta set to Nothing, the loop ends after this pass.
                        GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                    End Try

                    If respuesta IsNot Nothing Then
                        ' Only ConDatos answers are read. Every other result goes to the Else
                        ' branch.
                        If respuesta.ResultadoConsulta = alvirioBizkaiaServiceFactEmitidas.ResultadoConsultaType.ConDatos Then
                            ' Each page's XML is appended to the previous ones, so a multi-page
                            ' query leaves several serialized answers back to back in XmlResponse.
                            oParam.XmlResponse &= Object2Xml(respuesta)
                            ' A full page of exactly K_MaxFacturas records is the only signal that
                            ' more may follow: 10000 records request another page, 9999 end the
                            ' loop.
                            lMasFacturas = (respuesta.RegistroRespuestaConsultaLRFacturasEmitidas.Count = K_MaxFacturas)
                            ' The list is replaced only on the first page that returns data, and
                            ' later pages add to it. When the first call fails or returns no data,
                            ' lstFacturasEmitidas keeps whatever value it had before.
                            If lPagina = 1 Then oParam.lstFacturasEmitidas = New List(Of Emitida)
                            For Each factura In respuesta.RegistroRespuestaConsultaLRFacturasEmitidas
                                ' Each record is mapped with the caller's acy_id, so every invoice
                                ' in the list carries the same ife_acy_id.
                                oParam.lstFacturasEmitidas.Add(BizkaiaFactura2FacturaEmitida(factura, oParam.acy_id))
                            Next
                            If lMasFacturas Then
                                ' The last record of the page becomes the pagination key for the
                                ' next request: its date in dd-MM-yyyy, its number and its issuer
                                ' NIF.
                                With oParam.lstFacturasEmitidas(oParam.lstFacturasEmitidas.Count - 1)
                                    ' A new key object replaces the previous one on every page, so
                                    ' each request continues from the last record of the page
                                    ' before it.
                                    oReqFacturasEmitidas.FiltroConsulta.ClavePaginacion = New alvirioBizkaiaServiceFactEmitidas.IDFacturaExpedidaBCType
                                    Dim nif As String = .ife_eminif
                                    oReqFacturasEmitidas.FiltroConsulta.ClavePaginacion.FechaExpedicionFacturaEmisor = .ife_facdat.ToString(alvirioDateFormat)
                                    oReqFacturasEmitidas.FiltroConsulta.ClavePaginacion.NumSerieFacturaEmisor = .ife_eminum
                                    oReqFacturasEmitidas.FiltroConsulta.ClavePaginacion.IDEmisorFactura = New alvirioBizkaiaServiceFactEmitidas.IDFacturaExpedidaBCTypeIDEmisorFactura
                                    oReqFacturasEmitidas.FiltroConsulta.ClavePaginacion.IDEmisorFactura.NIF = nif
                                End With
                            End If
                        Else
                            ' Any result other than ConDatos is reported as code "0" with this
                            ' text and stops paging.
                            oParam.errCode = "0"
                            oParam.errDescription = "Sin datos"
                        End If
                    End If
                Loop

            End Sub

            ''' <summary>
            ''' Converts one record from the service into an Emitida. It copies the identification,
            ''' presentation and status data, the counterpart mismatch amounts when present, the VAT
            ''' breakdown into P_Ivas, and the counterpart. Text dates are read with TryParse and
            ''' amounts with TryParse or alvirioGetValue, so malformed values give defaults instead
            ''' of exceptions. The issuer country is always set to Spain.
            ''' </summary>
            Private Function BizkaiaFactura2FacturaEmitida(ByVal oAlvirioFactura As alvirioBizkaiaServiceFactEmitidas.RegistroRespuestaConsultaEmitidasType, ByVal acy_id As Int32) As Emitida

                Dim oFacturaEmitida As New Emitida

                oFacturaEmitida.ife_acy_id = acy_id
                ' The total goes through alvirioGetValue, the same helper used for the breakdown
                ' amounts further down.
                oFacturaEmitida.ife_factot = alvirioGetValue(oAlvirioFactura.DatosFacturaEmitida.ImporteTotal)
                ' Date.TryParse leaves Date.MinValue in the field when the text cannot be parsed,
                ' so unreadable dates do not stop the mapping.
                Date.TryParse(oAlvirioFactura.IDFactura.FechaExpedicionFacturaEmisor, oFacturaEmitida.ife_facdat)
                oFacturaEmitida.ife_eminum = oAlvirioFactura.IDFactura.NumSerieFacturaEmisor
                oFacturaEmitida.ife_eminif = oAlvirioFactura.IDFactura.IDEmisorFactura.NIF
                ' The issuer country does not depend on the record. It is always set to the Spain
                ' value.
                oFacturaEmitida.ife_ge1_em = SysTipos.GeoCountry.valEspana
                Date.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion, oFacturaEmitida.aeatFechaPresentacion)
                Date.TryParse(oAlvirioFactura.EstadoFactura.TimestampUltimaModificacion, oFacturaEmitida.aeatFechaUltimaModificacion)
                oFacturaEmitida.aeatErrorCodigo = oAlvirioFactura.EstadoFactura.CodigoErrorRegistro
                oFacturaEmitida.aeatErrorDescripcion = oAlvirioFactura.EstadoFactura.DescripcionErrorRegistro
                ' The registration status is stored as the enum member's name, not its number.
                oFacturaEmitida.aeatEstado = oAlvirioFactura.EstadoFactura.EstadoRegistro.ToString
                ' The reconciliation state is stored as the text that BizkaiaGetEstadoContraste
                ' returns.
                oFacturaEmitida.aeatContrasteEstado = BizkaiaGetEstadoContraste(oAlvirioFactura.EstadoFactura.EstadoCuadre)
                Date.TryParse(oAlvirioFactura.EstadoFactura.TimestampEstadoCuadre, oFacturaEmitida.aeatContrasteFecha)
                oFacturaEmitida.aeatCSV = oAlvirioFactura.DatosPresentacion.CSV
                ' TipoFactura and the special regime key come back one lower than the internal
                ' ids, so service value 0 maps to id 1.
                oFacturaEmitida.ife_stf_id = oAlvirioFactura.DatosFacturaEmitida.TipoFactura + 1
                oFacturaEmitida.ife_sto_1 = oAlvirioFactura.DatosFacturaEmitida.ClaveRegimenEspecialOTrascendencia + 1
                oFacturaEmitida.ife_faccon = oAlvirioFactura.DatosFacturaEmitida.DescripcionOperacion
                Date.TryParse(oAlvirioFactura.DatosFacturaEmitida.FechaOperacion, oFacturaEmitida.ife_facope)

                ' The mismatch block is optional. When it is absent, the five aeatContraste
                ' amounts keep their default values.
                If oAlvirioFactura.DatosDescuadreContraparte IsNot Nothing Then
                    ' Decimal.TryParse uses the invariant culture and leaves 0 when the text cannot
                    ' be parsed.
                    Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.ImporteTotal, NumberStyles.Number, CultureInfo.InvariantCulture, oFacturaEmitida.aeatContrasteImporte)
                    Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.SumBaseImponible, NumberStyles.Number, CultureInfo.InvariantCulture, oFacturaEmitida.aeatContrasteBase)
                    Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.SumBaseImponibleISP, NumberStyles.Number, CultureInfo.InvariantCulture, oFacturaEmitida.aeatContrasteBaseIsp)
                    Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.SumCuota, NumberStyles.Number, CultureInfo.InvariantCulture, oFacturaEmitida.aeatContrasteCuota)
                    Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.SumCuotaRecargoEquivalencia, NumberStyles.Number, CultureInfo.InvariantCulture, oFacturaEmitida.aeatContrasteCuotaRecargo)
                End If

                ' P_Ivas is always a new list, so an invoice without a breakdown ends with an
                ' empty list rather than Nothing.
                oFacturaEmitida.P_Ivas = New List(Of Emitida.EmitidaIva)

                Dim alvirioSinDesglose As alvirioBizkaiaServiceFactEmitidas.TipoSinDesgloseType
                Dim alvirioConDesglose As alvirioBizkaiaServiceFactEmitidas.TipoConDesgloseType
                Dim oFactEmitidaIva As Emitida.EmitidaIva

                ' TipoDesglose.Item holds either the no-breakdown shape or the breakdown shape.
                ' Each TryCast below yields Nothing when Item is not of its type.
                If oAlvirioFactura.DatosFacturaEmitida.TipoDesglose IsNot Nothing Then

                    alvirioSinDesglose = TryCast(oAlvirioFactura.DatosFacturaEmitida.TipoDesglose.Item, alvirioBizkaiaServiceFactEmitidas.TipoSinDesgloseType)

                    If alvirioSinDesglose IsNot Nothing Then

                        If alvirioSinDesglose.Sujeta IsNot Nothing Then

                            If alvirioSinDesglose.Sujeta.NoExenta IsNot Nothing Then

                                ' Without a breakdown, each non-exempt line becomes one subject
                                ' record with stv_id 0.
                                For Each desgloseIva In alvirioSinDesglose.Sujeta.NoExenta.DesgloseIVA
                                    oFactEmitidaIva = New Emitida.EmitidaIva
                                    ' Decimal.TryParse writes 0 into the field when the text
                                    ' cannot be read with the invariant culture, so a malformed
                                    ' base becomes 0.
                                    Decimal.TryParse(desgloseIva.BaseImponible, NumberStyles.Number, CultureInfo.InvariantCulture, oFactEmitidaIva.ifv_base)
                                    Decimal.TryParse(desgloseIva.CuotaRepercutida, NumberStyles.Number, CultureInfo.InvariantCulture, oFactEmitidaIva.ifv_cuota)
                                    Decimal.TryParse(desgloseIva.CuotaRecargoEquivalencia, NumberStyles.Number, CultureInfo.InvariantCulture, oFactEmitidaIva.ifv_reccuo)
                                    ' Here the rate and surcharge texts are mapped through
                                    ' GetTipoIva and GetTipoIvaRecargo. The breakdown path further
                                    ' down uses P_SysTipoIva.M_GetValue instead.
                                    oFactEmitidaIva.ifv_stt_id = GetTipoIva(desgloseIva.TipoImpositivo)
                                    oFactEmitidaIva.ifv_stq_id = GetTipoIvaRecargo(desgloseIva.TipoRecargoEquivalencia)
                                    oFactEmitidaIva.ifv_sujeta = True
                                    oFactEmitidaIva.ifv_stv_id = 0
                                    oFacturaEmitida.P_Ivas.Add(oFactEmitidaIva)
                                Next

                            ElseIf alvirioSinDesglose.Sujeta.Exenta IsNot Nothing Then


                            End If

                        ElseIf alvirioSinDesglose.NoSujeta IsNot Nothing Then

                        End If

                    End If

                    alvirioConDesglose = TryCast(oAlvirioFactura.DatosFacturaEmitida.TipoDesglose.Item, alvirioBizkaiaServiceFactEmitidas.TipoConDesgloseType)

                    If alvirioConDesglose IsNot Nothing Then
                        ' ife_stg_id is set to 1 as soon as a breakdown exists. The Entrega branch
                        ' further down sets it to 2, so an invoice with both services and
                        ' deliveries ends with 2.
                        oFacturaEmitida.ife_stg_id = 1

                        If alvirioConDesglose.PrestacionServicios IsNot Nothing Then

                            If alvirioConDesglose.PrestacionServicios.NoSujeta IsNot Nothing Then

                                ' Each non-subject amount becomes its own line, but only when its
                                ' text is present. The stn_id values 1 and 2 are the ones
                                ' BizkaiaGetFacturaEmitidaIvaNoSujeta groups by when it builds a
                                ' request.
                                If Not String.IsNullOrEmpty(alvirioConDesglose.PrestacionServicios.NoSujeta.ImportePorArticulos7_14_Otros) Then
                                    Dim ImporteArticulos_7_14_Otros As Decimal = alvirioGetValue(alvirioConDesglose.PrestacionServicios.NoSujeta.ImportePorArticulos7_14_Otros)
                                    ' The first argument is 1 for the services side and 2 for the
                                    ' delivery side. Amounts come from the text fields through
                                    ' alvirioGetValue.
                                    oFacturaEmitida.P_Ivas.Add(BizkaiaFactura2FacturaEmitidaGetIva(1, False, 1, False, 0, 1, ImporteArticulos_7_14_Otros, 0, 0, 0))
                                End If

                                If Not String.IsNullOrEmpty(alvirioConDesglose.PrestacionServicios.NoSujeta.ImporteTAIReglasLocalizacion) Then
                                    Dim ImporteTAIReglasLocalizacion As Decimal = alvirioGetValue(alvirioConDesglose.PrestacionServicios.NoSujeta.ImporteTAIReglasLocalizacion)
                                    oFacturaEmitida.P_Ivas.Add(BizkaiaFactura2FacturaEmitidaGetIva(1, False, 2, False, 0, 1, ImporteTAIReglasLocalizacion, 0, 0, 0))
                                End If

                            End If

                            If alvirioConDesglose.PrestacionServicios.Sujeta IsNot Nothing Then

                                If alvirioConDesglose.PrestacionServicios.Sujeta.Exenta IsNot Nothing Then

                                    ' ImporteBase starts at 0 in each branch and accumulates over
                                    ' every exempt line. Two lines of 100 and 40 give one record
                                    ' with base 140.
                                    Dim ImporteBase As Decimal
                                    Dim ifv_sts_id As Byte = 0

                                    For Each exenta In alvirioConDesglose.PrestacionServicios.Sujeta.Exenta
                                        ' All exempt lines collapse into one internal record. The
                                        ' cause is taken from the last line that specifies one,
                                        ' and it stays 0 if none does.
                                        ImporteBase += alvirioGetValue(exenta.BaseImponible)
                                        If exenta.CausaExencionSpecified Then
                                            ' This reverses the -4 applied when sending, so
                                            ' CausaExencion value 1 becomes sts_id 5.
                                            ifv_sts_id = exenta.CausaExencion + 4
                                        End If
                                    Next

                                    ' The merged exempt record has stn_id 0, rate id 1 and zero
                                    ' quota, with the collected cause in sts_id.
                                    oFacturaEmitida.P_Ivas.Add(AeatFactura2FacturaEmitidaGetIva(1, True, 0, True, ifv_sts_id, 1, ImporteBase, 0, 0, 0))

                                End If

                                If alvirioConDesglose.PrestacionServicios.Sujeta.NoExenta IsNot Nothing Then

                                    ' The +1 reverses the -1 applied when sending. The same
                                    ' TipoNoExento goes into the sts_id of every line in this
                                    ' breakdown.
                                    Dim TipoNoExento As Byte = alvirioConDesglose.PrestacionServicios.Sujeta.NoExenta.TipoNoExenta + 1
                                    Dim ImporteBase As Decimal
                                    Dim ImporteCuota As Decimal
                                    Dim ifv_stt_id As Byte

                                    For Each desgloseIva In alvirioConDesglose.PrestacionServicios.Sujeta.NoExenta.DesgloseIVA
                                        ' Each DesgloseIVA entry becomes a separate line, so base
                                        ' and quota are assigned here and not summed.
                                        ImporteBase = alvirioGetValue(desgloseIva.BaseImponible)
                                        ImporteCuota = alvirioGetValue(desgloseIva.CuotaRepercutida)
                                        ifv_stt_id = P_SysTipoIva.M_GetValue(desgloseIva.TipoImpositivo)
                                        ' The surcharge type and quota are passed as 0, so this
                                        ' path does not read the surcharge data that the
                                        ' no-breakdown path keeps.
                                        oFacturaEmitida.P_Ivas.Add(BizkaiaFactura2FacturaEmitidaGetIva(1, True, 0, False, TipoNoExento, ifv_stt_id, ImporteBase, ImporteCuota, 0, 0))
                                    Next

                                End If

                            End If

                        End If

                        If alvirioConDesglose.Entrega IsNot Nothing Then
                            oFacturaEmitida.ife_stg_id = 2 ' entrega
                            If alvirioConDesglose.Entrega.Sujeta IsNot Nothing Then

                                If alvirioConDesglose.Entrega.Sujeta.Exenta IsNot Nothing Then

                                    Dim ImporteBase As Decimal
                                    Dim ifv_sts_id As Byte = 0

                                    For Each exenta In alvirioConDesglose.Entrega.Sujeta.Exenta
                                        ' Delivery exempt lines are merged in the same way as on
                                        ' the services side, with the cause taken from the last
                                        ' line that specifies one.
                                        ImporteBase += alvirioGetValue(exenta.BaseImponible)
                                        If exenta.CausaExencionSpecified Then
                                            ifv_sts_id = exenta.CausaExencion + 4
                                        End If
                                    Next

                                    ' This builds the same kind of record as the services side,
                                    ' but with first argument 2, which marks the delivery side.
                                    oFacturaEmitida.P_Ivas.Add(AeatFactura2FacturaEmitidaGetIva(2, True, 0, True, ifv_sts_id, 1, ImporteBase, 0, 0, 0))

                                End If

                                If alvirioConDesglose.Entrega.Sujeta.NoExenta IsNot Nothing Then

                                    Dim TipoNoExento As Byte = alvirioConDesglose.Entrega.Sujeta.NoExenta.TipoNoExenta + 1
                                    Dim ImporteBase As Decimal
                                    Dim ImporteCuota As Decimal
                                    Dim ifv_stt_id As Byte

                                    For Each desgloseIva In alvirioConDesglose.Entrega.Sujeta.NoExenta.DesgloseIVA
                                        ImporteBase = alvirioGetValue(desgloseIva.BaseImponible)
                                        ImporteCuota = alvirioGetValue(desgloseIva.CuotaRepercutida)
                                        ifv_stt_id = P_SysTipoIva.M_GetValue(desgloseIva.TipoImpositivo)
                                        ' Non-exempt delivery lines are mapped one to one like the
                                        ' services lines, with first argument 2 and the same type
                                        ' taken from TipoNoExenta + 1.
                                        oFacturaEmitida.P_Ivas.Add(BizkaiaFactura2FacturaEmitidaGetIva(2, True, 0, False, TipoNoExento, ifv_stt_id, ImporteBase, ImporteCuota, 0, 0))
                                    Next

                                End If
                            End If
                        End If
                    End If
                End If

                ' The counterpart is optional. When it is missing, the receiver fields keep their
                ' defaults.
                If oAlvirioFactura.DatosFacturaEmitida.Contraparte IsNot Nothing Then
                    If oAlvirioFactura.DatosFacturaEmitida.Contraparte.Item IsNot Nothing Then
                        ' The counterpart is either an IDOtroType, which carries an id, a country
                        ' and a document type, or a plain NIF string.
                        If oAlvirioFactura.DatosFacturaEmitida.Contraparte.Item.GetType Is GetType(alvirioBizkaiaServiceFactEmitidas.IDOtroType) Then
                            With CType(oAlvirioFactura.DatosFacturaEmitida.Contraparte.Item, alvirioBizkaiaServiceFactEmitidas.IDOtroType)
                                oFacturaEmitida.ife_recnif = .ID
                                ' The country goes back through the enum-name lookup in
                                ' BizkaiaEmitidasGetPaisIso, and the document type through its
                                ' enum name in P_SysTipoDoc.
                                oFacturaEmitida.ife_ge1_re = BizkaiaEmitidasGetPaisIso(.CodigoPais)
                                oFacturaEmitida.ife_std_re = P_SysTipoDoc.M_GetValue(.IDType.ToString)
                            End With
                        Else
                            ' In the plain NIF case the receiver country is set to Spain, and
                            ' ife_std_re is left untouched.
                            oFacturaEmitida.ife_recnif = CType(oAlvirioFactura.DatosFacturaEmitida.Contraparte.Item, String)
                            oFacturaEmitida.ife_ge1_re = SysTipos.GeoCountry.valEspana
                        End If
                    End If
                    ' The name is copied even when the counterpart carries no identifier.
                    oFacturaEmitida.ife_recnom = oAlvirioFactura.DatosFacturaEmitida.Contraparte.NombreRazon
                End If

                BizkaiaFactura2FacturaEmitida = oFacturaEmitida

            End Function

            ''' <summary>
            ''' Builds one EmitidaIva from ten values for the reading code, which passes 1 or 2 as
            ''' its first argument. For example, the arguments (1, True, 0, False, 2, 3, 100, 21, 0,
            ''' 0) give a subject, non-exempt services line with sts_id 2, rate id 3, base 100 and
            ''' quota 21.
            ''' </summary>
            Private Function BizkaiaFactura2FacturaEmitidaGetIva(ByVal stv_id As Byte, ByVal lSujeto As Boolean, ByVal stn_id As Byte, ByVal lExento As Boolean, ByVal sts_id As Byte, ByVal stt_id As Byte, ByVal base As Decimal, ByVal cuota As Decimal, ByVal stq_id As Byte, ByVal reccuo As Decimal) As Emitida.EmitidaIva

                ' The argument order matches the field order: type, subject flag, non-subject id,
                ' exempt flag, cause or type, rate, base, quota, surcharge type, surcharge quota.
                BizkaiaFactura2FacturaEmitidaGetIva = New Emitida.EmitidaIva With {.ifv_stv_id = stv_id, .ifv_sujeta = lSujeto, .ifv_stn_id = stn_id, .ifv_exenta = lExento, .ifv_sts_id = sts_id, .ifv_stt_id = stt_id, .ifv_base = base, .ifv_cuota = cuota, .ifv_stq_id = stq_id, .ifv_reccuo = reccuo}

            End Function

            ''' <summary>
            ''' Maps an operation-type enum to an internal id by looking up the member's name in
            ''' P_SysTipoOp.
            ''' </summary>
            Private Function BizkaiaGetTipoOperacion(ByVal TipoOperacion As alvirioBizkaiaServiceFactEmitidas.TipoOperacionSujetaNoExentaType) As Byte

                BizkaiaGetTipoOperacion = P_SysTipoOp.M_GetValue(TipoOperacion.ToString)

            End Function

            ''' <summary>
            ''' The description returned here is the text that BizkaiaFactura2FacturaEmitida stores
            ''' in aeatContrasteEstado.
            ''' </summary>
            Private Function BizkaiaGetEstadoContraste(ByVal EstadoContraste As alvirioBizkaiaServiceFactEmitidas.EstadoCuadreType) As String

                ' This cast relies on EstadoCuadreType and SysTipos.EstadoCuadre sharing numeric
                ' values.
                BizkaiaGetEstadoContraste = GetEnumDescription(CType(EstadoContraste, SysTipos.EstadoCuadre))

            End Function

#End Region

        End Class

    End Class

End Namespace
