' Builds requests for the Bizkaia invoice web services, sends them with the caller's client
' certificate, and reads the answers back into local invoice objects. The received-invoice query
' pages through one ejercicio and period. Each returned record becomes a Facturas.Recibida through
' BizkaiaFactura2FacturaRecibida, and the raw XML of every data page is collected. The
' issued-invoice send and cancellation routines build one batch from a list of Facturas.Emitida
' and post it. They record the submission through GeneraNuevoEnvio, and when a response arrives
' they match each line to the caller's invoice list, update its status and write the collected
' statements in one call. Periods, invoice types and document types cross between local values and
' service indexes with a one-step offset.
Imports System.Text
Imports System.Security.Cryptography.X509Certificates
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports CyriNexClass.alvirioIvaServiceFactEmitidas
Imports CyriNexClass.alvirioService
Imports System.Exception
Imports BrisaNex
Imports CyriNexClass.SysTipos.Libre
Imports System.Xml.Schema

Namespace Aeat
    Partial Public Class ETAeat
        Implements IDisposable

        Partial Private Class Comm

#Region " EVENTOS "

#End Region 'EVENTOS

            ' *** GETS SERVICIO FACTURAS RECIBIDAS (BIZKAIA) ***

            Private Function BizkaiaGetFacturaRecibidaBaja(ByRef oParams As EnviarFacturasRecibidasParams, ByRef oFactura As Facturas.Recibida) As alvirioBizkaiaServiceFactRecibidas.LRBajaRecibidasType
                ' Builds the cancellation record for one received invoice. The service identifies
                ' the invoice by the issuer's number and series, the issue date formatted with
                ' alvirioDateFormat, the settlement period and the issuer identity set below.
                Dim LRBajaRecibidas As alvirioBizkaiaServiceFactRecibidas.LRBajaRecibidasType = New alvirioBizkaiaServiceFactRecibidas.LRBajaRecibidasType
                LRBajaRecibidas.IDFactura = New alvirioBizkaiaServiceFactRecibidas.IDFacturaRecibidaNombreBCType With {
                    .NumSerieFacturaEmisor = oFactura.ifr_eminum,
                    .FechaExpedicionFacturaEmisor = oFactura.ifr_facdex.ToString(alvirioDateFormat)
                    }
                ' The period is computed by BizkaiaGetFacturaRecibidaPeriodoLiquidacion from the
                ' invoice's ejercicio and period, with the params' DeclaracionAnual flag passed
                ' through, so the annual-declaration choice is made there.
                LRBajaRecibidas.PeriodoLiquidacion = BizkaiaGetFacturaRecibidaPeriodoLiquidacion(oFactura.ifr_ejerci, oFactura.ifr_period, oParams.DeclaracionAnual)
                '-------- datos necesarios para identificar univocamente la factura a anular -----------  
                LRBajaRecibidas.IDFactura.IDEmisorFactura = New alvirioBizkaiaServiceFactRecibidas.IDFacturaRecibidaNombreBCTypeIDEmisorFactura With {
                    .NombreRazon = oFactura.ifr_eminom
                    }
                ' Item is an object slot that takes either form. A Spanish issuer is identified by
                ' the bare NIF string, and any other country gets an IDOtroType carrying the ID,
                ' the country code and the ID type.
                If oFactura.ifr_ge1_em = SysTipos.GeoCountry.valEspana Then
                    LRBajaRecibidas.IDFactura.IDEmisorFactura.Item = (oFactura.ifr_eminif)
                Else
                    LRBajaRecibidas.IDFactura.IDEmisorFactura.Item = New alvirioBizkaiaServiceFactRecibidas.IDOtroType With {
                        .ID = oFactura.ifr_eminif,
                        .CodigoPaisSpecified = True,
                        .CodigoPais = BizkaiaRecibidasGetPais(oFactura.ifr_ge1_em),
                        .IDType = oFactura.ifr_std_em - 1
                    }
                End If
                Return LRBajaRecibidas
            End Function

            ''' <summary>
            ''' Converts a local country id to the service enum by looking up its code with
            ''' P_GeoCountry.M_GetCode and parsing that code as a CountryType2 member name.
            ''' Enum.Parse throws when no member has that name, and the exception reaches the
            ''' caller.
            ''' </summary>
            Private Function BizkaiaRecibidasGetPais(ge1_id As Int16) As alvirioBizkaiaServiceFactRecibidas.CountryType2
                Return [Enum].Parse(GetType(alvirioBizkaiaServiceFactRecibidas.CountryType2), P_GeoCountry.M_GetCode(ge1_id))
            End Function

            ''' <summary>
            ''' Fetches every received invoice for oParam's ejercicio and period. It keeps
            ''' requesting pages until a page holds fewer than K_MaxFacturas records, a call fails,
            ''' or the service reports no data. Records go into oParam.lstFacturasRecibidas, and
            ''' failures are reported through oParam.errCode and errDescription.
            ''' </summary>
            Private Sub BizkaiaConsultarFacturasRecibidas(ByRef oParam As ConsultarFacturasRecibidasParams)
                Dim oLRConsultaRecibidas As alvirioBizkaiaServiceFactRecibidas.LRConsultaRecibidasType =
                    New alvirioBizkaiaServiceFactRecibidas.LRConsultaRecibidasType
                'filtro exclusivamente por Ejercicio y Periodo
                Dim HayFacturas As Boolean
                Dim oRespuestaConsultaLRFacturasRecibidas As alvirioBizkaiaServiceFactRecibidas.RespuestaConsultaLRFacturasRecibidasType
                Dim oServicioFras As alvirioBizkaiaServiceFactRecibidas.alvirioService
                Dim PaginaActual As Integer

                ' The header carries the version Item11 and the holder's NIF and name. These stay
                ' the same for every page.
                oLRConsultaRecibidas.Cabecera = New alvirioBizkaiaServiceFactRecibidas.CabeceraConsultaAlvirio With {
                    .IDVersionAlvirio = alvirioBizkaiaServiceFactRecibidas.VersionAlvirioType.Item11
                }
                oLRConsultaRecibidas.Cabecera.Titular = New alvirioBizkaiaServiceFactRecibidas.PersonaFisicaJuridicaUnicaESType() With {
                    .NIF = oParam.TitularNif,
                    .NombreRazon = oParam.TitularNombre
                }
                oLRConsultaRecibidas.FiltroConsulta = New alvirioBizkaiaServiceFactRecibidas.LRFiltroRecibidasType()
                '*** añadido Bizkaia 29/11/2017
                oLRConsultaRecibidas.FiltroConsulta.PeriodoLiquidacion = New alvirioBizkaiaServiceFactRecibidas.RegistroAlvirioPeriodoLiquidacion() With {.Ejercicio = oParam.Ejercicio.ToString}
                ' For example, period 3 is sent as 2. The value read back from the response gets
                ' the matching +1 further down.
                oLRConsultaRecibidas.FiltroConsulta.PeriodoLiquidacion.Periodo = oParam.Periodo - 1  'convertimos el periodo a indice [Periodo - 1]

                ' One service object and one request object are reused for all pages, and only
                ' FiltroConsulta.ClavePaginacion changes between calls. The certificate is added
                ' once before the loop.
                oServicioFras = New alvirioBizkaiaServiceFactRecibidas.alvirioService
                oServicioFras.Timeout = P_alvirioTimeOut
                '--> Para que el proceso mantenga la conexión, importante en el caso de certificado software
                oServicioFras.ClientCertificates.Add(oParam.cert)
                ' XmlResponse is cleared first because each data page is appended to it with &=.
                oParam.XmlResponse = String.Empty
                PaginaActual = 0
                HayFacturas = True
                While HayFacturas  'haremos esta llamada tantas veces como sea necesaria hasta recoger todas las facturas
                    ' The flag is cleared at the top of every pass, so an exception, a Nothing
                    ' response or an empty page ends the loop. Only a full page sets it back to
                    ' True.
                    HayFacturas = False
                    PaginaActual = PaginaActual + 1
                    RaiseEvent E_Message(String.Format(ConsultandoFacturasRecibidas, PaginaActual.ToString("N0")), EventLogEntryType.Information)

                    Try
                        ' When the call throws, GetRespuestaError splits the message into errCode
                        ' and errDescription, and the response becomes Nothing so this pass adds
                        ' nothing. Invoices from earlier pages stay in the list.
                        oRespuestaConsultaLRFacturasRecibidas = oServicioFras.ConsultaLRFacturasRecibidas(oLRConsultaRecibidas)
                    Catch ex As Exception
                        oRespuestaConsultaLRFacturasRecibidas = Nothing
                        GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                    End Try

                    If Not oRespuestaConsultaLRFacturasRecibidas Is Nothing Then
                        If oRespuestaConsultaLRFacturasRecibidas.ResultadoConsulta = alvirioBizkaiaServiceFactRecibidas.ResultadoConsultaType.ConDatos Then
                            ' Each page is serialized on its own and appended. With several pages,
                            ' XmlResponse holds several XML documents back to back rather than
                            ' one.
                            oParam.XmlResponse &= Object2Xml(oRespuestaConsultaLRFacturasRecibidas)
                            'si se han recuperado MaxFacturas puede haber mas registros y habrá que repetir la consulta
                            HayFacturas = oRespuestaConsultaLRFacturasRecibidas.RegistroRespuestaConsultaLRFacturasRecibidas.Count = K_MaxFacturas
                            ' The list is created on the first data page, and later pages add to it.
                            If PaginaActual = 1 Then oParam.lstFacturasRecibidas = New List(Of Facturas.Recibida)  'para las distintas facturas del envio
                            ' The ejercicio and period are taken from the response header, not
                            ' from the request. When a parse fails, TryParse leaves 0, so a failed
                            ' period parse ends up as 1 after the increment.
                            Dim eEjercicio As Short
                            Dim eperiodo As Byte
                            '--> traspasamos los datos del Ejercicio y Período
                            Int16.TryParse(oRespuestaConsultaLRFacturasRecibidas.PeriodoLiquidacion.Ejercicio, eEjercicio)
                            Byte.TryParse(oRespuestaConsultaLRFacturasRecibidas.PeriodoLiquidacion.Periodo, eperiodo)
                            'convertimos el periodo a indice [Periodo + 1]
                            eperiodo += 1
                            '-->
                            For Each oRegistroRespuesta In oRespuestaConsultaLRFacturasRecibidas.RegistroRespuestaConsultaLRFacturasRecibidas
                                'pasamos los eventuales datos a objeto
                                oParam.lstFacturasRecibidas.Add(BizkaiaFactura2FacturaRecibida(oRegistroRespuesta, oParam.acy_id, eEjercicio, eperiodo))
                            Next
                            'para ver si hay mas facturas hay que ver si hay un elemento de paginación
                            If HayFacturas Then
                                'establecemos los valores respectivos a la clave de paginación
                                'pasamos en el ultimo registro como limite en la clave de paginación
                                With oParam.lstFacturasRecibidas((oParam.lstFacturasRecibidas.Count - 1))
                                    ' The last invoice added, which is the last record of this
                                    ' page, becomes the pagination key. Its issue date, number and
                                    ' issuer id are sent so the next page continues after it. The
                                    ' issuer id always goes as a plain string in Item.
                                    Dim PaginaNifEmisor As String = .ifr_eminif
                                    ' A fresh key object replaces the previous page's key on every
                                    ' pass.
                                    oLRConsultaRecibidas.FiltroConsulta.ClavePaginacion = New alvirioBizkaiaServiceFactRecibidas.IDFacturaRecibidaNombreBCType
                                    oLRConsultaRecibidas.FiltroConsulta.ClavePaginacion.FechaExpedicionFacturaEmisor = .ifr_facdex.ToString(alvirioDateFormat)
                                    oLRConsultaRecibidas.FiltroConsulta.ClavePaginacion.NumSerieFacturaEmisor = .ifr_eminum
                                    oLRConsultaRecibidas.FiltroConsulta.ClavePaginacion.IDEmisorFactura = New alvirioBizkaiaServiceFactRecibidas.IDFacturaRecibidaNombreBCTypeIDEmisorFactura() With {
                                        .Item = PaginaNifEmisor
                                    }
                                End With
                            End If
                        Else
                            ' An empty first page is reported as code "0" with "Sin datos". An
                            ' empty later page only ends the loop.
                            If PaginaActual = 1 Then
                                oParam.errCode = "0"
                                oParam.errDescription = "Sin datos"
                            End If
                        End If
                    End If
                End While
            End Sub 'BizkaiaConsultarFacturasRecibidas

            '--> ==================================== FUNCIONES PROPIAS ============================================== <--
            '*** estas funciones se dejan en este nivel para que sirvan de base para TicketBAI o cualquier otra necesidad futura

            Private Function BizkaiaFactura2FacturaRecibida(oAlvirioFactura As alvirioBizkaiaServiceFactRecibidas.RegistroRespuestaConsultaRecibidasType, acy_id As Integer, nEjercicio As Int16, nPeriodo As Byte) As Facturas.Recibida
                ' Converts one service record into a new Facturas.Recibida. Amounts go through
                ' alvirioGetValue. The ejercicio and period come from the caller, which takes them
                ' from the page header, so every record of a page shares them.
                Dim oFactura As New Facturas.Recibida With {
                    .ifr_acy_id = acy_id,
                    .ifr_factot = alvirioGetValue(oAlvirioFactura.DatosFacturaRecibida.ImporteTotal),
                    .ifr_faccuo = alvirioGetValue(oAlvirioFactura.DatosFacturaRecibida.CuotaDeducible),
                    .ifr_ejerci = nEjercicio,
                    .ifr_period = nPeriodo
                }

                ' Dates are parsed with the current culture's Date.TryParse. A failed parse writes
                ' Date.MinValue into the target field.
                Date.TryParse(oAlvirioFactura.IDFactura.FechaExpedicionFacturaEmisor, oFactura.ifr_facdex)
                ' The issue date is parsed first because it serves as the operation date whenever
                ' FechaOperacion is empty.
                If Not String.IsNullOrEmpty(oAlvirioFactura.DatosFacturaRecibida.FechaOperacion) Then Date.TryParse(oAlvirioFactura.DatosFacturaRecibida.FechaOperacion, oFactura.ifr_facope) Else oFactura.ifr_facope = oFactura.ifr_facdex
                Date.TryParse(oAlvirioFactura.DatosFacturaRecibida.FechaRegContable, oFactura.ifr_facdat)
                oFactura.ifr_eminum = oAlvirioFactura.IDFactura.NumSerieFacturaEmisor
                'verificamos si el emisor es extranjero o no
                If oAlvirioFactura.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioBizkaiaServiceFactRecibidas.IDOtroType) Then
                    'EXTRANJEROS
                    With CType(oAlvirioFactura.IDFactura.IDEmisorFactura.Item, alvirioBizkaiaServiceFactRecibidas.IDOtroType)
                        ' A foreign issuer comes as an IDOtroType. Its service IDType index goes
                        ' back to the local document type, so index 2 becomes 3.
                        oFactura.ifr_eminif = .ID
                        ' The service IDType is stored with the +1 offset used elsewhere.
                        oFactura.ifr_std_em = .IDType + 1
                    End With
                Else
                    'Resto de casos sin identificador de pais o con codigo de pais ESPAÑA
                    oFactura.ifr_eminif = oAlvirioFactura.IDFactura.IDEmisorFactura.Item
                    ' A plain string Item means a Spanish issuer, or one with no country given,
                    ' and gets the NIF-IVA document type.
                    oFactura.ifr_std_em = SysTipos.SysTipoDoc.valNIFIva
                End If
                ' The receiving side is always filled as the presenter's NIF, with Spain as the
                ' country and NIF-IVA as the document type.
                oFactura.ifr_recnif = oAlvirioFactura.DatosPresentacion.NIFPresentador
                oFactura.ifr_ge1_re = SysTipos.GeoCountry.valEspana
                oFactura.ifr_std_re = SysTipos.SysTipoDoc.valNIFIva

                Date.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion, oFactura.aeatFechaPresentacion)
                Date.TryParse(oAlvirioFactura.EstadoFactura.TimestampUltimaModificacion, oFactura.aeatFechaUltimaModificacion)
                ' The registration status, error code and error text are copied as the service
                ' returned them. EstadoRegistro is stored as its enum member name.
                oFactura.aeatErrorCodigo = oAlvirioFactura.EstadoFactura.CodigoErrorRegistro
                oFactura.aeatErrorDescripcion = oAlvirioFactura.EstadoFactura.DescripcionErrorRegistro
                oFactura.aeatEstado = oAlvirioFactura.EstadoFactura.EstadoRegistro.ToString
                'Bizkaia específico
                oFactura.aeatContrasteEstado = BizkaiaGetEstadoContrasteRecibida(oAlvirioFactura.EstadoFactura.EstadoCuadre)
                ' The time of the matching status is parsed with the same TryParse rule, so a
                ' missing or bad value becomes Date.MinValue.
                Date.TryParse(oAlvirioFactura.EstadoFactura.TimestampEstadoCuadre, oFactura.aeatContrasteFecha)
                oFactura.aeatCSV = oAlvirioFactura.DatosPresentacion.CSV
                ' The counterparty mismatch amounts exist only when the service returns
                ' DatosDescuadreContraparte. Otherwise the aeatContraste amount fields are left as
                ' they were.
                If Not oAlvirioFactura.DatosDescuadreContraparte Is Nothing Then
                    '--> Específico Bizkaia
                    Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.ImporteTotal, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, oFactura.aeatContrasteImporte)
                    ' Parsing uses the invariant culture, so "1234.56" is read with a dot as the
                    ' decimal separator on any machine. A failed parse writes 0.
                    Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.SumBaseImponible, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, oFactura.aeatContrasteBase)
                    Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.SumBaseImponibleISP, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, oFactura.aeatContrasteBaseIsp)
                    Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.SumCuota, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, oFactura.aeatContrasteCuota)
                    Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.SumCuotaRecargoEquivalencia, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, oFactura.aeatContrasteCuotaRecargo)
                End If
                ' The service enum indexes for invoice type and special regime key become local
                ' ids by adding 1, so index 0 becomes 1.
                oFactura.ifr_stc_id = oAlvirioFactura.DatosFacturaRecibida.TipoFactura + 1
                oFactura.ifr_stp_1 = oAlvirioFactura.DatosFacturaRecibida.ClaveRegimenEspecialOTrascendencia + 1
                oFactura.ifr_faccon = oAlvirioFactura.DatosFacturaRecibida.DescripcionOperacion
                ' The operation date is parsed again whenever it is present. This gives the same
                ' result as the parse near the top, and an empty value keeps the issue-date
                ' fallback.
                If Not String.IsNullOrEmpty(oAlvirioFactura.DatosFacturaRecibida.FechaOperacion) Then Date.TryParse(oAlvirioFactura.DatosFacturaRecibida.FechaOperacion, oFactura.ifr_facope)
                ' When Contraparte is present, its data overwrites the issuer id and country set
                ' above from IDFactura. The issuer name is filled only in this block.
                If Not oAlvirioFactura.DatosFacturaRecibida.Contraparte Is Nothing Then
                    If Not oAlvirioFactura.DatosFacturaRecibida.Contraparte.Item Is Nothing Then
                        If oAlvirioFactura.DatosFacturaRecibida.Contraparte.Item.GetType = GetType(alvirioBizkaiaServiceFactRecibidas.IDOtroType) Then
                            With CType(oAlvirioFactura.DatosFacturaRecibida.Contraparte.Item, alvirioBizkaiaServiceFactRecibidas.IDOtroType)
                                oFactura.ifr_eminif = .ID
                                oFactura.ifr_ge1_em = BizkaiaGetPaisIsoRecibidas(.CodigoPais)
                                ' In the foreign case the country comes from
                                ' BizkaiaGetPaisIsoRecibidas, and the document type is looked up
                                ' by the IDType member name through P_SysTipoDoc. The +1 offset is
                                ' not used here.
                                oFactura.ifr_std_em = P_SysTipoDoc.M_GetValue(.IDType.ToString)
                            End With
                        Else
                            'Resto de casos sin identificador de pais o con codigo de pais ESPAÑA
                            oFactura.ifr_eminif = oAlvirioFactura.DatosFacturaRecibida.Contraparte.Item
                            ' A non-foreign counterparty sets Spain as the country and keeps the
                            ' document type assigned from IDFactura.
                            oFactura.ifr_ge1_em = SysTipos.GeoCountry.valEspana
                        End If
                    End If
                    oFactura.ifr_eminom = oAlvirioFactura.DatosFacturaRecibida.Contraparte.NombreRazon
                End If
                'desglose facturas Bizkaia
                oFactura.P_Ivas = New List(Of Facturas.Recibida.RecibidaIva)
                ' Normal VAT lines are added with the reverse flag False and carry the REAGYP
                ' compensation percentage and amount. Reverse-charge lines from
                ' InversionSujetoPasivo get True and zero compensation. Both groups go into the
                ' same P_Ivas list in this order.
                If Not oAlvirioFactura.DatosFacturaRecibida.DesgloseFactura.DesgloseIVA Is Nothing Then
                    For Each oDeglose As alvirioBizkaiaServiceFactRecibidas.DetalleIVARecibidaType In oAlvirioFactura.DatosFacturaRecibida.DesgloseFactura.DesgloseIVA
                        oFactura.P_Ivas.Add(Facturas.Recibida.GetNewIva(False,   'NO inverso
                            GetTipoIva(oDeglose.TipoImpositivo),
                            alvirioGetValue(oDeglose.BaseImponible),
                            alvirioGetValue(oDeglose.CuotaSoportada),
                            GetTipoIvaRecargo(oDeglose.TipoRecargoEquivalencia),
                            alvirioGetValue(oDeglose.CuotaRecargoEquivalencia),
                            alvirioGetValue(oDeglose.PorcentCompensacionREAGYP),
                            alvirioGetValue(oDeglose.ImporteCompensacionREAGYP)))
                    Next
                End If
                If Not oAlvirioFactura.DatosFacturaRecibida.DesgloseFactura.InversionSujetoPasivo Is Nothing Then
                    For Each oDeglose As alvirioBizkaiaServiceFactRecibidas.DetalleIVARecibida2Type In oAlvirioFactura.DatosFacturaRecibida.DesgloseFactura.InversionSujetoPasivo
                        oFactura.P_Ivas.Add(Facturas.Recibida.GetNewIva(True,   'SI inverso
                            GetTipoIva(oDeglose.TipoImpositivo),
                            alvirioGetValue(oDeglose.BaseImponible),
                            alvirioGetValue(oDeglose.CuotaSoportada),
                            GetTipoIvaRecargo(oDeglose.TipoRecargoEquivalencia),
                            alvirioGetValue(oDeglose.CuotaRecargoEquivalencia),
                            0D,
                            0D))
                    Next
                End If
                Return oFactura
            End Function

            ''' <summary>
            ''' Maps a service operation type to the local byte id by looking up its enum member
            ''' name in P_SysTipoOpRe.
            ''' </summary>
            Private Function BizkaiaGetTipoOperacionRecibidas(TipoOperacion As alvirioServiceFactRecibidas.TipoOperacionSujetaNoExentaType) As Byte
                Return P_SysTipoOpRe.M_GetValue(TipoOperacion.ToString)
            End Function

            ''' <summary>
            ''' Casts the service mismatch state to SysTipos.EstadoCuadre by numeric value, so the
            ''' two enums must keep the same order. The result is the description text returned by
            ''' GetEnumDescription.
            ''' </summary>
            Private Function BizkaiaGetEstadoContrasteRecibida(EstadoContraste As alvirioBizkaiaServiceFactRecibidas.EstadoCuadreType) As String
                Return GetEnumDescription(CType(EstadoContraste, SysTipos.EstadoCuadre))
            End Function

            ''' <summary>
            ''' Reverses BizkaiaRecibidasGetPais. It takes the CountryType2 member name and looks up
            ''' the local country id with P_GeoCountry.M_GetValue.
            ''' </summary>
            Private Function BizkaiaGetPaisIsoRecibidas(BizkaiaPais As alvirioBizkaiaServiceFactRecibidas.CountryType2) As Short
                Return P_GeoCountry.M_GetValue([Enum].GetName(GetType(CyriNexClass.alvirioBizkaiaServiceFactRecibidas.CountryType2), BizkaiaPais))
            End Function

            ''' <summary>
            ''' Sends aFras as one registration or modification batch, chosen by TipoEnvio. The
            ''' steps are: build the request, serialize it to XmlRequest, post it, record the
            ''' submission, then update the matching invoices. oDatosEnvio is replaced with a new
            ''' object, so the caller gets fresh results even if it passed an existing instance.
            ''' </summary>
            Private Sub BizkaiaEnviarFacturasEmitidasAltaModif(ByRef oParams As EnviarFacturasEmitidasParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.Emitida), TipoEnvio As Byte)
                'preparamos evio
                Dim oSumLRFacturasEmitidas As alvirioBizkaiaServiceFactEmitidas.SuministroLRFacturasEmitidas =
                    New alvirioBizkaiaServiceFactEmitidas.SuministroLRFacturasEmitidas
                Dim oServicioFras As alvirioBizkaiaServiceFactEmitidas.alvirioService
                oDatosEnvio = New DatosEnvio
                Dim oRespuestaEmitidas As alvirioBizkaiaServiceFactEmitidas.RespuestaLRFEmitidasType
                Dim EnvioId As Integer

                RaiseEvent E_Message("Preparando envio facturas emitidas...", EventLogEntryType.Information)
                ' The byte TipoEnvio is assigned straight to the TipoComunicacion enum, so its
                ' value must equal the intended member's index.
                oSumLRFacturasEmitidas.Cabecera = New alvirioBizkaiaServiceFactEmitidas.CabeceraAlvirio With {
                    .IDVersionAlvirio = alvirioBizkaiaServiceFactEmitidas.VersionAlvirioType.Item11,
                    .TipoComunicacion = TipoEnvio    '(A0 = Alta de facturas; A1 = Modificación de facturas)
                }
                oSumLRFacturasEmitidas.Cabecera.Titular = New alvirioBizkaiaServiceFactEmitidas.PersonaFisicaJuridicaESType() With {
                .NIF = oParams.TitularNif,
                .NombreRazon = oParams.TitularNombre
                }
                ' The upper bound Count - 1 gives exactly Count slots. An empty list gives a
                ' zero-length array, and the batch is still sent.
                oSumLRFacturasEmitidas.RegistroLRFacturasEmitidas = New alvirioBizkaiaServiceFactEmitidas.LRfacturasEmitidasType(aFras.Count - 1) {}
                Dim i As Integer
                i = 0
                For Each oFra As Facturas.Emitida In aFras
                    ' Each record is built by BizkaiaGetFacturaEmitida in list order.
                    oSumLRFacturasEmitidas.RegistroLRFacturasEmitidas.SetValue(BizkaiaGetFacturaEmitida(oParams, oFra), i)
                    i += 1
                Next

                'creamos el objeto para Bizkaia
                RaiseEvent E_Message("Preparando Xml facturas emitidas...", EventLogEntryType.Information)
                ' The request is serialized before the call, so the XML is stored with the
                ' submission even when sending fails.
                oDatosEnvio.XmlRequest = Object2Xml(oSumLRFacturasEmitidas)
                RaiseEvent E_Message("Enviando facturas emitidas... ", EventLogEntryType.Information)
                oServicioFras = New alvirioBizkaiaServiceFactEmitidas.alvirioService
                ' P_alvirioTimeOut bounds the call. A timeout surfaces as an exception and is
                ' handled like any other failure.
                oServicioFras.Timeout = P_alvirioTimeOut
                '--> Para que el proceso mantenga la conexión, importante en el caso de certificado software
                oServicioFras.ClientCertificates.Add(oParams.cert)
                ' On success, a missing CSV becomes an empty string and the error fields are
                ' cleared. On an exception, the response becomes Nothing, the message is split by
                ' GetRespuestaError, and the full exception text is kept as XmlResponse.
                Try
                    oRespuestaEmitidas = oServicioFras.SuministroLRFacturasEmitidas(oSumLRFacturasEmitidas)
                    If oRespuestaEmitidas.CSV Is Nothing Then
                        oDatosEnvio.Csv = String.Empty
                    Else
                        oDatosEnvio.Csv = oRespuestaEmitidas.CSV
                    End If
                    oDatosEnvio.XmlResponse = Object2Xml(oRespuestaEmitidas.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    oRespuestaEmitidas = Nothing
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString()
                End Try

                RaiseEvent E_Message("Guardando respuesta de facturas emitidas... ", EventLogEntryType.Information)
                ' The submission is recorded whether or not the call succeeded. Per-invoice
                ' updates run only when GeneraNuevoEnvio returns a positive id and a response
                ' exists.
                EnvioId = GeneraNuevoEnvio(oParams.acy_id, 1, oDatosEnvio)
                If EnvioId > 0 AndAlso Not (oRespuestaEmitidas Is Nothing) Then
                    Dim miStringBuilder As StringBuilder = New StringBuilder()
                    Dim fecha As DateTime
                    ' The presentation time comes from the response. When it is missing or cannot
                    ' be parsed, the local current time is used for every invoice in the batch.
                    If oRespuestaEmitidas.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oRespuestaEmitidas.DatosPresentacion.TimestampPresentacion, fecha) Then
                        fecha = DateTime.Now
                    End If
                    Dim hayError As Boolean
                    For Each oRespuesta In oRespuestaEmitidas.RespuestaLinea
                        'la clave en los datos recibidos es IDFactura:IDEmisorFactura:FechaExpedicionFacturaEmisor
                        Dim fechaSolicitud As Date
                        Date.TryParse(oRespuesta.IDFactura.FechaExpedicionFacturaEmisor, fechaSolicitud)
                        Dim paisEmisor As Short
                        paisEmisor = SysTipos.GeoCountry.valEspana
                        ' Response lines are matched against oParams.lstFacturas, not aFras, by
                        ' number, issue date and issuer country. paisEmisor is fixed to Spain, so
                        ' only invoices whose ife_ge1_em equals valEspana match. Lines with no
                        ' match are skipped.
                        Dim oFra As Facturas.Emitida = oParams.lstFacturas.Find(Function(f As Facturas.Emitida)
                                                                                    Return f.ife_faccod = oRespuesta.IDFactura.NumSerieFacturaEmisor AndAlso
                                                                                           f.ifr_facdex = fechaSolicitud AndAlso
                                                                                           f.ife_ge1_em = paisEmisor
                                                                                End Function)
                        If Not oFra Is Nothing Then
                            With oFra
                                .aeatErrorCodigo = oRespuesta.CodigoErrorRegistro
                                .aeatErrorDescripcion = oRespuesta.DescripcionErrorRegistro
                                .aeatEstado = oRespuesta.EstadoRegistro.ToString
                                .aeatFechaPresentacion = fecha
                                ' M_GetConsultaRegistroEnvio returns statement text for this
                                ' invoice tied to EnvioId. All such texts are gathered here and
                                ' written together afterwards.
                                miStringBuilder.Append(.M_GetConsultaRegistroEnvio(EnvioId, oRespuesta.EstadoRegistro,
                                                                                oRespuesta.CodigoErrorRegistro & Space(1) & oRespuesta.DescripcionErrorRegistro))    '*** Bizkaia
                                ' hayError turns True at the first Incorrecto line and then stays
                                ' True.
                                If Not hayError AndAlso oRespuesta.EstadoRegistro = alvirioBizkaiaServiceFactEmitidas.EstadoRegistroType.Incorrecto Then hayError = True
                            End With
                        End If
                    Next
                    ' "Con errores" replaces any description set earlier. A later write failure
                    ' overwrites it again.
                    If hayError Then oDatosEnvio.errDescription = "Con errores"
                    RaiseEvent E_Message("Escribiendo respuesta facturas emitidas... ", EventLogEntryType.Information)
                    ' The write is skipped when no response line matched an invoice. A failed
                    ' write is reported only through errDescription.
                    If miStringBuilder.Length > 0 AndAlso Not P_Data.M_DBSQLWrite(miStringBuilder.ToString, Nothing) Then
                        oDatosEnvio.errDescription = "Error al actualizar los datos"
                    End If
                End If
            End Sub 'BizkaiaEnviarFacturasEmitidasAltaModif

            ''' <summary>
            ''' Cancels aFras as a batch and follows the same flow as the registration routine. It
            ''' sends a BajaLRFacturasEmitidas built from BizkaiaGetFacturaEmitidaBaja records
            ''' through AnulacionLRFacturasEmitidas. The header has no TipoComunicacion, and no
            ''' progress messages are raised.
            ''' </summary>
            Private Sub BizkaiaEnviarFacturasEmitidasBaja(ByRef oParams As EnviarFacturasEmitidasParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.Emitida))
                'preparamos evio
                Dim oSumLRFacturasEmitidas As alvirioBizkaiaServiceFactEmitidas.BajaLRFacturasEmitidas =
                    New alvirioBizkaiaServiceFactEmitidas.BajaLRFacturasEmitidas
                Dim oServicioFras As alvirioBizkaiaServiceFactEmitidas.alvirioService
                oDatosEnvio = New DatosEnvio
                Dim oRespuestaEmitidas As alvirioBizkaiaServiceFactEmitidas.RespuestaLRBajaFEmitidasType
                Dim EnvioId As Integer

                oSumLRFacturasEmitidas.Cabecera = New alvirioBizkaiaServiceFactEmitidas.CabeceraAlvirioBaja With {
                    .IDVersionAlvirio = alvirioBizkaiaServiceFactEmitidas.VersionAlvirioType.Item11
                }
                oSumLRFacturasEmitidas.Cabecera.Titular = New alvirioBizkaiaServiceFactEmitidas.PersonaFisicaJuridicaESType() With {
                    .NIF = oParams.TitularNif,
                    .NombreRazon = oParams.TitularNombre
                }
                ' Sized like the registration batch: Count slots, and a zero-length array when
                ' aFras is empty.
                oSumLRFacturasEmitidas.RegistroLRBajaExpedidas = New alvirioBizkaiaServiceFactEmitidas.LRBajaExpedidasType(aFras.Count - 1) {}
                Dim i As Integer
                i = 0
                For Each oFra As Facturas.Emitida In aFras
                    oSumLRFacturasEmitidas.RegistroLRBajaExpedidas.SetValue(BizkaiaGetFacturaEmitidaBaja(oParams, oFra), i)
                    i += 1
                Next

                'creamos el objeto para Bizkaia
                oDatosEnvio.XmlRequest = Object2Xml(oSumLRFacturasEmitidas)
                oServicioFras = New alvirioBizkaiaServiceFactEmitidas.alvirioService
                oServicioFras.Timeout = P_alvirioTimeOut
                ' The certificate must be attached before the call, because the service requires
                ' it for every request.
                oServicioFras.ClientCertificates.Add(oParams.cert)
                ' Failure handling matches the registration send: errors go into oDatosEnvio and
                ' the response becomes Nothing, which skips the per-invoice updates.
                Try
                    oRespuestaEmitidas = oServicioFras.AnulacionLRFacturasEmitidas(oSumLRFacturasEmitidas)
                    If oRespuestaEmitidas.CSV Is Nothing Then
                        oDatosEnvio.Csv = String.Empty
                    Else
                        oDatosEnvio.Csv = oRespuestaEmitidas.CSV
                    End If
                    oDatosEnvio.XmlResponse = Object2Xml(oRespuestaEmitidas.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    oRespuestaEmitidas = Nothing
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString()
                End Try

                ' The cancellation is recorded through GeneraNuevoEnvio with the same arguments as
                ' a registration, so both kinds appear as submissions.
                EnvioId = GeneraNuevoEnvio(oParams.acy_id, 1, oDatosEnvio)
                If EnvioId > 0 AndAlso Not (oRespuestaEmitidas Is Nothing) Then
                    Dim miStringBuilder As StringBuilder = New StringBuilder()
                    Dim fecha As DateTime
                    ' When the response has no usable presentation time, the current local time is
                    ' used for every matched invoice.
                    If oRespuestaEmitidas.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oRespuestaEmitidas.DatosPresentacion.TimestampPresentacion, fecha) Then
                        fecha = DateTime.Now
                    End If
                    Dim hayError As Boolean
                    For Each oRespuesta In oRespuestaEmitidas.RespuestaLinea
                        'la clave en los datos recibidos es IDFactura:IDEmisorFactura:FechaExpedicionFacturaEmisor
                        Dim fechaSolicitud As Date
                        Date.TryParse(oRespuesta.IDFactura.FechaExpedicionFacturaEmisor, fechaSolicitud)
                        'Bizkaia específico
                        Dim paisEmisor As Short
                        paisEmisor = SysTipos.GeoCountry.valEspana
                        ' Matching uses the same number, issue date and Spain-only country key as
                        ' the registration routine, again against oParams.lstFacturas.
                        Dim oFra As Facturas.Emitida = oParams.lstFacturas.Find(Function(f As Facturas.Emitida)
                                                                                    Return f.ife_faccod = oRespuesta.IDFactura.NumSerieFacturaEmisor AndAlso
                                                                                           f.ifr_facdex = fechaSolicitud AndAlso
                                                                                           f.ife_ge1_em = paisEmisor
                                                                                End Function)
                        If Not oFra Is Nothing Then
                            With oFra
                                .aeatErrorCodigo = oRespuesta.CodigoErrorRegistro
                                .aeatErrorDescripcion = oRespuesta.DescripcionErrorRegistro
                                .aeatEstado = oRespuesta.EstadoRegistro.ToString
                                .aeatFechaPresentacion = fecha
                                miStringBuilder.Append(.M_GetConsultaRegistroEnvio(EnvioId, oRespuesta.EstadoRegistro,
                                                                                oRespuesta.CodigoErrorRegistro & Space(1) & oRespuesta.DescripcionErrorRegistro))    '*** Bizkaia
                                ' Any line with the Incorrecto state marks the whole batch "Con
                                ' errores", even when other lines were accepted.
                                If Not hayError AndAlso oRespuesta.EstadoRegistro = alvirioBizkaiaServiceFactEmitidas.EstadoRegistroType.Incorrecto Then hayError = True
                            End With
                        End If
                    Next
                    If hayError Then oDatosEnvio.errDescription = "Con errores"
                    ' All per-invoice statements go out in one M_DBSQLWrite call. When it fails,
                    ' errDescription records the database error instead of the service result.
                    If miStringBuilder.Length > 0 AndAlso Not P_Data.M_DBSQLWrite(miStringBuilder.ToString, Nothing) Then
                        oDatosEnvio.errDescription = "Error al actualizar los datos"
                    End If
                End If
            End Sub 'BizkaiaEnviarFacturasEmitidasBaja

        End Class 'Comm
    End Class 'ETAeat
End Namespace
