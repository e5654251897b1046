' Builds SOAP requests from lists of CobroMetalico and Recibida records, sends them to the alvirio
' service under the caller's client certificate, and writes each line of the answer back to the
' matching record and to the database. Every send method follows the same order: build a header
' and one register per record, serialize the request into oDatosEnvio.XmlRequest, call the
' service, and fill oDatosEnvio from the response or from the exception. It then registers the
' send with GeneraNuevoEnvio. Only with a positive id and a response does it match the response
' lines back to oParams' lists by NIF, country and other keys. The matched records get their
' state, error and presentation date, and the SQL produced by each record's
' M_GetConsultaRegistroEnvio is collected and written in one P_Data.M_DBSQLWrite call, while the
' AeatGet functions build the per-record registers and the two country helpers convert between the
' service's country enum and P_GeoCountry ids.
Imports System.Linq.Expressions
Imports System.Runtime.Remoting
Imports System.Security.Cryptography
Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography.Xml
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Serialization
Imports BrisaNex
Imports LumenWorks.Framework.IO.Csv
Imports CyriNexClass.Facturas
Imports CyriNexClass.alvirioServiceFactRecibidas
Imports CyriNexClass.SysTipos
Imports alvirioService = CyriNexClass.alvirioServiceFactRecibidas.alvirioService

