' Sends annulments (baja) of insurance operations to the Araba service, reads back the result for
' each line, and dispatches capital-goods sends and queries and a Bizkaia travel-agency query
' according to P_AgenciaTributaria. For an annulment, ArabaGetOpSeguroBaja reuses ArabaGetOpSeguro
' so that an annulled record is identified by the same period, key and counterpart as the one that
' was sent. The ArabaOpSeguroGetPais and ArabaOpSeguroGetPaisIso pair translate between the local
' country id and the service's country enum in both directions. Every send attempt is logged
' through GeneraNuevoEnvio before any per-record status is written. The Bizkaia query pages
' through results and maps each returned record to an AgenciaViajes.
Imports BrisaNex
Imports CyriNexClass.Remesas
Imports CyriNexClass.Facturas
Imports System.Text
Imports System.Diagnostics
Imports System.Security.Cryptography.X509Certificates

Namespace Aeat
    Partial Public Class ETAeat
        Implements IDisposable

        Partial Private Class Comm

            ''' <summary>
            ''' oDatosEnvio is replaced by a new instance and filled with the request XML, the
            ''' response XML, the CSV and the error fields. The caller reads these after the call,
            ''' whether or not the web call succeeds. Per-record status is written back to the
            ''' matching items in oParams.lstOpSeguro, not to aFras.
            ''' </summary>
            Private Sub ArabaEnviarOpSeguroBaja(ByRef oParams As EnviarOpSeguroParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of OpSeguro))

                Dim i As Integer
                Dim oAlvirioRequest As New alvirioArabaServiceOpTributarias.BajaLROperacionesSeguros
                oDatosEnvio = New DatosEnvio
                Dim oService As alvirioArabaServiceOpTributarias.alvirioService
                Dim oAlvirioResponse As alvirioArabaServiceOpTributarias.RespuestaLRBajaOperacionesSegurosType
                Dim nEnvio As Integer

                With oAlvirioRequest
                    .Cabecera = New alvirioArabaServiceOpTributarias.CabeceraAlvirioBaja
                    .Cabecera.IDVersionAlvirio = alvirioArabaServiceOpTributarias.VersionAlvirioType.Item11
                    .Cabecera.Titular = New alvirioArabaServiceOpTributarias.PersonaFisicaJuridicaESType With {
                        .NIF = oParams.TitularNif,
                        .NombreRazon = oParams.TitularNombre}
                    ' Declaring the upper bound as Count - 1 gives exactly Count slots. For an
                    ' empty aFras the bound is -1, which gives a zero-length array, and the
                    ' request is still sent.
                    .RegistroLRBajaOperacionesSeguros = New alvirioArabaServiceOpTributarias.LRBajaRegistroLROperacionesSegurosType(aFras.Count - 1) {}
                    For Each oFra As OpSeguro In aFras
                        oAlvirioRequest.RegistroLRBajaOperacionesSeguros.SetValue(ArabaGetOpSeguroBaja(oParams, oFra), i)
                        i += 1
                    Next
                End With

                ' The request is serialized before the call, so the XML that is logged is exactly
                ' what was sent, even when the call then throws.
                oDatosEnvio.XmlRequest = Object2Xml(oAlvirioRequest)
                ' The timeout and the client certificate must be set on the proxy before the call.
                ' The certificate in oParams.cert is what authenticates the titular to the
                ' service.
                oService = New alvirioArabaServiceOpTributarias.alvirioService With {.Timeout = P_alvirioTimeOut}
                oService.ClientCertificates.Add(CType(oParams.cert, X509Certificate))

                ' On success the error fields are reset to empty strings. A missing CSV becomes an
                ' empty string rather than Nothing, which keeps the later persistence step from
                ' seeing Nothing.
                Try
                    oAlvirioResponse = oService.AnulacionLROperacionesSeguros(oAlvirioRequest)
                    If oAlvirioResponse.CSV IsNot Nothing Then
                        oDatosEnvio.Csv = oAlvirioResponse.CSV
                    Else
                        oDatosEnvio.Csv = String.Empty
                    End If
                    oDatosEnvio.XmlResponse = Object2Xml(oAlvirioResponse.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    oAlvirioResponse = Nothing
                    ' GetRespuestaError splits the exception message into a code and a
                    ' description. The full exception text goes into XmlResponse so the logged
                    ' send keeps the stack trace.
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString
                End Try

                ' The send is recorded with type 8 even when the call failed. Per-line processing
                ' below needs both a positive send number and a response, so a failed call leaves
                ' only this log entry.
                nEnvio = GeneraNuevoEnvio(oParams.acy_id, 8, oDatosEnvio)

                If nEnvio > 0 AndAlso oAlvirioResponse IsNot Nothing Then
                    Dim sNif As String
                    Dim nPais As Short
                    Dim nEjercicio As Short
                    Dim bErrores As Boolean
                    Dim dFechaPresentacion As DateTime
                    Dim sbSql As New StringBuilder

                    ' The service timestamp is used when it parses. Otherwise the local current
                    ' time stands in, so every updated record always gets a presentation date.
                    If oAlvirioResponse.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oAlvirioResponse.DatosPresentacion.TimestampPresentacion, dFechaPresentacion) Then dFechaPresentacion = DateTime.Now

                    For Each oLinea As alvirioArabaServiceOpTributarias.RespuestaOperacionesSegurosBajaType In oAlvirioResponse.RespuestaLinea
                        ' If Ejercicio does not parse, nEjercicio becomes 0 and the lookup below
                        ' will not match any item whose year is set.
                        Short.TryParse(oLinea.PeriodoLiquidacion.Ejercicio, nEjercicio)
                        Dim oOpSeguro As OpSeguro

                        ' The NIF and country are recovered from the counterpart type so the line
                        ' can be matched back to a local item. A domestic counterpart defaults to
                        ' Spain unless its Item turns out to be an IDOtroType, in which case the
                        ' country comes from CodigoPais.
                        If Not oLinea.Contraparte.GetType Is GetType(alvirioArabaServiceOpTributarias.IDOtroType) Then
                            nPais = SysTipos.GeoCountry.valEspana
                            If oLinea.Contraparte.Item.GetType Is GetType(alvirioArabaServiceOpTributarias.PersonaFisicaJuridicaType) Then
                                With CType(oLinea.Contraparte.Item, alvirioArabaServiceOpTributarias.PersonaFisicaJuridicaType)
                                    sNif = .Item.ToString
                                End With
                            ElseIf oLinea.Contraparte.Item.GetType Is GetType(alvirioArabaServiceOpTributarias.IDOtroType) Then
                                With CType(oLinea.Contraparte.Item, alvirioArabaServiceOpTributarias.IDOtroType)
                                    sNif = .ID
                                    nPais = ArabaOpSeguroGetPaisIso(.CodigoPais)
                                End With
                            Else
                                sNif = oLinea.Contraparte.Item.ToString
                            End If
                        Else
                            With CType(oLinea.Contraparte.Item, alvirioArabaServiceOpTributarias.IDOtroType)
                                sNif = .ID
                                nPais = ArabaOpSeguroGetPaisIso(.CodigoPais)
                            End With
                        End If

                        ' Matching is on NIF, country and year only, and List.Find returns the
                        ' first hit. Two local items that share these three values therefore both
                        ' map to the first one, and a line with no match is silently skipped.
                        oOpSeguro = oParams.lstOpSeguro.Find(Function(x) x.ios_recnif = sNif AndAlso x.ios_ge1_re = nPais AndAlso x.ios_year = nEjercicio)
                        If oOpSeguro IsNot Nothing Then
                            oOpSeguro.aeatErrorCodigo = oLinea.CodigoErrorRegistro
                            oOpSeguro.aeatErrorDescripcion = oLinea.DescripcionErrorRegistro
                            oOpSeguro.aeatEstado = oLinea.EstadoRegistro.ToString
                            oOpSeguro.aeatFechaPresentacion = dFechaPresentacion
                            ' The SQL for each matched line is accumulated, and the whole batch is
                            ' written in one call after the loop. The stored message is code, a
                            ' space, then description, for example "1102 Error" from code "1102"
                            ' and description "Error".
                            sbSql.Append(oOpSeguro.M_GetConsultaRegistroEnvio(nEnvio, CByte(oLinea.EstadoRegistro), oLinea.CodigoErrorRegistro & Space(1) & oLinea.DescripcionErrorRegistro))
                            ' A single Incorrecto line is enough to flag the whole send.
                            If Not bErrores AndAlso oLinea.EstadoRegistro = alvirioArabaServiceOpTributarias.EstadoRegistroType.Incorrecto Then bErrores = True
                        End If
                    Next

                    ' The description "Con errores" is set only when the call itself succeeded, so
                    ' it overwrites the empty description set after the response. If no line
                    ' matched, nothing is written to the database.
                    If bErrores Then oDatosEnvio.errDescription = "Con errores"
                    If sbSql.Length > 0 Then P_Data.M_DBSQLWrite(sbSql.ToString, Nothing)
                End If

            End Sub

            ''' <summary>
            ''' A full alta record is built and only three of its fields are kept, so the amount
            ''' computed in ArabaGetOpSeguro is discarded for an annulment.
            ''' </summary>
            Private Function ArabaGetOpSeguroBaja(ByRef oParams As EnviarOpSeguroParams, ByRef oOpSeguro As OpSeguro) As alvirioArabaServiceOpTributarias.LRBajaRegistroLROperacionesSegurosType
                ' The record is identified as in ArabaGetOpSeguro: period, key and counterpart.
                Dim oAlta As alvirioArabaServiceOpTributarias.LROperacionesSegurosType = ArabaGetOpSeguro(oParams, oOpSeguro)
                Return New alvirioArabaServiceOpTributarias.LRBajaRegistroLROperacionesSegurosType With {
                    .PeriodoLiquidacion = oAlta.PeriodoLiquidacion,
                    .ClaveOperacion = oAlta.ClaveOperacion,
                    .Contraparte = oAlta.Contraparte}
            End Function

            ''' <summary>
            ''' The period is always the whole fiscal year, with Ejercicio taken from ios_year and
            ''' Periodo fixed to Item0A. An ios_stu_id of 2 selects key B, and any other value
            ''' selects A.
            ''' </summary>
            Private Function ArabaGetOpSeguro(ByRef oParams As EnviarOpSeguroParams, ByRef oOpSeguro As OpSeguro) As alvirioArabaServiceOpTributarias.LROperacionesSegurosType
                Dim oReg As New alvirioArabaServiceOpTributarias.LROperacionesSegurosType
                oReg.PeriodoLiquidacion = New alvirioArabaServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion With {
                    .Ejercicio = oOpSeguro.ios_year.ToString,
                    .Periodo = alvirioArabaServiceOpTributarias.TipoPeriodoType.Item0A}
                oReg.ImporteTotal = alvirioImporte2String(oOpSeguro.ios_factot, False)
                If oOpSeguro.ios_stu_id.Equals(CByte(2)) Then
                    oReg.ClaveOperacion = alvirioArabaServiceOpTributarias.ClaveOperacionType.B
                Else
                    oReg.ClaveOperacion = alvirioArabaServiceOpTributarias.ClaveOperacionType.A
                End If

                Dim oContraparte As New alvirioArabaServiceOpTributarias.PersonaFisicaJuridicaType With {
                    .NombreRazon = oOpSeguro.ios_recnom}
                ' The representative NIF is omitted when it is empty, so the optional element is
                ' not serialized.
                If Not String.IsNullOrEmpty(oOpSeguro.ios_nifrep) Then oContraparte.NIFRepresentante = oOpSeguro.ios_nifrep
                ' A Spanish counterpart is sent as a plain NIF string in Item. Any other country
                ' is sent as an IDOtroType. ArabaEnviarOpSeguroBaja reverses this mapping when it
                ' reads the reply.
                If oOpSeguro.ios_ge1_re = SysTipos.GeoCountry.valEspana Then
                    oContraparte.Item = oOpSeguro.ios_recnif
                Else
                    ' CodigoPaisSpecified must be True or the XML serializer omits CodigoPais.
                    ' IDType shifts the local document type down by one to the enum's ordinal, for
                    ' example an ios_std_re of 3 becomes the member with value 2.
                    oContraparte.Item = New alvirioArabaServiceOpTributarias.IDOtroType With {
                        .CodigoPaisSpecified = True,
                        .CodigoPais = ArabaOpSeguroGetPais(oOpSeguro.ios_ge1_re),
                        .IDType = CType(oOpSeguro.ios_std_re - 1, alvirioArabaServiceOpTributarias.PersonaFisicaJuridicaIDTypeType),
                        .ID = oOpSeguro.ios_recnif}
                End If
                oReg.Contraparte = oContraparte

                Return oReg
            End Function

            ''' <summary>
            ''' The enum member's name is looked up as a code in P_GeoCountry to get the local
            ''' country id. This is the inverse of ArabaOpSeguroGetPais.
            ''' </summary>
            Private Function ArabaOpSeguroGetPaisIso(alvirioPais As alvirioArabaServiceOpTributarias.CountryType2) As Short
                Return P_GeoCountry.M_GetValue([Enum].GetName(GetType(alvirioArabaServiceOpTributarias.CountryType2), alvirioPais))
            End Function

            ''' <summary>
            ''' Enum.Parse throws ArgumentException when the code returned by M_GetCode is not a
            ''' member name of CountryType2.
            ''' </summary>
            Private Function ArabaOpSeguroGetPais(ge1_id As Short) As alvirioArabaServiceOpTributarias.CountryType2
                Return CType([Enum].Parse(GetType(alvirioArabaServiceOpTributarias.CountryType2), P_GeoCountry.M_GetCode(ge1_id)), alvirioArabaServiceOpTributarias.CountryType2)
            End Function

            ''' <summary>
            ''' Items not yet loaded (P_IfmId = 0) are loaded first, because their communication
            ''' status is only known after M_Load. Items whose status is none of the three pending
            ''' values are not sent.
            ''' </summary>
            Public Sub M_EnviarBienesInversion(ByRef oParam As EnviarBienesInversionParams)

                For Each oBien As BienInversion In oParam.lstBienesInversion
                    If oBien.P_IfmId = 0 Then
                        oBien.M_Load()
                    End If
                Next
                Dim lstAlta As List(Of BienInversion) = oParam.lstBienesInversion.FindAll(Function(x) x.P_StatusComm = InvRegistro.valPendienteAlta)
                Dim lstModif As List(Of BienInversion) = oParam.lstBienesInversion.FindAll(Function(x) x.P_StatusComm = InvRegistro.valPendienteModif)
                Dim lstBaja As List(Of BienInversion) = oParam.lstBienesInversion.FindAll(Function(x) x.P_StatusComm = InvRegistro.valPendienteBaja)

                ' Aeat and Navarra share one implementation. Each batch goes out only when it has
                ' items and its P_PreparaDatos flag is set. Alta and modification share a routine,
                ' selected by the last argument (0 or 1), and each batch writes into its own
                ' DatosEnvio. Any other agency value sends nothing.
                Select Case P_AgenciaTributaria
                    Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra
                        If lstAlta.Count > 0 AndAlso oParam.P_PreparaDatos.BienesInversionAlta Then AeatEnviarBienesInversionAltaModif(oParam, oParam.DatosEnvioAlta, lstAlta, 0)
                        If lstModif.Count > 0 AndAlso oParam.P_PreparaDatos.BienesInversionModif Then AeatEnviarBienesInversionAltaModif(oParam, oParam.DatosEnvioModif, lstModif, 1)
                        If lstBaja.Count > 0 AndAlso oParam.P_PreparaDatos.BienesInversionBaja Then AeatEnviarBienesInversionBaja(oParam, oParam.DatosEnvioBaja, lstBaja)
                    Case AgenciaTributaria.Gipuzkoa
                        If lstAlta.Count > 0 AndAlso oParam.P_PreparaDatos.BienesInversionAlta Then GipuzkoaEnviarBienesInversionAltaModif(oParam, oParam.DatosEnvioAlta, lstAlta, 0)
                        If lstModif.Count > 0 AndAlso oParam.P_PreparaDatos.BienesInversionModif Then GipuzkoaEnviarBienesInversionAltaModif(oParam, oParam.DatosEnvioModif, lstModif, 1)
                        If lstBaja.Count > 0 AndAlso oParam.P_PreparaDatos.BienesInversionBaja Then GipuzkoaEnviarBienesInversionBaja(oParam, oParam.DatosEnvioBaja, lstBaja)
                    Case AgenciaTributaria.Bizkaia
                        If lstAlta.Count > 0 AndAlso oParam.P_PreparaDatos.BienesInversionAlta Then BizkaiaEnviarBienesInversionAltaModif(oParam, oParam.DatosEnvioAlta, lstAlta, 0)
                        If lstModif.Count > 0 AndAlso oParam.P_PreparaDatos.BienesInversionModif Then BizkaiaEnviarBienesInversionAltaModif(oParam, oParam.DatosEnvioModif, lstModif, 1)
                        If lstBaja.Count > 0 AndAlso oParam.P_PreparaDatos.BienesInversionBaja Then BizkaiaEnviarBienesInversionBaja(oParam, oParam.DatosEnvioBaja, lstBaja)
                    Case AgenciaTributaria.Araba
                        If lstAlta.Count > 0 AndAlso oParam.P_PreparaDatos.BienesInversionAlta Then ArabaEnviarBienesInversionAltaModif(oParam, oParam.DatosEnvioAlta, lstAlta, 0)
                        If lstModif.Count > 0 AndAlso oParam.P_PreparaDatos.BienesInversionModif Then ArabaEnviarBienesInversionAltaModif(oParam, oParam.DatosEnvioModif, lstModif, 1)
                        If lstBaja.Count > 0 AndAlso oParam.P_PreparaDatos.BienesInversionBaja Then ArabaEnviarBienesInversionBaja(oParam, oParam.DatosEnvioBaja, lstBaja)
                End Select

            End Sub
            ''' <summary>
            ''' The query is routed to the implementation for the configured agency, and any other
            ''' agency value does nothing.
            ''' </summary>
            Public Sub M_ConsultarBienesInversion(ByRef oParam As ConsultarBienesInversionParams)

                Select Case P_AgenciaTributaria
                    Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra
                        AeatConsultarBienesInversion(oParam)
                    Case AgenciaTributaria.Gipuzkoa
                        GipuzkoaConsultarBienesInversion(oParam)
                    Case AgenciaTributaria.Bizkaia
                        BizkaiaConsultarBienesInversion(oParam)
                    Case AgenciaTributaria.Araba
                        ArabaConsultarBienesInversion(oParam)
                End Select

            End Sub

            ''' <summary>
            ''' The query asks for the whole year given by oParam.Ejercicio, then follows the paging
            ''' key until a page comes back short. Results accumulate in oParam.lstAgenciaViajes,
            ''' and the XML of each page is appended to oParam.XmlResponse.
            ''' </summary>
            Private Sub BizkaiaConsultarAgenciaViajes(ByRef oParam As ConsultarAgenciaViajesParams)

                Dim oService As New alvirioBizkaiaServiceOpTributarias.alvirioService
                Dim oAlvirioRequest As New alvirioBizkaiaServiceOpTributarias.LRConsultaAgenciasViajesType
                oAlvirioRequest.Cabecera = New alvirioBizkaiaServiceOpTributarias.CabeceraConsultaAlvirio With {
                    .IDVersionAlvirio = alvirioBizkaiaServiceOpTributarias.VersionAlvirioType.Item11}
                oAlvirioRequest.Cabecera.Titular = New alvirioBizkaiaServiceOpTributarias.PersonaFisicaJuridicaUnicaESType With {
                    .NIF = oParam.TitularNif,
                    .NombreRazon = oParam.TitularNombre}
                oAlvirioRequest.FiltroConsulta = New alvirioBizkaiaServiceOpTributarias.LRFiltroAgenciasViajesType
                oAlvirioRequest.FiltroConsulta.PeriodoLiquidacion = New alvirioBizkaiaServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion With {
                    .Ejercicio = oParam.Ejercicio.ToString,
                    .Periodo = alvirioBizkaiaServiceOpTributarias.TipoPeriodoType.Item0A}
                oService.ClientCertificates.Add(CType(oParam.cert, X509Certificate))

                ' XmlResponse is cleared once here and then appended per page, so after a
                ' multi-page query it holds several concatenated response documents.
                oParam.XmlResponse = String.Empty

                Dim bMore As Boolean = True
                Dim nPagina As Integer
                Dim oAlvirioResponse As alvirioBizkaiaServiceOpTributarias.RespuestaConsultaLRAgenciasViajesType
                ' bMore is reset at the top of each pass, so an exception or a result other than
                ' ConDatos ends the loop after that page.
                Do While bMore
                    bMore = False
                    nPagina += 1

                    RaiseEvent E_Message(String.Format(ConsultandoAgenciaViajes, nPagina.ToString("N0")), EventLogEntryType.Information)

                    Try
                        oAlvirioResponse = oService.ConsultaLRAgenciasViajes(oAlvirioRequest)
                    Catch ex As Exception
                        oAlvirioResponse = Nothing
                        GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                    End Try

                    If oAlvirioResponse IsNot Nothing Then
                        Select Case oAlvirioResponse.ResultadoConsulta
                            Case alvirioBizkaiaServiceOpTributarias.ResultadoConsultaType.ConDatos
                                oParam.XmlResponse &= Object2Xml(oAlvirioResponse)
                                ' A page holding exactly K_MaxFacturas records is taken to mean
                                ' more may follow, and a shorter page ends the query.
                                bMore = oAlvirioResponse.RegistroRespuestaConsultaLRAgenciasViajes.Count = K_MaxFacturas

                                ' The list is created only on page 1 so that later pages append to
                                ' it. If the first page has no data, the list keeps whatever value
                                ' it had before.
                                If nPagina = 1 Then oParam.lstAgenciaViajes = New List(Of AgenciaViajes)
                                ' The year is taken from the response, not the request. CShort
                                ' throws if Ejercicio is not numeric.
                                Dim nEjerc As Short = CShort(oAlvirioResponse.PeriodoLiquidacion.Ejercicio)
                                For Each oAgenciaViajes As alvirioBizkaiaServiceOpTributarias.RegistroRespuestaConsultaAgenciasViajesType In oAlvirioResponse.RegistroRespuestaConsultaLRAgenciasViajes
                                    oParam.lstAgenciaViajes.Add(BizkaiaAgenciaViajes2AgenciaViajes(oAgenciaViajes, oParam.acy_id, nEjerc))
                                Next

                                ' The next request resumes after the counterpart of the last
                                ' record on this page. The same request object is reused, so only
                                ' the paging key changes between pages.
                                If bMore Then
                                    oAlvirioRequest.FiltroConsulta.ClavePaginacion = New alvirioBizkaiaServiceOpTributarias.LRFiltroAgenciasViajesTypeClavePaginacion
                                    oAlvirioRequest.FiltroConsulta.ClavePaginacion.Contraparte = oAlvirioResponse.RegistroRespuestaConsultaLRAgenciasViajes(oAlvirioResponse.RegistroRespuestaConsultaLRAgenciasViajes.Count - 1).DatosAgenciasViajes.Contraparte
                                End If
                            ' Any other result sets code "0" and "Sin datos", even when earlier
                            ' pages already returned records.
                            Case Else
                                oParam.errCode = "0"
                                oParam.errDescription = "Sin datos"
                        End Select
                    End If
                Loop

            End Sub

            ''' <summary>
            ''' The emitter is always the presenter's NIF with country Spain, and the year comes
            ''' from the caller. The amount goes through alvirioGetValue.
            ''' </summary>
            Private Function BizkaiaAgenciaViajes2AgenciaViajes(oAlvirioSeguro As alvirioBizkaiaServiceOpTributarias.RegistroRespuestaConsultaAgenciasViajesType, acy_id As Int32, nEjercicio As Short) As AgenciaViajes
                Dim oFra As New AgenciaViajes
                oFra.iav_acy_id = acy_id
                oFra.iav_factot = alvirioGetValue(oAlvirioSeguro.DatosAgenciasViajes.ImporteTotal)
                oFra.iav_year = nEjercicio
                oFra.iav_eminif = oAlvirioSeguro.DatosPresentacion.NIFPresentador
                oFra.iav_ge1_em = SysTipos.GeoCountry.valEspana
                ' If a timestamp does not parse, TryParse leaves the date at DateTime.MinValue.
                DateTime.TryParse(oAlvirioSeguro.DatosPresentacion.TimestampPresentacion, oFra.aeatFechaPresentacion)
                DateTime.TryParse(oAlvirioSeguro.EstadoAgenciasViajes.TimestampUltimaModificacion, oFra.aeatFechaUltimaModificacion)
                oFra.aeatErrorCodigo = oAlvirioSeguro.EstadoAgenciasViajes.CodigoErrorRegistro
                oFra.aeatErrorDescripcion = oAlvirioSeguro.EstadoAgenciasViajes.DescripcionErrorRegistro
                oFra.aeatEstado = oAlvirioSeguro.EstadoAgenciasViajes.EstadoRegistro.ToString

                ' When Contraparte is missing, all recipient fields keep their defaults. The name
                ' is still copied when Contraparte exists but its Item is Nothing.
                If oAlvirioSeguro.DatosAgenciasViajes.Contraparte IsNot Nothing Then
                    If oAlvirioSeguro.DatosAgenciasViajes.Contraparte.Item IsNot Nothing Then
                        ' A foreign counterpart supplies its ID, its country through
                        ' BizkaiaAgenciaViajesGetPaisIso, and a document type looked up by the
                        ' IDType member name.
                        If oAlvirioSeguro.DatosAgenciasViajes.Contraparte.Item.GetType = GetType(alvirioBizkaiaServiceOpTributarias.IDOtroType) Then
                            With CType(oAlvirioSeguro.DatosAgenciasViajes.Contraparte.Item, alvirioBizkaiaServiceOpTributarias.IDOtroType)
                                oFra.iav_recnif = .ID
                                oFra.iav_ge1_re = BizkaiaAgenciaViajesGetPaisIso(.CodigoPais)
                                oFra.iav_std_re = P_SysTipoDoc.M_GetValue(.IDType.ToString)
                            End With
                        Else
                            ' Any other Item is treated as a Spanish NIF string, and CStr throws
                            ' if it is not convertible to a string.
                            oFra.iav_recnif = CStr(oAlvirioSeguro.DatosAgenciasViajes.Contraparte.Item)
                            oFra.iav_ge1_re = SysTipos.GeoCountry.valEspana
                        End If
                    End If
                    oFra.iav_recnom = oAlvirioSeguro.DatosAgenciasViajes.Contraparte.NombreRazon
                End If

                Return oFra

            End Function

        End Class

    End Class
End Namespace
