' Exchanges investment-goods records with a web service under a client certificate: it registers
' or modifies them, cancels them, and queries a year's records back. Each send method builds a
' request from a header (holder NIF and name) and one line per item, made by ArabaGetBienInversion
' or ArabaGetBienInversionBaja. It then stores the request XML in a DatosEnvio, calls the service
' and records the send with GeneraNuevoEnvio. Finally it copies each response line's status onto
' the matching items of oParams.lstBienesInversion and writes one batched SQL update. The query
' method requests page after page until one comes back short, converting each record with
' ArabaBienInversion2BienInversion. Issuer identity and country are mapped one way when sending
' and the inverse way when reading, so both directions must change together.
Option Strict On
Option Explicit On
Imports System.Security.Cryptography.X509Certificates

Imports BrisaNex
Imports System.Xml.Serialization
Imports System.Text
Imports Microsoft.VisualBasic.FileIO

Imports LumenWorks.Framework.IO
Imports LumenWorks.Framework.IO.Csv
Imports System.Xml.Schema
Imports System.Net.Mime.MediaTypeNames

Namespace Aeat
    Partial Public Class ETAeat
        Implements IDisposable
        ''' <summary>
        ''' Comunicación con Aeat ( Web Services )
        ''' </summary>
        Partial Private Class Comm

            ' Bienes de inversion 
            Private Sub ArabaEnviarBienesInversionAltaModif(ByRef oParams As EnviarBienesInversionParams,
                                                           ByRef oDatosEnvio As DatosEnvio,
                                                           ByRef aFras As List(Of Facturas.BienInversion),
                                                            ByVal TipoEnvio As Byte)

                ' The whole request is built in memory first so it can be serialised for the send
                ' log before the service is called.
                Dim oServiceARABA As New alvirioArabaServiceBienesInversion.SuministroLRBienesInversion

                ' oDatosEnvio is ByRef, so the caller's variable is replaced by this new object
                ' and anything it held before the call is lost.
                oDatosEnvio = New DatosEnvio


                With oServiceARABA
                    ' Cabecera
                    .Cabecera = New alvirioArabaServiceBienesInversion.CabeceraALVIRIO
                    .Cabecera.IDVersionAlvirio = alvirioArabaServiceBienesInversion.VersionAlvirioType.Item11 ' Item11 = V.1.1
                    ' TipoEnvio is cast directly to the service enum, so the caller must pass a
                    ' byte equal to one of that enum's numeric values.
                    .Cabecera.TipoComunicacion = CType(TipoEnvio, alvirioArabaServiceBienesInversion.ClaveTipoComunicacionType)

                    .Cabecera.Titular = New alvirioArabaServiceBienesInversion.PersonaFisicaJuridicaESType
                    .Cabecera.Titular.NIF = oParams.TitularNif
                    .Cabecera.Titular.NombreRazon = oParams.TitularNombre


                    ' The array gets one slot per item; for an empty list ReDim to -1 gives a
                    ' zero-length array and the loop below adds nothing.
                    ReDim .RegistroLRBienesInversion(aFras.Count - 1)
                    Dim i As Integer
                    For Each Bien As Facturas.BienInversion In aFras
                        ' i is a running index, so array slots follow the order of aFras.
                        .RegistroLRBienesInversion.SetValue(ArabaGetBienInversion(oParams, Bien), i)
                        i += 1
                    Next

                End With

                ' Serialised before the call so the request XML is kept even when the call throws.
                oDatosEnvio.XmlRequest = Object2Xml(oServiceARABA)


                Dim alvirioService As New alvirioArabaServiceBienesInversion.alvirioService
                alvirioService.Timeout = P_alvirioTimeOut
                alvirioService.ClientCertificates.Add(oParams.cert)


                Dim respuesta As alvirioArabaServiceBienesInversion.RespuestaLRBienesInversionType

                Try
                    ' A Nothing CSV is stored as an empty string, and on success both error fields
                    ' are cleared so no earlier value survives.
                    respuesta = alvirioService.SuministroLRBienesInversion(oServiceARABA)
                    If respuesta.CSV Is Nothing Then
                        oDatosEnvio.Csv = String.Empty
                    Else
                        oDatosEnvio.Csv = respuesta.CSV
                    End If
                    oDatosEnvio.XmlResponse = Object2Xml(respuesta.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty

                Catch ex As Exception
                    ' Any exception sets respuesta to Nothing, which makes the block after
                    ' GeneraNuevoEnvio skip per-item updates; the send is still recorded, with
                    ' code and description taken from the message and the full exception text as
                    ' the response.
                    respuesta = Nothing
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString
                End Try


                ' Grabar envio
                Dim id_envio As Integer = GeneraNuevoEnvio(oParams.acy_id, 7, oDatosEnvio)

                ' Actualizamos datos en las facturas ( dsEnvio )
                If id_envio > 0 AndAlso Not respuesta Is Nothing Then ' Hay que actualizar el envio de las facturas con los datos de la respuesta
                    ' Actualizar facturas y generar sql resumen
                    Dim sbSql As New System.Text.StringBuilder
                    Dim adderror As Boolean
                    Dim Fecha As Date

                    ' One presentation timestamp is applied to every matched item; when the
                    ' response has none or it does not parse, the local current time is used.
                    If respuesta.DatosPresentacion Is Nothing OrElse Not Date.TryParse(respuesta.DatosPresentacion.TimestampPresentacion, Fecha) Then
                        Fecha = Date.Now
                    End If

                    Dim factura_eminif As String
                    Dim factura_fra_fec As Date
                    For Each RespuestaLinea As alvirioArabaServiceBienesInversion.RespuestaBienType In respuesta.RespuestaLinea
                        ' factura_fra_fec is reused across lines; TryParse sets it to
                        ' Date.MinValue on failure, so an unparsable date only matches items whose
                        ' date is MinValue.
                        Date.TryParse(RespuestaLinea.IDFactura.FechaExpedicionFacturaEmisor, factura_fra_fec)
                        Dim Pais As Short
                        Dim std_em As Byte
                        ' The issuer arrives either as an IDOtroType for foreign issuers or as a
                        ' plain NIF string for Spain, the same split ArabaGetBienInversion uses
                        ' when sending.
                        If RespuestaLinea.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioArabaServiceBienesInversion.IDOtroType) Then
                            With CType(RespuestaLinea.IDFactura.IDEmisorFactura.Item, alvirioArabaServiceBienesInversion.IDOtroType)
                                factura_eminif = .ID
                                Pais = ArabaBienInversionGetPaisIso(.CodigoPais)
                                ' Adding 1 undoes the subtraction made when sending, e.g. an
                                ' IDType with numeric value 1 becomes std_em 2.
                                std_em = CByte(.IDType + 1)
                            End With
                        Else
                            Pais = SysTipos.GeoCountry.valEspana
                            factura_eminif = CType(RespuestaLinea.IDFactura.IDEmisorFactura.Item, String)
                            std_em = 1
                        End If
                        ' Buscamos bienes de inversion 
                        For Each Bien As Facturas.BienInversion In oParams.lstBienesInversion.FindAll(Function(oBien As Facturas.BienInversion) oBien.ibi_eminif = factura_eminif AndAlso oBien.ibi_facdat = factura_fra_fec AndAlso oBien.ibi_eminum = RespuestaLinea.IDFactura.NumSerieFacturaEmisor)
                            ' Matching on issuer NIF, issue date and invoice number runs against
                            ' oParams.lstBienesInversion, not aFras; every item that matches gets
                            ' the same status, so several goods on one invoice share one response
                            ' line.
                            Bien.aeatErrorCodigo = RespuestaLinea.CodigoErrorRegistro
                            Bien.aeatErrorDescripcion = RespuestaLinea.DescripcionErrorRegistro
                            Bien.aeatEstado = RespuestaLinea.EstadoRegistro.ToString
                            Bien.aeatFechaPresentacion = Fecha
                            ' Each matched item appends its own SQL statement; the message joins
                            ' code and description with one space, e.g. code "E1" and description
                            ' "Texto" give "E1 Texto".
                            sbSql.Append(Bien.M_GetConsultaRegistroEnvio(id_envio, CByte(RespuestaLinea.EstadoRegistro), RespuestaLinea.CodigoErrorRegistro + Space(1) + RespuestaLinea.DescripcionErrorRegistro))
                            ' Only the Incorrecto state flags the batch; once set the flag stays
                            ' set for the rest of the loop.
                            If Not adderror AndAlso RespuestaLinea.EstadoRegistro = alvirioArabaServiceBienesInversion.EstadoRegistroType.Incorrecto Then
                                adderror = True
                            End If
                        Next
                    Next


                    If adderror Then
                        ' Only the description is changed; errCode keeps the empty value set after
                        ' a successful call.
                        oDatosEnvio.errDescription = "Con errores"
                    End If

                    ' All statements go to the database in one write, and nothing is written when
                    ' no response line matched an item.
                    If sbSql.Length > 0 Then
                        If Not P_Data.M_DBSQLWrite(sbSql.ToString, Nothing) Then
                        End If

                    End If


                End If

            End Sub

            ' Bienes de inversión Baja.
            '****************************************************************************
            Private Sub ArabaEnviarBienesInversionBaja(ByRef oParams As EnviarBienesInversionParams,
                                                           ByRef oDatosEnvio As DatosEnvio,
                                                           ByRef aFras As List(Of Facturas.BienInversion))

                ' The cancellation request differs from the alta one: its header carries no
                ' communication type, and each line has only period and invoice identity.
                Dim oServiceARABA As New alvirioArabaServiceBienesInversion.BajaLRBienesInversion

                ' As in the alta path, the caller's DatosEnvio is replaced by this new object.
                oDatosEnvio = New DatosEnvio


                With oServiceARABA
                    ' Cabecera
                    .Cabecera = New alvirioArabaServiceBienesInversion.CabeceraAlvirioBaja

                    .Cabecera.IDVersionAlvirio = alvirioArabaServiceBienesInversion.VersionAlvirioType.Item11 ' Item11 = V.1.1

                    .Cabecera.Titular = New alvirioArabaServiceBienesInversion.PersonaFisicaJuridicaESType
                    .Cabecera.Titular.NIF = oParams.TitularNif
                    .Cabecera.Titular.NombreRazon = oParams.TitularNombre

                    ' An empty list gives a zero-length array; i keeps slots in the order of
                    ' aFras.
                    ReDim .RegistroLRBajaBienesInversion(aFras.Count - 1)
                    Dim i As Integer
                    For Each Bien As Facturas.BienInversion In aFras
                        oServiceARABA.RegistroLRBajaBienesInversion.SetValue(ArabaGetBienInversionBaja(oParams, Bien), i)
                        i += 1
                    Next

                End With

                ' Serialised before the call so the request is logged even when the call fails.
                oDatosEnvio.XmlRequest = Object2Xml(oServiceARABA)


                Dim alvirioService As New alvirioArabaServiceBienesInversion.alvirioService
                alvirioService.Timeout = P_alvirioTimeOut
                alvirioService.ClientCertificates.Add(oParams.cert)


                Dim respuesta As alvirioArabaServiceBienesInversion.RespuestaLRBajaBienesInversionType

                Try
                    ' A Nothing CSV becomes an empty string and the error fields are cleared on
                    ' success.
                    respuesta = alvirioService.AnulacionLRBienesInversion(oServiceARABA)
                    If respuesta.CSV Is Nothing Then
                        oDatosEnvio.Csv = String.Empty
                    Else
                        oDatosEnvio.Csv = respuesta.CSV
                    End If
                    oDatosEnvio.XmlResponse = Object2Xml(respuesta.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty

                Catch ex As Exception
                    ' On failure respuesta is Nothing, so the send is recorded below but no item
                    ' is updated.
                    respuesta = Nothing
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString
                End Try


                ' Grabar envio
                Dim id_envio As Integer = GeneraNuevoEnvio(oParams.acy_id, 7, oDatosEnvio)

                ' Actualizamos datos en las facturas ( dsEnvio )
                If id_envio > 0 AndAlso Not respuesta Is Nothing Then ' Hay que actualizar el envio de las facturas con los datos de la respuesta
                    ' Actualizar facturas y generar sql resumen
                    Dim sbSql As New System.Text.StringBuilder
                    Dim adderror As Boolean
                    Dim Fecha As Date

                    ' The response timestamp is used when present and parsable, otherwise the
                    ' local current time.
                    If respuesta.DatosPresentacion Is Nothing OrElse Not Date.TryParse(respuesta.DatosPresentacion.TimestampPresentacion, Fecha) Then
                        Fecha = Date.Now
                    End If

                    Dim factura_eminif As String
                    Dim factura_fra_fec As Date
                    For Each RespuestaLinea As alvirioArabaServiceBienesInversion.RespuestaBienBajaType In respuesta.RespuestaLinea
                        ' A failed date parse leaves factura_fra_fec at Date.MinValue for the
                        ' matching below.
                        Date.TryParse(RespuestaLinea.IDFactura.FechaExpedicionFacturaEmisor, factura_fra_fec)
                        Dim Pais As Short
                        ' Same issuer mapping as the alta path with the test inverted; the ID type
                        ' is not read back here because matching uses only NIF, date and number.
                        If Not RespuestaLinea.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioArabaServiceBienesInversion.IDOtroType) Then
                            Pais = SysTipos.GeoCountry.valEspana
                            factura_eminif = CType(RespuestaLinea.IDFactura.IDEmisorFactura.Item, String)
                        Else
                            With CType(RespuestaLinea.IDFactura.IDEmisorFactura.Item, alvirioArabaServiceBienesInversion.IDOtroType)
                                factura_eminif = .ID
                                Pais = ArabaBienInversionGetPaisIso(.CodigoPais)
                            End With
                        End If
                        ' Buscamos bienes de inversion 
                        For Each Bien As Facturas.BienInversion In oParams.lstBienesInversion.FindAll(Function(oBien As Facturas.BienInversion) oBien.ibi_eminif = factura_eminif AndAlso oBien.ibi_facdat = factura_fra_fec AndAlso oBien.ibi_eminum = RespuestaLinea.IDFactura.NumSerieFacturaEmisor)
                            ' Every item in oParams.lstBienesInversion with the same NIF, issue
                            ' date and invoice number receives this line's status.
                            Bien.aeatErrorCodigo = RespuestaLinea.CodigoErrorRegistro
                            Bien.aeatErrorDescripcion = RespuestaLinea.DescripcionErrorRegistro
                            Bien.aeatEstado = RespuestaLinea.EstadoRegistro.ToString
                            Bien.aeatFechaPresentacion = Fecha
                            ' One SQL statement per matched item, with code and description joined
                            ' by a single space.
                            sbSql.Append(Bien.M_GetConsultaRegistroEnvio(id_envio, CByte(RespuestaLinea.EstadoRegistro), RespuestaLinea.CodigoErrorRegistro + Space(1) + RespuestaLinea.DescripcionErrorRegistro))
                            If Not adderror AndAlso RespuestaLinea.EstadoRegistro = alvirioArabaServiceBienesInversion.EstadoRegistroType.Incorrecto Then
                                adderror = True
                            End If
                        Next
                    Next


                    ' Only the description is set; errCode stays empty after a successful call.
                    If adderror Then
                        oDatosEnvio.errDescription = "Con errores"
                    End If

                    ' The collected statements are written in a single call, and only when at
                    ' least one item matched.
                    If sbSql.Length > 0 Then
                        If Not P_Data.M_DBSQLWrite(sbSql.ToString, Nothing) Then
                        End If

                    End If


                End If

            End Sub


            ''' <summary>
            ''' Builds one cancellation line that identifies the invoice only: period, date, number
            ''' and issuer ID, with no issuer name and no goods data.
            ''' </summary>
            Private Function ArabaGetBienInversionBaja(ByRef oParams As EnviarBienesInversionParams,
                                      ByRef oBienInversion As Facturas.BienInversion) As alvirioArabaServiceBienesInversion.LRBajaBienesInversionType

                Dim oRt As New alvirioArabaServiceBienesInversion.LRBajaBienesInversionType

                'Periodo
                oRt.PeriodoLiquidacion = New alvirioArabaServiceBienesInversion.RegistroAlvirioPeriodoLiquidacion
                With oRt.PeriodoLiquidacion
                    ' The fiscal year is the invoice date's year, e.g. an invoice of 15/03/2021
                    ' gives "2021", and the period is always the annual one.
                    .Ejercicio = oBienInversion.ibi_facdat.Year.ToString
                    .Periodo = alvirioArabaServiceBienesInversion.TipoPeriodoType.Item0A ' Calendario anual
                End With
                ' IdFactura
                oRt.IDFactura = New alvirioArabaServiceBienesInversion.IDFacturaComunitariaType
                With oRt.IDFactura
                    ' Responses echo this date back, and the send paths parse it with
                    ' Date.TryParse before comparing it with ibi_facdat, so it must parse back to
                    ' the same date.
                    .FechaExpedicionFacturaEmisor = oBienInversion.ibi_facdat.ToString(alvirioDateFormat)
                    .NumSerieFacturaEmisor = oBienInversion.ibi_eminum
                    .IDEmisorFactura = New alvirioArabaServiceBienesInversion.IDFacturaComunitariaTypeIDEmisorFactura
                    ' The branch depends on the country, not on ibi_std_em: Spanish issuers go as
                    ' a bare NIF, all others as an IDOtroType.
                    If oBienInversion.ibi_ge1_em = SysTipos.GeoCountry.valEspana Then
                        .IDEmisorFactura.Item = oBienInversion.ibi_eminif
                    Else
                        ' IDType is ibi_std_em minus 1, e.g. 2 gives type value 1;
                        ' ArabaBienInversionGetPais throws when the country code has no matching
                        ' enum member.
                        .IDEmisorFactura.Item = New alvirioArabaServiceBienesInversion.IDOtroType With {.CodigoPaisSpecified = True, .CodigoPais = ArabaBienInversionGetPais(oBienInversion.ibi_ge1_em), .IDType = CType(oBienInversion.ibi_std_em - 1, alvirioArabaServiceBienesInversion.PersonaFisicaJuridicaIDTypeType), .ID = oBienInversion.ibi_eminif}
                    End If
                End With

                Return oRt

            End Function

            ''' <summary>
            ''' Builds one registration line from an item: period, invoice identity with issuer
            ''' name, and the goods block with start date, identifications and three amounts.
            ''' </summary>
            Private Function ArabaGetBienInversion(ByRef oParams As EnviarBienesInversionParams,
                                                    ByRef oBienInversion As Facturas.BienInversion) As alvirioArabaServiceBienesInversion.LRBienesInversionType

                Dim oRt As New alvirioArabaServiceBienesInversion.LRBienesInversionType

                'Periodo
                oRt.PeriodoLiquidacion = New alvirioArabaServiceBienesInversion.RegistroAlvirioPeriodoLiquidacion
                With oRt.PeriodoLiquidacion
                    .Ejercicio = oBienInversion.ibi_facdat.Year.ToString
                    .Periodo = alvirioArabaServiceBienesInversion.TipoPeriodoType.Item0A ' Calendario anual
                End With
                ' IdFactura
                oRt.IDFactura = New alvirioArabaServiceBienesInversion.IDFacturaComunitariaType
                With oRt.IDFactura
                    .FechaExpedicionFacturaEmisor = oBienInversion.ibi_facdat.ToString(alvirioDateFormat)
                    .NumSerieFacturaEmisor = oBienInversion.ibi_eminum
                    .IDEmisorFactura = New alvirioArabaServiceBienesInversion.IDFacturaComunitariaTypeIDEmisorFactura
                    ' Unlike the cancellation line, the registration line also carries the
                    ' issuer's name.
                    .IDEmisorFactura.NombreRazon = oBienInversion.ibi_eminom
                    If oBienInversion.ibi_ge1_em = SysTipos.GeoCountry.valEspana Then
                        .IDEmisorFactura.Item = oBienInversion.ibi_eminif
                    Else
                        .IDEmisorFactura.Item = New alvirioArabaServiceBienesInversion.IDOtroType With {.CodigoPaisSpecified = True, .CodigoPais = ArabaBienInversionGetPais(oBienInversion.ibi_ge1_em), .IDType = CType(oBienInversion.ibi_std_em - 1, alvirioArabaServiceBienesInversion.PersonaFisicaJuridicaIDTypeType), .ID = oBienInversion.ibi_eminif}
                    End If
                End With

                ' Bien Inversion
                With oRt
                    .BienesInversion = New alvirioArabaServiceBienesInversion.BienDeInversionType
                    ' The start-of-use date uses the same date format as the invoice date.
                    .BienesInversion.FechaInicioUtilizacion = oBienInversion.ibi_datini.ToString(alvirioDateFormat)
                    .BienesInversion.IdentificacionBien = oBienInversion.ibi_conbie
                    .BienesInversion.IdentificacionEntrega = oBienInversion.ibi_conent
                    ' Amounts go out as strings built by alvirioImporte2String. Reading them back uses
                    ' alvirioGetValue.
                    .BienesInversion.ProrrataAnualDefinitiva = alvirioImporte2String(oBienInversion.ibi_imppro, False)
                    .BienesInversion.RegularizacionAnualDeduccion = alvirioImporte2String(oBienInversion.ibi_impanu, False)
                    .BienesInversion.RegularizacionDeduccionEfectuada = alvirioImporte2String(oBienInversion.ibi_impefe, False)
                End With

                Return oRt

            End Function



            ''' <summary>
            ''' Queries all investment-goods records for oParam.Ejercicio, page by page, filling
            ''' oParam.lstBienesInversion, oParam.XmlResponse and, on failure or no data, oParam's
            ''' error fields.
            ''' </summary>
            Private Sub ArabaConsultarBienesInversion(ByRef oParam As ConsultarBienesInversionParams)
                ' 13/08/2020

                Dim oLrConsulta As New alvirioArabaServiceBienesInversion.LRConsultaBienesInversionType
                ' Cabecera

                ' Generar consulta
                oLrConsulta.Cabecera = New alvirioArabaServiceBienesInversion.CabeceraConsultaAlvirio
                oLrConsulta.Cabecera.IDVersionAlvirio = alvirioArabaServiceBienesInversion.VersionAlvirioType.Item11
                oLrConsulta.Cabecera.Titular = New alvirioArabaServiceBienesInversion.PersonaFisicaJuridicaUnicaESType
                oLrConsulta.Cabecera.Titular.NIF = oParam.TitularNif
                oLrConsulta.Cabecera.Titular.NombreRazon = oParam.TitularNombre


                ' Parámetros
                oLrConsulta.FiltroConsulta = New alvirioArabaServiceBienesInversion.LRFiltroBienInversionType
                ' The filter holds only the year and the annual period at first; a paging key is
                ' added after each full page.
                oLrConsulta.FiltroConsulta.PeriodoLiquidacion = New alvirioArabaServiceBienesInversion.RegistroAlvirioPeriodoLiquidacion
                With oLrConsulta.FiltroConsulta.PeriodoLiquidacion
                    .Ejercicio = oParam.Ejercicio.ToString
                    .Periodo = alvirioArabaServiceBienesInversion.TipoPeriodoType.Item0A '  0A	Calendario anual 
                End With

                Dim oAlvirio As New alvirioArabaServiceBienesInversion.alvirioService
                oAlvirio.Timeout = P_alvirioTimeOut
                oAlvirio.ClientCertificates.Add(oParam.cert)

                ' vueltas counts requests; it numbers the progress message and lets the list be
                ' created only on the first page.
                Dim vueltas As Integer
                ' Each page's XML is appended, so XmlResponse ends up as the pages concatenated
                ' rather than one XML document.
                oParam.XmlResponse = String.Empty
                Dim vuelta As Boolean = True
                ' The loop always runs once and repeats only when the page just read was full.
                While vuelta

                    vuelta = False
                    vueltas += 1
                    RaiseEvent E_Message(String.Format(ConsultandoBienesInversions, vueltas.ToString("N0")), EventLogEntryType.Information)
                    Dim oRespuestaConsulta As alvirioArabaServiceBienesInversion.RespuestaConsultaLRBienesInversionType
                    Try
                        ' On an exception the error fields are set and the response is Nothing, so
                        ' vuelta stays False and paging stops; items from earlier pages stay in
                        ' the list.
                        oRespuestaConsulta = oAlvirio.ConsultaLRBienesInversion(oLrConsulta)

                    Catch ex As Exception
                        oRespuestaConsulta = Nothing
                        GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                    End Try
                    If Not oRespuestaConsulta Is Nothing Then
                        If oRespuestaConsulta.ResultadoConsulta = alvirioArabaServiceBienesInversion.ResultadoConsultaType.ConDatos Then
                            oParam.XmlResponse &= Object2Xml(oRespuestaConsulta)

                            ' A page with exactly K_MaxFacturas records triggers another request;
                            ' any other count ends the loop after this page.
                            vuelta = oRespuestaConsulta.RegistroRespuestaConsultaLRBienesInversion.Count = K_MaxFacturas
                            ' Facturas
                            If vueltas = 1 Then
                                ' The list is created only on the first page with data; if the
                                ' first request fails or has no data, lstBienesInversion keeps
                                ' whatever it held before.
                                oParam.lstBienesInversion = New List(Of Facturas.BienInversion)
                            End If
                            Dim T_nEjercicio As Short = CShort(oRespuestaConsulta.PeriodoLiquidacion.Ejercicio)
                            For Each oFra As alvirioArabaServiceBienesInversion.RegistroRespuestaConsultaBienesType In oRespuestaConsulta.RegistroRespuestaConsultaLRBienesInversion
                                oParam.lstBienesInversion.Add(ArabaBienInversion2BienInversion(oFra, oParam.acy_id, T_nEjercicio))
                            Next

                            ' cambiamos
                            If vuelta Then
                                ' The paging key is copied from the last record of this page
                                ' (issuer, name, number, date and goods identification) into the
                                ' filter, and the next iteration sends it with the same year.
                                oLrConsulta.FiltroConsulta.ClavePaginacion = New alvirioArabaServiceBienesInversion.ClavePaginacionBienType
                                With oLrConsulta.FiltroConsulta.ClavePaginacion
                                    .IDEmisorFactura = New alvirioArabaServiceBienesInversion.ClavePaginacionBienTypeIDEmisorFactura
                                    .IDEmisorFactura.Item = oRespuestaConsulta.RegistroRespuestaConsultaLRBienesInversion(oRespuestaConsulta.RegistroRespuestaConsultaLRBienesInversion.Count - 1).IDFactura.IDEmisorFactura.Item
                                    .IDEmisorFactura.NombreRazon = oRespuestaConsulta.RegistroRespuestaConsultaLRBienesInversion(oRespuestaConsulta.RegistroRespuestaConsultaLRBienesInversion.Count - 1).IDFactura.IDEmisorFactura.NombreRazon
                                    .NumSerieFacturaEmisor = oRespuestaConsulta.RegistroRespuestaConsultaLRBienesInversion(oRespuestaConsulta.RegistroRespuestaConsultaLRBienesInversion.Count - 1).IDFactura.NumSerieFacturaEmisor
                                    .FechaExpedicionFacturaEmisor = oRespuestaConsulta.RegistroRespuestaConsultaLRBienesInversion(oRespuestaConsulta.RegistroRespuestaConsultaLRBienesInversion.Count - 1).IDFactura.FechaExpedicionFacturaEmisor
                                    .IdentificacionBien = oRespuestaConsulta.RegistroRespuestaConsultaLRBienesInversion(oRespuestaConsulta.RegistroRespuestaConsultaLRBienesInversion.Count - 1).DatosBienInversion.IdentificacionBien
                                End With
                            End If

                        Else
                            ' A no-data result sets code "0" and "Sin datos"; on a later page this
                            ' happens after earlier pages already filled the list.
                            oParam.errCode = "0"
                            oParam.errDescription = "Sin datos"
                        End If


                    End If

                End While

            End Sub


            ''' <summary>
            ''' Converts one query record into a Facturas.BienInversion, the inverse of
            ''' ArabaGetBienInversion; nEjercicio is not used in the conversion.
            ''' </summary>
            Private Function ArabaBienInversion2BienInversion(ByVal oAlvirioFactura As alvirioArabaServiceBienesInversion.RegistroRespuestaConsultaBienesType, ByVal acy_id As Integer, ByVal nEjercicio As Short) As Facturas.BienInversion

                Dim oRt As New Facturas.BienInversion


                With oRt
                    .ibi_conbie = oAlvirioFactura.DatosBienInversion.IdentificacionBien
                    .ibi_conent = oAlvirioFactura.DatosBienInversion.IdentificacionEntrega
                    ' Amounts are parsed with alvirioGetValue, the reading counterpart of
                    ' alvirioImporte2String used when sending.
                    .ibi_imppro = alvirioGetValue(oAlvirioFactura.DatosBienInversion.ProrrataAnualDefinitiva)
                    .ibi_impanu = alvirioGetValue(oAlvirioFactura.DatosBienInversion.RegularizacionAnualDeduccion)
                    .ibi_impefe = alvirioGetValue(oAlvirioFactura.DatosBienInversion.RegularizacionDeduccionEfectuada)
                    ' An unparsable start date leaves ibi_datini at Date.MinValue.
                    Date.TryParse(oAlvirioFactura.DatosBienInversion.FechaInicioUtilizacion, .ibi_datini)
                    .ibi_acy_id = acy_id

                    Dim ge1_em As Short
                    Dim eminif As String
                    Dim ibi_std_em As Byte

                    ' Nombre emisor
                    .ibi_eminom = oAlvirioFactura.IDFactura.IDEmisorFactura.NombreRazon
                    ' A foreign issuer gives NIF, country and ID type from the IDOtroType; a
                    ' Spanish one is a plain string.
                    If oAlvirioFactura.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioArabaServiceBienesInversion.IDOtroType) Then
                        With CType(oAlvirioFactura.IDFactura.IDEmisorFactura.Item, alvirioArabaServiceBienesInversion.IDOtroType)
                            eminif = .ID
                            ge1_em = ArabaBienInversionGetPaisIso(.CodigoPais)
                            ' Adding 1 reverses the subtraction made in ArabaGetBienInversion,
                            ' e.g. type value 1 becomes 2.
                            ibi_std_em = CType(.IDType + 1, Byte)
                        End With
                    Else
                        ge1_em = SysTipos.GeoCountry.valEspana
                        eminif = CType(oAlvirioFactura.IDFactura.IDEmisorFactura.Item, String)
                        ' Spanish issuers always get 1; on sending, the choice between a bare NIF
                        ' and IDOtroType depends on the country, not on this value.
                        ibi_std_em = 1
                    End If

                    Date.TryParse(oAlvirioFactura.IDFactura.FechaExpedicionFacturaEmisor, .ibi_facdat)
                    .ibi_ge1_em = ge1_em
                    .ibi_eminum = oAlvirioFactura.IDFactura.NumSerieFacturaEmisor
                    .ibi_eminif = eminif
                    .ibi_std_em = ibi_std_em

                    ' Failed timestamp parses leave the presentation and last-modification dates
                    ' at Date.MinValue.
                    Date.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion, .aeatFechaPresentacion)
                    Date.TryParse(oAlvirioFactura.EstadoFactura.TimestampUltimaModificacion, .aeatFechaUltimaModificacion)
                    .aeatErrorCodigo = oAlvirioFactura.EstadoFactura.CodigoErrorRegistro
                    .aeatErrorDescripcion = oAlvirioFactura.EstadoFactura.DescripcionErrorRegistro
                    ' The status is stored as the enum member's name, the same form the send paths
                    ' write.
                    .aeatEstado = oAlvirioFactura.EstadoFactura.EstadoRegistro.ToString


                End With

                Return oRt
            End Function

            ' Paises ARABA Bienes 
            Private Function ArabaBienInversionGetPaisIso(ByVal alvirioPais As alvirioArabaServiceBienesInversion.CountryType2) As Short
                ' The enum member's name is used as the code looked up in P_GeoCountry, e.g. a
                ' member named "FR" returns the value P_GeoCountry holds for "FR".
                Return P_GeoCountry.M_GetValue(System.Enum.GetName(GetType(alvirioArabaServiceBienesInversion.CountryType2), alvirioPais))
            End Function

            Private Function ArabaBienInversionGetPais(ByVal ge1_id As Short) As alvirioArabaServiceBienesInversion.CountryType2
                ' The code P_GeoCountry gives for ge1_id is parsed as a CountryType2 member name;
                ' Enum.Parse throws ArgumentException when no member has that name.
                Return CType([Enum].Parse(GetType(alvirioArabaServiceBienesInversion.CountryType2), P_GeoCountry.M_GetCode(ge1_id)), alvirioArabaServiceBienesInversion.CountryType2)
            End Function

        End Class
    End Class
End Namespace
