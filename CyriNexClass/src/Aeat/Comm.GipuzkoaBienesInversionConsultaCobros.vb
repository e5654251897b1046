' Maps data exchanged with the Gipuzkoa web services for investment goods, collections on issued
' invoices and cash collections to and from the application's Facturas objects, inside the nested
' Comm class of ETAeat. Each query method builds a request header from the holder's NIF and name
' and attaches the client certificate from its parameter object. It then loops page by page,
' appending each response's XML to XmlResponse and turning every record into an application object
' through a per-type mapping function. The send method builds one SOAP line per collection and
' records the exchange through GeneraNuevoEnvio. It then matches each response line back to
' oParams.lstCobrosEmitidas to set status fields and writes the resulting SQL in one call.
' Exceptions from service calls are caught and passed to GetRespuestaError, which fills the code
' and description fields on the parameter or send object.
Imports ET_System.EtFunciones
Imports System.Math
Imports System.Text
Imports System.Xml.Serialization
Imports System.Web.Services.Protocols
Imports CyriNexClass.Aeat.ETAeat
Imports CyriNexClass.HttpWebRequestExtensible
Imports LumenWorks.Framework.IO.Csv
Imports System.Security.Cryptography
Imports CyriNexClass.alvirioGipuzkoaServiceCommon
Imports System.Security.Cryptography.Pkcs

Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable

    Partial Private Class Comm

