' Sends two kinds of collection records to the alvirio web services for Araba and reads them back:
' collections on issued invoices (CobroEmitida) and cash collections (CobroMetalico). Each send
' method builds a request with a header holding the holder's NIF and name, and adds one record per
' item through a per-item builder. It then serialises the request to XML, calls the service with
' the caller's client certificate and logs the send through GeneraNuevoEnvio. Finally it matches
' each response line back to an item in the params list and stores that item's state, error and
' presentation date, writing all the history rows in one batch. Each query method pages through
' the service results, appends each page's XML and converts every returned record into a local
' object.
Imports System.Security.Cryptography.X509Certificates
Imports System.Xml.Serialization
Imports System.Text
Imports CyriNexClass.SysTipos
Imports CyriNexClass.SysTipos.SysEnums

Imports BrisaNex

Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable

#Region "Comm"
    Partial Private Class Comm

#Region "Arabas EnviarCobrosEmitidas"
        'Altas significa la primera vez 
        'Modificaciones significa donde hubo error la primera vez y la segunda vez se envia como modificativa corrigiendo el error
        Private Sub ArabaEnviarCobrosEmitidaAltaModif(ByRef oParams As EnviarCobrosEmitidasParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.CobroEmitida), TipoEnvio As Byte)
            'INICIO
            Dim oSuministroLRCobrosEmitidas As alvirioArabaServiceCobroEmitidas.SuministroLRCobrosEmitidas = New alvirioArabaServiceCobroEmitidas.SuministroLRCobrosEmitidas
            ' The header carries a fixed protocol version and the holder taken from the params,
            ' and every record in the batch shares it.
            With oSuministroLRCobrosEmitidas
                .Cabecera = New alvirioArabaServiceCobroEmitidas.CabeceraAlvirioCobrosPagos
                .Cabecera.IDVersionAlvirio = CyriNexClass.alvirioArabaServiceCobroEmitidas.VersionAlvirioType.Item11
                .Cabecera.Titular = New alvirioArabaServiceCobroEmitidas.PersonaFisicaJuridicaESType
                .Cabecera.Titular.NIF = oParams.TitularNif
                .Cabecera.Titular.NombreRazon = oParams.TitularNombre

                ' Count - 1 sizes the array to exactly one slot per item. An empty list gives a
                ' zero-length array rather than an error.
                ReDim .RegistroLRCobros(aFras.Count - 1)
                ' nI starts at zero by default, so records keep the same order as the items in
                ' aFras.
                Dim nI As Integer
                For Each oRegistro As Facturas.CobroEmitida In aFras
                    .RegistroLRCobros.SetValue(ArabaGetCobroEmitida(oParams, oRegistro), nI)
                    nI += 1
                Next

            End With

            ' The caller's ByRef DatosEnvio is replaced with a fresh object. The request XML is
            ' captured before the call, so it is still recorded when the call throws.
            oDatosEnvio = New DatosEnvio
            oDatosEnvio.XmlRequest = Object2Xml(oSuministroLRCobrosEmitidas)

            ' The service timeout comes from P_alvirioTimeOut, and the certificate added below
            ' authenticates the call.
            Dim oClient As New alvirioArabaServiceCobroEmitidas.alvirioService With {
                        .Timeout = P_alvirioTimeOut
                    }
            oClient.ClientCertificates.Add(oParams.cert)

            Dim oRespuesta As alvirioArabaServiceCobroEmitidas.RespuestaLRCobrosEmitidasType
            ' On success the CSV is kept, or an empty string when the service returns none, and
            ' the error fields are cleared. On any exception oRespuesta becomes Nothing, which
            ' blocks the per-item updates further down.
            Try
                oRespuesta = oClient.SuministroLRCobrosEmitidas(oSuministroLRCobrosEmitidas)
                If Not oRespuesta.CSV Is Nothing Then
                    oDatosEnvio.Csv = oRespuesta.CSV
                Else
                    oDatosEnvio.Csv = String.Empty
                End If
                oDatosEnvio.XmlResponse = Object2Xml(oRespuesta.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception
                oRespuesta = Nothing
                ' GetRespuestaError splits the exception message into a code and a description.
                ' The full exception text is kept as the response XML for the send log.
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString
            End Try

            ' The send is logged with type 3 whether the call succeeded or failed. Items are
            ' updated only when logging returns a positive id and a response exists.
            Dim nEnvio As Integer = GeneraNuevoEnvio(oParams.acy_id, 3, oDatosEnvio)
            If nEnvio > 0 AndAlso Not oRespuesta Is Nothing Then
                'Actualizar los registros correctos:
                Dim fechaPresentacion As Date
                Dim fechaExpedicion As Date
                With oRespuesta
                    ' When the response has no presentation data, or its timestamp will not parse,
                    ' the current local time is stored as the presentation date instead.
                    If .DatosPresentacion Is Nothing OrElse Not Date.TryParse(.DatosPresentacion.TimestampPresentacion, fechaPresentacion) Then
                        fechaPresentacion = Date.Now
                    End If
                    Dim errores As Boolean
                    Dim sbHis As New Text.StringBuilder
                    For Each row As alvirioArabaServiceCobroEmitidas.RespuestaExpedidaCobroType In .RespuestaLinea
                        Date.TryParse(row.IDFactura.FechaExpedicionFacturaEmisor, fechaExpedicion)
                        ' Find returns the first item that matches, or Nothing. A response line
                        ' with no matching item is skipped silently, so it gets no state and no
                        ' history row.
                        Dim oFra = oParams.lstCobrosEmitidas.Find(Function(fra)
                                                                      ' Relies on the dd-MM-yyyy layout of alvirioDateFormat.
                                                                      ' For "15-03-2021", Substring(6) gives "2021", which
                                                                      ' becomes 2021. A record matches on year, invoice
                                                                      ' number and issuer NIF all together.
                                                                      Return fra.ice_year = CShort(row.IDFactura.FechaExpedicionFacturaEmisor.Substring(6)) _
                                                                          AndAlso fra.aeatFacturaRef = row.IDFactura.NumSerieFacturaEmisor _
                                                                          AndAlso fra.P_FacturaEmitida.ife_eminif = row.IDFactura.IDEmisorFactura.NIF
                                                                  End Function)

                        If Not oFra Is Nothing Then
                            oFra.aeatErrorCodigo = row.CodigoErrorRegistro
                            oFra.aeatErrorDescripcion = row.DescripcionErrorRegistro
                            oFra.aeatEstado = row.EstadoRegistro.ToString
                            oFra.aeatFechaPresentacion = fechaPresentacion
                            ' Each matched item adds one history statement for this send id,
                            ' holding the returned state and the error code and description joined
                            ' by a space.
                            sbHis.Append(oFra.M_GetConsultaRegistroEnvio(nEnvio, row.EstadoRegistro, row.CodigoErrorRegistro & Space(1) & row.DescripcionErrorRegistro))
                            ' errores becomes True at the first Incorrecto line and stays True for
                            ' the rest of the loop.
                            If Not errores AndAlso row.EstadoRegistro = CyriNexClass.alvirioArabaServiceCobroEmitidas.EstadoRegistroType.Incorrecto Then
                                errores = True
                            End If
                        End If


                    Next
                    ' The call itself succeeded here, so errCode stays empty. Only the description
                    ' reports that some records were rejected.
                    If errores Then
                        oDatosEnvio.errDescription = "Con errores"
                    End If
                    'añadimo historia con errores.
                    If sbHis.Length > 0 Then
                        ' All history rows built in the loop are written together in one database
                        ' call.
                        If Not P_Data.M_DBSQLWrite(sbHis.ToString, Nothing) Then
                        End If
                    End If
                End With
            End If
        End Sub
        ''' <summary>
        ''' Builds one service record from a local collection. It identifies the invoice by issuer
        ''' NIF, invoice number and issue date formatted with alvirioDateFormat, then attaches the
        ''' collection details.
        ''' </summary>
        Private Function ArabaGetCobroEmitida(ByRef oParams As EnviarCobrosEmitidasParams, ByRef oCobroMetalico As Facturas.CobroEmitida) As alvirioArabaServiceCobroEmitidas.LRCobrosEmitidasType
            Dim oResp As New CyriNexClass.alvirioArabaServiceCobroEmitidas.LRCobrosEmitidasType
            '---ID Factura
            Dim oIdFacEmi As New alvirioArabaServiceCobroEmitidas.IDFacturaExpedidaBCTypeIDEmisorFactura With {
                .NIF = oCobroMetalico.P_FacturaEmitida.ife_eminif
            }
            oResp.IDFactura = New alvirioArabaServiceCobroEmitidas.IDFacturaExpedidaBCType With {
                .IDEmisorFactura = oIdFacEmi,
                .NumSerieFacturaEmisor = oCobroMetalico.P_FacturaEmitida.ife_eminum,
                .FechaExpedicionFacturaEmisor = oCobroMetalico.P_FacturaEmitida.ife_facdat.ToString(alvirioDateFormat)
            }

            ' ReDim with upper bound 0 creates a one-element array, so every record carries
            ' exactly one collection entry.
            ReDim oResp.Cobros(0)
            With oResp.Cobros
                Dim nPos As Integer = 0
                Dim oCobro As New alvirioArabaServiceCobroEmitidas.DatosPagoCobroType()
                ' The amount goes through alvirioImporte2String as text. The issued-invoice query
                ' reads it back with alvirioGetValue.
                oCobro.Importe = alvirioImporte2String(oCobroMetalico.ice_total, False)
                oCobro.Cuenta_O_Medio = oCobroMetalico.ice_accoun
                oCobro.Fecha = oCobroMetalico.ice_datope.ToString(alvirioDateFormat)
                ' Local method ids are one higher than the enum's underlying values, so ice_stm_id
                ' 1 becomes enum value 0. ArabaCobroEmitida2CobroEmitida adds the 1 back, which
                ' keeps the two conversions inverse.
                oCobro.Medio = CType(oCobroMetalico.ice_stm_id - 1, CyriNexClass.alvirioArabaServiceCobroEmitidas.MedioPagoType)
                .SetValue(oCobro, nPos)
            End With


            Return oResp
        End Function

        'Consultado de cobros
        Private Sub ArabaConsultarCobrosEmitidas(ByRef oParam As ConsultarCobrosEmitidasParams)
            'INICIO
            Dim oAlvirio As New alvirioArabaServiceCobroEmitidas.alvirioService
            ' The query carries only the header and an empty filter, so it asks for every
            ' issued-invoice collection of the holder.
            Dim oConsulta As alvirioArabaServiceCobroEmitidas.ConsultaCobrosType = New alvirioArabaServiceCobroEmitidas.ConsultaCobrosType
            With oConsulta
                .Cabecera = New alvirioArabaServiceCobroEmitidas.CabeceraConsultaAlvirio
                .Cabecera.IDVersionAlvirio = CyriNexClass.alvirioArabaServiceCobroEmitidas.VersionAlvirioType.Item11
                .Cabecera.Titular = New alvirioArabaServiceCobroEmitidas.PersonaFisicaJuridicaUnicaESType
                .Cabecera.Titular.NIF = oParam.TitularNif
                .Cabecera.Titular.NombreRazon = oParam.TitularNombre

                .FiltroConsultaCobros = New alvirioArabaServiceCobroEmitidas.LRFiltroCobrosType
            End With
            oAlvirio.ClientCertificates.Add(oParam.cert)
            ' XmlResponse is cleared first so that the XML of each page is appended from scratch.
            oParam.XmlResponse = String.Empty
            Dim bMore As Boolean = True
            Dim nPag As Integer
            ' Each pass fetches one page. bMore is set again only when a page comes back full, so
            ' an exception, a no-data result or a short page ends the loop.
            While bMore
                bMore = False
                nPag += 1
                ' The progress message shows the page number with group separators (N0 format).
                RaiseEvent E_Message(String.Format(ConsultandoCobrosEmitidas, nPag.ToString("N0")), EventLogEntryType.Information)
                Dim response As alvirioArabaServiceCobroEmitidas.RespuestaConsultaCobrosType
                Try
                    response = oAlvirio.ConsultaLRCobrosEmitidas(oConsulta)
                Catch ex As Exception
                    response = Nothing
                    ' The error lands in the params object and response becomes Nothing, so this
                    ' pass adds no records and the loop stops.
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try

                If Not response Is Nothing Then
                    If response.ResultadoConsulta = CyriNexClass.alvirioArabaServiceCobroEmitidas.ResultadoConsultaType.ConDatos Then
                        oParam.XmlResponse += Object2Xml(response)
                        ' A page holding exactly K_MaxFacturas records triggers another request,
                        ' and any smaller page is treated as the last one.
                        bMore = response.RegistroRespuestaConsultaCobros.Count = K_MaxFacturas
                        ' The list is created only on the first page, and later pages append to
                        ' it. If the first page has no data, the caller's list is left untouched.
                        If nPag = 1 Then oParam.lstCobrosEmitidas = New List(Of Facturas.CobroEmitida)
                        ' This zero is passed to the converter as the year.
                        Dim nEjercicio As Short = 0I
                        For Each cobro As alvirioArabaServiceCobroEmitidas.RegistroRespuestaConsultaCobrosType In response.RegistroRespuestaConsultaCobros
                            oParam.lstCobrosEmitidas.Add(ArabaCobroEmitida2CobroEmitida(cobro, oParam.acy_id, nEjercicio))
                        Next
                        If bMore Then
                            ' The page number just fetched becomes the pagination key, so the
                            ' second request carries 1, the third carries 2, and so on.
                            oConsulta.FiltroConsultaCobros.ClavePaginacion = nPag
                        End If
                    Else
                        ' A no-data result sets code "0" and "Sin datos". This also happens on a
                        ' later page after earlier pages did return data.
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                    End If
                End If
            End While
        End Sub

        ''' <summary>
        ''' Turns one returned record into a local CobroEmitida. It copies the amount, operation
        ''' date, account or medium, payment method and presentation timestamp, and sets the
        ''' last-modification date to P_Data.P_EmptyDate.
        ''' </summary>
        Private Function ArabaCobroEmitida2CobroEmitida(oAlvirioFactura As alvirioArabaServiceCobroEmitidas.RegistroRespuestaConsultaCobrosType, acy_id As Integer, nEjercicio As Short) As Facturas.CobroEmitida
            Dim oCobroEmitido As New Facturas.CobroEmitida

            With oAlvirioFactura
                oCobroEmitido.ice_total = alvirioGetValue(.DatosCobro.Importe)
                ' Date.TryParse writes straight into the field and leaves Date.MinValue there when
                ' the text does not parse.
                Date.TryParse(.DatosCobro.Fecha, oCobroEmitido.ice_datope)
                oCobroEmitido.ice_accoun = .DatosCobro.Cuenta_O_Medio
                ' This reverses the -1 applied in ArabaGetCobroEmitida, so enum value 0 returns as
                ' local id 1.
                oCobroEmitido.ice_stm_id = .DatosCobro.Medio + 1
                Date.TryParse(.DatosPresentacion.TimestampPresentacion, oCobroEmitido.aeatFechaPresentacion)
                oCobroEmitido.aeatFechaUltimaModificacion = P_Data.P_EmptyDate
            End With

            Return oCobroEmitido
        End Function
#End Region

#Region "Arabas EnviarCobrosMetalico"
        'Consultado de cobros pagos en metalico
        Private Sub ArabaConsultarCobrosMetalico(ByRef oParam As ConsultarCobrosMetalicoParams)
            'INICIO
            Dim oALVIRIO As New alvirioArabaServiceOpTributarias.alvirioService
            ' Unlike the issued-invoice query, this query is filtered by the year given in the
            ' params and a fixed period value.
            Dim oConsulta As alvirioArabaServiceOpTributarias.LRConsultaCobrosMetalicoType = New alvirioArabaServiceOpTributarias.LRConsultaCobrosMetalicoType
            With oConsulta
                .Cabecera = New alvirioArabaServiceOpTributarias.CabeceraConsultaAlvirio
                .Cabecera.IDVersionAlvirio = CyriNexClass.alvirioArabaServiceOpTributarias.VersionAlvirioType.Item11
                .Cabecera.Titular = New alvirioArabaServiceOpTributarias.PersonaFisicaJuridicaUnicaESType
                .Cabecera.Titular.NIF = oParam.TitularNif
                .Cabecera.Titular.NombreRazon = oParam.TitularNombre
                .FiltroConsulta = New alvirioArabaServiceOpTributarias.LRFiltroCobrosMetalicoType With {
                    .PeriodoLiquidacion = New alvirioArabaServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion With {
                        .Ejercicio = oParam.Ejercicio.ToString,
                        .Periodo = CyriNexClass.alvirioArabaServiceOpTributarias.TipoPeriodoType.Item0A
                    }
                }

            End With
            oALVIRIO.ClientCertificates.Add(oParam.cert)
            oParam.XmlResponse = String.Empty
            Dim bMore As Boolean = True
            Dim nPag As Integer
            ' Paging works as in ArabaConsultarCobrosEmitidas: a page with exactly K_MaxFacturas
            ' records asks for another page, and an error or a no-data result stops the loop.
            While bMore
                bMore = False
                nPag += 1
                RaiseEvent E_Message("Consultado cobros metalico... (Página " & nPag.ToString("N0") & ")", EventLogEntryType.Information)
                Dim response As alvirioArabaServiceOpTributarias.RespuestaConsultaLRCobrosMetalicoType
                Try
                    response = oALVIRIO.ConsultaLRCobrosMetalico(oConsulta)
                Catch ex As Exception
                    response = Nothing
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try

                If Not response Is Nothing Then
                    If response.ResultadoConsulta = CyriNexClass.alvirioArabaServiceOpTributarias.ResultadoConsultaType.ConDatos Then
                        oParam.XmlResponse += Object2Xml(response)
                        bMore = response.RegistroRespuestaConsultaLRCobrosMetalico.Count = K_MaxFacturas
                        If nPag = 1 Then oParam.lstCobrosMetalico = New List(Of Facturas.CobroMetalico)
                        ' The year comes from the response's settlement period and is converted
                        ' with CShort, so every record on the page gets that year.
                        Dim nEjercicio As Short = CShort(response.PeriodoLiquidacion.Ejercicio)
                        For Each cobro As alvirioArabaServiceOpTributarias.RegistroRespuestaConsultaCobrosMetalicoType In response.RegistroRespuestaConsultaLRCobrosMetalico
                            oParam.lstCobrosMetalico.Add(ArabaCobroMetalico2CobroMetalico(cobro, oParam.acy_id, nEjercicio))
                        Next
                        If bMore Then
                            'Debemos utilizar estos datos para filtrar la siguiente consulta:
                            oConsulta.FiltroConsulta.ClavePaginacion = New alvirioArabaServiceOpTributarias.LRFiltroCobrosMetalicoTypeClavePaginacion
                            ' Here the pagination key is the counterparty of the last record on
                            ' the page, not a page number as in the issued-invoice query.
                            oConsulta.FiltroConsulta.ClavePaginacion.Contraparte = response.RegistroRespuestaConsultaLRCobrosMetalico(response.RegistroRespuestaConsultaLRCobrosMetalico.Count - 1).DatosCobroMetalico.Contraparte
                        End If
                    Else
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                    End If
                End If
            End While
        End Sub

        ''' <summary>
        ''' Turns one returned cash-collection record into a local CobroMetalico. It copies the
        ''' amount, the given year and the presenter NIF, then the presentation and
        ''' last-modification timestamps, the error fields and the state name.
        ''' </summary>
        Private Function ArabaCobroMetalico2CobroMetalico(oAlvirioFactura As alvirioArabaServiceOpTributarias.RegistroRespuestaConsultaCobrosMetalicoType, acy_id As Integer, nEjercicio As Short) As Facturas.CobroMetalico
            Dim oFactura As New Facturas.CobroMetalico()

            With oAlvirioFactura
                oFactura.icm_acy_id = acy_id
                oFactura.icm_factot = alvirioGetValue(.DatosCobroMetalico.ImporteTotal)
                oFactura.icm_year = nEjercicio
                oFactura.icm_eminif = .DatosPresentacion.NIFPresentador
                ' The issuer country field is always set to the constant 64, the same value used
                ' below for a counterparty given as a plain identifier.
                oFactura.icm_ge1_em = 64I
                Date.TryParse(.DatosPresentacion.TimestampPresentacion, oFactura.aeatFechaPresentacion)

                Date.TryParse(.EstadoCobroMetalico.TimestampUltimaModificacion, oFactura.aeatFechaUltimaModificacion)
                oFactura.aeatErrorCodigo = .EstadoCobroMetalico.CodigoErrorRegistro
                oFactura.aeatErrorDescripcion = .EstadoCobroMetalico.DescripcionErrorRegistro
                oFactura.aeatEstado = .EstadoCobroMetalico.EstadoRegistro.ToString
                If Not .DatosCobroMetalico.Contraparte Is Nothing Then
                    If Not .DatosCobroMetalico.Contraparte.Item Is Nothing Then
                        ' The counterparty Item is either an IDOtroType or, in every other case,
                        ' taken directly as the identifier. For IDOtroType the ID, the country
                        ' from ArabaCobroMetalicoGetPaisIso and the document type from
                        ' P_SysTipoDoc.M_GetValue of the enum name are all used.
                        If .DatosCobroMetalico.Contraparte.Item.GetType() = GetType(alvirioArabaServiceOpTributarias.IDOtroType) Then
                            Dim otro As alvirioArabaServiceOpTributarias.IDOtroType = .DatosCobroMetalico.Contraparte.Item
                            oFactura.icm_recnif = otro.ID
                            oFactura.icm_ge1_re = ArabaCobroMetalicoGetPaisIso(otro.CodigoPais)
                            oFactura.icm_std_re = P_SysTipoDoc.M_GetValue(otro.IDType.ToString)
                            otro = Nothing
                        Else
                            oFactura.icm_recnif = .DatosCobroMetalico.Contraparte.Item
                            oFactura.icm_ge1_re = 64I
                        End If
                    End If
                    ' The name is copied whenever a counterparty exists, even when its Item is
                    ' Nothing and the identifier fields stay unset.
                    oFactura.icm_recnom = .DatosCobroMetalico.Contraparte.NombreRazon
                End If
            End With

            Return oFactura
        End Function
        'Altas significa la primera vez 
        'Modificaciones significa donde hubo error la primera vez y la segunda vez se envia como modificativa corrigiendo el error
        Private Sub ArabaEnviarCobrosMetalicoAltaModif(ByRef oParams As EnviarCobrosMetalicoParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.CobroMetalico), TipoEnvio As Byte)
            'INICIO
            Dim oSuministroLRCobrosMetalico As New alvirioArabaServiceOpTributarias.SuministroLRCobrosMetalico
            ' The caller's DatosEnvio is replaced before the request is built, so this method's
            ' results never mix with earlier values.
            oDatosEnvio = New DatosEnvio
            With oSuministroLRCobrosMetalico
                .Cabecera = New alvirioArabaServiceOpTributarias.CabeceraAlvirio
                .Cabecera.IDVersionAlvirio = CyriNexClass.alvirioArabaServiceOpTributarias.VersionAlvirioType.Item11
                ' Unlike the issued-invoice send, the TipoEnvio byte goes straight into the
                ' request header as the communication type.
                .Cabecera.TipoComunicacion = TipoEnvio
                .Cabecera.Titular = New alvirioArabaServiceOpTributarias.PersonaFisicaJuridicaESType
                .Cabecera.Titular.NIF = oParams.TitularNif
                .Cabecera.Titular.NombreRazon = oParams.TitularNombre

                ' One array slot per item, filled in list order through ArabaGetCobroMetalico.
                ReDim .RegistroLRCobrosMetalico(aFras.Count - 1)
                Dim nI As Integer
                For Each oRegistro As Facturas.CobroMetalico In aFras
                    .RegistroLRCobrosMetalico.SetValue(ArabaGetCobroMetalico(oParams, oRegistro), nI)
                    nI += 1
                Next

            End With
            oDatosEnvio.XmlRequest = Object2Xml(oSuministroLRCobrosMetalico)

            Dim oClient As New alvirioArabaServiceOpTributarias.alvirioService With {
                        .Timeout = P_alvirioTimeOut
                    }
            ' The client certificate from the params authenticates the call, and the timeout again
            ' comes from P_alvirioTimeOut.
            oClient.ClientCertificates.Add(oParams.cert)

            Dim oRespuesta As alvirioArabaServiceOpTributarias.RespuestaLRIMetalicoType
            Try
                ' http://www.agenciatributaria.es/static_files/AEAT/DigNoTec/Informacion_Adicional/Sistemas_Informaticos/Suministro_Inmediato_Informacion/Cobros_-_Pagos_ERP/v1.0.Serv.Web_Cobros_Pagos_R2c.pdf
                oRespuesta = oClient.SuministroLRCobrosMetalico(oSuministroLRCobrosMetalico)
                ' A missing CSV is stored as an empty string, so later code never finds Nothing
                ' here after a successful call.
                If Not oRespuesta.CSV Is Nothing Then
                    oDatosEnvio.Csv = oRespuesta.CSV
                Else
                    oDatosEnvio.Csv = String.Empty
                End If
                oDatosEnvio.XmlResponse = Object2Xml(oRespuesta.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception
                oRespuesta = Nothing
                ' On failure oRespuesta becomes Nothing, which skips the item updates below. The
                ' full exception text is still logged as the response.
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString
            End Try

            'Grabar envio
            Dim nEnvio As Integer = GeneraNuevoEnvio(oParams.acy_id, 6, oDatosEnvio)
            ' This send is logged with type 6. Items are updated only when a send id was produced
            ' and the call returned a response.
            If nEnvio > 0 AndAlso Not oRespuesta Is Nothing Then
                'Actualizar los registros correctos:
                Dim fechaPresentacion As Date
                With oRespuesta
                    ' The current local time stands in for the presentation date when the service
                    ' gives none or it will not parse.
                    If .DatosPresentacion Is Nothing OrElse Not Date.TryParse(.DatosPresentacion.TimestampPresentacion, fechaPresentacion) Then
                        fechaPresentacion = Date.Now
                    End If
                    Dim errores As Boolean
                    Dim sbHis As New Text.StringBuilder
                    ' The year of the first item is used to match every response line, so aFras
                    ' must hold at least one item when a response arrives.
                    Dim nConta As Short = aFras(0).icm_year

                    For Each row As alvirioArabaServiceOpTributarias.RespuestaMetalicoType In .RespuestaLinea
                        Dim iRecNif As String
                        Dim nRecGEC As Integer
                        Dim iContraparte As String

                        ' A counterparty that is not an IDOtroType is matched as a Spanish
                        ' identifier with GeoCountry.valEspana. An IDOtroType is matched by its ID
                        ' and the country mapped through ArabaCobroMetalicoGetPaisIso.
                        If TypeOf row.Contraparte.Item IsNot alvirioArabaServiceOpTributarias.IDOtroType Then
                            nRecGEC = SysTipos.GeoCountry.valEspana
                            iContraparte = CStr(row.Contraparte.Item)
                        Else
                            'https://www.agenciatributaria.es/AEAT_docs/Modelos_y_formularios/Suministro_inmediato_de_informacion/Diseno_registro/Registro_llevanza/Cobros-pagos_dinero_efectivo_de_bienes/Diseno_registro_LR_cobros_y_pagos_en_metalico.pdf
                            Dim oOtro As alvirioArabaServiceOpTributarias.IDOtroType = row.Contraparte.Item
                            iContraparte = oOtro.ID
                            nRecGEC = ArabaCobroMetalicoGetPaisIso(oOtro.CodigoPais)
                            oOtro = Nothing
                        End If
                        ' An item matches on year, counterparty identifier and counterparty
                        ' country together. Only the first match is updated, and a line with no
                        ' match is ignored.
                        Dim oFra = oParams.lstCobrosMetalico.Find(Function(fra)
                                                                      Return fra.icm_year = nConta AndAlso fra.icm_recnif = iContraparte AndAlso fra.icm_ge1_re = nRecGEC
                                                                  End Function)

                        If Not oFra Is Nothing Then
                            oFra.aeatErrorCodigo = row.CodigoErrorRegistro
                            oFra.aeatErrorDescripcion = row.DescripcionErrorRegistro
                            oFra.aeatEstado = row.EstadoRegistro.ToString
                            oFra.aeatFechaPresentacion = fechaPresentacion
                            ' One history statement is added per matched item, holding the send
                            ' id, the returned state, and the error code and description joined by
                            ' a space.
                            sbHis.Append(oFra.M_GetConsultaRegistroEnvio(nEnvio, row.EstadoRegistro, row.CodigoErrorRegistro & Space(1) & row.DescripcionErrorRegistro))
                            ' The flag turns on at the first Incorrecto line and is never reset
                            ' within this send.
                            If Not errores AndAlso row.EstadoRegistro = CyriNexClass.alvirioArabaServiceOpTributarias.EstadoRegistroType.Incorrecto Then
                                errores = True
                            End If
                        End If


                    Next
                    ' The description then marks the send as partly rejected while errCode stays
                    ' empty from the successful call.
                    If errores Then
                        oDatosEnvio.errDescription = "Con errores"
                    End If
                    'añadimo historia con errores.
                    If sbHis.Length > 0 Then
                        ' The history rows from this send are written together in one database
                        ' call, and only when at least one item matched.
                        If Not P_Data.M_DBSQLWrite(sbHis.ToString, Nothing) Then
                        End If
                    End If
                End With
            End If
        End Sub

#End Region


    End Class 'Comm
#End Region

End Class 'ETAeat
End Namespace