Namespace Aeat

    Partial Public Class ETAeat
        Implements IDisposable

        Partial Private Class Comm

            '------------------------------------------------------------------------

            '------------------------------------------------------------------------
            Private Sub AeatEnviarCobrosMetalicoBaja(ByRef oParams As EnviarCobrosMetalicoParams,
                                                     ByRef oDatosEnvio As DatosEnvio,
                                                     ByRef aFras As List(Of CobroMetalico))

                ' Cancels every CobroMetalico in aFras and reports the outcome through
                ' oDatosEnvio; each entry of oParams.lstCobrosMetalico that a response line
                ' identifies is updated in memory and in the database.
                Dim oRequest As alvirioServiceOpTributarias.BajaLRCobrosMetalico
                Dim oService As alvirioServiceOpTributarias.alvirioService
                Dim oResponse As alvirioServiceOpTributarias.RespuestaLRBajaIMetalicoType
                ' Id returned by GeneraNuevoEnvio for this send; a value of zero or below skips
                ' the per-record update.
                Dim aeat_id As Integer

                Dim oCobroMetalico As CobroMetalico
                Dim iIdx As Integer

                '
                oRequest = New alvirioServiceOpTributarias.BajaLRCobrosMetalico
                ' A fresh DatosEnvio is assigned through the ByRef parameter, so whatever the
                ' caller passed in is discarded and the caller sees only this send's request,
                ' response and errors.
                oDatosEnvio = New DatosEnvio

                '
                With oRequest
                    .Cabecera = New CyriNexClass.alvirioServiceOpTributarias.CabeceraAlvirioBaja
                    .Cabecera.IDVersionAlvirio = alvirioServiceOpTributarias.VersionAlvirioType.Item11
                    .Cabecera.Titular = New alvirioServiceOpTributarias.PersonaFisicaJuridicaESType
                    With .Cabecera.Titular
                        .NIF = oParams.TitularNif
                        .NombreRazon = oParams.TitularNombre
                    End With

                    ' ReDim to Count - 1 sizes the array to exactly one register per entry; for 3
                    ' entries the bounds are 0 to 2, filled in list order by the loop below.
                    ReDim .RegistroLRBajaCobrosMetalico(aFras.Count - 1)
                    iIdx = 0
                    For Each oCobroMetalico In aFras
                        ' SetValue with the running iIdx counter puts the register for the n-th
                        ' entry at position n, since For Each gives no index.
                        .RegistroLRBajaCobrosMetalico.SetValue(AeatGetCobroMetalicoBaja(oParams, oCobroMetalico), iIdx)
                        iIdx += 1
                    Next

                End With

                'exportar a xmlRequest
                oDatosEnvio.XmlRequest = Object2Xml(oRequest)

                ' The proxy keeps its built-in endpoint unless the setting holds a non-empty URL;
                ' Timeout is in milliseconds, as on any SOAP client proxy, and the certificate
                ' from oParams is presented for client authentication on the TLS connection.
                oService = New alvirioServiceOpTributarias.alvirioService
                oService.Timeout = P_alvirioTimeOut
                If Not String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) Then
                    oService.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
                End If
                oService.ClientCertificates.Add(oParams.cert)

                Try
                    ' Any failure, whether transport, SOAP fault or certificate, lands in the
                    ' Catch; on success both error fields are cleared, and only RespuestaLinea,
                    ' not the whole response, is kept as XmlResponse.
                    oResponse = oService.AnulacionLRCobrosMetalico(oRequest)

                    ' A missing CSV becomes an empty string, so oDatosEnvio.Csv holds a string on
                    ' both the success and the failure path.
                    If Not oResponse.CSV Is Nothing Then
                        oDatosEnvio.Csv = oResponse.CSV
                    Else
                        oDatosEnvio.Csv = String.Empty
                    End If
                    oDatosEnvio.XmlResponse = Object2Xml(oResponse.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty

                Catch ex As Exception
                    ' oResponse is cleared so the update block below is skipped; GetRespuestaError
                    ' is handed the message together with the two error fields to fill, and the
                    ' full exception text, stack included, is kept as XmlResponse.
                    oResponse = Nothing
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString

                End Try

                'si hay que regitrar en la bd
                aeat_id = GeneraNuevoEnvio(oParams.acy_id, 6, oDatosEnvio)

                ' The send was registered just above whether the call worked or not, so failed
                ' attempts are recorded with their error fields; the 6 passed there is a send-type
                ' code used as is, and the per-record update needs both a positive id and a
                ' response.
                If aeat_id > 0 AndAlso Not oResponse Is Nothing Then

                    Dim bHayErrores As Boolean
                    Dim oRespuestaRegistro As alvirioServiceOpTributarias.RespuestaMetalicoBajaType
                    Dim oContraparte As alvirioServiceOpTributarias.IDOtroType
                    Dim oFraRecibida As CobroMetalico
                    Dim dtFechaPresentacion As DateTime
                    Dim sbUpdate As StringBuilder
                    Dim sNif As String, iPais As Short

                    sbUpdate = New StringBuilder

                    ' The Then branch is empty because TryParse has already stored the parsed
                    ' timestamp in dtFechaPresentacion; when presentation data is missing or
                    ' unparsable, the local current time is used instead.
                    If oResponse.DatosPresentacion IsNot Nothing AndAlso Date.TryParse(oResponse.DatosPresentacion.TimestampPresentacion,
                        dtFechaPresentacion) Then
                    Else
                        'mejor que sea un poco más tarde, que se asusten
                        dtFechaPresentacion = DateTime.Now
                    End If

                    ' Every response line is matched against the year of the first entry in aFras,
                    ' so entries of another year in the same batch are not found.
                    Dim iyear = aFras(0).icm_year

                    With oResponse
                        ' Each line carries the counterpart as it was sent: a plain NIF string for
                        ' Spain or an IDOtroType for other countries, as built in
                        ' AeatGetCobroMetalicoBaja; the branch below recovers the NIF and
                        ' P_GeoCountry id from either form.
                        For Each oRespuestaRegistro In .RespuestaLinea

                            Dim lstCobrosMetalico = oParams.lstCobrosMetalico
                            If TypeOf oRespuestaRegistro.Contraparte.Item Is alvirioServiceOpTributarias.IDOtroType Then
                                oContraparte = oRespuestaRegistro.Contraparte.Item
                                sNif = oContraparte.ID
                                ' The service's country enum is turned back into a P_GeoCountry id
                                ' so it can be compared with icm_ge1_re.
                                iPais = AeatCobroMetalicoGetPaisIso(oContraparte.CodigoPais)
                            Else
                                iPais = SysTipos.GeoCountry.valEspana
                                sNif = oRespuestaRegistro.Contraparte.Item
                            End If

                            ' List.Find returns the first match only, so two entries with the same
                            ' NIF, country and year both resolve to the first one; a line with no
                            ' match is ignored.
                            oFraRecibida = lstCobrosMetalico.Find(Function(p) p.icm_recnif = sNif AndAlso
                                                                    p.icm_ge1_re = iPais AndAlso
                                                                    p.icm_year = iyear)

                            'Update
                            If oFraRecibida IsNot Nothing Then
                                ' The matched object is changed in place, so the caller's list
                                ' shows the new state, error and presentation date after the call
                                ' returns.
                                With oFraRecibida
                                    .aeatErrorCodigo = oRespuestaRegistro.CodigoErrorRegistro
                                    .aeatErrorDescripcion = oRespuestaRegistro.DescripcionErrorRegistro
                                    .aeatEstado = oRespuestaRegistro.EstadoRegistro.ToString
                                    .aeatFechaPresentacion = dtFechaPresentacion
                                    ' Each record adds its own SQL carrying the send id, the state
                                    ' and the error text joined by one space, e.g. code E1 and
                                    ' description Bad give "E1 Bad"; the statements are written
                                    ' together after the loop.
                                    sbUpdate.Append(.M_GetConsultaRegistroEnvio(aeat_id,
                                     oRespuestaRegistro.EstadoRegistro,
                                     oRespuestaRegistro.CodigoErrorRegistro & Space(1) &
                                     oRespuestaRegistro.DescripcionErrorRegistro))

                                    ' bHayErrores turns true at the first Incorrecto line and then
                                    ' stays true; other states leave it unchanged.
                                    If Not bHayErrores AndAlso oRespuestaRegistro.EstadoRegistro =
                                        alvirioServiceOpTributarias.EstadoRegistroType.Incorrecto Then bHayErrores = True
                                End With
                            End If
                        Next 'registrolineas

                    End With 'oresponse

                    ' This is set after GeneraNuevoEnvio has stored the send, so the text reaches
                    ' the caller through the ByRef oDatosEnvio while errCode stays empty from the
                    ' success path.
                    If bHayErrores Then oDatosEnvio.errDescription = "Con errores"
                    If sbUpdate.Length > 0 Then
                        ' All collected statements go to the database in a single M_DBSQLWrite
                        ' call, and nothing is written when no line found its entry.
                        If Not P_Data.M_DBSQLWrite(sbUpdate.ToString) Then
                        End If

                    End If
                End If 'si se registra

            End Sub

            ''' <summary>
            ''' Builds the cancellation register for one CobroMetalico: the exercise from icm_year
            ''' with period Item0A, plus the counterpart's name, optional representative NIF and
            ''' identifier.
            ''' </summary>
            Private Function AeatGetCobroMetalicoBaja(ByRef oParams As EnviarCobrosMetalicoParams,
                                                      ByRef oCobroMetalico As CobroMetalico) _
                                                      As alvirioServiceOpTributarias.LRBajaCobrosMetalicoType

                Dim oRet = New alvirioServiceOpTributarias.LRBajaCobrosMetalicoType

                oRet.PeriodoLiquidacion = New alvirioServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion
                With oRet.PeriodoLiquidacion
                    .Ejercicio = oCobroMetalico.icm_year.ToString
                    .Periodo = alvirioServiceOpTributarias.TipoPeriodoType.Item0A
                End With

                oRet.Contraparte = New alvirioServiceOpTributarias.PersonaFisicaJuridicaType
                With oRet.Contraparte
                    .NombreRazon = oCobroMetalico.icm_recnom
                    ' The representative NIF is sent only when present; an empty or Nothing value
                    ' leaves the element unset.
                    If Not String.IsNullOrEmpty(oCobroMetalico.icm_nifrep) Then .NIFRepresentante = oCobroMetalico.icm_nifrep
                    ' Spanish counterparts are sent with the NIF string directly in Item; any
                    ' other country gets an IDOtroType with the service country code, an
                    ' identifier type and the same NIF text.
                    If oCobroMetalico.icm_ge1_re = SysTipos.GeoCountry.valEspana Then
                        .Item = oCobroMetalico.icm_recnif
                    Else
                        .Item = New alvirioServiceOpTributarias.IDOtroType With {
                            .CodigoPaisSpecified = True,
                            .CodigoPais = AeatCobroMetalicoGetPais(oCobroMetalico.icm_ge1_re),
                            .IDType = oCobroMetalico.icm_std_re - 1,
                            .ID = oCobroMetalico.icm_recnif
                        }

                    End If
                End With

                Return oRet

            End Function


            ''' <summary>
            ''' Builds the reporting register for one CobroMetalico, with the same period and
            ''' counterpart layout as the cancellation register plus the total amount and, when
            ''' present, the succeeded entity.
            ''' </summary>
            Private Function AeatGetCobroMetalico(ByRef oParams As EnviarCobrosMetalicoParams,
                                                  ByRef oCobroMetalico As CobroMetalico) _
                                                  As alvirioServiceOpTributarias.LRCobrosMetalicoType

                Dim oRet = New alvirioServiceOpTributarias.LRCobrosMetalicoType

                oRet.PeriodoLiquidacion = New alvirioServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion
                With oRet.PeriodoLiquidacion
                    .Ejercicio = oCobroMetalico.icm_year.ToString
                    .Periodo = alvirioServiceOpTributarias.TipoPeriodoType.Item0A
                End With
                ' alvirioImporte2String turns icm_factot into the amount text the service expects.
                oRet.ImporteTotal = alvirioImporte2String(oCobroMetalico.icm_factot, False)
                ' The counterpart is built in a local object and assigned afterwards; the result
                ' is the same as filling oRet.Contraparte directly.
                Dim oContraparte As New alvirioServiceOpTributarias.PersonaFisicaJuridicaType
                With oContraparte
                    .NombreRazon = oCobroMetalico.icm_recnom
                    If Not String.IsNullOrEmpty(oCobroMetalico.icm_nifrep) Then .NIFRepresentante = oCobroMetalico.icm_nifrep
                    If oCobroMetalico.icm_ge1_re = SysTipos.GeoCountry.valEspana Then
                        .Item = oCobroMetalico.icm_recnif
                    Else
                        .Item = New alvirioServiceOpTributarias.IDOtroType With {
                            .CodigoPaisSpecified = True,
                            .CodigoPais = AeatCobroMetalicoGetPais(oCobroMetalico.icm_ge1_re),
                            .IDType = CInt(oCobroMetalico.icm_std_re) - 1,
                            .ID = oCobroMetalico.icm_recnif
                        }
                    End If
                End With
                'ojo, es a la inversa
                oRet.Contraparte = oContraparte

                ' EntidadSucedida is added only when icm_sucnif is non-empty, and is paired with
                ' icm_sucnam.
                If Not String.IsNullOrEmpty(oCobroMetalico.icm_sucnif) Then
                    oRet.EntidadSucedida = New alvirioServiceOpTributarias.PersonaFisicaJuridicaUnicaESType
                    With oRet.EntidadSucedida
                        .NIF = oCobroMetalico.icm_sucnif
                        .NombreRazon = oCobroMetalico.icm_sucnam
                    End With
                End If

                Return oRet

            End Function

            ''' <summary>
            ''' Maps a service country enum value to a P_GeoCountry id by passing the member's name
            ''' to M_GetValue, so enum member names and P_GeoCountry codes have to be spelled alike.
            ''' </summary>
            Private Function AeatCobroMetalicoGetPaisIso(alvirioPais As alvirioServiceOpTributarias.CountryType2) As Short
                Return P_GeoCountry.M_GetValue([Enum].GetName(GetType(alvirioServiceOpTributarias.CountryType2), alvirioPais))
            End Function
            ''' <summary>
            ''' Reverse of AeatCobroMetalicoGetPaisIso: the P_GeoCountry code for ge1_id is parsed
            ''' as a member name of the service enum. Enum.Parse throws ArgumentException when the
            ''' code names no member, and since registers are built before the Try in the send
            ''' methods, that exception leaves the method.
            ''' </summary>
            Private Function AeatCobroMetalicoGetPais(ge1_id As Short) As alvirioServiceOpTributarias.CountryType2
                Return [Enum].Parse(GetType(alvirioServiceOpTributarias.CountryType2), P_GeoCountry.M_GetCode(ge1_id))
            End Function
#Region "facturas recibidas"
            ''' <summary>
            ''' Sends new or modified received invoices; TipoEnvio goes into the header's
            ''' TipoComunicacion and so decides how the service treats the batch, and progress is
            ''' reported to listeners through E_Message at each stage.
            ''' </summary>
            Private Sub AeatEnviarFacturasRecibidasAltaModif(ByRef oParams As EnviarFacturasRecibidasParams,
                                                             ByRef oDatosEnvio As DatosEnvio,
                                                             ByRef aFras As List(Of Recibida),
                                                             TipoEnvio As Byte)

                Dim oRequest As alvirioServiceFactRecibidas.SuministroLRFacturasRecibidas
                Dim oService As alvirioServiceFactRecibidas.alvirioService
                Dim oResponse As alvirioServiceFactRecibidas.RespuestaLRFRecibidasType
                Dim aeat_id As Integer

                Dim oFraRecibida As Recibida
                Dim iIdx As Integer

                '
                oRequest = New alvirioServiceFactRecibidas.SuministroLRFacturasRecibidas
                ' Replaced as in the cash cancellation, so only this send's data reaches the
                ' caller.
                oDatosEnvio = New DatosEnvio

                RaiseEvent E_Message("Preparando envio facturas recibidas...", EventLogEntryType.Information)
                '
                With oRequest
                    .Cabecera = New CyriNexClass.alvirioServiceFactRecibidas.CabeceraAlvirio
                    .Cabecera.IDVersionAlvirio = alvirioServiceFactRecibidas.VersionAlvirioType.Item11
                    ' The Byte is converted implicitly to the header's communication type, so the
                    ' caller picks the enum member by its underlying number.
                    .Cabecera.TipoComunicacion = TipoEnvio
                    .Cabecera.Titular = New alvirioServiceFactRecibidas.PersonaFisicaJuridicaESType
                    With .Cabecera.Titular
                        .NIF = oParams.TitularNif
                        .NombreRazon = oParams.TitularNombre
                    End With

                    ' One register per invoice, in list order, built by AeatGetFacturaRecibida.
                    ReDim .RegistroLRFacturasRecibidas(aFras.Count - 1)
                    iIdx = 0
                    For Each oFraRecibida In aFras
                        .RegistroLRFacturasRecibidas.SetValue(AeatGetFacturaRecibida(oParams, oFraRecibida), iIdx)
                        iIdx += 1
                    Next

                End With

                RaiseEvent E_Message("Preparando Xml facturas recibidas...", EventLogEntryType.Information)
                'exportar a xmlRequest
                oDatosEnvio.XmlRequest = Object2Xml(oRequest)

                RaiseEvent E_Message("Enviando facturas recibidas... ", EventLogEntryType.Information)
                oService = New alvirioServiceFactRecibidas.alvirioService
                If Not String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) Then
                    oService.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
                End If
                oService.Timeout = P_alvirioTimeOut
                ' The certificate must be added before the call, since the proxy presents it when
                ' the connection is opened.
                oService.ClientCertificates.Add(oParams.cert)


                Try
                    ' The same service operation carries both new and modified invoices; the Catch
                    ' mirrors the cash cancellation path, leaving oResponse as Nothing and filling
                    ' the error fields.
                    oResponse = oService.SuministroLRFacturasRecibidas(oRequest)

                    If Not oResponse.CSV Is Nothing Then
                        oDatosEnvio.Csv = oResponse.CSV
                    Else
                        oDatosEnvio.Csv = String.Empty
                    End If
                    oDatosEnvio.XmlResponse = Object2Xml(oResponse.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty

                Catch ex As Exception
                    oResponse = Nothing
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString

                End Try

                'si hay que regitrar en la bd
                RaiseEvent E_Message("Guardando respuesta de facturas recibidas... ", EventLogEntryType.Information)
                ' The send is registered whether or not the call succeeded; code 2 is passed as
                ' is, and the returned id ties every record's SQL to this send.
                aeat_id = GeneraNuevoEnvio(oParams.acy_id, 2, oDatosEnvio)

                If aeat_id > 0 AndAlso oResponse IsNot Nothing Then

                    Dim bHayErrores As Boolean
                    Dim oRespuestaRegistro As alvirioServiceFactRecibidas.RespuestaRecibidaType
                    Dim oContraparte As alvirioServiceFactRecibidas.IDOtroType
                    Dim dtFechaPresentacion As DateTime
                    Dim sbUpdate As StringBuilder

                    sbUpdate = New StringBuilder

                    ' Same fallback to the local current time as in the cash cancellation when no
                    ' timestamp can be read.
                    If oResponse.DatosPresentacion IsNot Nothing AndAlso
                        DateTime.TryParse(oResponse.DatosPresentacion.TimestampPresentacion,
                        dtFechaPresentacion) Then
                    Else
                        'mejor que sea un poco más tarde, que se asusten
                        dtFechaPresentacion = DateTime.Now
                    End If

                    ' Lines are matched against oParams.lstFacturas rather than aFras, so the
                    ' updates land on the records the caller keeps in the params object.
                    For Each oRespuestaRegistro In oResponse.RespuestaLinea

                        Dim sNif As String, iPais As Short
                        Dim oDateExpe As DateTime

                        ' A failed parse leaves oDateExpe at DateTime.MinValue, so such a line
                        ' only matches an invoice whose issue date is also that value.
                        Date.TryParse(oRespuestaRegistro.IDFactura.FechaExpedicionFacturaEmisor,
                                      oDateExpe)

                        ' The exact type test separates foreign issuers, sent as IDOtroType, from
                        ' Spanish ones, sent as a plain NIF string.
                        If oRespuestaRegistro.IDFactura.IDEmisorFactura.Item.GetType() Is GetType(alvirioServiceFactRecibidas.IDOtroType) Then
                            oContraparte = oRespuestaRegistro.IDFactura.IDEmisorFactura.Item
                            sNif = oContraparte.ID
                            ' The country comes from the received-invoice service's own enum,
                            ' hence a separate converter from AeatCobroMetalicoGetPaisIso.
                            iPais = AeatGetPaisIsoRecibidas(oContraparte.CodigoPais)
                        Else
                            iPais = SysTipos.GeoCountry.valEspana
                            sNif = oRespuestaRegistro.IDFactura.IDEmisorFactura.Item
                        End If

                        ' An invoice matches on issue date (date part only), invoice number,
                        ' issuer NIF and country; Find keeps the first hit, and lines without a
                        ' hit are skipped.
                        oFraRecibida = oParams.lstFacturas.Find(Function(p) p.ifc_emifec.Date = oDateExpe.Date AndAlso
                                                                    p.ifc_emifac = oRespuestaRegistro.IDFactura.NumSerieFacturaEmisor AndAlso
                                                                    p.ifc_eminif = sNif AndAlso
                                                                    p.ifc_ge1_em = iPais)

                        'Update
                        If Not oFraRecibida Is Nothing Then
                            With oFraRecibida
                                .aeatErrorCodigo = oRespuestaRegistro.CodigoErrorRegistro
                                .aeatErrorDescripcion = oRespuestaRegistro.DescripcionErrorRegistro
                                .aeatEstado = oRespuestaRegistro.EstadoRegistro.ToString
                                .aeatFechaPresentacion = dtFechaPresentacion
                                ' CInt passes the state's underlying number to
                                ' M_GetConsultaRegistroEnvio.
                                sbUpdate.Append(.M_GetConsultaRegistroEnvio(aeat_id, CInt(oRespuestaRegistro.EstadoRegistro),
                                                                            oRespuestaRegistro.CodigoErrorRegistro & Space(1) & oRespuestaRegistro.DescripcionErrorRegistro))

                                If Not bHayErrores AndAlso oRespuestaRegistro.EstadoRegistro =
                                    alvirioServiceFactRecibidas.EstadoRegistroType.Incorrecto Then bHayErrores = True
                            End With
                        End If

                    Next 'registrolineas

                    ' As in the cash cancellation, this is set after the send was stored and
                    ' reaches the caller only through oDatosEnvio.
                    If bHayErrores Then oDatosEnvio.errDescription = "Con errores"

                    RaiseEvent E_Message("Escribiendo respuesta facturas recibidas... ", EventLogEntryType.Information)
                    ' The database write happens only if at least one response line found its
                    ' invoice.
                    If sbUpdate.Length > 0 Then
                        If Not P_Data.M_DBSQLWrite(sbUpdate.ToString) Then
                        End If
                    End If 'si se guarda la respuesta

                End If 'si se registra

            End Sub

            ''' <summary>
            ''' Cancels received invoices with the same build, send, register and update sequence as
            ''' the new-or-modified path, using the cancellation request and response types and
            ''' AeatGetFacturaRecibidaBaja for each register.
            ''' </summary>
            Private Sub AeatEnviarFacturasRecibidasBaja(ByRef oParams As EnviarFacturasRecibidasParams,
                                                        ByRef oDatosEnvio As DatosEnvio,
                                                        ByRef aFras As List(Of Recibida))

                Dim oRequest As alvirioServiceFactRecibidas.BajaLRFacturasRecibidas
                Dim oService As alvirioServiceFactRecibidas.alvirioService
                Dim oResponse As alvirioServiceFactRecibidas.RespuestaLRBajaFRecibidasType
                Dim aeat_id As Integer

                Dim oFraRecibida As Recibida
                Dim iIdx As Integer

                '
                oRequest = New alvirioServiceFactRecibidas.BajaLRFacturasRecibidas
                oDatosEnvio = New DatosEnvio

                '
                With oRequest
                    ' No TipoComunicacion is set here; the cancellation header gets only the
                    ' version and the holder.
                    .Cabecera = New CyriNexClass.alvirioServiceFactRecibidas.CabeceraAlvirioBaja
                    .Cabecera.IDVersionAlvirio = alvirioServiceFactRecibidas.VersionAlvirioType.Item11
                    .Cabecera.Titular = New alvirioServiceFactRecibidas.PersonaFisicaJuridicaESType
                    With .Cabecera.Titular
                        .NIF = oParams.TitularNif
                        .NombreRazon = oParams.TitularNombre
                    End With

                    ReDim .RegistroLRBajaRecibidas(aFras.Count - 1)
                    iIdx = 0
                    For Each oFraRecibida In aFras
                        .RegistroLRBajaRecibidas.SetValue(AeatGetFacturaRecibidaBaja(oParams, oFraRecibida), iIdx)
                        iIdx += 1
                    Next

                End With

                'exportar a xmlRequest
                oDatosEnvio.XmlRequest = Object2Xml(oRequest)

                oService = New alvirioServiceFactRecibidas.alvirioService
                If Not String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) Then
                    oService.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
                End If
                oService.Timeout = P_alvirioTimeOut
                oService.ClientCertificates.Add(oParams.cert)

                Try
                    ' AnulacionLRFacturasRecibidas answers with cancellation line types, which the
                    ' loop below reads.
                    oResponse = oService.AnulacionLRFacturasRecibidas(oRequest)

                    If Not oResponse.CSV Is Nothing Then
                        oDatosEnvio.Csv = oResponse.CSV
                    Else
                        oDatosEnvio.Csv = String.Empty
                    End If
                    oDatosEnvio.XmlResponse = Object2Xml(oResponse.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty

                Catch ex As Exception
                    oResponse = Nothing
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString

                End Try

                'si hay que regitrar en la bd
                aeat_id = GeneraNuevoEnvio(oParams.acy_id, 2, oDatosEnvio)

                ' The per-record update again requires a stored send and a response.
                If aeat_id > 0 AndAlso oResponse IsNot Nothing Then

                    Dim bHayErrores As Boolean
                    Dim oRespuestaRegistro As alvirioServiceFactRecibidas.RespuestaRecibidaBajaType
                    Dim oContraparte As alvirioServiceFactRecibidas.IDOtroType
                    Dim dtFechaPresentacion As DateTime
                    Dim sbUpdate As StringBuilder

                    sbUpdate = New StringBuilder

                    If oResponse.DatosPresentacion IsNot Nothing AndAlso Date.TryParse(oResponse.DatosPresentacion.TimestampPresentacion,
                        dtFechaPresentacion) Then
                    Else
                        'mejor que sea un poco más tarde, que se asusten
                        dtFechaPresentacion = DateTime.Now
                    End If

                    For Each oRespuestaRegistro In oResponse.RespuestaLinea
                        ' The With block lets .IDFactura refer to the current line, including
                        ' inside the Find lambda below, which reads it through the loop variable.
                        With oRespuestaRegistro

                            Dim sNif As String, iPais As Short
                            Dim dtExpe As DateTime

                            Date.TryParse(oRespuestaRegistro.IDFactura.FechaExpedicionFacturaEmisor,
                                          dtExpe)
                            If .IDFactura.IDEmisorFactura.Item.GetType() Is GetType(alvirioServiceFactRecibidas.IDOtroType) Then
                                oContraparte = .IDFactura.IDEmisorFactura.Item
                                sNif = oContraparte.ID
                                iPais = AeatGetPaisIsoRecibidas(oContraparte.CodigoPais)
                            Else
                                iPais = SysTipos.GeoCountry.valEspana
                                sNif = .IDFactura.IDEmisorFactura.Item
                            End If

                            ' Cancellation lines are matched on invoice number, issuer NIF and
                            ' country only, without the issue date, so two invoices from the same
                            ' issuer with the same number resolve to the first one in the list.
                            oFraRecibida = oParams.lstFacturas.Find(Function(p) p.ifc_emifac = .IDFactura.NumSerieFacturaEmisor AndAlso
                                                                        p.ifc_eminif = sNif AndAlso
                                                                        p.ifc_ge1_em = iPais)
                            'Update
                            If Not oFraRecibida Is Nothing Then
                                With oFraRecibida
                                    .aeatErrorCodigo = oRespuestaRegistro.CodigoErrorRegistro
                                    .aeatErrorDescripcion = oRespuestaRegistro.DescripcionErrorRegistro
                                    .aeatEstado = oRespuestaRegistro.EstadoRegistro.ToString
                                    .aeatFechaPresentacion = dtFechaPresentacion
                                    sbUpdate.Append(.M_GetConsultaRegistroEnvio(aeat_id, CInt(oRespuestaRegistro.EstadoRegistro),
                                                                                    oRespuestaRegistro.CodigoErrorRegistro & Space(1) & oRespuestaRegistro.DescripcionErrorRegistro))

                                    If Not bHayErrores AndAlso oRespuestaRegistro.EstadoRegistro =
                                        alvirioServiceFactRecibidas.EstadoRegistroType.Incorrecto Then bHayErrores = True
                                End With
                            End If


                        End With 'oRespuestaLinea

                    Next 'oresponse

                    ' Same error marking and single database write as in the other two send
                    ' methods.
                    If bHayErrores Then oDatosEnvio.errDescription = "Con errores"
                    If sbUpdate.Length > 0 Then
                        If Not P_Data.M_DBSQLWrite(sbUpdate.ToString) Then
                        End If
                    End If 'savetodb
                End If 'si se registra
            End Sub
#End Region
        End Class
    End Class
End Namespace