#Region "Mapeo Bienes de Inversion"

        ''' <summary>
        ''' Results come back through oParam: lstBienesInversion gets the mapped goods, XmlResponse
        ''' gets the concatenated XML of every page with data, and errCode/errDescription get any
        ''' failure or the no-data marker.
        ''' </summary>
        Private Sub GipuzkoaConsultarBienesInversion(ByRef oParam As ConsultarBienesInversionParams)
            Dim oReq = New alvirioGipuzkoaServiceBienesInversion.LRConsultaBienesInversionType()
            oReq.Cabecera = New alvirioGipuzkoaServiceBienesInversion.CabeceraConsultaAlvirio With {
                .IDVersionAlvirio = alvirioGipuzkoaServiceBienesInversion.VersionAlvirioType.Item11
            }
            ' The holder identity in the header comes straight from the parameters, so TitularNif
            ' and TitularNombre must be set before calling.
            oReq.Cabecera.Titular = New alvirioGipuzkoaServiceBienesInversion.PersonaFisicaJuridicaUnicaESType With {
                .NIF = oParam.TitularNif,
                .NombreRazon = oParam.TitularNombre
            }
            oReq.FiltroConsulta = New alvirioGipuzkoaServiceBienesInversion.LRFiltroBienInversionType()
            ' The filter asks for the fiscal year given in oParam.Ejercicio, sent as text,
            ' together with the fixed period value Item0A.
            oReq.FiltroConsulta.PeriodoLiquidacion = New alvirioGipuzkoaServiceBienesInversion.RegistroAlvirioPeriodoLiquidacion With {
                .Ejercicio = oParam.Ejercicio.ToString(),
                .Periodo = alvirioGipuzkoaServiceBienesInversion.TipoPeriodoType.Item0A
            }
            Dim soapClient As New alvirioGipuzkoaServiceBienesInversion.alvirioService With {
                .Timeout = P_alvirioTimeOut
            }
            ' The certificate in oParam.cert is attached to the proxy for client authentication on
            ' every page request made with this client.
            soapClient.ClientCertificates.Add(oParam.cert)
            ' Cleared first because each page with data is appended with &=, so leftovers from an
            ' earlier query would otherwise stay at the front.
            oParam.XmlResponse = String.Empty
            Dim seguir As Boolean = True
            Dim nPagina As Integer
            ' seguir is reset at the top of each pass, so only a page that fills up completely
            ' sets it again. nPagina starts at 0, so the first request is page 1.
            While seguir
                seguir = False
                nPagina += 1
                RaiseEvent E_Message(String.Format(ConsultandoBienesInversions, nPagina.ToString("N0")), EventLogEntryType.Information)
                Dim oResp As alvirioGipuzkoaServiceBienesInversion.RespuestaConsultaLRBienesInversionType
                ' A failed call is not rethrown. The response becomes Nothing, the error fields
                ' are filled, and because seguir is already False the loop ends after this pass.
                Try
                    oResp = soapClient.ConsultaLRBienesInversion(oReq)
                Catch ex As Exception
                    oResp = Nothing
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try
                If Not oResp Is Nothing Then
                    If oResp.ResultadoConsulta = alvirioGipuzkoaServiceBienesInversion.ResultadoConsultaType.ConDatos Then
                        oParam.XmlResponse &= Me.Object2Xml(oResp)
                        ' Another page is requested only when this one holds exactly K_MaxFacturas
                        ' records. A page with fewer records is taken as the last one.
                        seguir = oResp.RegistroRespuestaConsultaLRBienesInversion.Count = K_MaxFacturas
                        ' The list is created only on the first page and later pages add to it. If
                        ' the first call fails or returns no data, lstBienesInversion keeps
                        ' whatever value it had before.
                        If nPagina = 1 Then oParam.lstBienesInversion = New List(Of Facturas.BienInversion)
                        ' The year handed to the mapper comes from the response's own period and
                        ' is converted to Short.
                        Dim nEjercicio As Short = oResp.PeriodoLiquidacion.Ejercicio
                        For Each oAlvirioFactura In oResp.RegistroRespuestaConsultaLRBienesInversion
                            oParam.lstBienesInversion.Add(GipuzkoaBienInversion2BienInversion(oAlvirioFactura, oParam.acy_id, nEjercicio))
                        Next
                        If seguir Then
                            ' The same request object is reused, so the header and period stay the
                            ' same. Only the continuation key is rebuilt from the last record of
                            ' this page: issuer id, issuer name, invoice number, issue date and
                            ' the good's identification.
                            oReq.FiltroConsulta.ClavePaginacion = New alvirioGipuzkoaServiceBienesInversion.ClavePaginacionBienType()
                            oReq.FiltroConsulta.ClavePaginacion.IDEmisorFactura = New alvirioGipuzkoaServiceBienesInversion.ClavePaginacionBienTypeIDEmisorFactura()
                            oReq.FiltroConsulta.ClavePaginacion.IDEmisorFactura.Item = oResp.RegistroRespuestaConsultaLRBienesInversion(oResp.RegistroRespuestaConsultaLRBienesInversion.Count - 1).IDFactura.IDEmisorFactura.Item
                            oReq.FiltroConsulta.ClavePaginacion.IDEmisorFactura.NombreRazon = oResp.RegistroRespuestaConsultaLRBienesInversion(oResp.RegistroRespuestaConsultaLRBienesInversion.Count - 1).IDFactura.IDEmisorFactura.NombreRazon
                            oReq.FiltroConsulta.ClavePaginacion.NumSerieFacturaEmisor = oResp.RegistroRespuestaConsultaLRBienesInversion(oResp.RegistroRespuestaConsultaLRBienesInversion.Count - 1).IDFactura.NumSerieFacturaEmisor
                            oReq.FiltroConsulta.ClavePaginacion.FechaExpedicionFacturaEmisor = oResp.RegistroRespuestaConsultaLRBienesInversion(oResp.RegistroRespuestaConsultaLRBienesInversion.Count - 1).IDFactura.FechaExpedicionFacturaEmisor
                            oReq.FiltroConsulta.ClavePaginacion.IdentificacionBien = oResp.RegistroRespuestaConsultaLRBienesInversion(oResp.RegistroRespuestaConsultaLRBienesInversion.Count - 1).DatosBienInversion.IdentificacionBien
                        End If
                    Else
                        ' A response without data ends the loop with code "0" and "Sin datos".
                        ' This also happens on a later page after earlier pages have already
                        ' filled the list.
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                    End If
                End If
            End While
        End Sub

        ''' <summary>
        ''' Builds one BienInversion from a service record. Text dates are parsed, amounts go
        ''' through alvirioGetValue, and the issuer's identity is split into country, number and
        ''' type depending on how the service encoded it.
        ''' </summary>
        Private Function GipuzkoaBienInversion2BienInversion(ByVal oAlvirioFactura As alvirioGipuzkoaServiceBienesInversion.RegistroRespuestaConsultaBienesType, ByVal acy_id As Integer, ByVal nEjercicio As Short) As Facturas.BienInversion
            Dim oBien = New Facturas.BienInversion
            oBien.ibi_conbie = oAlvirioFactura.DatosBienInversion.IdentificacionBien
            oBien.ibi_conent = oAlvirioFactura.DatosBienInversion.IdentificacionEntrega
            oBien.ibi_imppro = alvirioGetValue(oAlvirioFactura.DatosBienInversion.ProrrataAnualDefinitiva)
            oBien.ibi_impanu = alvirioGetValue(oAlvirioFactura.DatosBienInversion.RegularizacionAnualDeduccion)
            oBien.ibi_impefe = alvirioGetValue(oAlvirioFactura.DatosBienInversion.RegularizacionDeduccionEfectuada)
            Dim cFecha As String = oAlvirioFactura.DatosBienInversion.FechaInicioUtilizacion
            ' Date.TryParse sets the target to Date.MinValue when the text is missing or does not
            ' parse, so an unreadable start date becomes MinValue rather than an error.
            Date.TryParse(cFecha, oBien.ibi_datini)
            oBien.ibi_acy_id = acy_id
            oBien.ibi_eminom = oAlvirioFactura.IDFactura.IDEmisorFactura.NombreRazon
            Dim nPais As Short
            Dim cNIF As String
            Dim nTipo As Byte
            ' The issuer's Item holds either an IDOtroType, which carries its own id, country and
            ' id type, or a plain string NIF. The runtime type decides which branch runs.
            If (oAlvirioFactura.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioGipuzkoaServiceBienesInversion.IDOtroType)) Then
                Dim oDestinatario = CType(oAlvirioFactura.IDFactura.IDEmisorFactura.Item, alvirioGipuzkoaServiceBienesInversion.IDOtroType)
                cNIF = oDestinatario.ID
                ' The country enum is converted to the application's country id through its member
                ' name. See GipuzkoaBienInversionGetPaisIso.
                nPais = GipuzkoaBienInversionGetPaisIso(oDestinatario.CodigoPais)
                ' The id-type enum's numeric value is shifted up by one into the Byte stored in
                ' ibi_std_em, so an enum value of 2 is stored as 3.
                nTipo = oDestinatario.IDType + 1
                oDestinatario = Nothing
            Else
                ' A plain string issuer is given the Spain country value and type 1.
                nPais = SysTipos.GeoCountry.valEspana
                cNIF = CType(oAlvirioFactura.IDFactura.IDEmisorFactura.Item, String)
                nTipo = 1
            End If
            cFecha = oAlvirioFactura.IDFactura.FechaExpedicionFacturaEmisor
            Date.TryParse(cFecha, oBien.ibi_facdat)
            oBien.ibi_ge1_em = nPais
            oBien.ibi_eminum = oAlvirioFactura.IDFactura.NumSerieFacturaEmisor
            oBien.ibi_eminif = cNIF
            oBien.ibi_std_em = nTipo
            ' Presentation and last-modification timestamps follow the same TryParse rule, so
            ' unreadable values become Date.MinValue.
            cFecha = oAlvirioFactura.DatosPresentacion.TimestampPresentacion
            Date.TryParse(cFecha, oBien.aeatFechaPresentacion)
            cFecha = oAlvirioFactura.EstadoFactura.TimestampUltimaModificacion
            Date.TryParse(cFecha, oBien.aeatFechaUltimaModificacion)
            oBien.aeatErrorCodigo = oAlvirioFactura.EstadoFactura.CodigoErrorRegistro
            oBien.aeatErrorDescripcion = oAlvirioFactura.EstadoFactura.DescripcionErrorRegistro
            ' The registration state is stored as the enum member's name text, not as its number.
            oBien.aeatEstado = oAlvirioFactura.EstadoFactura.EstadoRegistro.ToString

            Return oBien
        End Function

        ''' <summary>
        ''' Enum.GetName gives the CountryType2 member's name, and P_GeoCountry.M_GetValue turns
        ''' that text into the application's Short country id.
        ''' </summary>
        Private Function GipuzkoaBienInversionGetPaisIso(ByVal alvirioPais As alvirioGipuzkoaServiceBienesInversion.CountryType2) As Short
            Return P_GeoCountry.M_GetValue(System.Enum.GetName(GetType(alvirioGipuzkoaServiceBienesInversion.CountryType2), alvirioPais))
        End Function

        ''' <summary>
        ''' This is the reverse of the function above: M_GetCode gives the country code text for
        ''' ge1_id, and Enum.Parse looks up the member with that name. Enum.Parse throws when no
        ''' member matches.
        ''' </summary>
        Private Function GipuzkoaBienInversionGetPais(ByVal ge1_id As Short) As alvirioGipuzkoaServiceBienesInversion.CountryType2
            Return CType([Enum].Parse(GetType(alvirioGipuzkoaServiceBienesInversion.CountryType2), P_GeoCountry.M_GetCode(ge1_id)), alvirioGipuzkoaServiceBienesInversion.CountryType2)
        End Function
#End Region

#Region "Mapeo Cobros Emitidas"

        ''' <summary>
        ''' Sends aFras as a single SOAP submission. oDatosEnvio is replaced with a new instance
        ''' holding the request XML, the response XML or exception text, the CSV and the error
        ''' fields. Status results are then written back onto matching items of
        ''' oParams.lstCobrosEmitidas.
        ''' </summary>
        Private Sub GipuzkoaEnviarCobrosEmitidaAltaModif(ByRef oParams As EnviarCobrosEmitidasParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.CobroEmitida), ByVal TipoEnvio As Byte)
            'Generando el xml del Request
            Dim oSoapReq = New alvirioGipuzkoaServiceCobroEmitidas.SuministroLRCobrosEmitidas()
            With oSoapReq
                .Cabecera = New alvirioGipuzkoaServiceCobroEmitidas.CabeceraAlvirioCobrosPagos()
                .Cabecera.IDVersionAlvirio = alvirioGipuzkoaServiceCobroEmitidas.VersionAlvirioType.Item11
                .Cabecera.Titular = New alvirioGipuzkoaServiceCobroEmitidas.PersonaFisicaJuridicaESType() With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}
                ' The upper bound is Count - 1, so the array holds exactly aFras.Count slots. An
                ' empty list gives a zero-length array.
                .RegistroLRCobros = New alvirioGipuzkoaServiceCobroEmitidas.LRCobrosEmitidasType(aFras.Count - 1) {}

                Dim nCont As Integer
                For Each oFra In aFras
                    ' Lines are placed in the same order as aFras, with nCont tracking the slot
                    ' index.
                    .RegistroLRCobros.SetValue(GipuzkoaGetCobroEmitida(oParams, oFra), nCont)
                    nCont += 1
                Next
            End With
            oDatosEnvio = New DatosEnvio
            ' The request XML is captured before the call, so it is recorded even when the call
            ' fails.
            oDatosEnvio.XmlRequest = Me.Object2Xml(oSoapReq)
            Dim soapClient As New alvirioGipuzkoaServiceCobroEmitidas.alvirioService With {
               .Timeout = P_alvirioTimeOut
            }

            soapClient.ClientCertificates.Add(oParams.cert)

            '--------------------------------------------------------------------------------------------------------
            '------------------Gipuzkoa-------------------------------------------------------------------------------------
            '--------------------------------------------------------------------------------------------------------
            Dim oSoapResp As alvirioGipuzkoaServiceCobroEmitidas.RespuestaLRCobrosEmitidasType
            Try
                oSoapResp = soapClient.SuministroLRCobrosEmitidas(oSoapReq)
                ' A missing CSV is stored as an empty string. XmlResponse holds only the
                ' serialized response lines, not the whole response object.
                If Not oSoapResp.CSV Is Nothing Then
                    oDatosEnvio.Csv = oSoapResp.CSV
                Else
                    oDatosEnvio.Csv = String.Empty
                End If
                oDatosEnvio.XmlResponse = Me.Object2Xml(oSoapResp.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception
                oSoapResp = Nothing
                Me.GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString
            End Try

            ' The send is recorded for the company id whether or not the call succeeded. Per-line
            ' status updates only happen when a positive id comes back.
            Dim lEnvioId As Integer = Me.GeneraNuevoEnvio(oParams.acy_id, 3, oDatosEnvio)

            ' Both conditions are required: without a record id there is nothing to link the line
            ' statuses to, and without a response there are no lines.
            If lEnvioId > 0 AndAlso Not oSoapResp Is Nothing Then
                Dim dPresentacion As Date
                Dim dFactura As Date
                Dim oSb As New StringBuilder()
                Dim bConErrores As Boolean
                ' If the response has no presentation data or its timestamp does not parse, the
                ' local current time is used as the presentation date for every line.
                If oSoapResp.DatosPresentacion Is Nothing OrElse Not Date.TryParse(oSoapResp.DatosPresentacion.TimestampPresentacion, dPresentacion) Then
                    dPresentacion = Date.Now
                End If
                For Each oRespLin In oSoapResp.RespuestaLinea
                    Date.TryParse(oRespLin.IDFactura.FechaExpedicionFacturaEmisor, dFactura)
                    ' Lines are matched against oParams.lstCobrosEmitidas, not aFras, by invoice
                    ' number plus parsed issue date. List.Find returns the first match, so lines
                    ' with no match are skipped, and with duplicate number/date pairs only the
                    ' first item is updated.
                    Dim oFra As Facturas.CobroEmitida = oParams.lstCobrosEmitidas.Find(Function(oCobro) oCobro.P_FacturaEmitida.ife_eminum = oRespLin.IDFactura.NumSerieFacturaEmisor AndAlso oCobro.P_FacturaEmitida.ife_facdat = dFactura)
                    If Not oFra Is Nothing Then
                        oFra.aeatErrorCodigo = oRespLin.CodigoErrorRegistro
                        oFra.aeatErrorDescripcion = oRespLin.DescripcionErrorRegistro
                        oFra.aeatEstado = oRespLin.EstadoRegistro.ToString
                        oFra.aeatFechaPresentacion = dPresentacion
                        ' Each matched line adds one statement from M_GetConsultaRegistroEnvio.
                        ' The error code and description are joined with a single space, so "1100"
                        ' and "Error" become "1100 Error".
                        oSb.Append(oFra.M_GetConsultaRegistroEnvio(lEnvioId, oRespLin.EstadoRegistro, oRespLin.CodigoErrorRegistro & Space(1) & oRespLin.DescripcionErrorRegistro))
                        ' A single Incorrecto line is enough to flag the whole send. Only
                        ' errDescription changes to "Con errores"; errCode keeps the value set
                        ' after the call.
                        If Not bConErrores AndAlso oRespLin.EstadoRegistro = alvirioGipuzkoaServiceCobroEmitidas.EstadoRegistroType.Incorrecto Then
                            bConErrores = True
                        End If
                    End If
                Next
                If bConErrores Then
                    oDatosEnvio.errDescription = "Con errores"
                End If
                ' All collected statements are written in one M_DBSQLWrite call, and only when at
                ' least one response line matched.
                If oSb.Length > 0 Then
                    If Not P_Data.M_DBSQLWrite(oSb.ToString, Nothing) Then
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Builds one submission line for a collection. The invoice is identified by issuer NIF,
        ''' number and issue date formatted with alvirioDateFormat, and exactly one payment entry is
        ''' attached.
        ''' </summary>
        Private Function GipuzkoaGetCobroEmitida(ByRef oParams As EnviarCobrosEmitidasParams, ByRef oCobroMetalico As Facturas.CobroEmitida) As alvirioGipuzkoaServiceCobroEmitidas.LRCobrosEmitidasType
            Dim oRet = New alvirioGipuzkoaServiceCobroEmitidas.LRCobrosEmitidasType()
            Dim oIdFactura As New alvirioGipuzkoaServiceCobroEmitidas.IDFacturaExpedidaBCTypeIDEmisorFactura
            oIdFactura.NIF = oCobroMetalico.P_FacturaEmitida.ife_eminif
            oRet.IDFactura = New alvirioGipuzkoaServiceCobroEmitidas.IDFacturaExpedidaBCType With {
                .IDEmisorFactura = oIdFactura,
                .NumSerieFacturaEmisor = oCobroMetalico.P_FacturaEmitida.ife_eminum,
                .FechaExpedicionFacturaEmisor = oCobroMetalico.P_FacturaEmitida.ife_facdat.ToString(alvirioDateFormat)
            }
            ' An upper bound of 0 gives a one-element array, so each line reports a single
            ' payment.
            oRet.Cobros = New alvirioGipuzkoaServiceCobroEmitidas.DatosPagoCobroType(0) {}
            With CType(oRet.Cobros, alvirioGipuzkoaServiceCobroEmitidas.DatosPagoCobroType())
                .SetValue(New alvirioGipuzkoaServiceCobroEmitidas.DatosPagoCobroType() With {
                  .Importe = alvirioImporte2String(oCobroMetalico.ice_total, False),
                  .Cuenta_O_Medio = oCobroMetalico.ice_accoun,
                  .Fecha = oCobroMetalico.ice_datope.ToString(alvirioDateFormat),
                  .Medio = CType((oCobroMetalico.ice_stm_id - 1), alvirioGipuzkoaServiceCobroEmitidas.MedioPagoType)
                }, 0)
            End With

            Return oRet
        End Function

        ''' <summary>
        ''' Follows the same page loop as the investment-goods query, but the filter carries no
        ''' period. Continuation is driven by a page number instead of a record key.
        ''' </summary>
        Private Sub GipuzkoaConsultarCobrosEmitidas(ByRef oParam As ConsultarCobrosEmitidasParams)
            Dim soapClient As New alvirioGipuzkoaServiceCobroEmitidas.alvirioService()
            Dim oReq = New alvirioGipuzkoaServiceCobroEmitidas.ConsultaCobrosType()
            oReq.Cabecera = New alvirioGipuzkoaServiceCobroEmitidas.CabeceraConsultaAlvirio With {
                     .IDVersionAlvirio = alvirioGipuzkoaServiceCobroEmitidas.VersionAlvirioType.Item11
                }
            oReq.Cabecera.Titular = New alvirioGipuzkoaServiceCobroEmitidas.PersonaFisicaJuridicaUnicaESType With {
                 .NIF = oParam.TitularNif,
                 .NombreRazon = oParam.TitularNombre
            }
            oReq.FiltroConsultaCobros = New alvirioGipuzkoaServiceCobroEmitidas.LRFiltroCobrosType

            soapClient.ClientCertificates.Add(oParam.cert)
            oParam.XmlResponse = String.Empty
            Dim seguir As Boolean = True
            Dim nPagina As Integer
            While seguir
                seguir = False
                nPagina += 1
                RaiseEvent E_Message(String.Format(ConsultandoCobrosEmitidas, nPagina.ToString("N0")), EventLogEntryType.Information)
                Dim oResp As alvirioGipuzkoaServiceCobroEmitidas.RespuestaConsultaCobrosType
                Try
                    oResp = soapClient.ConsultaLRCobrosEmitidas(oReq)
                Catch ex As Exception
                    oResp = Nothing
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try
                If Not oResp Is Nothing Then
                    If oResp.ResultadoConsulta = alvirioGipuzkoaServiceCobroEmitidas.ResultadoConsultaType.ConDatos Then
                        oParam.XmlResponse &= Me.Object2Xml(oResp)
                        ' A page holding exactly K_MaxFacturas records triggers another request,
                        ' and a shorter page ends the loop.
                        seguir = oResp.RegistroRespuestaConsultaCobros.Count = K_MaxFacturas
                        ' The list is created on the first page with data and extended by later
                        ' pages. A failure or empty result on page 1 leaves lstCobrosEmitidas
                        ' unchanged.
                        If nPagina = 1 Then oParam.lstCobrosEmitidas = New List(Of Facturas.CobroEmitida)
                        Dim nEjercicio As Short = 0
                        For Each oAlvirioFactura In oResp.RegistroRespuestaConsultaCobros
                            oParam.lstCobrosEmitidas.Add(GipuzkoaCobroEmitida2CobroEmitida(oAlvirioFactura, oParam.acy_id, nEjercicio))
                        Next
                        If seguir Then
                            ' The continuation key is the number of the page just read: after page
                            ' 1 the next request carries 1, after page 2 it carries 2.
                            oReq.FiltroConsultaCobros.ClavePaginacion = nPagina
                        End If
                    Else
                        ' No data ends the loop with code "0" and "Sin datos", including on pages
                        ' after the first.
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                    End If
                End If
            End While
        End Sub

        ''' <summary>
        ''' Fills only the payment-side fields of a CobroEmitida: amount, operation date, account or
        ''' means, payment means and presentation date. The last-modification date is set to
        ''' P_Data.P_EmptyDate.
        ''' </summary>
        Private Function GipuzkoaCobroEmitida2CobroEmitida(ByVal oAlvirioFactura As alvirioGipuzkoaServiceCobroEmitidas.RegistroRespuestaConsultaCobrosType, ByVal acy_id As Integer, ByVal nEjercicio As Short) As Facturas.CobroEmitida
            Dim oPago = New Facturas.CobroEmitida

            oPago.ice_total = alvirioGetValue(oAlvirioFactura.DatosCobro.Importe)
            Dim cFecha = oAlvirioFactura.DatosCobro.Fecha
            ' Date.TryParse sets Date.MinValue when the date text does not parse.
            Date.TryParse(cFecha, oPago.ice_datope)
            oPago.ice_accoun = oAlvirioFactura.DatosCobro.Cuenta_O_Medio
            ' The service's zero-based means value is shifted up by one, so MedioPagoType value 0
            ' becomes ice_stm_id 1. GipuzkoaGetCobroEmitida subtracts the one again when sending.
            oPago.ice_stm_id = oAlvirioFactura.DatosCobro.Medio + 1
            cFecha = oAlvirioFactura.DatosPresentacion.TimestampPresentacion
            Date.TryParse(cFecha, oPago.aeatFechaPresentacion)
            oPago.aeatFechaUltimaModificacion = P_Data.P_EmptyDate

            Return oPago
        End Function
#End Region

#Region "Mapeo Cobros Metalico"
        ''' <summary>
        ''' Pages through cash collections for the fiscal year in oParam.Ejercicio with period
        ''' Item0A. Results are appended to XmlResponse and to lstCobrosMetalico, which is created
        ''' on the first page with data.
        ''' </summary>
        Private Sub GipuzkoaConsultarCobrosMetalico(ByRef oParam As ConsultarCobrosMetalicoParams)
            Dim soapClient As New alvirioGipuzkoaServiceOpTributarias.alvirioService()
            Dim oReq = New alvirioGipuzkoaServiceOpTributarias.LRConsultaCobrosMetalicoType()
            oReq.Cabecera = New alvirioGipuzkoaServiceOpTributarias.CabeceraConsultaAlvirio With {
                     .IDVersionAlvirio = alvirioGipuzkoaServiceOpTributarias.VersionAlvirioType.Item11
                }
            oReq.Cabecera.Titular = New alvirioGipuzkoaServiceOpTributarias.PersonaFisicaJuridicaUnicaESType With {
                 .NIF = oParam.TitularNif,
                 .NombreRazon = oParam.TitularNombre
            }
            oReq.FiltroConsulta = New alvirioGipuzkoaServiceOpTributarias.LRFiltroCobrosMetalicoType()
            oReq.FiltroConsulta.PeriodoLiquidacion = New alvirioGipuzkoaServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion With {
                 .Ejercicio = oParam.Ejercicio.ToString(),
                 .Periodo = alvirioGipuzkoaServiceOpTributarias.TipoPeriodoType.Item0A
            }
            ' The client certificate authenticates every page request made through this proxy.
            soapClient.ClientCertificates.Add(oParam.cert)
            oParam.XmlResponse = String.Empty
            Dim seguir As Boolean = True
            Dim nPagina As Integer
            While seguir
                seguir = False
                nPagina += 1
                ' The progress message is raised before each request, with the page number
                ' formatted with thousands separators.
                RaiseEvent E_Message(String.Format("Consultado cobros metalico... (Página {0})", nPagina.ToString("N0")), EventLogEntryType.Information)
                Dim oResp As alvirioGipuzkoaServiceOpTributarias.RespuestaConsultaLRCobrosMetalicoType
                Try
                    ' A failing call sets the error fields through GetRespuestaError and ends the
                    ' loop, because seguir is already False.
                    oResp = soapClient.ConsultaLRCobrosMetalico(oReq)
                Catch ex As Exception
                    oResp = Nothing
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try
                If Not oResp Is Nothing Then
                    If oResp.ResultadoConsulta = alvirioGipuzkoaServiceOpTributarias.ResultadoConsultaType.ConDatos Then
                        oParam.XmlResponse &= Me.Object2Xml(oResp)
                        ' A full page of K_MaxFacturas records requests another page, and a
                        ' shorter page is the last.
                        seguir = oResp.RegistroRespuestaConsultaLRCobrosMetalico.Count = K_MaxFacturas
                        If nPagina = 1 Then oParam.lstCobrosMetalico = New List(Of Facturas.CobroMetalico)
                        ' The year passed to the mapper comes from the response's period,
                        ' converted to Short.
                        Dim nEjercicio As Short = oResp.PeriodoLiquidacion.Ejercicio
                        For Each oAlvirioCobro In oResp.RegistroRespuestaConsultaLRCobrosMetalico
                            oParam.lstCobrosMetalico.Add(GipuzkoaCobroMetalico2CobroMetalico(oAlvirioCobro, oParam.acy_id, nEjercicio))
                        Next
                        If seguir Then
                            ' The continuation key carries only the counterparty of the page's
                            ' last record. Header and period filter stay as in the first request.
                            oReq.FiltroConsulta.ClavePaginacion = New alvirioGipuzkoaServiceOpTributarias.LRFiltroCobrosMetalicoTypeClavePaginacion
                            oReq.FiltroConsulta.ClavePaginacion.Contraparte = oResp.RegistroRespuestaConsultaLRCobrosMetalico(oResp.RegistroRespuestaConsultaLRCobrosMetalico.Count - 1).DatosCobroMetalico.Contraparte
                        End If
                    Else
                        ' No data ends the loop with code "0" and "Sin datos", even after earlier
                        ' pages have filled the list.
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                    End If
                End If
            End While
        End Sub

#End Region

    End Class

End Class
End Namespace
