' Queries, registers and cancels CobroMetalico records through the
' alvirioBizkaiaServiceOpTributarias web service, converting between its generated types and
' Facturas.CobroMetalico. The query path requests pages with a client certificate and turns each
' returned record into an entry of oParam.lstCobrosMetalico through
' BizkaiaCobroMetalico2CobroMetalico. The two send paths build a request array with
' BizkaiaGetCobroMetalico or BizkaiaGetCobroMetalicoBaja and call the service. They log the
' exchange through GeneraNuevoEnvio, then copy each response line's state onto the matching entry
' already held in oParams.lstCobrosMetalico and write the SQL built from those entries. Country
' values move between the internal id and the service enum only through the two helpers at the
' end.
Imports System.Text
Imports alvirioBizkaiaServiceOpTributarias = CyriNexClass.alvirioBizkaiaServiceOpTributarias

Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable

    Partial Private Class Comm


#Region " Bizkaia "

#Region " Cobros metalico "

#Region " Consultar "

        ''' <summary>
        ''' Fills oParam.XmlResponse and oParam.lstCobrosMetalico for one year and holder,
        ''' requesting more pages for as long as the previous page came back full; errors are
        ''' reported through oParam.errCode and oParam.errDescription instead of being thrown.
        ''' </summary>
        Private Sub BizkaiaConsultarCobrosMetalico(ByRef oParam As ConsultarCobrosMetalicoParams)
            Dim oService = New alvirioBizkaiaServiceOpTributarias.alvirioService

            Dim oParamsModel = New alvirioBizkaiaServiceOpTributarias.LRConsultaCobrosMetalicoType()
            ' The same version value, Item11, is used in the query, register and cancel headers.
            oParamsModel.Cabecera = New alvirioBizkaiaServiceOpTributarias.CabeceraConsultaAlvirio With {.IDVersionAlvirio = alvirioBizkaiaServiceOpTributarias.VersionAlvirioType.Item11}
            oParamsModel.Cabecera.Titular = New alvirioBizkaiaServiceOpTributarias.PersonaFisicaJuridicaUnicaESType() With {.NIF = oParam.TitularNif, .NombreRazon = oParam.TitularNombre}
            oParamsModel.FiltroConsulta = New alvirioBizkaiaServiceOpTributarias.LRFiltroCobrosMetalicoType
            ' The period is fixed to Item0A, so one query covers the whole year given by
            ' oParam.Ejercicio.
            oParamsModel.FiltroConsulta.PeriodoLiquidacion = New alvirioBizkaiaServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion With {
            .Ejercicio = oParam.Ejercicio.ToString, .Periodo = alvirioBizkaiaServiceOpTributarias.TipoPeriodoType.Item0A}
            oService.ClientCertificates.Add(oParam.cert)

            ' Cleared before the loop because each page's XML is appended to it below.
            oParam.XmlResponse = String.Empty
            Dim bConsultar As Boolean = True
            Dim nContador As Integer
            While bConsultar
                ' The flag is reset at the start of each pass, so the loop repeats only when a
                ' full page explicitly sets it again; a failed call or an empty result ends the
                ' loop.
                bConsultar = False
                nContador += 1
                ' nContador is the 1-based page number, formatted with group separators for the
                ' message.
                RaiseEvent E_Message(String.Format("Consultado cobros metalico... (Página {0})", nContador.ToString("N0")), EventLogEntryType.Information)

                Dim ws_result As alvirioBizkaiaServiceOpTributarias.RespuestaConsultaLRCobrosMetalicoType
                Try
                    ws_result = oService.ConsultaLRCobrosMetalico(oParamsModel)
                Catch ex As Exception
                    ws_result = Nothing
                    GetRespuestaError(ex.Message(), oParam.errCode, oParam.errDescription)
                End Try
                If (ws_result IsNot Nothing) Then
                    If (ws_result.ResultadoConsulta = alvirioBizkaiaServiceOpTributarias.ResultadoConsultaType.ConDatos) Then
                        ' Each page adds a separate serialized document, so after three pages
                        ' XmlResponse holds three concatenated XML documents rather than one.
                        oParam.XmlResponse += Object2Xml(ws_result)

                        ' A page with exactly K_MaxFacturas records is taken to mean more may
                        ' follow; a page with even one record fewer is treated as the last.
                        bConsultar = (ws_result.RegistroRespuestaConsultaLRCobrosMetalico.Count = K_MaxFacturas)
                        ' The list is created on the first page and later pages are appended to it.
                        If (nContador = 1) Then oParam.lstCobrosMetalico = New List(Of Facturas.CobroMetalico)

                        ' The year stored on each record comes from the response period, not from
                        ' oParam.Ejercicio.
                        Dim shEjercicio As Short = ws_result.PeriodoLiquidacion.Ejercicio
                        For Each oAlvirioFactura In ws_result.RegistroRespuestaConsultaLRCobrosMetalico
                            oParam.lstCobrosMetalico.Add(BizkaiaCobroMetalico2CobroMetalico(oAlvirioFactura, oParam.acy_id, shEjercicio))
                        Next
                        If (bConsultar) Then
                            ' The next request continues after the counterparty of the last record
                            ' on this page, so the order of records within the response matters.
                            oParamsModel.FiltroConsulta.ClavePaginacion = New alvirioBizkaiaServiceOpTributarias.LRFiltroCobrosMetalicoTypeClavePaginacion
                            oParamsModel.FiltroConsulta.ClavePaginacion.Contraparte =
                                ws_result.RegistroRespuestaConsultaLRCobrosMetalico(ws_result.RegistroRespuestaConsultaLRCobrosMetalico.Count - 1).DatosCobroMetalico.Contraparte
                        End If
                    Else
                        ' This branch can also run on a later page after earlier pages returned
                        ' data; the records already added stay in the list even though errCode is
                        ' set to "0".
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                    End If
                End If
            End While
        End Sub

        ''' <summary>
        ''' Maps one returned record onto a new CobroMetalico, tagging it with acy_id and the given
        ''' year; the issuer country is always set to Spain.
        ''' </summary>
        Private Function BizkaiaCobroMetalico2CobroMetalico(ByVal oAlvirioFactura As alvirioBizkaiaServiceOpTributarias.RegistroRespuestaConsultaCobrosMetalicoType, ByVal acy_id As Integer, ByVal nEjercicio As Short) As Facturas.CobroMetalico
            Dim oCobroMetalico = New Facturas.CobroMetalico
            oCobroMetalico.icm_acy_id = acy_id
            oCobroMetalico.icm_factot = alvirioGetValue(oAlvirioFactura.DatosCobroMetalico.ImporteTotal)
            oCobroMetalico.icm_year = nEjercicio
            oCobroMetalico.icm_eminif = oAlvirioFactura.DatosPresentacion.NIFPresentador
            oCobroMetalico.icm_ge1_em = SysTipos.GeoCountry.valEspana

            ' When TryParse fails the target field is set to DateTime.MinValue, so an unreadable
            ' timestamp shows up as that minimum date rather than causing an error.
            Date.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion, oCobroMetalico.aeatFechaPresentacion)
            Date.TryParse(oAlvirioFactura.EstadoCobroMetalico.TimestampUltimaModificacion, oCobroMetalico.aeatFechaUltimaModificacion)

            oCobroMetalico.aeatErrorCodigo = oAlvirioFactura.EstadoCobroMetalico.CodigoErrorRegistro
            oCobroMetalico.aeatErrorDescripcion = oAlvirioFactura.EstadoCobroMetalico.DescripcionErrorRegistro
            ' The state is stored as the enum member name, the same form the send paths write back
            ' from response lines.
            oCobroMetalico.aeatEstado = oAlvirioFactura.EstadoCobroMetalico.EstadoRegistro.ToString()

            If (oAlvirioFactura.DatosCobroMetalico.Contraparte IsNot Nothing) Then
                If (oAlvirioFactura.DatosCobroMetalico.Contraparte.Item IsNot Nothing) Then
                    ' The counterparty item is either an IDOtroType, used for non-Spanish
                    ' identifiers, or a plain NIF string.
                    If (oAlvirioFactura.DatosCobroMetalico.Contraparte.Item.GetType() = GetType(alvirioBizkaiaServiceOpTributarias.IDOtroType)) Then
                        Dim oContraparte As alvirioBizkaiaServiceOpTributarias.IDOtroType = oAlvirioFactura.DatosCobroMetalico.Contraparte.Item
                        oCobroMetalico.icm_recnif = oContraparte.ID
                        oCobroMetalico.icm_ge1_re = BizkaiaCobroMetalicoGetPaisIso(oContraparte.CodigoPais)
                        ' The document type is looked up by the enum member name, whereas the send
                        ' builders produce IDType by subtracting one from icm_std_re.
                        oCobroMetalico.icm_std_re = P_SysTipoDoc.M_GetValue(oContraparte.IDType.ToString())
                        oContraparte = Nothing
                    Else
                        ' A plain string item is taken as a Spanish NIF, so the receiver country
                        ' is fixed to Spain.
                        oCobroMetalico.icm_recnif = oAlvirioFactura.DatosCobroMetalico.Contraparte.Item
                        oCobroMetalico.icm_ge1_re = SysTipos.GeoCountry.valEspana
                    End If
                End If
                ' The name is copied whenever a counterparty exists, even if its item is Nothing.
                oCobroMetalico.icm_recnom = oAlvirioFactura.DatosCobroMetalico.Contraparte.NombreRazon
            End If

            Return oCobroMetalico
        End Function

#End Region

#Region " Enviar "

        ''' <summary>
        ''' Registers or modifies the records in aFras, using TipoEnvio as the communication type.
        ''' It then reconciles the response lines against oParams.lstCobrosMetalico and replaces
        ''' oDatosEnvio with a new instance that reflects the outcome.
        ''' </summary>
        Private Sub BizkaiaEnviarCobrosMetalicoAltaModif(ByRef oParams As EnviarCobrosMetalicoParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.CobroMetalico), ByVal TipoEnvio As Byte)
            Dim oAlvirioCobrosMetalico = New alvirioBizkaiaServiceOpTributarias.SuministroLRCobrosMetalico

            oDatosEnvio = New DatosEnvio
            With oAlvirioCobrosMetalico
                .Cabecera = New alvirioBizkaiaServiceOpTributarias.CabeceraAlvirio()
                .Cabecera.IDVersionAlvirio = alvirioBizkaiaServiceOpTributarias.VersionAlvirioType.Item11
                .Cabecera.TipoComunicacion = TipoEnvio
                .Cabecera.Titular = New alvirioBizkaiaServiceOpTributarias.PersonaFisicaJuridicaESType() With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}

                ' The array is sized to aFras.Count, so request slots line up one-to-one with the
                ' records, in list order.
                ReDim .RegistroLRCobrosMetalico(aFras.Count - 1)
                Dim n As Integer
                For Each oFra As Facturas.CobroMetalico In aFras
                    .RegistroLRCobrosMetalico.SetValue(BizkaiaGetCobroMetalico(oParams, oFra), n)
                    n += 1
                Next
            End With

            ' Serialized before the call, so the request XML is still kept in oDatosEnvio when the
            ' service call throws.
            oDatosEnvio.XmlRequest = Object2Xml(oAlvirioCobrosMetalico)

            Dim oService = New alvirioBizkaiaServiceOpTributarias.alvirioService() With {.Timeout = P_alvirioTimeOut}
            oService.ClientCertificates.Add(oParams.cert)

            Dim resp As alvirioBizkaiaServiceOpTributarias.RespuestaLRIMetalicoType
            Try
                resp = oService.SuministroLRCobrosMetalico(oAlvirioCobrosMetalico)

                ' A missing CSV is stored as an empty string so later consumers never see Nothing.
                If (resp.CSV IsNot Nothing) Then oDatosEnvio.Csv = resp.CSV Else oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = Object2Xml(resp.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty

            Catch ex As Exception
                resp = Nothing
                ' On failure the full exception text, not a service reply, is kept as the response
                ' XML.
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString()
            End Try

            ' The exchange is logged whether or not the call succeeded; per-record updates only
            ' run when this returns a positive id and a response exists.
            Dim ete_id As Integer = GeneraNuevoEnvio(oParams.acy_id, 6, oDatosEnvio)

            Dim hayerrores As Boolean = False
            If ((ete_id > 0) AndAlso (resp IsNot Nothing)) Then
                Dim dFechaPresentacion As Date
                Dim sVal As New StringBuilder
                ' When the response carries no usable timestamp, the local time of processing is
                ' used as the presentation date.
                If (resp.DatosPresentacion Is Nothing) OrElse (Not Date.TryParse(resp.DatosPresentacion.TimestampPresentacion, dFechaPresentacion)) Then
                    dFechaPresentacion = Date.Now
                End If

                ' Every response line is matched using the year of the first record in aFras, so
                ' this path expects aFras to hold at least one record, all from the same year.
                Dim ejerciciotemp As Integer = aFras(0).icm_year
                Dim nPais As Short
                Dim sNif As String
                Dim tipoFac As Facturas.CobroMetalico

                For Each linea In resp.RespuestaLinea

                    ' Mirrors the item handling on the read path: a plain NIF string means Spain,
                    ' an IDOtroType carries its own country.
                    If (Not TypeOf linea.Contraparte.Item Is alvirioBizkaiaServiceOpTributarias.IDOtroType) Then
                        nPais = SysTipos.GeoCountry.valEspana
                        sNif = linea.Contraparte.Item
                    Else
                        Dim oContraparte As alvirioBizkaiaServiceOpTributarias.IDOtroType = linea.Contraparte.Item
                        sNif = oContraparte.ID
                        nPais = BizkaiaCobroMetalicoGetPaisIso(oContraparte.CodigoPais)

                        oContraparte = Nothing
                    End If

                    ' Matching is done on oParams.lstCobrosMetalico, not aFras, by year, receiver
                    ' country and NIF; only the first match is updated, and response lines with no
                    ' match are skipped.
                    tipoFac = oParams.lstCobrosMetalico.Find(Function(x) (x.icm_year = ejerciciotemp) AndAlso (x.icm_ge1_re = nPais) AndAlso (x.icm_recnif = sNif))

                    If tipoFac IsNot Nothing Then
                        tipoFac.aeatErrorCodigo = linea.CodigoErrorRegistro
                        tipoFac.aeatErrorDescripcion = linea.DescripcionErrorRegistro
                        tipoFac.aeatEstado = linea.EstadoRegistro.ToString
                        tipoFac.aeatFechaPresentacion = dFechaPresentacion

                        ' SQL for all matched lines is accumulated and sent in one write after the
                        ' loop.
                        sVal.Append(tipoFac.M_GetConsultaRegistroEnvio(ete_id, CType(linea.EstadoRegistro, Byte), linea.CodigoErrorRegistro & Space(1) & linea.DescripcionErrorRegistro))


                        ' A single Incorrecto line is enough to mark the whole send as having
                        ' errors.
                        If (Not hayerrores) AndAlso (linea.EstadoRegistro = alvirioBizkaiaServiceOpTributarias.EstadoRegistroType.Incorrecto) Then
                            hayerrores = True
                        End If
                    End If

                Next

                ' Only the description changes here; errCode stays empty, as set after the
                ' successful call.
                If hayerrores Then
                    oDatosEnvio.errDescription = "Con errores"
                End If

                ' Nothing is written when no response line matched a record.
                If (sVal.Length > 0) Then
                    If (Not P_Data.M_DBSQLWrite(sVal.ToString, Nothing)) Then
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Cancels the records in aFras through AnulacionLRCobrosMetalico. Logging, reconciliation
        ''' and the first-record year rule work the same as in the register path, but the header has
        ''' no communication type and the records carry no amount.
        ''' </summary>
        Private Sub BizkaiaEnviarCobrosMetalicoBaja(ByRef oParams As EnviarCobrosMetalicoParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.CobroMetalico))
            Dim oAlvirioCobrosMetalico = New alvirioBizkaiaServiceOpTributarias.BajaLRCobrosMetalico

            oDatosEnvio = New DatosEnvio
            With oAlvirioCobrosMetalico
                .Cabecera = New alvirioBizkaiaServiceOpTributarias.CabeceraAlvirioBaja()
                .Cabecera.IDVersionAlvirio = alvirioBizkaiaServiceOpTributarias.VersionAlvirioType.Item11
                .Cabecera.Titular = New alvirioBizkaiaServiceOpTributarias.PersonaFisicaJuridicaESType() With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}

                ReDim .RegistroLRBajaCobrosMetalico(aFras.Count - 1)
                Dim n As Integer
                For Each oFra As Facturas.CobroMetalico In aFras
                    oAlvirioCobrosMetalico.RegistroLRBajaCobrosMetalico.SetValue(BizkaiaGetCobroMetalicoBaja(oParams, oFra), n)
                    n += 1
                Next
            End With

            oDatosEnvio.XmlRequest = Object2Xml(oAlvirioCobrosMetalico)

            Dim oService = New CyriNexClass.alvirioBizkaiaServiceOpTributarias.alvirioService() With {.Timeout = P_alvirioTimeOut}
            oService.ClientCertificates.Add(oParams.cert)

            Dim resp As alvirioBizkaiaServiceOpTributarias.RespuestaLRBajaIMetalicoType
            Try
                resp = oService.AnulacionLRCobrosMetalico(oAlvirioCobrosMetalico)

                If (resp.CSV IsNot Nothing) Then oDatosEnvio.Csv = resp.CSV Else oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = Object2Xml(resp.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty

            Catch ex As Exception
                resp = Nothing
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString()
            End Try

            ' Logged the same way as a registration, and reconciled only when the id is positive
            ' and a response exists.
            Dim ete_id As Integer = GeneraNuevoEnvio(oParams.acy_id, 6, oDatosEnvio)

            Dim hayerrores As Boolean = False
            If ((ete_id > 0) AndAlso (resp IsNot Nothing)) Then
                Dim dFechaPresentacion As Date
                Dim sVal As New StringBuilder
                If (resp.DatosPresentacion Is Nothing) OrElse (Not Date.TryParse(resp.DatosPresentacion.TimestampPresentacion, dFechaPresentacion)) Then
                    dFechaPresentacion = Date.Now
                End If

                ' As in the register path, aFras must hold at least one record whose year applies
                ' to every response line.
                Dim ejerciciotemp As Integer = aFras(0).icm_year
                Dim nPais As Short
                Dim sNif As String
                Dim tipoFac As Facturas.CobroMetalico

                For Each linea In resp.RespuestaLinea

                    If (Not TypeOf linea.Contraparte.Item Is alvirioBizkaiaServiceOpTributarias.IDOtroType) Then
                        nPais = SysTipos.GeoCountry.valEspana
                        sNif = linea.Contraparte.Item
                    Else
                        Dim oContraparte As alvirioBizkaiaServiceOpTributarias.IDOtroType = linea.Contraparte.Item
                        sNif = oContraparte.ID
                        nPais = BizkaiaCobroMetalicoGetPaisIso(oContraparte.CodigoPais)

                        oContraparte = Nothing
                    End If

                    tipoFac = oParams.lstCobrosMetalico.Find(Function(x) (x.icm_year = ejerciciotemp) AndAlso (x.icm_ge1_re = nPais) AndAlso (x.icm_recnif = sNif))

                    If tipoFac IsNot Nothing Then
                        tipoFac.aeatErrorCodigo = linea.CodigoErrorRegistro
                        tipoFac.aeatErrorDescripcion = linea.DescripcionErrorRegistro
                        tipoFac.aeatEstado = linea.EstadoRegistro.ToString
                        tipoFac.aeatFechaPresentacion = dFechaPresentacion

                        sVal.Append(tipoFac.M_GetConsultaRegistroEnvio(ete_id, CType(linea.EstadoRegistro, Byte), linea.CodigoErrorRegistro & Space(1) & linea.DescripcionErrorRegistro))

                        If (Not hayerrores) AndAlso (linea.EstadoRegistro = alvirioBizkaiaServiceOpTributarias.EstadoRegistroType.Incorrecto) Then
                            hayerrores = True
                        End If
                    End If
                Next

                If hayerrores Then
                    oDatosEnvio.errDescription = "Con errores"
                End If

                If (sVal.Length > 0) Then
                    If (Not P_Data.M_DBSQLWrite(sVal.ToString, Nothing)) Then
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Builds one cancellation entry holding year, fixed period Item0A and counterparty, but no
        ''' amount; oParams is not read.
        ''' </summary>
        Private Function BizkaiaGetCobroMetalicoBaja(ByRef oParams As EnviarCobrosMetalicoParams, ByRef oCobroMetalico As Facturas.CobroMetalico) As alvirioBizkaiaServiceOpTributarias.LRBajaCobrosMetalicoType
            Dim oLineaEmitida = New alvirioBizkaiaServiceOpTributarias.LRBajaCobrosMetalicoType() With
            {
            .PeriodoLiquidacion = New alvirioBizkaiaServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion With {
            .Ejercicio = oCobroMetalico.icm_year.ToString, .Periodo = alvirioBizkaiaServiceOpTributarias.TipoPeriodoType.Item0A},
            .Contraparte = New alvirioBizkaiaServiceOpTributarias.PersonaFisicaJuridicaType() With {
            .NombreRazon = oCobroMetalico.icm_recnom}
            }
            ' The representative NIF is set only when one is stored, so an empty value is left out
            ' of the request.
            If (Not String.IsNullOrEmpty(oCobroMetalico.icm_nifrep)) Then
                oLineaEmitida.Contraparte.NIFRepresentante = oCobroMetalico.icm_nifrep
            End If


            ' A Spanish receiver is sent as a bare NIF string; any other country needs an
            ' IDOtroType with country code, document type and identifier.
            If (oCobroMetalico.icm_ge1_re = SysTipos.GeoCountry.valEspana) Then
                oLineaEmitida.Contraparte.Item = oCobroMetalico.icm_recnif
            Else
                With oLineaEmitida.Contraparte
                    Dim oContraparte As New alvirioBizkaiaServiceOpTributarias.IDOtroType
                    ' The Specified flag must be True for the XML serializer to emit CodigoPais at
                    ' all.
                    oContraparte.CodigoPaisSpecified = True
                    oContraparte.CodigoPais = BizkaiaCobroMetalicoGetPais(oCobroMetalico.icm_ge1_re)
                    ' The enum value is one less than the stored type, so an icm_std_re of 3 is
                    ' sent as the IDType member whose value is 2.
                    oContraparte.IDType = oCobroMetalico.icm_std_re - 1
                    oContraparte.ID = oCobroMetalico.icm_recnif
                    .Item = oContraparte
                End With
            End If

            Return oLineaEmitida
        End Function

        ''' <summary>
        ''' Builds one register or modify entry with the same period and counterparty rules as the
        ''' cancellation builder, plus the total amount.
        ''' </summary>
        Private Function BizkaiaGetCobroMetalico(ByRef oParams As EnviarCobrosMetalicoParams, ByRef oCobroMetalico As Facturas.CobroMetalico) As alvirioBizkaiaServiceOpTributarias.LRCobrosMetalicoType
            ' The amount is formatted by alvirioImporte2String, while the read path converts it
            ' back with alvirioGetValue.
            Dim oLineaEmitida = New alvirioBizkaiaServiceOpTributarias.LRCobrosMetalicoType() With
            {
            .PeriodoLiquidacion = New alvirioBizkaiaServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion With {
            .Ejercicio = oCobroMetalico.icm_year.ToString, .Periodo = alvirioBizkaiaServiceOpTributarias.TipoPeriodoType.Item0A},
            .ImporteTotal = alvirioImporte2String(oCobroMetalico.icm_factot, False)
            }

            Dim oContraparte = New alvirioBizkaiaServiceOpTributarias.PersonaFisicaJuridicaType() With {
            .NombreRazon = oCobroMetalico.icm_recnom}
            If (Not String.IsNullOrEmpty(oCobroMetalico.icm_nifrep)) Then
                oContraparte.NIFRepresentante = oCobroMetalico.icm_nifrep
            End If

            If (oCobroMetalico.icm_ge1_re = SysTipos.GeoCountry.valEspana) Then
                'Con nif
                oContraparte.Item = oCobroMetalico.icm_recnif
            Else
                'Con id otro
                With oContraparte
                    Dim oItemOtro As New alvirioBizkaiaServiceOpTributarias.IDOtroType
                    ' Set before CodigoPais so the country is serialized; without it the foreign
                    ' identifier would go out with no country.
                    oItemOtro.CodigoPaisSpecified = True
                    oItemOtro.CodigoPais = BizkaiaCobroMetalicoGetPais(oCobroMetalico.icm_ge1_re)
                    ' Same offset of one as in the cancellation builder, the reverse of the name
                    ' lookup used when reading records.
                    oItemOtro.IDType = oCobroMetalico.icm_std_re - 1
                    oItemOtro.ID = oCobroMetalico.icm_recnif
                    .Item = oItemOtro
                End With
            End If

            ' The counterparty is attached last, after its item has been chosen, so every entry
            ' carries one.
            oLineaEmitida.Contraparte = oContraparte
            Return oLineaEmitida
        End Function

#End Region

        ''' <summary>
        ''' Converts a service country to the internal id by looking up the enum member name, such
        ''' as the name of the member for a two-letter code, in P_GeoCountry.
        ''' </summary>
        Private Function BizkaiaCobroMetalicoGetPaisIso(ByVal alvirioPais As alvirioBizkaiaServiceOpTributarias.CountryType2) As Short
            Return P_GeoCountry.M_GetValue([Enum].GetName(GetType(alvirioBizkaiaServiceOpTributarias.CountryType2), alvirioPais))
        End Function
        ''' <summary>
        ''' Reverse of the helper above: the internal id's code must equal a CountryType2 member
        ''' name, otherwise Enum.Parse throws ArgumentException.
        ''' </summary>
        Private Function BizkaiaCobroMetalicoGetPais(ByVal ge1_id As Short) As alvirioBizkaiaServiceOpTributarias.CountryType2
            Return [Enum].Parse(GetType(alvirioBizkaiaServiceOpTributarias.CountryType2), P_GeoCountry.M_GetCode(ge1_id))
        End Function

#End Region

#End Region

    End Class
End Class
End Namespace
