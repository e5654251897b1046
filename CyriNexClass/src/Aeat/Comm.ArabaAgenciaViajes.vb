' Exchanges travel-agency records with the Araba tax service. A query pulls the holder's records
' for a fiscal year, page by page, into a list. Send routines submit new, changed or cancelled
' records and store each reply line's outcome. Records go out through ArabaGetAgenciaViajes and
' come back through ArabaAgenciaViajes2AgenciaViajes, while two country helpers translate between
' local country ids and the service's country enum. The send routines expect
' oParams.lstAgenciaViajes to already hold the records being sent, because replies are matched
' against that list by counterpart ID, country and year before their state is written to the
' database.
Imports System.Text
Imports BrisaNex
Imports ET_System.StringFunctions

Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable

    Partial Private Class Comm

        '========================================================================================================================================
        '========================================================================================================================================
        '    AGENCIAS DE VIAJES
        '========================================================================================================================================
        '========================================================================================================================================
        ''' <summary>
        ''' Solicitud de consulta de agencias viajes a la agencia tributaria.
        ''' Recupera las agencias de viaje del periodo, según criterio del cliente.
        ''' </summary>
        ''' <param name="oParam"></param>
        ''' <remarks></remarks>
        Public Sub M_ConsultarAgenciaViajes(ByRef oParam As ConsultarAgenciaViajesParams)

            ' Aeat and Navarra share one handler. A P_AgenciaTributaria value not listed here
            ' matches no case, so the call does nothing and leaves oParam untouched.
            Select Case P_AgenciaTributaria
                Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra
                    AeatConsultarAgenciaViajes(oParam)
                Case AgenciaTributaria.Gipuzkoa
                    GipuzkoaConsultarAgenciaViajes(oParam)
                Case AgenciaTributaria.Bizkaia
                    BizkaiaConsultarAgenciaViajes(oParam)
                Case AgenciaTributaria.Araba
                    ArabaConsultarAgenciaViajes(oParam)
            End Select

        End Sub

        ''' <summary>
        ''' Fetches the holder's travel-agency records for oParam.Ejercicio, page by page. Each
        ''' page's serialized reply is appended to oParam.XmlResponse and its converted records to
        ''' oParam.lstAgenciaViajes. Service failures and empty replies end the loop and are
        ''' reported through oParam.errCode and oParam.errDescription rather than as an exception.
        ''' </summary>
        Private Sub ArabaConsultarAgenciaViajes(ByRef oParam As ConsultarAgenciaViajesParams)
            Dim oSvc As alvirioArabaServiceOpTributarias.alvirioService = New alvirioArabaServiceOpTributarias.alvirioService

            Dim oReq As alvirioArabaServiceOpTributarias.LRConsultaAgenciasViajesType = New alvirioArabaServiceOpTributarias.LRConsultaAgenciasViajesType
            oReq.Cabecera = New alvirioArabaServiceOpTributarias.CabeceraConsultaAlvirio
            ' ArabaGetAgenciaViajes uses the same version and period code (Item0A) when sending.
            oReq.Cabecera.IDVersionAlvirio = alvirioArabaServiceOpTributarias.VersionAlvirioType.Item11
            oReq.Cabecera.Titular = New alvirioArabaServiceOpTributarias.PersonaFisicaJuridicaUnicaESType
            oReq.Cabecera.Titular.NIF = oParam.TitularNif
            oReq.Cabecera.Titular.NombreRazon = oParam.TitularNombre
            oReq.FiltroConsulta = New alvirioArabaServiceOpTributarias.LRFiltroAgenciasViajesType
            oReq.FiltroConsulta.PeriodoLiquidacion = New alvirioArabaServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion()
            oReq.FiltroConsulta.PeriodoLiquidacion.Ejercicio = oParam.Ejercicio.ToString
            oReq.FiltroConsulta.PeriodoLiquidacion.Periodo = alvirioArabaServiceOpTributarias.TipoPeriodoType.Item0A

            oSvc.ClientCertificates.Add(oParam.cert)

            ' Cleared here because every page with data appends to it.
            oParam.XmlResponse = String.Empty

            ' bTerminado works as "fetch another page". It starts True to enter the loop and is
            ' reset at the top of each pass, so only a full page turns it back on.
            Dim bTerminado As Boolean = True
            ' Nothing for an Integer is 0, so the first pass counts as page 1.
            Dim nPagCount As Integer = Nothing

            While bTerminado
                bTerminado = False

                nPagCount += 1

                RaiseEvent E_Message(String.Format(ConsultandoAgenciaViajes, nPagCount.ToString("N0")), EventLogEntryType.Information)

                Dim oResp As alvirioArabaServiceOpTributarias.RespuestaConsultaLRAgenciasViajesType
                ' On any exception the error is parsed from its message into oParam and oResp
                ' stays Nothing. Because bTerminado is already False, the loop then ends.
                Try
                    oResp = oSvc.ConsultaLRAgenciasViajes(oReq)
                Catch ex As Exception
                    oResp = Nothing
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try
                If Not oResp Is Nothing Then
                    ' Any other result ends the loop, because bTerminado stays False.
                    If oResp.ResultadoConsulta = alvirioArabaServiceOpTributarias.ResultadoConsultaType.ConDatos Then
                        oParam.XmlResponse &= Object2Xml(oResp)
                        ' A page exactly K_MaxFacturas records long may have more behind it, so
                        ' another request follows. A shorter page is the last: K_MaxFacturas rows
                        ' lead to a further request, while K_MaxFacturas minus one rows stop the
                        ' loop.
                        bTerminado = (oResp.RegistroRespuestaConsultaLRAgenciasViajes.Count = K_MaxFacturas)
                        ' The list is created only on the first page, so later pages add to it. If
                        ' the first page fails or has no data, lstAgenciaViajes keeps whatever it
                        ' held before the call.
                        If nPagCount = 1 Then oParam.lstAgenciaViajes = New List(Of Facturas.AgenciaViajes)

                        ' The year comes from the reply rather than from oParam, and it is stamped
                        ' on every converted record.
                        Dim nEjercicio As Int16 = oResp.PeriodoLiquidacion.Ejercicio
                        For Each oLinea As alvirioArabaServiceOpTributarias.RegistroRespuestaConsultaAgenciasViajesType In oResp.RegistroRespuestaConsultaLRAgenciasViajes
                            oParam.lstAgenciaViajes.Add(ArabaAgenciaViajes2AgenciaViajes(oLinea, oParam.acy_id, nEjercicio))
                        Next
                        If bTerminado Then
                            ' The pagination key is the counterpart of the last record on this
                            ' page. It is set on the same oReq, so the next request continues
                            ' after that record.
                            oReq.FiltroConsulta.ClavePaginacion = New alvirioArabaServiceOpTributarias.LRFiltroAgenciasViajesTypeClavePaginacion
                            oReq.FiltroConsulta.ClavePaginacion.Contraparte = oResp.RegistroRespuestaConsultaLRAgenciasViajes(oResp.RegistroRespuestaConsultaLRAgenciasViajes.Count - 1).DatosAgenciasViajes.Contraparte
                        End If
                    Else
                        ' Also reached when a later page returns no data, so these codes are set
                        ' even after earlier pages filled the list.
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                    End If
                End If
            End While
        End Sub

        ''' <summary>
        ''' Converts one queried record into a Facturas.AgenciaViajes tagged with acy_id and
        ''' nEjercicio. The presenter's NIF becomes the issuer, whose country is always Spain, and
        ''' the counterpart becomes the recipient.
        ''' </summary>
        Private Function ArabaAgenciaViajes2AgenciaViajes(
                            ByVal oAlvirioSeguro As alvirioArabaServiceOpTributarias.RegistroRespuestaConsultaAgenciasViajesType,
                            ByVal acy_id As Integer,
                            ByVal nEjercicio As Short) As Facturas.AgenciaViajes

            Dim oCobro As New Facturas.AgenciaViajes
            With oCobro
                .iav_acy_id = acy_id
                .iav_factot = alvirioGetValue(oAlvirioSeguro.DatosAgenciasViajes.ImporteTotal)
                .iav_year = nEjercicio

                .iav_eminif = oAlvirioSeguro.DatosPresentacion.NIFPresentador
                .iav_ge1_em = SysTipos.GeoCountry.valEspana
                Dim strFecha As String = oAlvirioSeguro.DatosPresentacion.TimestampPresentacion
                ' The property is passed ByRef, so Visual Basic copies the parsed value back into
                ' it. An unreadable timestamp therefore leaves Date.MinValue, not the previous
                ' value.
                Date.TryParse(strFecha, .aeatFechaPresentacion)

                strFecha = oAlvirioSeguro.EstadoAgenciasViajes.TimestampUltimaModificacion
                Date.TryParse(strFecha, .aeatFechaUltimaModificacion)

                .aeatErrorCodigo = oAlvirioSeguro.EstadoAgenciasViajes.CodigoErrorRegistro
                .aeatErrorDescripcion = oAlvirioSeguro.EstadoAgenciasViajes.DescripcionErrorRegistro
                .aeatEstado = oAlvirioSeguro.EstadoAgenciasViajes.EstadoRegistro.ToString

                If Not oAlvirioSeguro.DatosAgenciasViajes.Contraparte Is Nothing Then
                    If Not oAlvirioSeguro.DatosAgenciasViajes.Contraparte.Item Is Nothing Then
                        ' Exact type test. An IDOtroType item is a foreign identifier that carries
                        ' its own country and document type; anything else is taken as a Spanish
                        ' NIF string.
                        If oAlvirioSeguro.DatosAgenciasViajes.Contraparte.Item.GetType Is GetType(alvirioArabaServiceOpTributarias.IDOtroType) Then
                            Dim oId As alvirioArabaServiceOpTributarias.IDOtroType = CType(oAlvirioSeguro.DatosAgenciasViajes.Contraparte.Item, alvirioArabaServiceOpTributarias.IDOtroType)
                            .iav_recnif = oId.ID
                            .iav_ge1_re = ArabaAgenciaViajesGetPaisIso(oId.CodigoPais)
                            ' The document type is looked up by the enum member's name.
                            .iav_std_re = P_SysTipoDoc.M_GetValue(oId.IDType.ToString)
                            oId = Nothing
                        Else
                            .iav_recnif = oAlvirioSeguro.DatosAgenciasViajes.Contraparte.Item
                            .iav_ge1_re = SysTipos.GeoCountry.valEspana
                        End If
                    End If

                    ' The name is copied whenever a counterpart exists, even when its Item is
                    ' Nothing and no NIF was set.
                    .iav_recnom = oAlvirioSeguro.DatosAgenciasViajes.Contraparte.NombreRazon
                End If
            End With

            Return oCobro
        End Function

        ''' <summary>
        ''' Submits aFras as one batch, with TipoEnvio cast to the service's communication-type enum
        ''' by its numeric value. It then records the send and writes each reply line's state back
        ''' to the matching entries of oParams.lstAgenciaViajes and to the database. oDatosEnvio is
        ''' replaced with a new object, so the caller receives the request XML, reply or exception
        ''' text, CSV and error fields of this send only.
        ''' </summary>
        Private Sub ArabaEnviarAgenciaViajesAltaModif(ByRef oParams As EnviarAgenciaViajesParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.AgenciaViajes), TipoEnvio As Byte)
            ' Preparamos datos de factura
            Dim oReq As New alvirioArabaServiceOpTributarias.SuministroLRAgenciasViajes

            oDatosEnvio = New DatosEnvio

            With oReq
                .Cabecera = New alvirioArabaServiceOpTributarias.CabeceraAlvirio
                .Cabecera.IDVersionAlvirio = alvirioArabaServiceOpTributarias.VersionAlvirioType.Item11
                .Cabecera.TipoComunicacion = CType(TipoEnvio, alvirioArabaServiceOpTributarias.ClaveTipoComunicacionType)
                .Cabecera.Titular = New alvirioArabaServiceOpTributarias.PersonaFisicaJuridicaESType
                .Cabecera.Titular.NIF = oParams.TitularNif
                .Cabecera.Titular.NombreRazon = oParams.TitularNombre
                ' The upper bound is Count - 1, giving one slot per record; an empty aFras gives
                ' an empty array.
                ReDim .RegistroLRAgenciasViajes(aFras.Count - 1)
                Dim nCount As Integer
                For Each oCobro As Facturas.AgenciaViajes In aFras
                    .RegistroLRAgenciasViajes.SetValue(ArabaGetAgenciaViajes(oParams, oCobro), nCount)
                    nCount += 1
                Next

                ' Serialized before the call, so the request is kept even when the service fails.
                oDatosEnvio.XmlRequest = Object2Xml(oReq)

                Dim oSvc As New alvirioArabaServiceOpTributarias.alvirioService
                oSvc.Timeout = P_alvirioTimeOut
                oSvc.ClientCertificates.Add(oParams.cert)

                Dim oResp As alvirioArabaServiceOpTributarias.RespuestaLRAgenciasViajesType
                Try
                    oResp = oSvc.SuministroLRAgenciasViajes(oReq)
                    ' A missing CSV is stored as an empty string, so the field is never Nothing
                    ' after a reply.
                    If Not oResp.CSV Is Nothing Then oDatosEnvio.Csv = oResp.CSV Else oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = Object2Xml(oResp.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    oResp = Nothing
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    ' The full exception text takes the place of the reply XML, so the stored send
                    ' record holds the failure details.
                    oDatosEnvio.XmlResponse = ex.ToString
                End Try

                Dim bHayError As Boolean

                Dim nId As Integer
                ' The send is registered whether or not the service answered. Per-line updates
                ' need its id, so they run only when an id above 0 came back and a reply exists.
                nId = GeneraNuevoEnvio(oParams.acy_id, 9, oDatosEnvio)

                If nId > 0 AndAlso Not oResp Is Nothing Then
                    Dim dFechaPresentacion As Date
                    Dim sbUpdates As New System.Text.StringBuilder

                    ' Falls back to the current time when the reply has no presentation data or
                    ' its timestamp cannot be parsed.
                    If oResp.DatosPresentacion Is Nothing OrElse Not Date.TryParse(oResp.DatosPresentacion.TimestampPresentacion, dFechaPresentacion) Then
                        dFechaPresentacion = Date.Now
                    End If

                    ' The first record's year is used to match every reply line, so the batch is
                    ' expected to hold records of a single year.
                    Dim ejercicio As Short = aFras(0).iav_year
                    Dim sNif As String
                    Dim nPais As Short
                    Dim ars As alvirioArabaServiceOpTributarias.RespuestaAgenciasViajesType

                    For Each ars In oResp.RespuestaLinea
                        Dim oCob As Facturas.AgenciaViajes

                        ' The counterpart key is rebuilt the same way
                        ' ArabaAgenciaViajes2AgenciaViajes reads it, so it can be compared with
                        ' the stored iav_recnif and iav_ge1_re.
                        If TypeOf ars.Contraparte.Item Is alvirioArabaServiceOpTributarias.IDOtroType Then
                            With CType(ars.Contraparte.Item, alvirioArabaServiceOpTributarias.IDOtroType)
                                sNif = .ID
                                nPais = ArabaAgenciaViajesGetPaisIso(.CodigoPais)
                            End With
                        Else
                            nPais = SysTipos.GeoCountry.valEspana
                            sNif = ars.Contraparte.Item
                        End If
                        ' Lines are matched in oParams.lstAgenciaViajes, not in aFras. A line with
                        ' no match updates nothing and does not count toward bHayError.
                        oCob = oParams.lstAgenciaViajes.Find(Function(oFra) oFra.iav_recnif = sNif And oFra.iav_ge1_re = nPais And oFra.iav_year = ejercicio)

                        If Not oCob Is Nothing Then
                            oCob.aeatErrorCodigo = ars.CodigoErrorRegistro
                            oCob.aeatErrorDescripcion = ars.DescripcionErrorRegistro
                            oCob.aeatEstado = ars.EstadoRegistro.ToString
                            oCob.aeatFechaPresentacion = dFechaPresentacion
                            ' Each matched line adds SQL text built from the send id, the numeric
                            ' state and "code description". All of it runs together in one write
                            ' after the loop.
                            sbUpdates.Append(oCob.M_GetConsultaRegistroEnvio(nId, CByte(ars.EstadoRegistro), ars.CodigoErrorRegistro & Space(1) & ars.DescripcionErrorRegistro))

                            ' Latches: once one line is Incorrecto, the flag stays True for the
                            ' rest of the batch.
                            If Not bHayError Then
                                bHayError = (ars.EstadoRegistro = alvirioArabaServiceOpTributarias.EstadoRegistroType.Incorrecto)
                            End If
                        End If
                    Next

                    If bHayError Then
                        ' Overwrites the empty description set on success, while errCode stays
                        ' empty.
                        oDatosEnvio.errDescription = "Con errores"
                    End If
                    ' The collected updates go to the database in a single M_DBSQLWrite call,
                    ' which is skipped when no line matched.
                    If sbUpdates.Length > 0 Then
                        If Not P_Data.M_DBSQLWrite(sbUpdates.ToString, Nothing) Then
                        End If
                    End If
                End If
            End With
        End Sub

        ''' <summary>
        ''' Cancels aFras in one batch using the same flow as ArabaEnviarAgenciaViajesAltaModif:
        ''' serialize, call the service, register the send, then match reply lines to
        ''' oParams.lstAgenciaViajes and write their state. Here the header carries no communication
        ''' type, and each record carries only the period and counterpart.
        ''' </summary>
        Private Sub ArabaEnviarAgenciaViajesBaja(ByRef oParams As EnviarAgenciaViajesParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.AgenciaViajes))
            ' Preparamos datos de factura
            Dim oReq As New alvirioArabaServiceOpTributarias.BajaLRAgenciasViajes

            oDatosEnvio = New DatosEnvio

            With oReq
                .Cabecera = New alvirioArabaServiceOpTributarias.CabeceraAlvirioBaja
                .Cabecera.IDVersionAlvirio = alvirioArabaServiceOpTributarias.VersionAlvirioType.Item11
                .Cabecera.Titular = New alvirioArabaServiceOpTributarias.PersonaFisicaJuridicaESType
                .Cabecera.Titular.NIF = oParams.TitularNif
                .Cabecera.Titular.NombreRazon = oParams.TitularNombre
                ReDim .RegistroLRBajaAgenciasViajes(aFras.Count - 1)
                Dim nCount As Integer
                For Each oCobro As Facturas.AgenciaViajes In aFras
                    oReq.RegistroLRBajaAgenciasViajes.SetValue(ArabaGetAgenciaViajesBaja(oParams, oCobro), nCount)
                    nCount += 1
                Next

                oDatosEnvio.XmlRequest = Object2Xml(oReq)

                Dim oSvc As New alvirioArabaServiceOpTributarias.alvirioService
                oSvc.Timeout = P_alvirioTimeOut
                oSvc.ClientCertificates.Add(oParams.cert)

                Dim oResp As alvirioArabaServiceOpTributarias.RespuestaLRBajaAgenciasViajesType
                Try
                    ' Handled as in the alta/modification send: success clears the error fields,
                    ' while an exception leaves oResp Nothing, so only the send record is stored.
                    oResp = oSvc.AnulacionLRAgenciasViajes(oReq)
                    If Not oResp.CSV Is Nothing Then oDatosEnvio.Csv = oResp.CSV Else oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = Object2Xml(oResp.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    oResp = Nothing
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString
                End Try

                Dim bHayError As Boolean

                Dim nId As Integer
                ' Registered the same way as the alta/modification send, before any reply line is
                ' processed.
                nId = GeneraNuevoEnvio(oParams.acy_id, 9, oDatosEnvio)

                If nId > 0 AndAlso Not oResp Is Nothing Then
                    Dim dFechaPresentacion As Date
                    Dim sbUpdates As New System.Text.StringBuilder

                    If oResp.DatosPresentacion Is Nothing OrElse Not Date.TryParse(oResp.DatosPresentacion.TimestampPresentacion, dFechaPresentacion) Then
                        dFechaPresentacion = Date.Now
                    End If

                    Dim ejercicio As Short = aFras(0).iav_year
                    Dim sNif As String
                    Dim nPais As Short
                    Dim ars As alvirioArabaServiceOpTributarias.RespuestaAgenciasViajesBajaType

                    For Each ars In oResp.RespuestaLinea
                        Dim oViajes As Facturas.AgenciaViajes

                        If TypeOf ars.Contraparte.Item Is alvirioArabaServiceOpTributarias.IDOtroType Then
                            With CType(ars.Contraparte.Item, alvirioArabaServiceOpTributarias.IDOtroType)
                                sNif = .ID
                                nPais = ArabaAgenciaViajesGetPaisIso(.CodigoPais)
                            End With
                        Else
                            nPais = SysTipos.GeoCountry.valEspana
                            sNif = ars.Contraparte.Item
                        End If
                        ' Uses the same key and the same first-record year as the
                        ' alta/modification send; unmatched lines are skipped.
                        oViajes = oParams.lstAgenciaViajes.Find(Function(oFra) oFra.iav_recnif = sNif And oFra.iav_ge1_re = nPais And oFra.iav_year = ejercicio)

                        If Not oViajes Is Nothing Then
                            oViajes.aeatErrorCodigo = ars.CodigoErrorRegistro
                            oViajes.aeatErrorDescripcion = ars.DescripcionErrorRegistro
                            oViajes.aeatEstado = ars.EstadoRegistro.ToString
                            oViajes.aeatFechaPresentacion = dFechaPresentacion
                            sbUpdates.Append(oViajes.M_GetConsultaRegistroEnvio(nId, CByte(ars.EstadoRegistro), ars.CodigoErrorRegistro & Space(1) & ars.DescripcionErrorRegistro))

                            If Not bHayError Then
                                bHayError = (ars.EstadoRegistro = alvirioArabaServiceOpTributarias.EstadoRegistroType.Incorrecto)
                            End If
                        End If
                    Next

                    ' Only lines that found a match in the list can set this flag.
                    If bHayError Then
                        oDatosEnvio.errDescription = "Con errores"
                    End If
                    If sbUpdates.Length > 0 Then
                        If Not P_Data.M_DBSQLWrite(sbUpdates.ToString, Nothing) Then
                        End If
                    End If
                End If
            End With
        End Sub

        ''' <summary>
        ''' Builds the full submission record and keeps only its identifying parts; the amount
        ''' computed there is discarded.
        ''' </summary>
        Private Function ArabaGetAgenciaViajesBaja(ByRef oParams As EnviarAgenciaViajesParams, ByRef oAgenciaViajes As Facturas.AgenciaViajes) As alvirioArabaServiceOpTributarias.LRBajaAgenciasViajesType
            Dim oBaja As New alvirioArabaServiceOpTributarias.LRBajaAgenciasViajesType

            ' The record is identified as in ArabaGetAgenciaViajes: period and counterpart.
            With ArabaGetAgenciaViajes(oParams, oAgenciaViajes)
                oBaja.PeriodoLiquidacion = .PeriodoLiquidacion
                oBaja.Contraparte = .Contraparte
            End With

            Return oBaja
        End Function

        ''' <summary>
        ''' Turns a local record into the service's submission type, the reverse direction of
        ''' ArabaAgenciaViajes2AgenciaViajes. The presenter NIF and the state fields are not sent.
        ''' </summary>
        Private Function ArabaGetAgenciaViajes(ByRef oParams As EnviarAgenciaViajesParams, ByRef oAgenciaViajes As Facturas.AgenciaViajes) As alvirioArabaServiceOpTributarias.LRAgenciasViajesType
            Dim oSDT As New alvirioArabaServiceOpTributarias.LRAgenciasViajesType

            oSDT.PeriodoLiquidacion = New alvirioArabaServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion() With {
                .Ejercicio = oAgenciaViajes.iav_year.ToString,
                .Periodo = alvirioArabaServiceOpTributarias.TipoPeriodoType.Item0A
            }

            oSDT.ImporteTotal = alvirioImporte2String(oAgenciaViajes.iav_factot, False)

            Dim oPersona As New alvirioArabaServiceOpTributarias.PersonaFisicaJuridicaType
            oPersona.NombreRazon = oAgenciaViajes.iav_recnom
            ' The representative NIF is left as Nothing when empty, so no empty value is
            ' serialized.
            If Not String.IsNullOrEmpty(oAgenciaViajes.iav_nifrep) Then oPersona.NIFRepresentante = oAgenciaViajes.iav_nifrep

            ' Spanish counterparts are sent as a bare NIF string. Any other country needs an
            ' IDOtroType with country, document type and ID.
            If oAgenciaViajes.iav_ge1_re = SysTipos.GeoCountry.valEspana Then
                oPersona.Item = oAgenciaViajes.iav_recnif
            Else
                oPersona.Item = New alvirioArabaServiceOpTributarias.IDOtroType
                With CType(oPersona.Item, alvirioArabaServiceOpTributarias.IDOtroType)
                    ' Without CodigoPaisSpecified set to True, the XML serializer leaves
                    ' CodigoPais out of the request.
                    .CodigoPaisSpecified = True
                    .CodigoPais = ArabaAgenciaViajesGetPais(oAgenciaViajes.iav_ge1_re)
                    ' The stored document type is one above the enum's numeric value, so
                    ' iav_std_re = 2 becomes the member whose value is 1.
                    .IDType = CType(oAgenciaViajes.iav_std_re - 1, alvirioArabaServiceOpTributarias.PersonaFisicaJuridicaIDTypeType)
                    .ID = oAgenciaViajes.iav_recnif
                End With
            End If
            oSDT.Contraparte = oPersona

            Return oSDT
        End Function

        ''' <summary>
        ''' Maps the service's country enum to a local country id by passing the member's name to
        ''' P_GeoCountry.M_GetValue.
        ''' </summary>
        Private Function ArabaAgenciaViajesGetPaisIso(ByVal alvirioPais As alvirioArabaServiceOpTributarias.CountryType2) As Short
            Return P_GeoCountry.M_GetValue([Enum].GetName(GetType(alvirioArabaServiceOpTributarias.CountryType2), alvirioPais))
        End Function

        ''' <summary>
        ''' Reverse of ArabaAgenciaViajesGetPaisIso. The local code from P_GeoCountry.M_GetCode must
        ''' match a CountryType2 member name exactly, since this Enum.Parse overload is
        ''' case-sensitive and throws ArgumentException for unknown names.
        ''' </summary>
        Private Function ArabaAgenciaViajesGetPais(ByVal ge1_id As Short) As alvirioArabaServiceOpTributarias.CountryType2
            Return [Enum].Parse(GetType(alvirioArabaServiceOpTributarias.CountryType2), P_GeoCountry.M_GetCode(ge1_id))
        End Function

    End Class

End Class
End Namespace
