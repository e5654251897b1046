' Converts Facturas.BienInversion and Facturas.CobroEmitida objects to and from the request and
' response types of the alvirioBizkaiaServiceBienesInversion and
' alvirioBizkaiaServiceCobroEmitidas clients, and drives the calls to those services using the
' caller's client certificate. Both query methods page through results. Each page's XML is
' appended to the params' XmlResponse, and its records are converted into a list that is created
' on the first page. A further request is sent only while a page returns exactly K_MaxFacturas
' records. The cobros send method serializes the request, calls the service, records the
' submission through GeneraNuevoEnvio, and then matches each response line back to the caller's
' list to build per-record SQL. Country and type codes are mapped in pairs (minus one on send,
' plus one on read) so that sent values read back unchanged.
Imports System.Xml.XPath
Imports System.Xml.Schema
Imports System.Text
Imports System.Security.Cryptography.X509Certificates
Imports options = CyriNexClass.UserOptions
Imports uti = ET_System.ET_Utils
Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable


    Partial Private Class Comm

        ''' <summary>
        ''' Builds the record for removing an asset entry. It carries only the settlement period and
        ''' the invoice identifier, with no NombreRazon and no asset block, unlike
        ''' BizkaiaGetBienInversion. The period is always Item0A, and Ejercicio is the year of
        ''' ibi_facdat as text; for example, a facdat in 2023 gives "2023".
        ''' </summary>
        Private Function BizkaiaGetBienInversionBaja(ByRef oParams As EnviarBienesInversionParams, ByRef oBienInversion As Facturas.BienInversion) As alvirioBizkaiaServiceBienesInversion.LRBajaBienesInversionType
            Dim oLRFactura As New alvirioBizkaiaServiceBienesInversion.LRBajaBienesInversionType
            oLRFactura.PeriodoLiquidacion = New alvirioBizkaiaServiceBienesInversion.RegistroAlvirioPeriodoLiquidacion() With {
                    .Ejercicio = oBienInversion.ibi_facdat.Year.ToString(),
                    .Periodo = alvirioBizkaiaServiceBienesInversion.TipoPeriodoType.Item0A
                }
            oLRFactura.IDFactura = New alvirioBizkaiaServiceBienesInversion.IDFacturaComunitariaType
            ' Day and month are two digits, the year four, separated by hyphens, as alvirioDateFormat
            ' requires.
            oLRFactura.IDFactura.FechaExpedicionFacturaEmisor = oBienInversion.ibi_facdat.ToString(alvirioDateFormat)
            oLRFactura.IDFactura.NumSerieFacturaEmisor = oBienInversion.ibi_eminum
            oLRFactura.IDFactura.IDEmisorFactura = New alvirioBizkaiaServiceBienesInversion.IDFacturaComunitariaTypeIDEmisorFactura
            ' IDEmisorFactura.Item is a choice field. A Spanish issuer gets the bare NIF string,
            ' and any other issuer gets an IDOtroType. BizkaiaBienInversion2BienInversion later
            ' tells the two apart by the runtime type of Item.
            If oBienInversion.ibi_ge1_em = SysTipos.GeoCountry.valEspana Then
                oLRFactura.IDFactura.IDEmisorFactura.Item = oBienInversion.ibi_eminif
            Else
                With oLRFactura.IDFactura.IDEmisorFactura
                    ' IDType is the stored one-based code minus one, to fit the zero-based enum;
                    ' for example, ibi_std_em 2 is sent as ordinal 1. CodigoPaisSpecified must be
                    ' True, or the XML serializer's Specified pattern leaves CodigoPais out.
                    .Item = New alvirioBizkaiaServiceBienesInversion.IDOtroType() With {
                       .CodigoPaisSpecified = True,
                       .CodigoPais = BizkaiaBienInversionGetPais(oBienInversion.ibi_ge1_em),
                       .IDType = (oBienInversion.ibi_std_em - 1),
                       .ID = oBienInversion.ibi_eminif
                    }
                End With
            End If
            Return oLRFactura
        End Function

        ''' <summary>
        ''' Builds the full registration record. Its identifier block matches
        ''' BizkaiaGetBienInversionBaja but adds the issuer NombreRazon, and it also fills the
        ''' BienesInversion block with dates and amounts.
        ''' </summary>
        Private Function BizkaiaGetBienInversion(ByRef oParams As EnviarBienesInversionParams, ByRef oBienInversion As Facturas.BienInversion) As alvirioBizkaiaServiceBienesInversion.LRBienesInversionType
            Dim oLRFactura As New alvirioBizkaiaServiceBienesInversion.LRBienesInversionType
            oLRFactura.PeriodoLiquidacion = New alvirioBizkaiaServiceBienesInversion.RegistroAlvirioPeriodoLiquidacion() With {
                    .Ejercicio = oBienInversion.ibi_facdat.Year.ToString(),
                    .Periodo = alvirioBizkaiaServiceBienesInversion.TipoPeriodoType.Item0A
                }
            oLRFactura.IDFactura = New alvirioBizkaiaServiceBienesInversion.IDFacturaComunitariaType
            oLRFactura.IDFactura.FechaExpedicionFacturaEmisor = oBienInversion.ibi_facdat.ToString(alvirioDateFormat)
            oLRFactura.IDFactura.NumSerieFacturaEmisor = oBienInversion.ibi_eminum
            oLRFactura.IDFactura.IDEmisorFactura = New alvirioBizkaiaServiceBienesInversion.IDFacturaComunitariaTypeIDEmisorFactura
            oLRFactura.IDFactura.IDEmisorFactura.NombreRazon = oBienInversion.ibi_eminom
            If oBienInversion.ibi_ge1_em = SysTipos.GeoCountry.valEspana Then
                oLRFactura.IDFactura.IDEmisorFactura.Item = oBienInversion.ibi_eminif
            Else
                With oLRFactura.IDFactura.IDEmisorFactura
                    .Item = New alvirioBizkaiaServiceBienesInversion.IDOtroType() With {
                       .CodigoPaisSpecified = True,
                       .CodigoPais = BizkaiaBienInversionGetPais(oBienInversion.ibi_ge1_em),
                       .IDType = (oBienInversion.ibi_std_em - 1),
                       .ID = oBienInversion.ibi_eminif
                    }
                End With
            End If
            ' The three amounts go through alvirioImporte2String and the start-of-use date through
            ' alvirioDateFormat. BizkaiaBienInversion2BienInversion reads these same fields back
            ' with alvirioGetValue and Date.TryParse.
            oLRFactura.BienesInversion = New alvirioBizkaiaServiceBienesInversion.BienDeInversionType() With {
                    .FechaInicioUtilizacion = oBienInversion.ibi_datini.ToString(alvirioDateFormat),
                    .IdentificacionBien = oBienInversion.ibi_conbie,
                    .IdentificacionEntrega = oBienInversion.ibi_conent,
                    .ProrrataAnualDefinitiva = alvirioImporte2String(oBienInversion.ibi_imppro, False),
                    .RegularizacionAnualDeduccion = alvirioImporte2String(oBienInversion.ibi_impanu, False),
                    .RegularizacionDeduccionEfectuada = alvirioImporte2String(oBienInversion.ibi_impefe, False)
                }
            Return oLRFactura
        End Function

        ''' <summary>
        ''' Queries every asset record for the holder and exercise in oParam, page by page. On
        ''' return, oParam holds the concatenated response XML, the converted list and any error
        ''' code and description.
        ''' </summary>
        Private Sub BizkaiaConsultarBienesInversion(ByRef oParam As ConsultarBienesInversionParams)
            Dim alvirioQueryRequest As New alvirioBizkaiaServiceBienesInversion.LRConsultaBienesInversionType
            Dim nPage As Integer
            alvirioQueryRequest.Cabecera = New alvirioBizkaiaServiceBienesInversion.CabeceraConsultaAlvirio() With {.IDVersionAlvirio = alvirioBizkaiaServiceBienesInversion.VersionAlvirioType.Item11}
            alvirioQueryRequest.Cabecera.Titular = New alvirioBizkaiaServiceBienesInversion.PersonaFisicaJuridicaUnicaESType() With {
                .NIF = oParam.TitularNif,
                .NombreRazon = oParam.TitularNombre
            }
            alvirioQueryRequest.FiltroConsulta = New alvirioBizkaiaServiceBienesInversion.LRFiltroBienInversionType
            alvirioQueryRequest.FiltroConsulta.PeriodoLiquidacion = New alvirioBizkaiaServiceBienesInversion.RegistroAlvirioPeriodoLiquidacion() With {
                    .Ejercicio = oParam.Ejercicio.ToString(),
                    .Periodo = alvirioBizkaiaServiceBienesInversion.TipoPeriodoType.Item0A
                }

            ' The timeout and certificate are set once on the client, which is then reused for
            ' every page request in the loop below.
            Dim alvirioQueryServices As New alvirioBizkaiaServiceBienesInversion.alvirioService With {.Timeout = P_alvirioTimeOut}
            alvirioQueryServices.ClientCertificates.Add(oParam.cert)

            Dim sigSeguir As Boolean
            ' Cleared first, so the XML of each returned page can be appended in order with &=.
            oParam.XmlResponse = String.Empty
            sigSeguir = True
            ' sigSeguir is reset at the top of every pass, so an exception, a no-data result or a
            ' short page each end the loop; only a full page sets it back to True.
            While sigSeguir
                sigSeguir = False
                nPage += 1
                RaiseEvent E_Message(String.Format(ConsultandoBienesInversions, nPage.ToString("N0")), EventLogEntryType.Information)
                Dim oAlvirioResponse As alvirioBizkaiaServiceBienesInversion.RespuestaConsultaLRBienesInversionType
                ' A failed call is not rethrown. GetRespuestaError fills oParam.errCode and
                ' errDescription from the message, the response stays Nothing and the loop stops.
                Try
                    oAlvirioResponse = alvirioQueryServices.ConsultaLRBienesInversion(alvirioQueryRequest)
                Catch ex As Exception
                    oAlvirioResponse = Nothing
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try
                If oAlvirioResponse IsNot Nothing Then
                    If oAlvirioResponse.ResultadoConsulta = alvirioBizkaiaServiceBienesInversion.ResultadoConsultaType.ConDatos Then

                        oParam.XmlResponse &= Object2Xml(oAlvirioResponse)

                        ' A page with fewer than K_MaxFacturas records is taken as the last one. A
                        ' page with exactly that many triggers one more request, and that request
                        ' may come back with no data.
                        sigSeguir = oAlvirioResponse.RegistroRespuestaConsultaLRBienesInversion.Count = K_MaxFacturas

                        ' The list is only created when the first page has data. Later pages
                        ' append to it, and if the first page is empty the list is not assigned
                        ' here.
                        If nPage = 1 Then oParam.lstBienesInversion = New List(Of Facturas.BienInversion)
                        ' CShort raises an exception on a non-numeric Ejercicio. This happens
                        ' outside the Try, so the exception propagates to the caller.
                        Dim nEjercicio As Short = CShort(oAlvirioResponse.PeriodoLiquidacion.Ejercicio)
                        For Each oAlvirioFactura As alvirioBizkaiaServiceBienesInversion.RegistroRespuestaConsultaBienesType In oAlvirioResponse.RegistroRespuestaConsultaLRBienesInversion
                            oParam.lstBienesInversion.Add(BizkaiaBienInversion2BienInversion(oAlvirioFactura, oParam.acy_id, nEjercicio))
                        Next
                        If sigSeguir Then
                            ' The paging key is copied from the last record of this page (issuer
                            ' item and name, invoice number, date and IdentificacionBien), so the
                            ' next request carries the position reached so far. The rest of
                            ' FiltroConsulta is left unchanged.
                            alvirioQueryRequest.FiltroConsulta.ClavePaginacion = New alvirioBizkaiaServiceBienesInversion.ClavePaginacionBienType
                            alvirioQueryRequest.FiltroConsulta.ClavePaginacion.IDEmisorFactura = New alvirioBizkaiaServiceBienesInversion.ClavePaginacionBienTypeIDEmisorFactura
                            alvirioQueryRequest.FiltroConsulta.ClavePaginacion.IDEmisorFactura.Item = oAlvirioResponse.RegistroRespuestaConsultaLRBienesInversion(oAlvirioResponse.RegistroRespuestaConsultaLRBienesInversion.Count - 1).IDFactura.IDEmisorFactura.Item
                            alvirioQueryRequest.FiltroConsulta.ClavePaginacion.IDEmisorFactura.NombreRazon = oAlvirioResponse.RegistroRespuestaConsultaLRBienesInversion(oAlvirioResponse.RegistroRespuestaConsultaLRBienesInversion.Count - 1).IDFactura.IDEmisorFactura.NombreRazon
                            alvirioQueryRequest.FiltroConsulta.ClavePaginacion.NumSerieFacturaEmisor = oAlvirioResponse.RegistroRespuestaConsultaLRBienesInversion(oAlvirioResponse.RegistroRespuestaConsultaLRBienesInversion.Count - 1).IDFactura.NumSerieFacturaEmisor
                            alvirioQueryRequest.FiltroConsulta.ClavePaginacion.FechaExpedicionFacturaEmisor = oAlvirioResponse.RegistroRespuestaConsultaLRBienesInversion(oAlvirioResponse.RegistroRespuestaConsultaLRBienesInversion.Count - 1).IDFactura.FechaExpedicionFacturaEmisor
                            alvirioQueryRequest.FiltroConsulta.ClavePaginacion.IdentificacionBien = oAlvirioResponse.RegistroRespuestaConsultaLRBienesInversion(oAlvirioResponse.RegistroRespuestaConsultaLRBienesInversion.Count - 1).DatosBienInversion.IdentificacionBien
                        End If
                    Else
                        ' This branch also runs when a follow-up request after a full page returns
                        ' no data. In that case the error fields are set while lstBienesInversion
                        ' already holds the earlier records.
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                    End If
                End If
            End While

        End Sub

        ''' <summary>
        ''' Maps one query response record to a Facturas.BienInversion. Any date that Date.TryParse
        ''' cannot read is left at Date.MinValue, because TryParse writes that value on failure.
        ''' </summary>
        Private Function BizkaiaBienInversion2BienInversion(ByVal oAlvirioFactura As alvirioBizkaiaServiceBienesInversion.RegistroRespuestaConsultaBienesType,
                                                          ByVal acy_id As Integer, ByVal nEjercicio As Short) As Facturas.BienInversion
            Dim oFactura As New Facturas.BienInversion

            oFactura.ibi_conbie = oAlvirioFactura.DatosBienInversion.IdentificacionBien
            oFactura.ibi_conent = oAlvirioFactura.DatosBienInversion.IdentificacionEntrega
            oFactura.ibi_imppro = alvirioGetValue(oAlvirioFactura.DatosBienInversion.ProrrataAnualDefinitiva)
            oFactura.ibi_impanu = alvirioGetValue(oAlvirioFactura.DatosBienInversion.RegularizacionAnualDeduccion)
            oFactura.ibi_impefe = alvirioGetValue(oAlvirioFactura.DatosBienInversion.RegularizacionDeduccionEfectuada)
            Date.TryParse(oAlvirioFactura.DatosBienInversion.FechaInicioUtilizacion, oFactura.ibi_datini)
            oFactura.ibi_acy_id = acy_id

            oFactura.ibi_eminom = oAlvirioFactura.IDFactura.IDEmisorFactura.NombreRazon
            Dim alvirioNif As String
            Dim nPais As Short
            Dim nTypeId As Byte

            ' If Item is an IDOtroType, the issuer is foreign: the ID, the country (through
            ' BizkaiaBienInversionGetPaisIso) and the type plus one are read from it. Otherwise
            ' Item is taken as a Spanish NIF string with type 1. If Item is Nothing, GetType
            ' raises a NullReferenceException.
            If oAlvirioFactura.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioBizkaiaServiceBienesInversion.IDOtroType) Then
                Dim oIdOtro As alvirioBizkaiaServiceBienesInversion.IDOtroType = oAlvirioFactura.IDFactura.IDEmisorFactura.Item
                alvirioNif = oIdOtro.ID
                nPais = BizkaiaBienInversionGetPaisIso(oIdOtro.CodigoPais)
                ' This reverses the minus one applied when sending; for example, ordinal 1 comes
                ' back as ibi_std_em 2.
                nTypeId = oIdOtro.IDType + 1
                oIdOtro = Nothing
            Else
                nPais = SysTipos.GeoCountry.valEspana
                alvirioNif = oAlvirioFactura.IDFactura.IDEmisorFactura.Item
                nTypeId = 1
            End If
            Date.TryParse(oAlvirioFactura.IDFactura.FechaExpedicionFacturaEmisor, oFactura.ibi_facdat)
            oFactura.ibi_ge1_em = nPais
            oFactura.ibi_eminum = oAlvirioFactura.IDFactura.NumSerieFacturaEmisor
            oFactura.ibi_eminif = alvirioNif
            oFactura.ibi_std_em = nTypeId

            ' The status fields come from the response's DatosPresentacion and EstadoFactura.
            ' EstadoRegistro is stored as its enum member name through ToString.
            Date.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion, oFactura.aeatFechaPresentacion)
            Date.TryParse(oAlvirioFactura.EstadoFactura.TimestampUltimaModificacion, oFactura.aeatFechaUltimaModificacion)
            oFactura.aeatErrorCodigo = oAlvirioFactura.EstadoFactura.CodigoErrorRegistro
            oFactura.aeatEstado = oAlvirioFactura.EstadoFactura.EstadoRegistro.ToString
            oFactura.aeatErrorDescripcion = oAlvirioFactura.EstadoFactura.DescripcionErrorRegistro
            Return oFactura
        End Function

        ''' <summary>
        ''' Turns the enum value into its member name with Enum.GetName, and P_GeoCountry.M_GetValue
        ''' then looks up the numeric country id for that name. GetName returns Nothing for a value
        ''' that CountryType2 does not define.
        ''' </summary>
        Private Function BizkaiaBienInversionGetPaisIso(ByVal alvirioPais As alvirioBizkaiaServiceBienesInversion.CountryType2) As Short
            Return P_GeoCountry.M_GetValue(System.Enum.GetName(GetType(alvirioBizkaiaServiceBienesInversion.CountryType2), alvirioPais))
        End Function

        ''' <summary>
        ''' Inverse of BizkaiaBienInversionGetPaisIso. M_GetCode gives the code text for ge1_id, and
        ''' Enum.Parse maps it to the member of the same name. Enum.Parse is case-sensitive here and
        ''' raises ArgumentException when no member matches.
        ''' </summary>
        Private Function BizkaiaBienInversionGetPais(ByVal ge1_id As Short) As alvirioBizkaiaServiceBienesInversion.CountryType2
            Return CType(System.Enum.Parse(GetType(alvirioBizkaiaServiceBienesInversion.CountryType2), P_GeoCountry.M_GetCode(ge1_id)), alvirioBizkaiaServiceBienesInversion.CountryType2)
        End Function

        ''' <summary>
        ''' Sends every item of aFras as one SuministroLRCobrosEmitidas request and stores the
        ''' submission. When the service answers, it updates the matching items of
        ''' oParams.lstCobrosEmitidas and writes their per-record SQL in one batch.
        ''' </summary>
        Private Sub BizkaiaEnviarCobrosEmitidaAltaModif(ByRef oParams As EnviarCobrosEmitidasParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.CobroEmitida), TipoEnvio As Byte)

            Dim aReqCobrosEmitidas As New alvirioBizkaiaServiceCobroEmitidas.SuministroLRCobrosEmitidas
            With aReqCobrosEmitidas
                .Cabecera = New alvirioBizkaiaServiceCobroEmitidas.CabeceraAlvirioCobrosPagos
                .Cabecera.IDVersionAlvirio = alvirioBizkaiaServiceCobroEmitidas.VersionAlvirioType.Item11
                .Cabecera.Titular = New alvirioBizkaiaServiceCobroEmitidas.PersonaFisicaJuridicaESType() With {
                    .NIF = oParams.TitularNif,
                    .NombreRazon = oParams.TitularNombre
                }
                ' VB array bounds are inclusive, so an upper bound of Count - 1 gives exactly
                ' aFras.Count slots, and an empty list gives a zero-length array. ix fills the
                ' slots in list order.
                .RegistroLRCobros = New alvirioBizkaiaServiceCobroEmitidas.LRCobrosEmitidasType(aFras.Count - 1) {}
                Dim ix As Integer
                For Each oCobroEmitida As Facturas.CobroEmitida In aFras
                    .RegistroLRCobros.SetValue(BizkaiaGetCobroEmitida(oParams, oCobroEmitida), ix)
                    ix += 1
                Next
            End With
            ' The request XML is captured before the call, so it is stored even when the call
            ' fails. oDatosEnvio is replaced by a new instance, which the caller receives through
            ' ByRef.
            oDatosEnvio = New DatosEnvio With {.XmlRequest = Object2Xml(aReqCobrosEmitidas)}
            Dim aAlvirioResponse As alvirioBizkaiaServiceCobroEmitidas.RespuestaLRCobrosEmitidasType
            Dim alvirioService As New alvirioBizkaiaServiceCobroEmitidas.alvirioService With {.Timeout = P_alvirioTimeOut}
            alvirioService.ClientCertificates.Add(oParams.cert)
            Try
                aAlvirioResponse = alvirioService.SuministroLRCobrosEmitidas(aReqCobrosEmitidas)
                ' A missing CSV is stored as an empty string. The error fields are cleared so that
                ' a successful call leaves no stale error text.
                oDatosEnvio.Csv = If(aAlvirioResponse.CSV IsNot Nothing, aAlvirioResponse.CSV, String.Empty)
                oDatosEnvio.XmlResponse = Object2Xml(aAlvirioResponse.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception
                aAlvirioResponse = Nothing
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString
            End Try

            ' GeneraNuevoEnvio runs after both success and failure. Per-record rows are written
            ' only when it returns a positive id and a response exists.
            Dim nId As Integer = GeneraNuevoEnvio(oParams.acy_id, 3, oDatosEnvio)
            If (nId > 0) AndAlso (aAlvirioResponse IsNot Nothing) Then
                Dim dFechaPresentacion As Date
                Dim dFechaFactura As Date
                Dim sbSQL As New StringBuilder
                ' When the presentation timestamp is missing or cannot be parsed, the current
                ' local time is used instead, so every matched record gets a date.
                If aAlvirioResponse.DatosPresentacion Is Nothing OrElse Not Date.TryParse(aAlvirioResponse.DatosPresentacion.TimestampPresentacion, dFechaPresentacion) Then
                    dFechaPresentacion = Date.Now
                End If
                Dim newErrorRegistro As Boolean
                ' Each response line is matched to oParams.lstCobrosEmitidas by issuer NIF,
                ' aeatFacturaRef and invoice date, and lines with no match are skipped. The date
                ' comparison is exact, so a date that fails to parse (MinValue) or differs in time
                ' does not match. Find returns only the first match.
                For Each oRespuesta As alvirioBizkaiaServiceCobroEmitidas.RespuestaExpedidaCobroType In aAlvirioResponse.RespuestaLinea
                    Date.TryParse(oRespuesta.IDFactura.FechaExpedicionFacturaEmisor, dFechaFactura)
                    Dim oCobroEmitida As Facturas.CobroEmitida = oParams.lstCobrosEmitidas.Find(
                        Function(x) x.ice_eminif.Equals(oRespuesta.IDFactura.IDEmisorFactura.NIF) AndAlso
                                    x.aeatFacturaRef.Equals(oRespuesta.IDFactura.NumSerieFacturaEmisor) AndAlso
                                    x.ice_facdat.Equals(dFechaFactura)
                        )
                    If oCobroEmitida IsNot Nothing Then
                        oCobroEmitida.aeatErrorCodigo = oRespuesta.CodigoErrorRegistro
                        oCobroEmitida.aeatErrorDescripcion = oRespuesta.DescripcionErrorRegistro
                        oCobroEmitida.aeatEstado = oRespuesta.EstadoRegistro.ToString
                        oCobroEmitida.aeatFechaPresentacion = dFechaPresentacion
                        ' Each matched record adds its own SQL to one StringBuilder. The status is
                        ' passed as its enum byte, with the error code and description joined by a
                        ' single space.
                        sbSQL.Append(oCobroEmitida.M_GetConsultaRegistroEnvio(nId,
                                                                        CByte(oRespuesta.EstadoRegistro),
                                                                        oRespuesta.CodigoErrorRegistro & Space(1) & oRespuesta.DescripcionErrorRegistro))
                        ' One Incorrecto line is enough to set the flag. After the loop,
                        ' errDescription becomes "Con errores", replacing the empty text set on
                        ' success.
                        If Not newErrorRegistro AndAlso oRespuesta.EstadoRegistro = alvirioBizkaiaServiceCobroEmitidas.EstadoRegistroType.Incorrecto Then newErrorRegistro = True

                    End If
                Next
                If newErrorRegistro Then oDatosEnvio.errDescription = "Con errores"
                ' The batch is sent in a single M_DBSQLWrite call, and only when at least one
                ' response line matched a record.
                If sbSQL.Length > 0 Then
                    If Not P_Data.M_DBSQLWrite(sbSQL.ToString, Nothing) Then
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' Builds one cobro register. The invoice identity comes from the linked P_FacturaEmitida
        ''' (its ife_ fields), while the amount, account, date and method come from the cobro
        ''' itself.
        ''' </summary>
        Private Function BizkaiaGetCobroEmitida(ByRef oParams As EnviarCobrosEmitidasParams, ByRef oCobroMetalico As Facturas.CobroEmitida) As alvirioBizkaiaServiceCobroEmitidas.LRCobrosEmitidasType

            Dim oLRFactura As New alvirioBizkaiaServiceCobroEmitidas.LRCobrosEmitidasType
            Dim oIdEmisorFactura As New alvirioBizkaiaServiceCobroEmitidas.IDFacturaExpedidaBCTypeIDEmisorFactura With {
                .NIF = oCobroMetalico.P_FacturaEmitida.ife_eminif
            }
            oLRFactura.IDFactura = New alvirioBizkaiaServiceCobroEmitidas.IDFacturaExpedidaBCType() With {
                .IDEmisorFactura = oIdEmisorFactura,
                .NumSerieFacturaEmisor = oCobroMetalico.P_FacturaEmitida.ife_eminum,
                .FechaExpedicionFacturaEmisor = oCobroMetalico.P_FacturaEmitida.ife_facdat.ToString(alvirioDateFormat)
            }
            ' Upper bound 0 gives exactly one payment per register. Medio is ice_stm_id minus one,
            ' which BizkaiaCobroEmitida2CobroEmitida reverses by adding one.
            oLRFactura.Cobros = New alvirioBizkaiaServiceCobroEmitidas.DatosPagoCobroType(0) {
                New alvirioBizkaiaServiceCobroEmitidas.DatosPagoCobroType With {
                    .Importe = alvirioImporte2String(oCobroMetalico.ice_total, False),
                    .Cuenta_O_Medio = oCobroMetalico.ice_accoun,
                    .Fecha = oCobroMetalico.ice_datope.ToString(alvirioDateFormat),
                    .Medio = (oCobroMetalico.ice_stm_id - 1)
                }
            }
            Return oLRFactura
        End Function

        ''' <summary>
        ''' Queries cobros for the holder in oParam, page by page, with the same loop rules as
        ''' BizkaiaConsultarBienesInversion. Unlike that query, the filter has no period and Timeout
        ''' is left at the client's default.
        ''' </summary>
        Private Sub BizkaiaConsultarCobrosEmitidas(ByRef oParam As ConsultarCobrosEmitidasParams)
            Dim oQueryService As New alvirioBizkaiaServiceCobroEmitidas.alvirioService
            Dim oQueryRequest As New alvirioBizkaiaServiceCobroEmitidas.ConsultaCobrosType
            oQueryRequest.Cabecera = New alvirioBizkaiaServiceCobroEmitidas.CabeceraConsultaAlvirio() With {.IDVersionAlvirio = alvirioBizkaiaServiceCobroEmitidas.VersionAlvirioType.Item11}
            oQueryRequest.Cabecera.Titular = New alvirioBizkaiaServiceCobroEmitidas.PersonaFisicaJuridicaUnicaESType() With {
                .NIF = oParam.TitularNif, .NombreRazon = oParam.TitularNombre
            }
            oQueryRequest.FiltroConsultaCobros = New alvirioBizkaiaServiceCobroEmitidas.LRFiltroCobrosType
            oQueryService.ClientCertificates.Add(oParam.cert)
            Dim sigSeguir As Boolean
            Dim nPage As Integer
            oParam.XmlResponse = String.Empty
            sigSeguir = True
            While sigSeguir
                sigSeguir = False
                nPage += 1
                RaiseEvent E_Message(String.Format(ConsultandoCobrosEmitidas, nPage.ToString("N0")), EventLogEntryType.Information)
                Dim oAlvirioResponse As alvirioBizkaiaServiceCobroEmitidas.RespuestaConsultaCobrosType
                Try
                    oAlvirioResponse = oQueryService.ConsultaLRCobrosEmitidas(oQueryRequest)
                Catch ex As Exception
                    oAlvirioResponse = Nothing
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try
                If oAlvirioResponse IsNot Nothing Then
                    If oAlvirioResponse.ResultadoConsulta = alvirioBizkaiaServiceCobroEmitidas.ResultadoConsultaType.ConDatos Then

                        oParam.XmlResponse &= Object2Xml(oAlvirioResponse)

                        ' A full page of exactly K_MaxFacturas records is the only case that
                        ' requests another page.
                        sigSeguir = oAlvirioResponse.RegistroRespuestaConsultaCobros.Count = K_MaxFacturas
                        If nPage = 1 Then oParam.lstCobrosEmitidas = New List(Of Facturas.CobroEmitida)
                        Dim nEjercicio As Short
                        For Each oAlvirioFactura As alvirioBizkaiaServiceCobroEmitidas.RegistroRespuestaConsultaCobrosType In oAlvirioResponse.RegistroRespuestaConsultaCobros
                            oParam.lstCobrosEmitidas.Add(BizkaiaCobroEmitida2CobroEmitida(oAlvirioFactura, oParam.acy_id, nEjercicio))
                        Next
                        ' The paging key is the number of the page just read; for example, after a
                        ' full first page the next request carries ClavePaginacion 1, and after
                        ' that one 2.
                        If sigSeguir Then oQueryRequest.FiltroConsultaCobros.ClavePaginacion = nPage
                    Else
                        ' As in the asset query, an empty follow-up page also lands here, setting
                        ' the error fields while earlier records stay in lstCobrosEmitidas.
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                    End If
                End If
            End While

        End Sub

        ''' <summary>
        ''' Maps one cobro query record to a Facturas.CobroEmitida, filling only the payment fields
        ''' and the presentation timestamp; the invoice identity is not read. A date that fails to
        ''' parse is left at Date.MinValue.
        ''' </summary>
        Private Function BizkaiaCobroEmitida2CobroEmitida(ByVal oAlvirioFactura As alvirioBizkaiaServiceCobroEmitidas.RegistroRespuestaConsultaCobrosType,
                                                          ByVal acy_id As Integer, ByVal nEjercicio As Short) As Facturas.CobroEmitida
            Dim oBaseImponibleACoste As New Facturas.CobroEmitida
            oBaseImponibleACoste.ice_total = alvirioGetValue(oAlvirioFactura.DatosCobro.Importe)
            Date.TryParse(oAlvirioFactura.DatosCobro.Fecha, oBaseImponibleACoste.ice_datope)
            oBaseImponibleACoste.ice_accoun = oAlvirioFactura.DatosCobro.Cuenta_O_Medio
            ' Adds one to reverse the minus one applied to ice_stm_id in BizkaiaGetCobroEmitida.
            oBaseImponibleACoste.ice_stm_id = oAlvirioFactura.DatosCobro.Medio + 1

            Date.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion, oBaseImponibleACoste.aeatFechaPresentacion)
            ' No modification timestamp is read from this record, so the field is set to
            ' P_Data.P_EmptyDate instead.
            oBaseImponibleACoste.aeatFechaUltimaModificacion = P_Data.P_EmptyDate
            Return oBaseImponibleACoste

        End Function

    End Class

End Class
End Namespace
