' Sends intra-community operation records to the Araba service as registrations, modifications or
' cancellations, and converts records between the service's message types and the local
' OpIntracomunitaria type. Each send method builds a header plus one service record per item in
' aFras, serializes the request into DatosEnvio and calls the service with the caller's client
' certificate. It then records a shipment through GeneraNuevoEnvio. When a reply arrived, each
' reply line is matched back to items in oParams.lstOpIntracom by series number, issue date and
' emitter document, which updates their status fields and builds the SQL written in one call.
' Country values go back and forth between local ids and service enums through P_GeoCountry codes
' that must equal enum member names.
Imports System.Xml.Serialization
Imports System.Security.Cryptography.X509Certificates

Namespace Aeat

    Partial Public Class ETAeat
        Implements IDisposable
        Partial Private Class Comm

            ''' <summary>
            ''' Builds a local record from a consultation reply, copying operation data, emitter,
            ''' counterparty and the service's status fields into a new OpIntracomunitaria.
            ''' </summary>
            Private Function ArabaOpIntracom2OpIntracom(ByVal oAlvirioFactura As CyriNexClass.alvirioArabaServiceOpIntracomunitarias.RegistroRespuestaConsultaDetOperIntracomunitariasType, ByVal acy_id As Integer, ByVal nEjercicio As Short) As CyriNexClass.Facturas.OpIntracomunitaria
                Dim oFactura As New CyriNexClass.Facturas.OpIntracomunitaria()

                With oFactura
                    .iop_acy_id = acy_id

                    .iop_docs = oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.FacturasODocumentacion

                    .iop_addres = oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.DireccionOperador
                    Dim nIop_Plazo As Short
                    ' A failed parse leaves nIop_Plazo at 0; for example "abc" or "40000" (beyond
                    ' Short's range) both store 0.
                    Short.TryParse(oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.PlazoOperacion, nIop_Plazo)
                    .iop_plazo = nIop_Plazo
                    ' Service enums start at zero while local ids start at 1, so enum value 0
                    ' becomes id 1; ArabaGetOpIntracom subtracts the 1 again when sending.
                    .iop_stz_id = oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.TipoOperacion + 1
                    .iop_stl_id = oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.ClaveDeclarado + 1

                    .iop_descri = oAlvirioFactura.DatosDetOperIntracomunitarias.DetOperIntracomunitarias.DescripcionBienes

                    ' Emisor
                    .iop_eminom = oAlvirioFactura.IDFactura.IDEmisorFactura.NombreRazon
                    Dim pais As Short
                    Dim doc As String
                    Dim type As Byte
                    ' The emitter identifier is either a plain string or an IDOtroType. Anything
                    ' other than IDOtroType is treated as a Spanish NIF with document type 1 and
                    ' the Spain country value.
                    If oAlvirioFactura.IDFactura.IDEmisorFactura.Item.GetType IsNot GetType(CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDOtroType) Then
                        pais = SysTipos.GeoCountry.valEspana ' Cod. Pais España
                        doc = oAlvirioFactura.IDFactura.IDEmisorFactura.Item
                        type = 1 ' ST_NIF
                    Else
                        Dim iDOtroType As CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDOtroType = CType(oAlvirioFactura.IDFactura.IDEmisorFactura.Item, CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDOtroType)
                        doc = iDOtroType.ID
                        pais = ArabaOpIntracomGetPaisIso(iDOtroType.CodigoPais)
                        ' Same +1 shift as the operation ids: service IDType 0 is stored as local
                        ' type 1, the inverse of the -1 in ArabaGetOpIntracom.
                        type = iDOtroType.IDType + 1
                        iDOtroType = Nothing
                    End If
                    Dim dt As Date
                    ' Culture-dependent parse; on failure TryParse sets dt to Date.MinValue, so an
                    ' unreadable issue date is stored as that minimum.
                    Date.TryParse(oAlvirioFactura.IDFactura.FechaExpedicionFacturaEmisor, dt)
                    .iop_facdat = dt
                    .iop_ge1_em = pais
                    .iop_eminum = oAlvirioFactura.IDFactura.NumSerieFacturaEmisor
                    .iop_eminif = doc
                    .iop_std_em = type

                    ' Receptor
                    .iop_recnom = oAlvirioFactura.DatosDetOperIntracomunitarias.Contraparte.NombreRazon
                    ' The counterparty uses the same string-or-IDOtroType rule. pais, doc and type
                    ' are overwritten in both branches, so nothing carries over from the emitter.
                    If oAlvirioFactura.DatosDetOperIntracomunitarias.Contraparte.Item.GetType IsNot GetType(CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDOtroType) Then
                        pais = SysTipos.GeoCountry.valEspana ' Cod. Pais España
                        doc = oAlvirioFactura.DatosDetOperIntracomunitarias.Contraparte.Item
                        type = 1 ' ST_NIF
                    Else
                        Dim iDOtroType As CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDOtroType = CType(oAlvirioFactura.DatosDetOperIntracomunitarias.Contraparte.Item, CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDOtroType)
                        doc = iDOtroType.ID
                        pais = ArabaOpIntracomGetPaisIso(iDOtroType.CodigoPais)
                        type = iDOtroType.IDType + 1
                        iDOtroType = Nothing
                    End If
                    .iop_ge1_re = pais
                    .iop_recnif = doc
                    .iop_std_re = type

                    ' Aeat Variables
                    Dim sDate As String

                    sDate = oAlvirioFactura.DatosPresentacion.TimestampPresentacion
                    ' dt is reused here, and a failed parse resets it to Date.MinValue instead of
                    ' keeping the issue date.
                    Date.TryParse(sDate, dt)
                    .aeatFechaPresentacion = dt

                    sDate = oAlvirioFactura.EstadoFactura.TimestampUltimaModificacion
                    Date.TryParse(sDate, dt)
                    .aeatFechaUltimaModificacion = dt

                    .aeatErrorCodigo = oAlvirioFactura.EstadoFactura.CodigoErrorRegistro
                    .aeatErrorDescripcion = oAlvirioFactura.EstadoFactura.DescripcionErrorRegistro
                    ' The status is stored as its enum member name, the same text form the send
                    ' methods write into aeatEstado.
                    .aeatEstado = oAlvirioFactura.EstadoFactura.EstadoRegistro.ToString
                End With

                Return oFactura
            End Function

            ''' <summary>
            ''' Sends registrations or modifications for aFras, with TipoEnvio placed in the
            ''' header's TipoComunicacion. oDatosEnvio is replaced with a new instance, so the
            ''' caller's variable receives the request, reply and error data of this call only.
            ''' </summary>
            Private Sub ArabaEnviarOpIntracomAltaModif(ByRef oParams As EnviarOpIntracomParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.OpIntracomunitaria), ByVal TipoEnvio As Byte)
                Dim oAltaModif As New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.SuministroLRDetOperacionIntracomunitaria
                Dim oOpIntracom As CyriNexClass.Facturas.OpIntracomunitaria
                Dim i As Integer
                oDatosEnvio = New DatosEnvio

                ' CreateCommReqMessage
                With oAltaModif
                    .Cabecera = New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.CabeceraAlvirio()
                    .Cabecera.IDVersionAlvirio = CyriNexClass.alvirioArabaServiceOpIntracomunitarias.VersionAlvirioType.Item11
                    .Cabecera.TipoComunicacion = TipoEnvio
                    .Cabecera.Titular = New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.PersonaFisicaJuridicaESType With {
                        .NIF = oParams.TitularNif,
                        .NombreRazon = oParams.TitularNombre
                    }

                    ' The array gets exactly aFras.Count slots, filled in list order by the
                    ' counter i. An empty list gives ReDim with -1, which is a zero-length array.
                    ReDim .RegistroLRDetOperacionIntracomunitaria(aFras.Count - 1)
                    For Each oOpIntracom In aFras
                        .RegistroLRDetOperacionIntracomunitaria.SetValue(ArabaGetOpIntracom(oParams, oOpIntracom), i)
                        i += 1
                    Next
                End With

                ' The request XML is captured before the call, so it is kept even when the call
                ' throws.
                oDatosEnvio.XmlRequest = Object2Xml(oAltaModif)

                Dim oReq As New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.alvirioService()
                With oReq
                    ' The timeout comes from P_alvirioTimeOut, and the certificate in oParams
                    ' identifies the sender on the HTTPS connection.
                    .Timeout = P_alvirioTimeOut
                    .ClientCertificates.Add(oParams.cert)
                End With

                Dim oResp As CyriNexClass.alvirioArabaServiceOpIntracomunitarias.RespuestaLROComunitariasType
                Try
                    oResp = oReq.SuministroLRDetOperacionIntracomunitaria(oAltaModif)
                    ' A missing CSV becomes an empty string. The error fields are cleared so that
                    ' only the "Con errores" marker set later can appear on success.
                    oDatosEnvio.Csv = If(oResp.CSV IsNot Nothing, oResp.CSV, String.Empty)
                    oDatosEnvio.XmlResponse = Object2Xml(oResp.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    oResp = Nothing
                    ' Any failure, such as a timeout, a connection problem or a service fault,
                    ' ends here. GetRespuestaError splits the message into code and description,
                    ' and the full exception text replaces the reply XML. oResp stays Nothing so
                    ' the per-line update below is skipped.
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString
                End Try

                ' Envios
                Dim envId As Integer = GeneraNuevoEnvio(oParams.acy_id, 5, oDatosEnvio)
                ' A shipment row is created whether or not the call succeeded. Record status is
                ' updated only when that row got a positive id and a reply exists.
                If envId > 0 AndAlso oResp IsNot Nothing Then
                    Dim dt As Date
                    Dim doc As String
                    Dim sqls As New System.Text.StringBuilder
                    Dim dtPresentation As Date
                    Dim withErrors As Boolean

                    ' A missing or unreadable presentation timestamp falls back to the local
                    ' current time. The same value is stamped on every matched record.
                    If oResp.DatosPresentacion Is Nothing OrElse Not Date.TryParse(oResp.DatosPresentacion.TimestampPresentacion, dtPresentation) Then
                        dtPresentation = Date.Now
                    End If

                    For Each oLinea As CyriNexClass.alvirioArabaServiceOpIntracomunitarias.RespuestaComunitariaType In oResp.RespuestaLinea
                        ' The date was sent as dd-MM-yyyy and is parsed back with the same
                        ' format, whatever the current culture, so the match below can find it.
                        Date.TryParseExact(oLinea.IDFactura.FechaExpedicionFacturaEmisor, alvirioDateFormat, System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, dt)

                        Dim pais As Short
                        Dim type As Byte
                        ' The emitter document is derived with the same rule used in
                        ' ArabaOpIntracom2OpIntracom. Only doc takes part in the match below; pais
                        ' and type are computed but not compared.
                        If oLinea.IDFactura.IDEmisorFactura.Item.GetType IsNot GetType(CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDOtroType) Then
                            pais = SysTipos.GeoCountry.valEspana ' Cod. Pais España
                            doc = oLinea.IDFactura.IDEmisorFactura.Item
                            type = 1 ' ST_NIF
                        Else
                            Dim iDOtroType As CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDOtroType = CType(oLinea.IDFactura.IDEmisorFactura.Item, CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDOtroType)
                            doc = iDOtroType.ID
                            pais = ArabaOpIntracomGetPaisIso(iDOtroType.CodigoPais)
                            type = iDOtroType.IDType + 1
                            iDOtroType = Nothing
                        End If

                        ' Matches are searched in oParams.lstOpIntracom, not in aFras. A reply
                        ' line for number "A-12", issue date 03-05 and document "B123" updates
                        ' every item with all three values equal, which can be zero, one or
                        ' several items.
                        For Each oOpIntracom In oParams.lstOpIntracom.FindAll(Function(item) item.iop_eminum = oLinea.IDFactura.NumSerieFacturaEmisor AndAlso item.iop_facdat = dt AndAlso item.iop_eminif = doc)
                            oOpIntracom.aeatErrorCodigo = oLinea.CodigoErrorRegistro
                            oOpIntracom.aeatErrorDescripcion = oLinea.DescripcionErrorRegistro
                            oOpIntracom.aeatEstado = oLinea.EstadoRegistro.ToString
                            oOpIntracom.aeatFechaPresentacion = dtPresentation
                            ' Each matched item appends its own statement. The stored text is the
                            ' error code, one space and the description, so an empty code leaves a
                            ' leading space.
                            sqls.Append(oOpIntracom.M_GetConsultaRegistroEnvio(envId, oLinea.EstadoRegistro, oLinea.CodigoErrorRegistro & Space(1) & oLinea.DescripcionErrorRegistro))
                            ' The flag is raised once any matched line is Incorrecto. A reply line
                            ' that matches no item never sets it.
                            If Not withErrors AndAlso oLinea.EstadoRegistro = CyriNexClass.alvirioArabaServiceOpIntracomunitarias.EstadoRegistroType.Incorrecto Then withErrors = True
                        Next
                    Next

                    ' This overwrites the empty description set on success and leaves errCode
                    ' empty.
                    If withErrors Then oDatosEnvio.errDescription = "Con errores"
                    ' All statements go to the database in one call, and only when at least one
                    ' item matched. A false result from the write leads to no further action, and
                    ' the in-memory items keep their updated status.
                    If sqls.Length > 0 AndAlso Not P_Data.M_DBSQLWrite(sqls.ToString, Nothing) Then
                        ' Nada más
                    End If
                End If
            End Sub

            ''' <summary>
            ''' Cancellation counterpart of ArabaEnviarOpIntracomAltaModif. Its header type carries
            ''' no TipoComunicacion, records come from ArabaGetOpIntracomBaja, and the call is
            ''' AnulacionLRDetOperacionIntracomunitaria. Logging, matching and the SQL write follow
            ''' the same steps.
            ''' </summary>
            Private Sub ArabaEnviarOpIntracomBaja(ByRef oParams As EnviarOpIntracomParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.OpIntracomunitaria))
                Dim oBaja As New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.BajaLRDetOperacionIntracomunitaria
                Dim oOpIntracom As CyriNexClass.Facturas.OpIntracomunitaria
                Dim i As Integer
                oDatosEnvio = New DatosEnvio

                ' CreateCommReqMessage
                With oBaja
                    .Cabecera = New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.CabeceraAlvirioBaja()
                    .Cabecera.IDVersionAlvirio = CyriNexClass.alvirioArabaServiceOpIntracomunitarias.VersionAlvirioType.Item11
                    .Cabecera.Titular = New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.PersonaFisicaJuridicaESType With {
                        .NIF = oParams.TitularNif,
                        .NombreRazon = oParams.TitularNombre
                    }

                    ' Sized and filled in list order exactly as in the registration path.
                    ReDim .RegistroLRBajaDetOperacionIntracomunitaria(aFras.Count - 1)
                    For Each oOpIntracom In aFras
                        .RegistroLRBajaDetOperacionIntracomunitaria.SetValue(ArabaGetOpIntracomBaja(oParams, oOpIntracom), i)
                        i += 1
                    Next
                End With

                oDatosEnvio.XmlRequest = Object2Xml(oBaja)

                Dim oReq As New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.alvirioService()
                With oReq
                    .Timeout = P_alvirioTimeOut
                    .ClientCertificates.Add(oParams.cert)
                End With

                Dim oResp As CyriNexClass.alvirioArabaServiceOpIntracomunitarias.RespuestaLRBajaOComunitariasType
                Try
                    oResp = oReq.AnulacionLRDetOperacionIntracomunitaria(oBaja)
                    ' The cancellation reply type is handled like the registration reply: an empty
                    ' CSV on null and cleared error fields.
                    oDatosEnvio.Csv = If(oResp.CSV IsNot Nothing, oResp.CSV, String.Empty)
                    oDatosEnvio.XmlResponse = Object2Xml(oResp.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    oResp = Nothing
                    ' Failures are recorded the same way, and oResp is set to Nothing so no record
                    ' is updated.
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString
                End Try

                ' Envios
                Dim envId As Integer = GeneraNuevoEnvio(oParams.acy_id, 5, oDatosEnvio)
                ' The shipment row is written with the same constant 5 as for registrations.
                If envId > 0 AndAlso oResp IsNot Nothing Then
                    Dim dt As Date
                    Dim doc As String
                    Dim sqls As New System.Text.StringBuilder
                    Dim dtPresentation As Date
                    Dim withErrors As Boolean

                    If oResp.DatosPresentacion Is Nothing OrElse Not Date.TryParse(oResp.DatosPresentacion.TimestampPresentacion, dtPresentation) Then
                        dtPresentation = Date.Now
                    End If

                    For Each oLinea As CyriNexClass.alvirioArabaServiceOpIntracomunitarias.RespuestaComunitariaBajaType In oResp.RespuestaLinea
                        ' The reply date is read with culture-dependent Date.TryParse. It matches
                        ' a stored iop_facdat only when the current culture reads
                        ' alvirioDateFormat with the same day and month order. A failed parse
                        ' yields Date.MinValue.
                        Date.TryParse(oLinea.IDFactura.FechaExpedicionFacturaEmisor, dt)

                        Dim pais As Short
                        ' Only the document is needed here, so no document type is derived on this
                        ' path.
                        If oLinea.IDFactura.IDEmisorFactura.Item.GetType IsNot GetType(CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDOtroType) Then
                            pais = SysTipos.GeoCountry.valEspana ' Cod. Pais España
                            doc = oLinea.IDFactura.IDEmisorFactura.Item
                        Else
                            Dim iDOtroType As CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDOtroType = CType(oLinea.IDFactura.IDEmisorFactura.Item, CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDOtroType)
                            doc = iDOtroType.ID
                            pais = ArabaOpIntracomGetPaisIso(iDOtroType.CodigoPais)
                            iDOtroType = Nothing
                        End If

                        ' Same three-key match against oParams.lstOpIntracom as in the
                        ' registration path, with the same per-item status and SQL updates.
                        For Each oOpIntracom In oParams.lstOpIntracom.FindAll(Function(item) item.iop_eminum = oLinea.IDFactura.NumSerieFacturaEmisor AndAlso item.iop_facdat = dt AndAlso item.iop_eminif = doc)
                            oOpIntracom.aeatErrorCodigo = oLinea.CodigoErrorRegistro
                            oOpIntracom.aeatErrorDescripcion = oLinea.DescripcionErrorRegistro
                            oOpIntracom.aeatEstado = oLinea.EstadoRegistro.ToString
                            oOpIntracom.aeatFechaPresentacion = dtPresentation
                            sqls.Append(oOpIntracom.M_GetConsultaRegistroEnvio(envId, oLinea.EstadoRegistro, oLinea.CodigoErrorRegistro & Space(1) & oLinea.DescripcionErrorRegistro))
                            If Not withErrors AndAlso oLinea.EstadoRegistro = CyriNexClass.alvirioArabaServiceOpIntracomunitarias.EstadoRegistroType.Incorrecto Then withErrors = True
                        Next
                    Next

                    ' Marks the shipment as having errors once any matched cancellation line came
                    ' back Incorrecto.
                    If withErrors Then oDatosEnvio.errDescription = "Con errores"
                    If sqls.Length > 0 AndAlso Not P_Data.M_DBSQLWrite(sqls.ToString, Nothing) Then
                        ' Nada más
                    End If
                End If
            End Sub

#Region "Mensajes"

            ''' <summary>
            ''' Builds the cancellation record for one item. It carries only the period and the
            ''' invoice identification, with no emitter name, counterparty or operation data. The
            ''' period is always the fixed Item0A member, with the year of the issue date.
            ''' </summary>
            Private Function ArabaGetOpIntracomBaja(ByRef oParams As EnviarOpIntracomParams, ByRef oOpIntracom As CyriNexClass.Facturas.OpIntracomunitaria) As CyriNexClass.alvirioArabaServiceOpIntracomunitarias.LRBajaOperacionIntracomunitariaType
                Dim peticion As New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.LRBajaOperacionIntracomunitariaType

                With peticion
                    .PeriodoLiquidacion = New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.RegistroAlvirioPeriodoLiquidacion With {
                        .Ejercicio = oOpIntracom.iop_facdat.Year.ToString,
                        .Periodo = CyriNexClass.alvirioArabaServiceOpIntracomunitarias.TipoPeriodoType.Item0A
                    }

                    ' DatosFactura
                    .IDFactura = New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDFacturaComunitariaType()
                    ' Outgoing dates use alvirioDateFormat. Replies are parsed back with
                    ' Date.TryParse, so both sides must agree on day-month order.
                    .IDFactura.FechaExpedicionFacturaEmisor = oOpIntracom.iop_facdat.ToString(alvirioDateFormat)
                    ' The series number must equal the value used at registration, because the
                    ' service identifies the invoice by number, date and emitter.
                    .IDFactura.NumSerieFacturaEmisor = oOpIntracom.iop_eminum
                    .IDFactura.IDEmisorFactura = New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDFacturaComunitariaTypeIDEmisorFactura()
                    ' A Spanish emitter is sent as a bare NIF string. Any other country goes
                    ' inside an IDOtroType with the country enum, the document type shifted down
                    ' by one (local 2 becomes 1) and the document.
                    If oOpIntracom.iop_ge1_em = SysTipos.GeoCountry.valEspana Then
                        .IDFactura.IDEmisorFactura.Item = oOpIntracom.iop_eminif
                    Else
                        With .IDFactura.IDEmisorFactura
                            .Item = New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDOtroType With {
                                .CodigoPaisSpecified = True,
                                .CodigoPais = ArabaOpIntracomGetPais(oOpIntracom.iop_ge1_em),
                                .IDType = oOpIntracom.iop_std_em - 1,
                                .ID = oOpIntracom.iop_eminif
                            }
                        End With
                    End If
                End With

                Return peticion
            End Function


            ''' <summary>
            ''' Builds the full registration record for one item: period, invoice identification,
            ''' counterparty and operation details. Local one-based ids are converted back to the
            ''' service's zero-based enums.
            ''' </summary>
            Private Function ArabaGetOpIntracom(ByRef oParams As EnviarOpIntracomParams, ByRef oOpIntracom As CyriNexClass.Facturas.OpIntracomunitaria) As CyriNexClass.alvirioArabaServiceOpIntracomunitarias.LROperacionIntracomunitariaType
                Dim peticion As New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.LROperacionIntracomunitariaType

                With peticion
                    ' The month becomes an enum value by subtracting one, so a May invoice gives
                    ' value 4. This depends on the period enum listing months first and in
                    ' calendar order.
                    .PeriodoLiquidacion = New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.RegistroAlvirioPeriodoLiquidacion With {
                        .Ejercicio = oOpIntracom.iop_facdat.Year.ToString,
                        .Periodo = oOpIntracom.iop_facdat.Month - 1
                    }

                    ' DatosFactura
                    .IDFactura = New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDFacturaComunitariaType()
                    ' Same date format as the cancellation record, so later cancellations identify
                    ' the invoice with an identical date string.
                    .IDFactura.FechaExpedicionFacturaEmisor = oOpIntracom.iop_facdat.ToString(alvirioDateFormat)
                    .IDFactura.NumSerieFacturaEmisor = oOpIntracom.iop_eminum
                    .IDFactura.IDEmisorFactura = New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDFacturaComunitariaTypeIDEmisorFactura()
                    ' Unlike the cancellation record, the emitter name is sent here.
                    .IDFactura.IDEmisorFactura.NombreRazon = oOpIntracom.iop_eminom
                    If oOpIntracom.iop_ge1_em = SysTipos.GeoCountry.valEspana Then
                        .IDFactura.IDEmisorFactura.Item = oOpIntracom.iop_eminif
                    Else
                        With .IDFactura.IDEmisorFactura
                            .Item = New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDOtroType With {
                                .CodigoPaisSpecified = True,
                                .CodigoPais = ArabaOpIntracomGetPais(oOpIntracom.iop_ge1_em),
                                .IDType = oOpIntracom.iop_std_em - 1,
                                .ID = oOpIntracom.iop_eminif
                            }
                        End With
                    End If

                    .Contraparte = New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.PersonaFisicaJuridicaType() With {
                        .NombreRazon = oOpIntracom.iop_recnom
                    }
                    ' The representative NIF is assigned only when present. A null string property
                    ' is omitted by the XML serializer, so the element does not appear.
                    If Not String.IsNullOrEmpty(oOpIntracom.iop_clirep) Then
                        .Contraparte.NIFRepresentante = oOpIntracom.iop_clirep
                    End If
                    ' The counterparty follows the emitter rule but uses iop_ge1_re and
                    ' iop_std_re. For example, a French counterparty with local type 3 is sent as
                    ' IDOtroType with IDType 2.
                    If oOpIntracom.iop_ge1_re = SysTipos.GeoCountry.valEspana Then
                        .Contraparte.Item = oOpIntracom.iop_recnif
                    Else
                        With .Contraparte
                            .Item = New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.IDOtroType() With {
                                .CodigoPaisSpecified = True,
                                .CodigoPais = ArabaOpIntracomGetPais(oOpIntracom.iop_ge1_re),
                                .IDType = oOpIntracom.iop_std_re - 1,
                                .ID = oOpIntracom.iop_recnif
                            }
                        End With
                    End If

                    ' ClaveDeclarado and TipoOperacion undo the +1 applied on read. The member
                    ' state is looked up from iop_ge1_id, and the term is sent as text, so 30
                    ' becomes "30".
                    .OperacionIntracomunitaria = New CyriNexClass.alvirioArabaServiceOpIntracomunitarias.OperacionIntracomunitariaType With {
                        .ClaveDeclarado = oOpIntracom.iop_stl_id - 1,
                        .TipoOperacion = oOpIntracom.iop_stz_id - 1,
                        .DescripcionBienes = oOpIntracom.iop_descri,
                        .DireccionOperador = oOpIntracom.iop_addres,
                        .EstadoMiembro = ArabaOpIntracomGetPaisMiembro(oOpIntracom.iop_ge1_id),
                        .FacturasODocumentacion = oOpIntracom.iop_docs,
                        .PlazoOperacion = oOpIntracom.iop_plazo.ToString
                    }
                End With

                Return peticion
            End Function

            ''' <summary>
            ''' Converts a service country enum to a local id by using the member name as the code
            ''' looked up in P_GeoCountry.
            ''' </summary>
            Private Function ArabaOpIntracomGetPaisIso(ByVal alvirioPais As CyriNexClass.alvirioArabaServiceOpIntracomunitarias.CountryType2) As Short
                Return P_GeoCountry.M_GetValue([Enum].GetName(GetType(CyriNexClass.alvirioArabaServiceOpIntracomunitarias.CountryType2), alvirioPais))
            End Function

            ''' <summary>
            ''' Converts a local id to its code and parses that code as a CountryType2 member name.
            ''' Enum.Parse throws ArgumentException when no member has that exact name, which aborts
            ''' building the request.
            ''' </summary>
            Private Function ArabaOpIntracomGetPais(ByVal ge1_id As Short) As CyriNexClass.alvirioArabaServiceOpIntracomunitarias.CountryType2
                Return [Enum].Parse(GetType(CyriNexClass.alvirioArabaServiceOpIntracomunitarias.CountryType2), P_GeoCountry.M_GetCode(ge1_id))
            End Function

            ''' <summary>
            ''' Same conversion into the member-state enum, a separate type. A code that parses for
            ''' CountryType2 can still throw here if this enum has no member of that name.
            ''' </summary>
            Private Function ArabaOpIntracomGetPaisMiembro(ByVal ge1_id As Short) As CyriNexClass.alvirioArabaServiceOpIntracomunitarias.CountryMiembroType
                Return [Enum].Parse(GetType(CyriNexClass.alvirioArabaServiceOpIntracomunitarias.CountryMiembroType), P_GeoCountry.M_GetCode(ge1_id))
            End Function

#End Region
        End Class
    End Class
End Namespace
