' Submits collection records for issued invoices and cash collections to the alvirio web service,
' and queries both kinds of record back. Each submit method builds a request array with a
' per-record mapper and serializes it into a DatosEnvio. It then calls the service with the
' caller's client certificate and records the submission through GeneraNuevoEnvio. Response lines
' are matched back to the records in the parameter object, and their states are saved in one
' batched write. Each query method pages through results while a page comes back full, appends
' each page's XML, and converts every returned record with the matching conversion function.
Imports LumenWorks.Framework.IO.Csv
Imports System.Text

Imports CyriNexClass.alvirioServiceBienesInversion
Imports CyriNexClass.alvirioServiceSGAlta
Imports CyriNexClass.alvirioServiceOpTributarias
Imports CyriNexClass.alvirioServiceCobroEmitidas
Imports CyriNexClass.alvirioServicePagoEmitidas
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Aeat

Partial Public Class ETAeat : Implements IDisposable

#Region "Clases privadas"
    Partial Private Class Comm


        ''' <summary>
        ''' Looks up the country code for the id through P_GeoCountry.M_GetCode and parses it by
        ''' member name into CountryType2. Enum.Parse throws when the code matches no member.
        ''' </summary>
        Private Function AeatBienInversionGetPais(ge1_id As Short) As alvirioServiceBienesInversion.CountryType2

            Return [Enum].Parse(GetType(alvirioServiceBienesInversion.CountryType2), P_GeoCountry.M_GetCode(ge1_id))

        End Function
        ''' <summary>
        ''' Sends one batch of issued-invoice collections. It always leaves a fresh DatosEnvio in
        ''' the ByRef argument, holding the request XML and either the response or the error. It
        ''' updates the matching records in oParams.lstCobrosEmitidas with the per-line state the
        ''' service returns.
        ''' </summary>
        Private Sub AeatEnviarCobrosEmitidaAltaModif(ByRef oParams As EnviarCobrosEmitidasParams, _
                                                ByRef oDatosEnvio As DatosEnvio,
                                                ByRef aFras As List(Of Facturas.CobroEmitida),
                                                TipoEnvio As Byte)


            Dim o As New alvirioServiceCobroEmitidas.SuministroLRCobrosEmitidas
            With o
                .Cabecera = New alvirioServiceCobroEmitidas.CabeceraAlvirioCobrosPagos
                .Cabecera.IDVersionAlvirio = alvirioServiceCobroEmitidas.VersionAlvirioType.Item11

                .Cabecera.Titular = New alvirioServiceCobroEmitidas.PersonaFisicaJuridicaESType
                .Cabecera.Titular.NIF = oParams.TitularNif
                .Cabecera.Titular.NombreRazon = oParams.TitularNombre

                ' The array is sized to the list and filled by position through the counter c, so
                ' request entries keep the order of aFras. An empty list sends an empty array.
                .RegistroLRCobros = Array.CreateInstance(GetType(alvirioServiceCobroEmitidas.LRCobrosEmitidasType), aFras.Count)
                Dim c As Integer
                For Each oCobroMetalico In aFras
                    .RegistroLRCobros.SetValue(AeatGetCobroEmitida(oParams, oCobroMetalico), c)
                    c += 1
                Next

            End With

            ' The request XML is stored before the call, so it is kept and recorded even when the
            ' call throws.
            oDatosEnvio = New DatosEnvio
            oDatosEnvio.XmlRequest = Object2Xml(o)

            Dim oAlvirio As New alvirioServiceCobroEmitidas.alvirioService
            ' The service URL is replaced only when the setting has a value. Otherwise the proxy
            ' keeps its built-in address.
            oAlvirio.Timeout = P_alvirioTimeOut
            If Not String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) Then oAlvirio.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
            oAlvirio.ClientCertificates.Add(oParams.cert)
            Dim oRespuesta As alvirioServiceCobroEmitidas.RespuestaLRCobrosEmitidasType
            ' On success the CSV is copied, or becomes empty when missing. Only RespuestaLinea is
            ' serialized as the response, and both error fields are cleared so a later "Con
            ' errores" is the only error text.
            Try
                oRespuesta = oAlvirio.SuministroLRCobrosEmitidas(o)
                If Not oRespuesta.CSV Is Nothing Then
                    oDatosEnvio.Csv = oRespuesta.CSV
                Else
                    oDatosEnvio.Csv = String.Empty
                End If
                oDatosEnvio.XmlResponse = Object2Xml(oRespuesta.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty

            Catch ex As Exception
                ' Clearing oRespuesta is what skips the per-line pass below for any exception.
                ' GetRespuestaError fills the ByRef error code and description from the message,
                ' and XmlResponse keeps the full exception text.
                oRespuesta = Nothing
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString

            End Try
            ' The submission is recorded even when the call failed, carrying the error code and
            ' the exception text. Per-line results are written only when both the record and a
            ' response exist.
            Dim Idx As Integer = GeneraNuevoEnvio(oParams.acy_id, 3, oDatosEnvio)

            ' Per-line results need both a positive submission index and a response.
            If Idx > 0 AndAlso oRespuesta IsNot Nothing Then
                Dim aSb As New Text.StringBuilder
                Dim tsAeatEnvio As DateTime
                Dim dFechaExpedicion As DateTime
                Dim HayError As Boolean
                ' Falls back to the local clock when the service sent no presentation data or its
                ' timestamp does not parse. Every matched record in this batch gets the same
                ' timestamp.
                If oRespuesta.DatosPresentacion Is Nothing OrElse DateTime.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, tsAeatEnvio) = False Then
                    tsAeatEnvio = Date.Now
                End If

                For Each oLinea In oRespuesta.RespuestaLinea
                    DateTime.TryParse(oLinea.IDFactura.FechaExpedicionFacturaEmisor, dFechaExpedicion)
                    ' A line is tied to a record in oParams.lstCobrosEmitidas by operation date,
                    ' total and invoice reference, all read from the first collection of the
                    ' line's first DatosPagoCobro. Find returns the first hit, so duplicate
                    ' records with the same three values all resolve to one record. Lines with no
                    ' match are skipped and leave HayError untouched.
                    Dim oCobroMetalico As Facturas.CobroEmitida = oParams.lstCobrosEmitidas.Find(
                      Function(n As Facturas.CobroEmitida)
                          ' CDate throws when the returned Fecha cannot be converted, and that
                          ' exception is not caught here.
                          Return (n.ice_datope = CDate(oLinea.DatosPagoCobro(0).DatosCobro(0).Fecha) AndAlso
                          n.ice_total = alvirioGetValue(oLinea.DatosPagoCobro(0).DatosCobro(0).Importe) AndAlso
                          String.Equals(n.aeatFacturaRef, oLinea.IDFactura.NumSerieFacturaEmisor))
                      End Function)

                    If (oCobroMetalico IsNot Nothing) Then
                        ' The in-memory record takes the service's error code, description and
                        ' state name, so the caller sees the outcome without rereading the
                        ' database.
                        oCobroMetalico.aeatErrorCodigo = oLinea.CodigoErrorRegistro
                        oCobroMetalico.aeatErrorDescripcion = oLinea.DescripcionErrorRegistro
                        oCobroMetalico.aeatEstado = oLinea.EstadoRegistro.ToString

                        oCobroMetalico.aeatFechaPresentacion = tsAeatEnvio
                        ' Each matched line contributes text tied to the submission index, the
                        ' state, and "code description" joined by one space. The text is
                        ' accumulated so all lines are written in a single M_DBSQLWrite call.
                        aSb.Append(oCobroMetalico.M_GetConsultaRegistroEnvio(Idx, oLinea.EstadoRegistro, oLinea.CodigoErrorRegistro & Space(1) & oLinea.DescripcionErrorRegistro))
                        ' Set once by the first matched line in state Incorrecto, and never reset.
                        If HayError = False AndAlso oLinea.EstadoRegistro = alvirioServiceCobroEmitidas.EstadoRegistroType.Incorrecto Then HayError = True
                    End If

                Next
                If HayError Then
                    ' errCode stays empty here, so a partly rejected batch is told apart from a
                    ' failed call only by this description.
                    oDatosEnvio.errDescription = "Con errores"
                End If

                ' No write happens when no response line matched a record.
                If aSb.Length > 0 Then
                    If P_Data.M_DBSQLWrite(aSb.ToString(), Nothing) = False Then
                    End If
                End If
            End If

        End Sub
        ''' <summary>
        ''' Maps one collection record to a request entry. The invoice identity (issuer NIF, number
        ''' and issue date in alvirioDateFormat) comes from the linked P_FacturaEmitida, and the
        ''' entry carries exactly one collection.
        ''' </summary>
        Private Function AeatGetCobroEmitida(ByRef oParams As EnviarCobrosEmitidasParams, ByRef oCobroMetalico As Facturas.CobroEmitida) As alvirioServiceCobroEmitidas.LRCobrosEmitidasType

            Dim o As New alvirioServiceCobroEmitidas.LRCobrosEmitidasType

            Dim oAlvirioIDEmisor As New alvirioServiceCobroEmitidas.IDFacturaExpedidaBCTypeIDEmisorFactura With {
                 .NIF = oCobroMetalico.P_FacturaEmitida.ife_eminif
            }
            o.IDFactura = New alvirioServiceCobroEmitidas.IDFacturaExpedidaBCType With {
                     .IDEmisorFactura = oAlvirioIDEmisor,
                     .NumSerieFacturaEmisor = oCobroMetalico.P_FacturaEmitida.ife_eminum,
                     .FechaExpedicionFacturaEmisor = oCobroMetalico.P_FacturaEmitida.ife_facdat.ToString(alvirioDateFormat)
                }

            ' The array has one slot, and n is left at zero, so SetValue fills slot 0.
            o.Cobros = Array.CreateInstance(GetType(alvirioServiceCobroEmitidas.DatosPagoCobroType), 1)
            With o.Cobros
                Dim n As Integer
                ' The local payment-method id is one higher than the service's Medio value. For
                ' example, ice_stm_id 2 is sent as 1, and AeatCobroEmitida2CobroEmitida adds the 1
                ' back on the way in.
                .SetValue(New alvirioServiceCobroEmitidas.DatosPagoCobroType With {
                .Importe = alvirioImporte2String(oCobroMetalico.ice_total, False),
                .Cuenta_O_Medio = oCobroMetalico.ice_accoun,
                .Fecha = oCobroMetalico.ice_datope.ToString(alvirioDateFormat),
                .Medio = oCobroMetalico.ice_stm_id - 1
                }, n)
            End With

            Return o

        End Function

#Region "Cobros emitidos"

        ''' <summary>
        ''' Reads the issued-invoice collections registered for the holder, page by page, into
        ''' oParam.lstCobrosEmitidas. Request and response XML are accumulated in
        ''' oParam.XmlResponse.
        ''' </summary>
        Private Sub AeatConsultarCobrosEmitidas(ByRef oParam As ConsultarCobrosEmitidasParams)

            Dim o As New alvirioServiceCobroEmitidas.alvirioService
            Dim oAlvirioParam As New alvirioServiceCobroEmitidas.ConsultaCobrosType
            With oAlvirioParam
                .Cabecera = New alvirioServiceCobroEmitidas.CabeceraConsultaAlvirio
                .Cabecera.IDVersionAlvirio = alvirioServiceCobroEmitidas.VersionAlvirioType.Item11
                .Cabecera.Titular = New alvirioServiceCobroEmitidas.PersonaFisicaJuridicaUnicaESType
                .Cabecera.Titular.NIF = oParam.TitularNif
                .Cabecera.Titular.NombreRazon = oParam.TitularNombre
                ' The filter is created with no criteria set.
                .FiltroConsultaCobros = New alvirioServiceCobroEmitidas.LRFiltroCobrosType

            End With

            If Not String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) Then o.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl

            o.ClientCertificates.Add(oParam.cert)

            Dim oAlvirioRespuesta As alvirioServiceCobroEmitidas.RespuestaConsultaCobrosType

            ' Each data page appends its own serialized document, so XmlResponse ends up as
            ' several XML documents concatenated.
            oParam.XmlResponse = String.Empty
            Dim bMasDatos As Boolean = True
            Dim registro As Integer
            ' bMasDatos is cleared at the top of each pass, so only a page holding exactly
            ' K_MaxFacturas records asks for another. A call that throws, or a result other than
            ' ConDatos, ends the loop.
            While bMasDatos
                bMasDatos = False
                registro += 1
                ' Reports progress with the one-based page number formatted with group separators.
                RaiseEvent E_Message(String.Format(ConsultandoCobrosEmitidas, registro.ToString("N0")), EventLogEntryType.Information)
                Try
                    oAlvirioRespuesta = o.ConsultaLRCobrosEmitidas(oAlvirioParam)
                Catch ex As Exception
                    oAlvirioRespuesta = Nothing
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)

                End Try
                If oAlvirioRespuesta IsNot Nothing Then
                    ' Si hay más páginas
                    If oAlvirioRespuesta.ResultadoConsulta = alvirioServiceCobroEmitidas.ResultadoConsultaType.ConDatos Then
                        oParam.XmlResponse &= Object2Xml(oAlvirioRespuesta)
                        bMasDatos = oAlvirioRespuesta.RegistroRespuestaConsultaCobros.Count = K_MaxFacturas
                        ' The list is created only on the first page, and later pages append to
                        ' it. If the first page brings no data, the caller's existing list is left
                        ' as it was.
                        If registro = 1 Then oParam.lstCobrosEmitidas = New List(Of Facturas.CobroEmitida)
                        Dim nEjercicio As Short
                        For Each item As alvirioServiceCobroEmitidas.RegistroRespuestaConsultaCobrosType In oAlvirioRespuesta.RegistroRespuestaConsultaCobros
                            oParam.lstCobrosEmitidas.Add(AeatCobroEmitida2CobroEmitida(item, oParam.acy_id, nEjercicio))
                        Next
                        ' The next request carries the page counter as its pagination key.
                        If bMasDatos Then
                            oAlvirioParam.FiltroConsultaCobros.ClavePaginacion = registro
                        End If
                    Else
                        ' This also runs when a later page is empty after earlier pages returned
                        ' data. In that case the caller gets "0" and "Sin datos" together with a
                        ' filled list.
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"

                    End If
                End If

            End While


        End Sub
        ''' <summary>
        ''' Builds a local collection record from one query result: amount, operation date, account
        ''' or medium, payment method plus one, and presentation timestamp. A date that does not
        ''' parse leaves DateTime.MinValue, because TryParse writes that on failure. The
        ''' last-modification date is set to P_Data.P_EmptyDate.
        ''' </summary>
        Private Function AeatCobroEmitida2CobroEmitida(ByVal oAlvirioFactura As alvirioServiceCobroEmitidas.RegistroRespuestaConsultaCobrosType, _
                                                   acy_id As Integer, nEjercicio As Short) As Facturas.CobroEmitida

            Dim o As New Facturas.CobroEmitida
            o.ice_total = alvirioGetValue(oAlvirioFactura.DatosCobro.Importe)
            Dim sFecha As String = oAlvirioFactura.DatosCobro.Fecha
            DateTime.TryParse(sFecha, o.ice_datope)

            o.ice_accoun = oAlvirioFactura.DatosCobro.Cuenta_O_Medio
            o.ice_stm_id = oAlvirioFactura.DatosCobro.Medio + 1

            Dim sTS As String = oAlvirioFactura.DatosPresentacion.TimestampPresentacion
            DateTime.TryParse(sTS, o.aeatFechaPresentacion)

            o.aeatFechaUltimaModificacion = P_Data.P_EmptyDate
            Return o
        End Function

        ''' <summary>
        ''' Reads the cash collections for oParam.Ejercicio, page by page, into
        ''' oParam.lstCobrosMetalico. It follows the same paging, error and "Sin datos" rules as
        ''' AeatConsultarCobrosEmitidas.
        ''' </summary>
        Private Sub AeatConsultarCobrosMetalico(ByRef oParam As ConsultarCobrosMetalicoParams)

            Dim o As New alvirioServiceOpTributarias.alvirioService
            Dim oAlvirioParam As New alvirioServiceOpTributarias.LRConsultaCobrosMetalicoType
            With oAlvirioParam
                .Cabecera = New alvirioServiceOpTributarias.CabeceraConsultaAlvirio
                .Cabecera.IDVersionAlvirio = alvirioServiceOpTributarias.VersionAlvirioType.Item11
                .Cabecera.Titular = New alvirioServiceOpTributarias.PersonaFisicaJuridicaUnicaESType
                .Cabecera.Titular.NIF = oParam.TitularNif
                .Cabecera.Titular.NombreRazon = oParam.TitularNombre
                .FiltroConsulta = New alvirioServiceOpTributarias.LRFiltroCobrosMetalicoType
                ' The filter sends the year as text, with the fixed period member Item0A.
                .FiltroConsulta.PeriodoLiquidacion = New alvirioServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion With {
                    .Ejercicio = oParam.Ejercicio.ToString,
                    .Periodo = alvirioServiceOpTributarias.TipoPeriodoType.Item0A
                }


            End With

            If Not String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) Then o.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl

            o.ClientCertificates.Add(oParam.cert)

            Dim oAlvirioRespuesta As alvirioServiceOpTributarias.RespuestaConsultaLRCobrosMetalicoType

            oParam.XmlResponse = String.Empty
            Dim bMasDatos As Boolean = True
            Dim registro As Integer
            While bMasDatos
                bMasDatos = False
                registro += 1
                RaiseEvent E_Message(String.Format("Consultado cobros metalico... (Página {0})", registro.ToString("N0")), EventLogEntryType.Information)
                Try
                    oAlvirioRespuesta = o.ConsultaLRCobrosMetalico(oAlvirioParam)
                Catch ex As Exception
                    oAlvirioRespuesta = Nothing
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)

                End Try
                If oAlvirioRespuesta IsNot Nothing Then
                    ' Si hay más páginas
                    If oAlvirioRespuesta.ResultadoConsulta = alvirioServiceOpTributarias.ResultadoConsultaType.ConDatos Then
                        oParam.XmlResponse &= Object2Xml(oAlvirioRespuesta)
                        bMasDatos = oAlvirioRespuesta.RegistroRespuestaConsultaLRCobrosMetalico.Count = K_MaxFacturas
                        If registro = 1 Then oParam.lstCobrosMetalico = New List(Of Facturas.CobroMetalico)
                        ' The year comes from the response, not from oParam. CType from a
                        ' non-numeric string to Short throws, and that is not caught.
                        Dim nEjercicio As Short = CType(oAlvirioRespuesta.PeriodoLiquidacion.Ejercicio, Short)

                        For Each item As alvirioServiceOpTributarias.RegistroRespuestaConsultaCobrosMetalicoType In oAlvirioRespuesta.RegistroRespuestaConsultaLRCobrosMetalico
                            oParam.lstCobrosMetalico.Add(AeatCobroMetalico2CobroMetalico(item, oParam.acy_id, nEjercicio))
                        Next
                        If bMasDatos Then
                            ' The next page is requested from the counterpart of the last record
                            ' on this page, so the service resumes after it.
                            oAlvirioParam.FiltroConsulta.ClavePaginacion = New alvirioServiceOpTributarias.LRFiltroCobrosMetalicoTypeClavePaginacion
                            oAlvirioParam.FiltroConsulta.ClavePaginacion.Contraparte = oAlvirioRespuesta.RegistroRespuestaConsultaLRCobrosMetalico(oAlvirioRespuesta.RegistroRespuestaConsultaLRCobrosMetalico.Count - 1).DatosCobroMetalico.Contraparte

                        End If
                    Else
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"

                    End If
                End If

            End While

        End Sub
        ''' <summary>
        ''' Builds a local cash-collection record. Company id and year come from the caller, the
        ''' issuer NIF from the presenter, and the issuer country is fixed to valEspana. The state,
        ''' error text and both timestamps are copied from the service record, and a timestamp that
        ''' does not parse becomes DateTime.MinValue.
        ''' </summary>
        Private Function AeatCobroMetalico2CobroMetalico(ByVal oAlvirioFactura As alvirioServiceOpTributarias.RegistroRespuestaConsultaCobrosMetalicoType, _
                                                     acy_id As Integer, nEjercicio As Short) As Facturas.CobroMetalico

            Dim o As New Facturas.CobroMetalico
            o.icm_acy_id = acy_id
            o.icm_factot = alvirioGetValue(oAlvirioFactura.DatosCobroMetalico.ImporteTotal)

            o.icm_year = nEjercicio
            o.icm_eminif = oAlvirioFactura.DatosPresentacion.NIFPresentador
            o.icm_ge1_em = SysTipos.GeoCountry.valEspana

            Dim sTS As String = oAlvirioFactura.DatosPresentacion.TimestampPresentacion
            DateTime.TryParse(sTS, o.aeatFechaPresentacion)
            sTS = oAlvirioFactura.EstadoCobroMetalico.TimestampUltimaModificacion
            DateTime.TryParse(sTS, o.aeatFechaUltimaModificacion)
            o.aeatErrorCodigo = oAlvirioFactura.EstadoCobroMetalico.CodigoErrorRegistro
            o.aeatErrorDescripcion = oAlvirioFactura.EstadoCobroMetalico.DescripcionErrorRegistro
            o.aeatEstado = oAlvirioFactura.EstadoCobroMetalico.EstadoRegistro.ToString

            ' Counterpart fields are filled only when both Contraparte and its Item exist.
            ' Otherwise recipient NIF, country, document type and name keep their defaults.
            If oAlvirioFactura.DatosCobroMetalico.Contraparte IsNot Nothing Then
                If oAlvirioFactura.DatosCobroMetalico.Contraparte.Item IsNot Nothing Then
                    ' An IDOtroType item carries a foreign identifier with its own country and
                    ' document type. Any other item is taken as a plain NIF with country
                    ' valEspana.
                    If oAlvirioFactura.DatosCobroMetalico.Contraparte.Item.GetType Is GetType(alvirioServiceOpTributarias.IDOtroType) Then
                        Dim oIDOtro As alvirioServiceOpTributarias.IDOtroType = oAlvirioFactura.DatosCobroMetalico.Contraparte.Item

                        o.icm_recnif = oIDOtro.ID
                        o.icm_ge1_re = AeatCobroMetalicoGetPaisIso(oIDOtro.CodigoPais)
                        ' The document type is looked up by the enum member's name through
                        ' P_SysTipoDoc.M_GetValue.
                        o.icm_std_re = P_SysTipoDoc.M_GetValue(oIDOtro.IDType.ToString)
                        oIDOtro = Nothing
                    Else
                        o.icm_recnif = oAlvirioFactura.DatosCobroMetalico.Contraparte.Item
                        o.icm_ge1_re = SysTipos.GeoCountry.valEspana

                    End If

                    o.icm_recnom = oAlvirioFactura.DatosCobroMetalico.Contraparte.NombreRazon
                End If
            End If

            Return o
        End Function

#End Region


#Region "Cobros metalico"

        ''' <summary>
        ''' Sends one batch of cash collections. It keeps the same submit, record and match flow as
        ''' AeatEnviarCobrosEmitidaAltaModif, and updates records in oParams.lstCobrosMetalico.
        ''' </summary>
        Private Sub AeatEnviarCobrosMetalicoAltaModif(ByRef oParams As EnviarCobrosMetalicoParams, _
                                                 ByRef oDatosEnvio As DatosEnvio,
                                                 ByRef aFras As List(Of Facturas.CobroMetalico),
                                                 TipoEnvio As Byte)


            Dim o As New alvirioServiceOpTributarias.SuministroLRCobrosMetalico
            oDatosEnvio = New DatosEnvio
            With o
                .Cabecera = New alvirioServiceOpTributarias.CabeceraAlvirio
                .Cabecera.IDVersionAlvirio = alvirioServiceOpTributarias.VersionAlvirioType.Item11
                ' TipoEnvio is cast numerically, so its value must equal a member of
                ' ClaveTipoComunicacionType.
                .Cabecera.TipoComunicacion = CType(TipoEnvio, alvirioServiceOpTributarias.ClaveTipoComunicacionType)
                .Cabecera.Titular = New alvirioServiceOpTributarias.PersonaFisicaJuridicaESType
                .Cabecera.Titular.NIF = oParams.TitularNif
                .Cabecera.Titular.NombreRazon = oParams.TitularNombre

                ' Request entries are placed in list order, one per record, through the counter c.
                .RegistroLRCobrosMetalico = Array.CreateInstance(GetType(alvirioServiceOpTributarias.LRCobrosMetalicoType), aFras.Count)
                Dim c As Integer
                For Each oCobroMetalico In aFras
                    .RegistroLRCobrosMetalico.SetValue(AeatGetCobroMetalico(oParams, oCobroMetalico), c)
                    c += 1
                Next

            End With

            oDatosEnvio.XmlRequest = Object2Xml(o)

            Dim oAlvirio As New alvirioServiceOpTributarias.alvirioService
            oAlvirio.Timeout = P_alvirioTimeOut
            If Not String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) Then oAlvirio.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
            oAlvirio.ClientCertificates.Add(oParams.cert)
            Dim oRespuesta As alvirioServiceOpTributarias.RespuestaLRIMetalicoType
            ' As in the issued-invoice send, a thrown call leaves oRespuesta empty. It stores the
            ' error and the exception text, and the submission is still recorded below.
            Try
                oRespuesta = oAlvirio.SuministroLRCobrosMetalico(o)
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
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString

            End Try
            Dim Idx As Integer = GeneraNuevoEnvio(oParams.acy_id, 6, oDatosEnvio)

            If Idx > 0 AndAlso oRespuesta IsNot Nothing Then
                Dim tsAeatEnvio As DateTime
                Dim aSb As New Text.StringBuilder
                Dim HayError As Boolean

                If oRespuesta.DatosPresentacion Is Nothing OrElse DateTime.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, tsAeatEnvio) = False Then
                    tsAeatEnvio = Date.Now
                End If

                ' Matching uses the year of the first record for every line, so aFras must hold at
                ' least one record and all records are expected to share that year.
                Dim nEjercicio As Short = aFras(0).icm_year
                Dim nIdPais As Short
                Dim sNif As String
                For Each oLinea In oRespuesta.RespuestaLinea

                    ' Rebuilds the counterpart identity the same way
                    ' AeatCobroMetalico2CobroMetalico does. A plain item is a NIF with country
                    ' valEspana, and an IDOtroType gives its own ID and a mapped country.
                    If Not TypeOf oLinea.Contraparte.Item Is alvirioServiceOpTributarias.IDOtroType Then
                        nIdPais = SysTipos.GeoCountry.valEspana
                        sNif = oLinea.Contraparte.Item
                    Else

                        Dim oIDOtro As alvirioServiceOpTributarias.IDOtroType = oLinea.Contraparte.Item
                        sNif = oIDOtro.ID
                        nIdPais = AeatCobroMetalicoGetPaisIso(oIDOtro.CodigoPais)
                        oIDOtro = Nothing
                    End If
                    ' A line is matched on counterpart country, NIF and the batch year. Find
                    ' returns the first hit, so two records for the same counterpart and year
                    ' resolve to the same record.
                    Dim oCobroMetalico As Facturas.CobroMetalico = oParams.lstCobrosMetalico.Find(
                        Function(n As Facturas.CobroMetalico)
                            Return (n.icm_ge1_re = nIdPais AndAlso n.icm_recnif = sNif AndAlso n.icm_year = nEjercicio)
                        End Function)

                    ' Actualizamos con los datos que nos manda aeat
                    If oCobroMetalico IsNot Nothing Then
                        oCobroMetalico.aeatErrorCodigo = oLinea.CodigoErrorRegistro
                        oCobroMetalico.aeatErrorDescripcion = oLinea.DescripcionErrorRegistro
                        oCobroMetalico.aeatEstado = oLinea.EstadoRegistro.ToString

                        oCobroMetalico.aeatFechaPresentacion = tsAeatEnvio
                        ' Matched lines add their state text for the single batched write. The
                        ' first Incorrecto line sets HayError.
                        aSb.Append(oCobroMetalico.M_GetConsultaRegistroEnvio(Idx, oLinea.EstadoRegistro, oLinea.CodigoErrorRegistro & Space(1) & oLinea.DescripcionErrorRegistro))
                        If HayError = False AndAlso oLinea.EstadoRegistro = alvirioServiceOpTributarias.EstadoRegistroType.Incorrecto Then HayError = True

                    End If

                Next

                ' Marks the batch description "Con errores" while errCode stays empty, as in the
                ' issued-invoice send.
                If HayError Then
                    oDatosEnvio.errDescription = "Con errores"
                End If

                ' The write runs only when at least one response line matched a record.
                If aSb.Length > 0 Then
                    If P_Data.M_DBSQLWrite(aSb.ToString(), Nothing) = False Then
                    End If
                End If

            End If

        End Sub

#End Region


    End Class

#End Region


End Class

End Namespace
