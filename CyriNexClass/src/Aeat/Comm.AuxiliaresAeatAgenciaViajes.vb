' Builds requests for the alvirio web service's travel-agency register, sends them with a client
' certificate, and maps the replies back onto AgenciaViajes records. A query pages through the
' holder's records for one fiscal year and converts each result with
' AeatAgenciaViajes2AgenciaViajes. Registration, modification and cancellation build one service
' record per AgenciaViajes through AeatGetAgenciaViajes, keep the request and response XML through
' Object2Xml, and log the exchange with GeneraNuevoEnvio. They then match each response line to
' oParams.lstAgenciaViajes and write the record states in a single SQL batch. The P_SysTipo*
' lookup caches are shared state: CargaCache must run before any method that reads them, and
' M_DescargaCache clears them.
Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Text
Imports System.Xml.Serialization
Imports CyriNexClass.Facturas
Imports CyriNexClass.SysTipos

Namespace Aeat
    Partial Public Class ETAeat : Implements IDisposable
        Partial Private Class Comm
#Region "Declaraciones"

            ''' <summary>
            ''' Creates each lookup cache from P_Data. GetTipoIva, GetTipoIvaRecargo and the
            ''' counterpart mapping read these fields, so this must run before any of them.
            ''' </summary>
            Private Sub CargaCache()
                P_SysTipoAib = New SysTipos.SysTipoAib(P_Data)
                P_SysTipoDec = New SysTipos.SysTipoDec(P_Data)
                P_SysTipoDesg = New SysTipos.SysTipoDesg(P_Data)
                P_SysTipoDoc = New SysTipos.SysTipoDoc(P_Data)
                P_SysTipoEmit = New SysTipos.SysTipoEmit(P_Data)
                P_SysTipoReci = New SysTipos.SysTipoReci(P_Data)
                P_SysTipoInm = New SysTipos.SysTipoInm(P_Data)
                P_SysTipoNoSuj = New SysTipos.SysTipoNoSuj(P_Data)
                P_SysTipoOp = New SysTipos.SysTipoOp(P_Data)
                P_SysTipoOpRe = New SysTipos.SysTipoOpRe(P_Data)
                P_SysTipoRec = New SysTipos.SysTipoRec(P_Data)
                P_SysTipoServ = New SysTipos.SysTipoServ(P_Data)
                P_SysTipoExen = New SysTipos.SysTipoExen(P_Data)
                P_SysTipoIva = New SysTipos.SysTipoIva(P_Data)
                P_SysTipoIvaRec = New SysTipos.SysTipoIvaRec(P_Data)
                P_GeoCountry = New SysTipos.GeoCountry(P_Data)
            End Sub

            ''' <summary>
            ''' Clears the lookup cache references. Until CargaCache runs again, any method that
            ''' reads one of these fields finds Nothing.
            ''' </summary>
            Public Sub M_DescargaCache()
                P_SysTipoAib = Nothing
                P_SysTipoDec = Nothing
                P_SysTipoDesg = Nothing
                P_SysTipoDoc = Nothing
                P_SysTipoEmit = Nothing
                P_SysTipoReci = Nothing
                P_SysTipoInm = Nothing
                P_SysTipoNoSuj = Nothing
                P_SysTipoOp = Nothing
                P_SysTipoOpRe = Nothing
                P_SysTipoRec = Nothing
                P_SysTipoServ = Nothing
                P_SysTipoExen = Nothing
                P_SysTipoIva = Nothing
                P_SysTipoIvaRec = Nothing
            End Sub

            ''' <summary>
            ''' Writes one communication log row and returns its id. It returns 0 when no id could
            ''' be reserved or when the insert failed. Callers use a positive result as the
            ''' condition for writing per-record updates that point at this row.
            ''' </summary>
            Private Function GeneraNuevoEnvio(acy_id As Integer, n2001 As Byte, oDatosEnvio As ETAeat.DatosEnvio) As Integer
                Dim lid As Integer
                Dim Usuario As Integer

                ' Uses user id 1 when no user is active, so the log row always has a positive user
                ' id.
                If P_Data.P_ActiveUserId > 0 Then
                    Usuario = P_Data.P_ActiveUserId
                Else
                    Usuario = 1
                End If
                ' The id is reserved before the insert and passed in as loid. A non-positive value
                ' skips the insert, and that value is returned.
                lid = P_Data.M_DBGetId(25, False)
                If lid > 0 Then
                    ' Holds seven parameters, indexes 0 to 6, whose names must match the
                    ' placeholders in strInsertSysComm.
                    Dim arg(6) As SqlClient.SqlParameter
                    arg(0) = New SqlClient.SqlParameter("loid", SqlDbType.Int) With {.Value = lid}
                    arg(1) = New SqlClient.SqlParameter("loacyid", SqlDbType.Int) With {.Value = acy_id}
                    arg(2) = New SqlClient.SqlParameter("lo2001", SqlDbType.TinyInt) With {.Value = n2001}
                    arg(3) = New SqlClient.SqlParameter("lorequest", SqlDbType.VarChar) With {.Value = oDatosEnvio.XmlRequest}
                    arg(4) = New SqlClient.SqlParameter("loresponse", SqlDbType.VarChar) With {.Value = oDatosEnvio.XmlResponse}
                    arg(5) = New SqlClient.SqlParameter("locsv", SqlDbType.VarChar) With {.Value = oDatosEnvio.Csv}
                    arg(6) = New SqlClient.SqlParameter("losyuid", SqlDbType.Int) With {.Value = Usuario}
                    ' A failed write resets lid to 0, so the caller does not link record updates
                    ' to a row that was never stored.
                    If Not P_Data.M_DBSQLWrite(Me.strInsertSysComm, arg) Then
                        lid = 0
                    End If
                End If
                Return lid
            End Function

            ''' <summary>
            ''' Maps a VAT type code through the P_SysTipoIva cache. A Nothing code returns 0
            ''' without using the cache.
            ''' </summary>
            Private Function GetTipoIva(TipoIva As String) As Byte
                If TipoIva IsNot Nothing Then
                    Return P_SysTipoIva.M_GetValue(TipoIva)
                Else
                    Return 0
                End If

            End Function

            ''' <summary>
            ''' Does the same lookup against the surcharge cache, but has no Nothing guard, so the
            ''' argument goes straight to M_GetValue.
            ''' </summary>
            Private Function GetTipoIvaRecargo(TipoIva As String) As Byte
                Return P_SysTipoIvaRec.M_GetValue(TipoIva)
            End Function

            ''' <summary>
            ''' Serializes an object into an XML string, using an XmlSerializer built for the
            ''' object's runtime type. If serialization throws, it returns a fixed Spanish text
            ''' instead, so storing request or response XML never stops a send.
            ''' </summary>
            Private Function Object2Xml(ByVal o As Object) As String
                Dim result As String

                Dim serializer As XmlSerializer
                Dim writer As StringWriter
                ' The serializer is built outside the Try, so a Nothing argument fails at
                ' o.GetType() and the exception reaches the caller.
                serializer = New XmlSerializer(o.GetType())
                writer = New StringWriter()
                Try
                    serializer.Serialize(writer, o)
                    result = writer.ToString()
                Catch ex As Exception
                    result = "No se pudo deserializar"
                End Try
                writer.Close()
                writer.Dispose()
                Return result
            End Function

            ''' <summary>
            ''' Splits a service error message of the form "[code].description". For "[4102].Texto",
            ''' sep is 5. errCode becomes " 4102", because the bracket is replaced by a space rather
            ''' than removed. errDescription becomes ".Texto", because the Substring starts at sep +
            ''' 1 and keeps the dot. Without "]." the code is "?" and the whole message becomes the
            ''' description.
            ''' </summary>
            Private Sub GetRespuestaError(ErrorResponse As String, ByRef errCode As String, ByRef errDescription As String)
                Dim sep As Integer
                '^\s*\[(\d+)\]\.(.*)$
                sep = ErrorResponse.IndexOf("].")
                If sep > -1 Then
                    errCode = ErrorResponse.Substring(0, sep).Replace("[", Space(1))
                    errDescription = ErrorResponse.Substring(sep + 1)
                Else
                    errCode = "?"
                    errDescription = ErrorResponse
                End If
            End Sub

            ''' <summary>
            ''' Parses an amount with invariant culture and NumberStyles.Number, and returns 0 when
            ''' TryParse fails or the text is Nothing. "12.50" gives 12.5. "12,50" gives 1250,
            ''' because the comma is read as a group separator.
            ''' </summary>
            Private Function alvirioGetValue(cValor As String) As Decimal
                Dim nImporte As Decimal
                Decimal.TryParse(cValor, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, nImporte)
                Return nImporte
            End Function

            ''' <summary>
            ''' Same parsing rules as alvirioGetValue; unparseable text yields 0.
            ''' </summary>
            Private Function alvirioGetSingle(cValor As String) As Single
                Dim nImporte As Single
                Single.TryParse(cValor, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, nImporte)
                Return nImporte
            End Function

            ''' <summary>
            ''' Formats an amount with the alvirioDecimals format string in invariant culture. A
            ''' zero amount returns Nothing unless lForce is True, so callers can leave the field
            ''' unset.
            ''' </summary>
            Private Function alvirioImporte2String(Importe As Decimal, Optional lForce As Boolean = False) As String
                If Importe <> 0 OrElse lForce Then
                    Return Importe.ToString(Me.alvirioDecimals, Globalization.CultureInfo.InvariantCulture)
                Else
                    Return Nothing
                End If
            End Function

            ''' <summary>
            ''' Returns the Description attribute of an enum member, or the member name if it has
            ''' none. The value must be one defined member: otherwise ToString names no field,
            ''' GetField returns Nothing, and GetCustomAttributes cannot run.
            ''' </summary>
            Private Function GetEnumDescription(value As System.Enum) As String
                Dim fi As Reflection.FieldInfo = value.GetType().GetField(value.ToString)
                Dim attributes As ComponentModel.DescriptionAttribute() =
                    fi.GetCustomAttributes(GetType(ComponentModel.DescriptionAttribute), False)
                If attributes.Length > 0 Then
                    Return CType(attributes(0), ComponentModel.DescriptionAttribute).Description
                Else
                    Return value.ToString()
                End If
            End Function
#End Region

#Region "Consultar Agencias de viajes"
            ''' <summary>
            ''' Queries the holder's travel-agency records for one fiscal year, one page per pass.
            ''' It fills oParam.lstAgenciaViajes and appends each page's XML to oParam.XmlResponse,
            ''' which starts empty. Errors are reported through oParam.errCode and
            ''' oParam.errDescription, not thrown.
            ''' </summary>
            Private Sub AeatConsultarAgenciaViajes(ByRef oParam As ConsultarAgenciaViajesParams)
                Dim oAlvirioService As New alvirioServiceOpTributarias.alvirioService
                Dim oTransmision As New alvirioServiceOpTributarias.LRConsultaAgenciasViajesType
                Dim oRespuesta As alvirioServiceOpTributarias.RespuestaConsultaLRAgenciasViajesType

                'Rellenamos la cabecera
                oTransmision.Cabecera = New alvirioServiceOpTributarias.CabeceraConsultaAlvirio() With {
                                        .IDVersionAlvirio = alvirioServiceOpTributarias.VersionAlvirioType.Item11}
                oTransmision.Cabecera.Titular = New alvirioServiceOpTributarias.PersonaFisicaJuridicaUnicaESType() With {
                                                                .NIF = oParam.TitularNif,
                                                                .NombreRazon = oParam.TitularNombre}
                oTransmision.FiltroConsulta = New alvirioServiceOpTributarias.LRFiltroAgenciasViajesType
                ' The period type is fixed; only the year comes from the parameters.
                oTransmision.FiltroConsulta.PeriodoLiquidacion = New alvirioServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion With {
                                                                        .Ejercicio = oParam.Ejercicio.ToString,
                                                                        .Periodo = alvirioServiceOpTributarias.TipoPeriodoType.Item0A}

                ' A non-empty configured URL replaces the proxy's built-in endpoint.
                If Not String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) Then
                    oAlvirioService.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
                End If
                ' The client certificate from the parameters is attached to every page request
                ' made on this proxy.
                oAlvirioService.ClientCertificates.Add(oParam.cert)
                oParam.XmlResponse = String.Empty
                Dim lMore As Boolean = True
                Dim nPagina = 0
                ' lMore is reset at the start of each pass. Any exception, empty result or short
                ' page therefore ends the loop, and pages already collected are kept.
                Do While lMore
                    lMore = False
                    nPagina += 1
                    RaiseEvent E_Message(String.Format(ConsultandoAgenciaViajes, nPagina.ToString("N0")), EventLogEntryType.Information)
                    Try
                        ' An exception here sets the error fields from its message and leaves
                        ' oRespuesta as Nothing, which ends the loop.
                        oRespuesta = oAlvirioService.ConsultaLRAgenciasViajes(oTransmision)
                    Catch ex As Exception
                        oRespuesta = Nothing
                        GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                    End Try
                    If oRespuesta IsNot Nothing Then
                        If oRespuesta.ResultadoConsulta = alvirioServiceOpTributarias.ResultadoConsultaType.ConDatos Then
                            oParam.XmlResponse &= Object2Xml(oRespuesta)
                            ' A page holding exactly K_MaxFacturas records is taken to mean more
                            ' may follow. A shorter page is treated as the last one.
                            lMore = oRespuesta.RegistroRespuestaConsultaLRAgenciasViajes.Count = K_MaxFacturas
                            ' The list is created only when the first page has data. If the first
                            ' page has none, lstAgenciaViajes keeps whatever it held before the
                            ' call.
                            If nPagina = 1 Then oParam.lstAgenciaViajes = New List(Of AgenciaViajes)
                            ' The year stamped on each record comes from the response's period,
                            ' not from the request.
                            Dim anoFiscal As Short = oRespuesta.PeriodoLiquidacion.Ejercicio
                            For Each oAlvirioSeguro As alvirioServiceOpTributarias.RegistroRespuestaConsultaAgenciasViajesType In oRespuesta.RegistroRespuestaConsultaLRAgenciasViajes
                                oParam.lstAgenciaViajes.Add(Me.AeatAgenciaViajes2AgenciaViajes(oAlvirioSeguro, oParam.acy_id, anoFiscal))
                            Next
                            ' The next request resumes after the counterpart of the last record on
                            ' this page, which is used as the pagination key.
                            If lMore Then
                                oTransmision.FiltroConsulta.ClavePaginacion = New alvirioServiceOpTributarias.LRFiltroAgenciasViajesTypeClavePaginacion
                                oTransmision.FiltroConsulta.ClavePaginacion.Contraparte = oRespuesta.RegistroRespuestaConsultaLRAgenciasViajes(oRespuesta.RegistroRespuestaConsultaLRAgenciasViajes.Count - 1).DatosAgenciasViajes.Contraparte
                            End If
                        Else
                            ' A pass that returns no data sets code 0 and "Sin datos". This also
                            ' happens on a later page after earlier pages have filled the list.
                            oParam.errCode = 0
                            oParam.errDescription = "Sin datos"
                        End If
                    End If
                Loop
            End Sub

            ''' <summary>
            ''' Converts one query result into an AgenciaViajes. The issuer is the presenter's NIF,
            ''' with Spain as the issuer country. Timestamps that do not parse leave the date fields
            ''' at the value TryParse assigns on failure.
            ''' </summary>
            Private Function AeatAgenciaViajes2AgenciaViajes(oAlvirioSeguro As alvirioServiceOpTributarias.RegistroRespuestaConsultaAgenciasViajesType, acy_id As Integer, nEjercicio As Short) As AgenciaViajes
                Dim oAgenciaViajes As New AgenciaViajes

                oAgenciaViajes.iav_acy_id = acy_id
                oAgenciaViajes.iav_factot = alvirioGetValue(oAlvirioSeguro.DatosAgenciasViajes.ImporteTotal)
                oAgenciaViajes.iav_year = nEjercicio
                oAgenciaViajes.iav_eminif = oAlvirioSeguro.DatosPresentacion.NIFPresentador
                oAgenciaViajes.iav_ge1_em = SysTipos.GeoCountry.valEspana
                DateTime.TryParse(oAlvirioSeguro.DatosPresentacion.TimestampPresentacion, oAgenciaViajes.aeatFechaPresentacion)
                DateTime.TryParse(oAlvirioSeguro.EstadoAgenciasViajes.TimestampUltimaModificacion, oAgenciaViajes.aeatFechaUltimaModificacion)
                oAgenciaViajes.aeatErrorCodigo = oAlvirioSeguro.EstadoAgenciasViajes.CodigoErrorRegistro
                oAgenciaViajes.aeatErrorDescripcion = oAlvirioSeguro.EstadoAgenciasViajes.DescripcionErrorRegistro
                oAgenciaViajes.aeatEstado = oAlvirioSeguro.EstadoAgenciasViajes.EstadoRegistro.ToString
                ' A counterpart is either an IDOtroType or a plain identifier string. An
                ' IDOtroType gives the ID, the country converted by AeatAgenciaViajesGetPaisIso,
                ' and the document type looked up in P_SysTipoDoc. A plain string is taken as a
                ' Spanish identifier. The name is copied whenever a counterpart exists, even if
                ' Item is Nothing.
                If oAlvirioSeguro.DatosAgenciasViajes.Contraparte IsNot Nothing Then
                    If oAlvirioSeguro.DatosAgenciasViajes.Contraparte.Item IsNot Nothing Then
                        ' The test compares exact types, so only an object whose runtime type is
                        ' exactly IDOtroType takes the foreign-identifier branch.
                        If oAlvirioSeguro.DatosAgenciasViajes.Contraparte.Item.GetType = GetType(alvirioServiceOpTributarias.IDOtroType) Then
                            Dim oReceptor As alvirioServiceOpTributarias.IDOtroType = CType(oAlvirioSeguro.DatosAgenciasViajes.Contraparte.Item, alvirioServiceOpTributarias.IDOtroType)
                            oAgenciaViajes.iav_recnif = oReceptor.ID
                            oAgenciaViajes.iav_ge1_re = AeatAgenciaViajesGetPaisIso(oReceptor.CodigoPais)
                            oAgenciaViajes.iav_std_re = P_SysTipoDoc.M_GetValue(oReceptor.IDType.ToString)
                            oReceptor = Nothing
                        Else
                            oAgenciaViajes.iav_recnif = oAlvirioSeguro.DatosAgenciasViajes.Contraparte.Item
                            oAgenciaViajes.iav_ge1_re = SysTipos.GeoCountry.valEspana
                        End If
                    End If
                    oAgenciaViajes.iav_recnom = oAlvirioSeguro.DatosAgenciasViajes.Contraparte.NombreRazon
                End If
                Return oAgenciaViajes
            End Function

            ''' <summary>
            ''' Sends a batch of registrations or modifications, with TipoEnvio placed in the header
            ''' as TipoComunicacion. It builds one service record per entry of aFras, in list order.
            ''' It logs the exchange and then updates the matching entries of
            ''' oParams.lstAgenciaViajes. oDatosEnvio is replaced with a new instance, so the caller
            ''' receives fresh result fields.
            ''' </summary>
            Private Sub AeatEnviarAgenciaViajesAltaModif(ByRef oParams As EnviarAgenciaViajesParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of AgenciaViajes), TipoEnvio As Byte)
                Dim oTransmision As New alvirioServiceOpTributarias.SuministroLRAgenciasViajes
                Dim oRespuesta As alvirioServiceOpTributarias.RespuestaLRAgenciasViajesType
                Dim i As Integer

                oDatosEnvio = New DatosEnvio()
                With oTransmision
                    .Cabecera = New alvirioServiceOpTributarias.CabeceraAlvirio()
                    .Cabecera.IDVersionAlvirio = alvirioServiceOpTributarias.VersionAlvirioType.Item11
                    .Cabecera.TipoComunicacion = TipoEnvio
                    .Cabecera.Titular = New alvirioServiceOpTributarias.PersonaFisicaJuridicaESType() With {
                                        .NIF = oParams.TitularNif,
                                        .NombreRazon = oParams.TitularNombre}
                    ' ReDim to Count - 1 gives exactly Count slots. aFras must not be empty,
                    ' because aFras(0) is read once a response arrives.
                    ReDim .RegistroLRAgenciasViajes(aFras.Count - 1)
                    For Each oFras As AgenciaViajes In aFras
                        .RegistroLRAgenciasViajes.SetValue(Me.AeatGetAgenciaViajes(oParams, oFras), i)
                        i += 1
                    Next
                End With
                ' The request XML is captured before sending, so it is logged even when the call
                ' fails.
                oDatosEnvio.XmlRequest = Object2Xml(oTransmision)

                Dim oAlvirioService As New alvirioServiceOpTributarias.alvirioService
                ' The submission uses P_alvirioTimeOut; the query keeps the proxy's default timeout.
                oAlvirioService.Timeout = P_alvirioTimeOut
                If Not String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) Then
                    oAlvirioService.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
                End If
                oAlvirioService.ClientCertificates.Add(oParams.cert)
                Try
                    ' On success the error fields are set to empty strings. On an exception, the
                    ' code and description are parsed from the message, and the full exception
                    ' text is stored as the response XML.
                    oRespuesta = oAlvirioService.SuministroLRAgenciasViajes(oTransmision)
                    If oRespuesta.CSV IsNot Nothing Then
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

                ' The exchange is logged whether or not the call succeeded. Per-record updates run
                ' only when the log row was stored and a response arrived.
                Dim sys_comm_id As Integer = Me.GeneraNuevoEnvio(oParams.acy_id, 9, oDatosEnvio)
                If sys_comm_id > 0 AndAlso oRespuesta IsNot Nothing Then
                    ' Actualizamos registros involucrados
                    Dim dFecha As DateTime
                    Dim strUpdates As New StringBuilder
                    ' The presentation date falls back to the current local time when the response
                    ' lacks it or it does not parse.
                    If oRespuesta.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, dFecha) Then
                        dFecha = DateTime.Now
                    End If
                    Dim Pais As Short?
                    Dim NumIdent As String
                    Dim lModif As Boolean
                    ' Every response line is matched against the year of the first record, so one
                    ' batch is assumed to cover a single fiscal year.
                    Dim nEjercicio As Short = aFras(0).iav_year
                    For Each oRespLinea As alvirioServiceOpTributarias.RespuestaAgenciasViajesType In oRespuesta.RespuestaLinea
                        ' Mirrors the counterpart mapping of AeatAgenciaViajes2AgenciaViajes: an
                        ' item that is not an IDOtroType is a Spanish identifier.
                        If TypeOf oRespLinea.Contraparte.Item IsNot alvirioServiceOpTributarias.IDOtroType Then
                            Pais = SysTipos.GeoCountry.valEspana
                            NumIdent = oRespLinea.Contraparte.Item
                        Else
                            Dim oIdentCnt As alvirioServiceOpTributarias.IDOtroType = CType(oRespLinea.Contraparte.Item, alvirioServiceOpTributarias.IDOtroType)
                            NumIdent = oIdentCnt.ID
                            Pais = AeatAgenciaViajesGetPaisIso(oIdentCnt.CodigoPais)
                            oIdentCnt = Nothing
                        End If

                        ' The search runs on oParams.lstAgenciaViajes, not on aFras. It matches by
                        ' identifier, country and year, and the first match wins. A line with no
                        ' match changes nothing and adds no SQL.
                        Dim oFactura As AgenciaViajes = oParams.lstAgenciaViajes.Find(Function(oBusqueda As AgenciaViajes) oBusqueda.iav_recnif = NumIdent AndAlso oBusqueda.iav_ge1_re = Pais AndAlso oBusqueda.iav_year = nEjercicio)

                        If oFactura IsNot Nothing Then
                            oFactura.aeatErrorCodigo = oRespLinea.CodigoErrorRegistro
                            oFactura.aeatErrorDescripcion = oRespLinea.DescripcionErrorRegistro
                            oFactura.aeatEstado = oRespLinea.EstadoRegistro.ToString
                            oFactura.aeatFechaPresentacion = dFecha
                            ' Each matched record adds the statement text from
                            ' M_GetConsultaRegistroEnvio, carrying the log id, the state as a
                            ' byte, and "code description". All statements go to the database in
                            ' one write.
                            strUpdates.Append(oFactura.M_GetConsultaRegistroEnvio(sys_comm_id, CType(oRespLinea.EstadoRegistro, Byte), oRespLinea.CodigoErrorRegistro & Space(1) & oRespLinea.DescripcionErrorRegistro))
                            ' Any Incorrecto line marks the batch with "Con errores" in
                            ' errDescription, replacing the empty value set on success; errCode
                            ' stays empty.
                            If Not lModif AndAlso oRespLinea.EstadoRegistro = alvirioServiceOpTributarias.EstadoRegistroType.Incorrecto Then
                                lModif = True
                            End If
                        End If
                    Next
                    If lModif Then
                        oDatosEnvio.errDescription = "Con errores"
                    End If

                    If strUpdates.Length > 0 Then
                        If Not P_Data.M_DBSQLWrite(strUpdates.ToString, Nothing) Then
                        End If
                    End If
                End If
            End Sub

            ''' <summary>
            ''' Sends a batch of cancellations using the same flow as
            ''' AeatEnviarAgenciaViajesAltaModif. The differences are the request type, a header
            ''' without TipoComunicacion, records built by AeatGetAgenciaViajesBaja, and the
            ''' AnulacionLRAgenciasViajes call.
            ''' </summary>
            Private Sub AeatEnviarAgenciaViajesBaja(ByRef oParams As EnviarAgenciaViajesParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of AgenciaViajes))
                Dim oTransmision As New alvirioServiceOpTributarias.BajaLRAgenciasViajes
                Dim oRespuesta As alvirioServiceOpTributarias.RespuestaLRBajaAgenciasViajesType
                Dim i As Integer

                oDatosEnvio = New DatosEnvio()
                With oTransmision
                    .Cabecera = New alvirioServiceOpTributarias.CabeceraAlvirioBaja()
                    .Cabecera.IDVersionAlvirio = alvirioServiceOpTributarias.VersionAlvirioType.Item11
                    .Cabecera.Titular = New alvirioServiceOpTributarias.PersonaFisicaJuridicaESType() With {
                                        .NIF = oParams.TitularNif,
                                        .NombreRazon = oParams.TitularNombre}
                    ' Gives one slot per entry of aFras. As in the submission, aFras must not be
                    ' empty, because aFras(0) is read later.
                    ReDim .RegistroLRBajaAgenciasViajes(aFras.Count - 1)
                    For Each oFras As AgenciaViajes In aFras
                        oTransmision.RegistroLRBajaAgenciasViajes.SetValue(Me.AeatGetAgenciaViajesBaja(oParams, oFras), i)
                        i += 1
                    Next
                End With
                ' The request XML is captured before the call, so it is logged even if the
                ' cancellation throws.
                oDatosEnvio.XmlRequest = Object2Xml(oTransmision)

                Dim oAlvirioService As New alvirioServiceOpTributarias.alvirioService
                ' Uses the same configured timeout as the registration send.
                oAlvirioService.Timeout = P_alvirioTimeOut
                If Not String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) Then
                    oAlvirioService.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
                End If
                oAlvirioService.ClientCertificates.Add(oParams.cert)
                Try
                    oRespuesta = oAlvirioService.AnulacionLRAgenciasViajes(oTransmision)
                    If oRespuesta.CSV IsNot Nothing Then
                        oDatosEnvio.Csv = oRespuesta.CSV
                    Else
                        oDatosEnvio.Csv = String.Empty
                    End If
                    oDatosEnvio.XmlResponse = Me.Object2Xml(oRespuesta.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    oRespuesta = Nothing
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString
                End Try

                ' The exchange is logged whether or not the call succeeded. Updates require both a
                ' stored log row and a response.
                Dim sys_comm_id As Integer = Me.GeneraNuevoEnvio(oParams.acy_id, 9, oDatosEnvio)
                If sys_comm_id > 0 AndAlso oRespuesta IsNot Nothing Then
                    ' Actualizamos registros involucrados
                    Dim dFecha As DateTime
                    Dim strUpdates As New StringBuilder
                    If oRespuesta.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, dFecha) Then
                        dFecha = DateTime.Now
                    End If
                    ' Response lines are matched using the first record's year, the same rule as
                    ' in the submission.
                    Dim nEjercicio As Short = aFras(0).iav_year
                    Dim Pais As Short?
                    Dim NumIdent As String
                    Dim lModif As Boolean
                    For Each oRespLinea As alvirioServiceOpTributarias.RespuestaAgenciasViajesBajaType In oRespuesta.RespuestaLinea
                        If TypeOf oRespLinea.Contraparte.Item IsNot alvirioServiceOpTributarias.IDOtroType Then
                            Pais = SysTipos.GeoCountry.valEspana
                            NumIdent = oRespLinea.Contraparte.Item
                        Else
                            Dim oIdentCnt As alvirioServiceOpTributarias.IDOtroType = CType(oRespLinea.Contraparte.Item, alvirioServiceOpTributarias.IDOtroType)
                            NumIdent = oIdentCnt.ID
                            Pais = AeatAgenciaViajesGetPaisIso(oIdentCnt.CodigoPais)
                            oIdentCnt = Nothing
                        End If

                        ' Matches against oParams.lstAgenciaViajes by identifier, country and
                        ' year. Unmatched lines are ignored.
                        Dim oFactura As AgenciaViajes = oParams.lstAgenciaViajes.Find(Function(oBusqueda As AgenciaViajes) oBusqueda.iav_recnif = NumIdent AndAlso oBusqueda.iav_ge1_re = Pais AndAlso oBusqueda.iav_year = nEjercicio)

                        If oFactura IsNot Nothing Then
                            oFactura.aeatErrorCodigo = oRespLinea.CodigoErrorRegistro
                            oFactura.aeatErrorDescripcion = oRespLinea.DescripcionErrorRegistro
                            oFactura.aeatEstado = oRespLinea.EstadoRegistro.ToString
                            oFactura.aeatFechaPresentacion = dFecha
                            ' Cancelled records get their state written through the same
                            ' M_GetConsultaRegistroEnvio statement as registrations, linked to
                            ' this log row.
                            strUpdates.Append(oFactura.M_GetConsultaRegistroEnvio(sys_comm_id, CType(oRespLinea.EstadoRegistro, Byte), oRespLinea.CodigoErrorRegistro & Space(1) & oRespLinea.DescripcionErrorRegistro))
                            If Not lModif AndAlso oRespLinea.EstadoRegistro = alvirioServiceOpTributarias.EstadoRegistroType.Incorrecto Then
                                lModif = True
                            End If
                        End If
                    Next
                    ' One Incorrecto line is enough to mark the whole batch "Con errores".
                    If lModif Then
                        oDatosEnvio.errDescription = "Con errores"

                    End If

                    If strUpdates.Length > 0 Then
                        If Not P_Data.M_DBSQLWrite(strUpdates.ToString, Nothing) Then
                        End If
                    End If
                End If
            End Sub

            Private Function AeatGetAgenciaViajesBaja(ByRef oParams As EnviarAgenciaViajesParams, ByRef oAgenciaViajes As AgenciaViajes) As alvirioServiceOpTributarias.LRBajaAgenciasViajesType
                ' The record is identified as in AeatGetAgenciaViajes: period and counterpart.
                Dim oAlta = AeatGetAgenciaViajes(oParams, oAgenciaViajes)
                ' Builds the full registration record and keeps only the period and counterpart.
                ' The total and successor entity built there are discarded.
                Return New alvirioServiceOpTributarias.LRBajaAgenciasViajesType With {.PeriodoLiquidacion = oAlta.PeriodoLiquidacion, .Contraparte = oAlta.Contraparte}
            End Function

            ''' <summary>
            ''' Builds one registration record from an AgenciaViajes: the year with a fixed period,
            ''' the total, the counterpart, and an optional successor entity.
            ''' </summary>
            Private Function AeatGetAgenciaViajes(ByRef oParams As EnviarAgenciaViajesParams, ByRef oAgenciaViajes As AgenciaViajes) As alvirioServiceOpTributarias.LRAgenciasViajesType
                Dim ocobrom As New alvirioServiceOpTributarias.LRAgenciasViajesType

                With ocobrom
                    .PeriodoLiquidacion = New alvirioServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion() With {
                                            .Ejercicio = oAgenciaViajes.iav_year.ToString,
                                            .Periodo = alvirioServiceOpTributarias.TipoPeriodoType.Item0A}
                    ' A zero total is omitted from the request, because alvirioImporte2String is
                    ' called without forcing.
                    .ImporteTotal = alvirioImporte2String(oAgenciaViajes.iav_factot)
                    Dim oReceptor As New alvirioServiceOpTributarias.PersonaFisicaJuridicaType With {
                                        .NombreRazon = oAgenciaViajes.iav_recnom}
                    ' The representative's NIF is set only when it is non-empty.
                    If Not String.IsNullOrEmpty(oAgenciaViajes.iav_nifrep) Then
                        oReceptor.NIFRepresentante = oAgenciaViajes.iav_nifrep
                    End If
                    ' A Spanish counterpart is sent as a plain identifier string. Any other
                    ' country is sent as an IDOtroType, with the country code from
                    ' AeatAgenciaViajesGetPais and IDType set to iav_std_re - 1, so a stored 2 is
                    ' sent as enum value 1.
                    If oAgenciaViajes.iav_ge1_re = SysTipos.GeoCountry.valEspana Then
                        oReceptor.Item = oAgenciaViajes.iav_recnif
                    Else
                        oReceptor.Item = New alvirioServiceOpTributarias.IDOtroType() With {
                                         .CodigoPaisSpecified = True,
                                         .CodigoPais = AeatAgenciaViajesGetPais(oAgenciaViajes.iav_ge1_re),
                                         .IDType = oAgenciaViajes.iav_std_re - 1,
                                         .ID = oAgenciaViajes.iav_recnif}
                    End If
                    .Contraparte = oReceptor
                    ' The successor entity is sent only when its NIF is non-empty; its name is
                    ' taken as stored.
                    If Not String.IsNullOrEmpty(oAgenciaViajes.iav_sucnif) Then
                        .EntidadSucedida = New alvirioServiceOpTributarias.PersonaFisicaJuridicaUnicaESType() With {
                                           .NIF = oAgenciaViajes.iav_sucnif,
                                           .NombreRazon = oAgenciaViajes.iav_sucnam}
                    End If
                End With

                Return ocobrom
            End Function
#End Region

        End Class


    End Class
End Namespace
