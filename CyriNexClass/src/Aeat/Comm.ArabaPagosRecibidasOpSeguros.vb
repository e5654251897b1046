' Builds, sends and reads back two kinds of records through the alvirio web services:
' received-invoice payments and insurance operations. Each kind has a send method and a query
' method. The send methods map the local objects into request records, serialize the request, post
' it with the caller's client certificate, and log the exchange with GeneraNuevoEnvio. They then
' match each response line back to the caller's list, update its status fields, and write one
' batch of SQL built by the items themselves. The query methods page through results and convert
' each returned record into a local object, adding it to a list on the parameter object.
Imports System.Text

Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable

#Region " Comm "
    Partial Private Class Comm

#Region ""

#Region "EnviarPagosRecibidas"

        ''' <summary>
        ''' Sends the payments in aFras as one batch. Results come back two ways: oDatosEnvio is
        ''' replaced with the request and response XML, the CSV and the error fields, and matching
        ''' items in oParams.lstPagosRecibidas get their status fields updated. Matching uses
        ''' oParams.lstPagosRecibidas, not aFras, so the items to update must be in that list.
        ''' </summary>
        Private Sub ArabaEnviarPagosRecibidaAltaModif(ByRef oParams As ETAeat.EnviarPagosRecibidasParams, ByRef oDatosEnvio As DatosEnvio,
                                                      ByRef aFras As Generic.List(Of CyriNexClass.Facturas.PagoRecibida),
                                                      ByVal TipoEnvio As Byte)

            ' oAlvirioFe is the request and oAlvirioRef the response; oAlvirioRef stays Nothing
            ' when the call throws, and that skips the per-line processing below.
            Dim oAlvirioFe As New alvirioArabaServicePagoRecibidas.SuministroLRPagosRecibidas
            Dim oAlvirioRef As alvirioArabaServicePagoRecibidas.RespuestaLRPagosRecibidasType = Nothing
            Dim oAlvirio As alvirioArabaServicePagoRecibidas.alvirioService


            With oAlvirioFe
                '-----------------------------------------------------------------
                .Cabecera = New alvirioArabaServicePagoRecibidas.CabeceraAlvirioCobrosPagos
                .Cabecera.IDVersionAlvirio = alvirioArabaServicePagoRecibidas.VersionAlvirioType.Item11
                ' No hay sustituidas
                .Cabecera.Titular = New alvirioArabaServicePagoRecibidas.PersonaFisicaJuridicaESType With {
                    .NIF = oParams.TitularNif,
                    .NombreRazon = oParams.TitularNombre
                }
                '-----------------------------------------------------------------
                ReDim .RegistroLRPagos(aFras.Count - 1)
                ' i is the array slot for the next record. The array was sized to aFras.Count, so
                ' with an empty list the request carries no records.
                Dim i As Integer
                For Each oFra As CyriNexClass.Facturas.PagoRecibida In aFras
                    ' Each payment becomes one request record in list order; ArabaGetPagoRecibida
                    ' does the field mapping.
                    .RegistroLRPagos.SetValue(ArabaGetPagoRecibida(oParams, oFra), i)
                    i += 1
                Next
            End With

            '-----------------------------------------------------------------
            ' por si hay que guardar el Xml
            oDatosEnvio = New DatosEnvio
            ' The request XML is captured before the call, so it is stored by GeneraNuevoEnvio
            ' even when sending fails.
            oDatosEnvio.XmlRequest = Object2Xml(oAlvirioFe)

            ' The timeout comes from the enclosing class, and the certificate in oParams
            ' authenticates the client.
            oAlvirio = New alvirioArabaServicePagoRecibidas.alvirioService With {.Timeout = Me.P_alvirioTimeOut}
            oAlvirio.ClientCertificates.Add(oParams.cert)

            ' Any failure, from the transport or from reading the response, ends up in the Catch
            ' branch: the error text goes into errCode/errDescription and the full exception text
            ' into XmlResponse.
            Try
                oAlvirioRef = oAlvirio.SuministroLRPagosRecibidas(oAlvirioFe)
                ' A response without a CSV is stored as an empty string rather than Nothing.
                If oAlvirioRef.CSV IsNot Nothing Then
                    oDatosEnvio.Csv = oAlvirioRef.CSV
                Else
                    oDatosEnvio.Csv = String.Empty
                End If
                ' Only the per-line results are serialized as the response XML, not the whole
                ' response object.
                oDatosEnvio.XmlResponse = Object2Xml(oAlvirioRef.RespuestaLinea)

                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty

            Catch ex As Exception
                ' Resetting the response here makes sure the matching loop below is skipped after
                ' a failed call.
                oAlvirioRef = Nothing
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString
            End Try

            ' The send is logged whether it succeeded or failed. The returned id links the
            ' per-record SQL rows to this send, and a value of 0 or less skips all record updates.
            Dim IdMensaje As Integer = GeneraNuevoEnvio(oParams.acy_id, 4, oDatosEnvio)

            If IdMensaje > 0 AndAlso oAlvirioRef IsNot Nothing Then
                Dim PresentationDate As Date
                Dim IssueDate As Date
                Dim TaxPayerNIF As String = Nothing
                Dim sb As New StringBuilder
                Dim AddErrores As Boolean

                ' Every line in this response shares one presentation date. It falls back to the
                ' local current time when the response has no presentation data or its timestamp
                ' does not parse.
                If oAlvirioRef.DatosPresentacion Is Nothing OrElse Not Date.TryParse(oAlvirioRef.DatosPresentacion.TimestampPresentacion, PresentationDate) Then
                    PresentationDate = Date.Now()
                End If

                For Each oRes As alvirioArabaServicePagoRecibidas.RespuestaRecibidaPagoType In oAlvirioRef.RespuestaLinea

                    ' If the date does not parse, TryParse leaves IssueDate at Date.MinValue, so
                    ' the lookup below matches only an item whose ifr_facdex is also MinValue.
                    Date.TryParse(oRes.IDFactura.FechaExpedicionFacturaEmisor, IssueDate)

                    Dim rC_eminom As Short
                    ' The issuer id is either a plain string NIF, which is treated as Spain, or an
                    ' IDOtroType carrying an id and a country that is converted back to the local
                    ' country value.
                    If oRes.IDFactura.IDEmisorFactura.Item.GetType IsNot GetType(alvirioArabaServicePagoRecibidas.IDOtroType) Then
                        rC_eminom = SysTipos.GeoCountry.valEspana
                        TaxPayerNIF = CStr(oRes.IDFactura.IDEmisorFactura.Item)
                    Else
                        With DirectCast(oRes.IDFactura.IDEmisorFactura.Item, alvirioArabaServicePagoRecibidas.IDOtroType)
                            TaxPayerNIF = .ID
                            rC_eminom = ArabaPagoRecibidasGetPaisIso(.CodigoPais)
                        End With
                    End If

                    ' A response line is tied to a local payment by three keys: issuer NIF,
                    ' invoice number and issue date. The first item that matches is used, and
                    ' lines with no match are skipped.
                    Dim oPago As CyriNexClass.Facturas.PagoRecibida = oParams.lstPagosRecibidas.Find(
                        Function(oItem As CyriNexClass.Facturas.PagoRecibida) oItem.P_FacturaRecibida.ifr_eminif = TaxPayerNIF AndAlso
                                                                              oItem.P_FacturaRecibida.ifr_eminum = oRes.IDFactura.NumSerieFacturaEmisor AndAlso
                                                                              oItem.P_FacturaRecibida.ifr_facdex = IssueDate)

                    If oPago IsNot Nothing Then
                        oPago.aeatErrorCodigo = oRes.CodigoErrorRegistro
                        oPago.aeatErrorDescripcion = oRes.DescripcionErrorRegistro
                        oPago.aeatEstado = oRes.EstadoRegistro.ToString
                        oPago.aeatFechaPresentacion = PresentationDate
                        ' The status is stored both as its enum name and, through CByte, as its
                        ' numeric value. Code and description are joined with one space; for
                        ' example, code 1100 with text "X" becomes "1100 X".
                        sb.Append(oPago.M_GetConsultaRegistroEnvio(IdMensaje, CByte(oRes.EstadoRegistro), oRes.CodigoErrorRegistro & Space(1) & oRes.DescripcionErrorRegistro))

                        ' A single Incorrecto line is enough to flag the whole send as having
                        ' errors; the flag never goes back to False.
                        If Not AddErrores AndAlso oRes.EstadoRegistro = alvirioArabaServicePagoRecibidas.EstadoRegistroType.Incorrecto Then
                            AddErrores = True
                        End If
                    End If
                Next

                ' This replaces the empty errDescription set after a successful call, so callers
                ' can tell partial failure from full success.
                If AddErrores Then oDatosEnvio.errDescription = "Con errores"
                ' All per-record SQL is written in one call, and nothing is written when no line
                ' matched.
                If sb.Length > 0 Then
                    If Not P_Data.M_DBSQLWrite(sb.ToString, Nothing) Then

                    End If
                End If

            End If

        End Sub

        ''' <summary>
        ''' Maps one local payment to a request record. Each record always holds exactly one payment
        ''' entry.
        ''' </summary>
        Private Function ArabaGetPagoRecibida(ByRef oParams As ETAeat.EnviarPagosRecibidasParams, ByRef oPago As CyriNexClass.Facturas.PagoRecibida) As alvirioArabaServicePagoRecibidas.LRPagosEmitidasType
            Dim rFra As New alvirioArabaServicePagoRecibidas.LRPagosEmitidasType
            Dim rEmisor As New alvirioArabaServicePagoRecibidas.IDFacturaRecibidaNombreBCTypeIDEmisorFactura With {
                .NombreRazon = oPago.P_FacturaRecibida.ifr_eminom
            }

            ' Spanish issuers are sent as a bare NIF. Any other country gets an IDOtroType with an
            ' explicit country code and document type.
            If oPago.P_FacturaRecibida.ifr_ge1_em = SysTipos.GeoCountry.valEspana Then
                rEmisor.Item = oPago.P_FacturaRecibida.ifr_eminif
            Else
                ' The local document type is one-based and the enum is zero-based, so a stored
                ' ifr_std_em of 2 becomes enum ordinal 1.
                rEmisor.Item = New alvirioArabaServicePagoRecibidas.IDOtroType With {
                    .CodigoPaisSpecified = True,
                    .CodigoPais = ArabaPagoRecibidasGetPais(oPago.P_FacturaRecibida.ifr_ge1_em),
                    .IDType = CType(oPago.P_FacturaRecibida.ifr_std_em - 1, alvirioArabaServicePagoRecibidas.PersonaFisicaJuridicaIDTypeType),
                    .ID = oPago.P_FacturaRecibida.ifr_eminif
                }
            End If


            ' The issue date is formatted with alvirioDateFormat. The response parser reads this
            ' field back with Date.TryParse to find the matching item.
            rFra.IDFactura = New alvirioArabaServicePagoRecibidas.IDFacturaRecibidaNombreBCType With {
                .IDEmisorFactura = rEmisor,
                .NumSerieFacturaEmisor = oPago.P_FacturaRecibida.ifr_eminum,
                .FechaExpedicionFacturaEmisor = oPago.P_FacturaRecibida.ifr_facdex.ToString(alvirioDateFormat)
            }

            ' Medio follows the same one-based to zero-based shift: icr_stm_id 1 becomes ordinal
            ' 0. ArabaPagoRecibida2PagoRecibida adds the 1 back.
            ReDim rFra.Pagos(0)
            rFra.Pagos(0) = New alvirioArabaServicePagoRecibidas.DatosPagoCobroType With {
                .Importe = alvirioImporte2String(oPago.icr_total, False),
                .Cuenta_O_Medio = oPago.icr_accoun,
                .Fecha = oPago.icr_datope.ToString(alvirioDateFormat),
                .Medio = CType(oPago.icr_stm_id - 1, alvirioArabaServicePagoRecibidas.MedioPagoType)
            }

            Return rFra
        End Function

#End Region

#Region "ConsultarPagosRecibidas"
        ''' <summary>
        ''' Queries received payments page by page and puts the converted items in
        ''' oParam.lstPagosRecibidas, with the raw XML of every page appended to oParam.XmlResponse.
        ''' </summary>
        Private Sub ArabaConsultarPagosRecibidas(ByRef oParam As ETAeat.ConsultarPagosRecibidasParams)
            Dim oAlvirio = New alvirioArabaServicePagoRecibidas.alvirioService
            Dim oAlvirioRef = New alvirioArabaServicePagoRecibidas.ConsultaPagosType

            With oAlvirioRef
                .Cabecera = New alvirioArabaServicePagoRecibidas.CabeceraConsultaAlvirio() With {
                    .IDVersionAlvirio = alvirioArabaServicePagoRecibidas.VersionAlvirioType.Item11
                }
                .Cabecera.Titular = New alvirioArabaServicePagoRecibidas.PersonaFisicaJuridicaUnicaESType With {
                    .NIF = oParam.TitularNif,
                    .NombreRazon = oParam.TitularNombre
                }

                ' The filter starts empty, so the first request has no pagination key.
                .FiltroConsultaPagos = New alvirioArabaServicePagoRecibidas.LRFiltroPagosType
            End With

            ' No Timeout is set on this client, unlike the send methods.
            oAlvirio.ClientCertificates.Add(oParam.cert)

            oParam.XmlResponse = String.Empty
            Dim bMoreData As Boolean = True
            Dim nItemCount As Integer
            Dim oAlvirioRes As alvirioArabaServicePagoRecibidas.RespuestaConsultaPagosType
            ' The loop runs while the previous page came back full. bMoreData is cleared at the
            ' top of each pass, so any early Continue While ends the loop.
            While bMoreData
                bMoreData = False
                nItemCount += 1
                ' nItemCount counts the requests. It feeds both the progress message and the
                ' pagination key.
                RaiseEvent E_Message(String.Format(ConsultandoPagosRecibidas, nItemCount.ToString("N0")), EventLogEntryType.Information)
                Try
                    ' A failed call records the error and leaves oAlvirioRes Nothing. The loop
                    ' then exits, and pages already read stay in the list.
                    oAlvirioRes = oAlvirio.ConsultaLRPagosRecibidas(oAlvirioRef)
                Catch ex As Exception
                    oAlvirioRes = Nothing
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try

                With oAlvirioRes
                    If oAlvirioRes Is Nothing Then Continue While

                    ' A page without data sets errCode "0" and "Sin datos" and stops paging. If
                    ' this happens on the first page, the list is not replaced and keeps whatever
                    ' it held before.
                    If .ResultadoConsulta <> alvirioArabaServicePagoRecibidas.ResultadoConsultaType.ConDatos Then
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                        Continue While
                    End If
                    '--------------------------------------------------------------------------
                    oParam.XmlResponse &= Object2Xml(oAlvirioRes)
                    ' A page is taken as full when its record count equals K_MaxFacturas, and a
                    ' full page triggers another request. A shorter page ends the loop.
                    bMoreData = oAlvirioRes.RegistroRespuestaConsultaPagos.Count() = K_MaxFacturas

                    '--------------------------------------------------------------------------
                    If nItemCount = 1 Then oParam.lstPagosRecibidas = New Generic.List(Of CyriNexClass.Facturas.PagoRecibida)
                    ' i is passed as the year argument to the converter, which does not read it.
                    Dim i As Short
                    For Each oFra In oAlvirioRes.RegistroRespuestaConsultaPagos
                        oParam.lstPagosRecibidas.Add(ArabaPagoRecibida2PagoRecibida(oFra, oParam.acy_id, i))
                    Next

                    ' The key sent is the number of pages read so far: after a full first page the
                    ' second request carries ClavePaginacion = 1, after a full second page it
                    ' carries 2.
                    If bMoreData = True Then oAlvirioRef.FiltroConsultaPagos.ClavePaginacion = nItemCount
                End With

            End While
        End Sub


        ''' <summary>
        ''' Converts one query record to a local payment. Only amount, date, account, payment method
        ''' and presentation date are filled.
        ''' </summary>
        Private Function ArabaPagoRecibida2PagoRecibida(oAlvirioFactura As alvirioArabaServicePagoRecibidas.RegistroRespuestaConsultaPagosType, acy_id As Integer, nEjercicio As Short) As CyriNexClass.Facturas.PagoRecibida
            Dim oPago As New CyriNexClass.Facturas.PagoRecibida

            ' The amount text is converted by alvirioGetValue.
            oPago.icr_total = alvirioGetValue(oAlvirioFactura.DatosPago.Importe)

            Date.TryParse(oAlvirioFactura.DatosPago.Fecha, oPago.icr_datope)
            oPago.icr_accoun = oAlvirioFactura.DatosPago.Cuenta_O_Medio
            ' The zero-based enum is converted to the local one-based id: ordinal 0 becomes 1.
            oPago.icr_stm_id = CByte(CInt(oAlvirioFactura.DatosPago.Medio) + 1)

            ' Unparseable dates leave the fields at Date.MinValue through TryParse.
            Date.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion, oPago.aeatFechaPresentacion)

            ' The last-modified date is set to the data layer's empty date rather than taken from
            ' the response.
            oPago.aeatFechaUltimaModificacion = P_Data.P_EmptyDate()

            Return oPago

        End Function

        ''' <summary>
        ''' Converts a service country enum to the local country value by looking up the enum
        ''' member's name.
        ''' </summary>
        Private Function ArabaPagoRecibidasGetPaisIso(ByVal alvirioPais As alvirioArabaServicePagoRecibidas.CountryType2) As Short
            Return P_GeoCountry.M_GetValue([Enum].GetName(GetType(alvirioArabaServicePagoRecibidas.CountryType2), alvirioPais))
        End Function

        ''' <summary>
        ''' The reverse lookup parses the local country code as a member name of CountryType2.
        ''' Enum.Parse throws when the code is not a member name, and that exception reaches the
        ''' caller.
        ''' </summary>
        Private Function ArabaPagoRecibidasGetPais(ByVal ge1_id As Short) As alvirioArabaServicePagoRecibidas.CountryType2
            Return CType([Enum].Parse(GetType(alvirioArabaServicePagoRecibidas.CountryType2), P_GeoCountry.M_GetCode(ge1_id)), alvirioArabaServicePagoRecibidas.CountryType2)
        End Function

#End Region

#Region "ConsultarOpSeguro"
        ''' <summary>
        ''' Queries the insurance operations of oParam.Ejercicio page by page into
        ''' oParam.lstOpSeguro. Paging works as in ArabaConsultarPagosRecibidas, except for how the
        ''' next key is built.
        ''' </summary>
        Private Sub ArabaConsultarOpSeguro(ByRef oParam As ETAeat.ConsultarOpSeguroParams)
            Dim oAlvirio = New alvirioArabaServiceOpTributarias.alvirioService
            Dim oAlvirioRef = New alvirioArabaServiceOpTributarias.LRConsultaLROperacionesSegurosType

            With oAlvirioRef
                .Cabecera = New alvirioArabaServiceOpTributarias.CabeceraConsultaAlvirio() With {
                    .IDVersionAlvirio = alvirioArabaServiceOpTributarias.VersionAlvirioType.Item11
                }
                .Cabecera.Titular = New alvirioArabaServiceOpTributarias.PersonaFisicaJuridicaUnicaESType With {
                    .NIF = oParam.TitularNif,
                    .NombreRazon = oParam.TitularNombre
                }

                ' The filter is limited to the year in oParam.Ejercicio with the period value
                ' Item0A.
                .FiltroConsulta = New alvirioArabaServiceOpTributarias.LRFiltroOperacionesSegurosType
                With .FiltroConsulta
                    .PeriodoLiquidacion = New alvirioArabaServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion With {
                        .Ejercicio = oParam.Ejercicio.ToString,
                        .Periodo = alvirioArabaServiceOpTributarias.TipoPeriodoType.Item0A
                    }

                End With
            End With

            oAlvirio.ClientCertificates.Add(oParam.cert)

            ' XmlResponse collects the serialized pages one after another, starting empty.
            oParam.XmlResponse = String.Empty
            Dim bMoreData As Boolean = True
            Dim nItemCount As Integer
            Dim oAlvirioRes As alvirioArabaServiceOpTributarias.RespuestaConsultaLROperacionesSegurosType
            ' Errors and data-less pages end the loop the same way as in the payments query.
            While bMoreData
                bMoreData = False
                nItemCount += 1
                RaiseEvent E_Message(String.Format(ConsultandoOpSeguros, nItemCount.ToString("N0")), EventLogEntryType.Information)
                Try
                    oAlvirioRes = oAlvirio.ConsultaLROperacionesSeguros(oAlvirioRef)
                Catch ex As Exception
                    oAlvirioRes = Nothing
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try

                With oAlvirioRes
                    If oAlvirioRes Is Nothing Then Continue While

                    If .ResultadoConsulta <> alvirioArabaServiceOpTributarias.ResultadoConsultaType.ConDatos Then
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                        Continue While
                    End If
                    '--------------------------------------------------------------------------
                    oParam.XmlResponse &= Object2Xml(oAlvirioRes)
                    ' Another request follows only when this page holds exactly K_MaxFacturas
                    ' records.
                    bMoreData = oAlvirioRes.RegistroRespuestaConsultaLROperacionesSeguros.Count() = K_MaxFacturas

                    '--------------------------------------------------------------------------
                    If nItemCount = 1 Then oParam.lstOpSeguro = New Generic.List(Of CyriNexClass.Facturas.OpSeguro)
                    ' The year is read from the response's own period, not from oParam. CShort
                    ' throws if that text is not numeric.
                    Dim i As Short = CShort(oAlvirioRes.PeriodoLiquidacion.Ejercicio)
                    For Each oFra In oAlvirioRes.RegistroRespuestaConsultaLROperacionesSeguros
                        oParam.lstOpSeguro.Add(ArabaOpSeguro2OpSeguro(oFra, oParam.acy_id, i))
                    Next

                    ' The next page key is built from the last record of this page: its
                    ' counterparty and its operation key. This needs the record order to stay as
                    ' the service returned it.
                    If bMoreData = True Then
                        oAlvirioRef.FiltroConsulta.ClavePaginacion = New alvirioArabaServiceOpTributarias.LRFiltroOperacionesSegurosTypeClavePaginacion
                        oAlvirioRef.FiltroConsulta.ClavePaginacion.Contraparte = oAlvirioRes.RegistroRespuestaConsultaLROperacionesSeguros(oAlvirioRes.RegistroRespuestaConsultaLROperacionesSeguros.Count() - 1).DatosOperacionesSeguros.Contraparte
                        oAlvirioRef.FiltroConsulta.ClavePaginacion.ClaveOperacion = oAlvirioRes.RegistroRespuestaConsultaLROperacionesSeguros(oAlvirioRes.RegistroRespuestaConsultaLROperacionesSeguros.Count() - 1).DatosOperacionesSeguros.ClaveOperacion
                    End If
                End With

            End While
        End Sub

        ''' <summary>
        ''' Converts one insurance query record into a local OpSeguro, tagging it with acy_id and
        ''' the year passed in.
        ''' </summary>
        Private Function ArabaOpSeguro2OpSeguro(oAlvirioSeguro As alvirioArabaServiceOpTributarias.RegistroRespuestaConsultaOperacionesSegurosType, acy_id As Integer, nEjercicio As Short) As CyriNexClass.Facturas.OpSeguro
            Dim oSeguro As New CyriNexClass.Facturas.OpSeguro

            oSeguro.ios_acy_id = acy_id
            oSeguro.ios_factot = alvirioGetValue(oAlvirioSeguro.DatosOperacionesSeguros.ImporteTotal)
            oSeguro.ios_year = nEjercicio
            oSeguro.ios_eminif = oAlvirioSeguro.DatosPresentacion.NIFPresentador
            ' The presenter NIF is stored as the issuer, always with Spain as its country.
            oSeguro.ios_ge1_em = SysTipos.GeoCountry.valEspana

            ' Both timestamps are parsed with TryParse; on failure they become Date.MinValue.
            Date.TryParse(oAlvirioSeguro.DatosPresentacion.TimestampPresentacion, oSeguro.aeatFechaPresentacion)
            Date.TryParse(oAlvirioSeguro.EstadoOperacionesSeguros.TimestampUltimaModificacion, oSeguro.aeatFechaUltimaModificacion)

            oSeguro.aeatErrorCodigo = oAlvirioSeguro.EstadoOperacionesSeguros.CodigoErrorRegistro
            oSeguro.aeatErrorDescripcion = oAlvirioSeguro.EstadoOperacionesSeguros.DescripcionErrorRegistro
            oSeguro.aeatEstado = oAlvirioSeguro.EstadoOperacionesSeguros.EstadoRegistro.ToString

            oSeguro.aeatCSV = oAlvirioSeguro.DatosPresentacion.CSV

            ' Counterparty fields are filled only when a counterparty is present. A missing Item
            ' leaves NIF and country at their defaults but still copies the name.
            If oAlvirioSeguro.DatosOperacionesSeguros.Contraparte IsNot Nothing Then

                If oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.Item IsNot Nothing Then
                    ' A foreign counterparty carries an id, country and document type. The
                    ' document type is converted through its enum name with P_SysTipoDoc.
                    If oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.Item.GetType Is GetType(alvirioArabaServiceOpTributarias.IDOtroType) Then

                        With CType(oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.Item, alvirioArabaServiceOpTributarias.IDOtroType)
                            oSeguro.ios_recnif = .ID
                            oSeguro.ios_ge1_re = ArabaOpSeguroGetPaisIso(.CodigoPais)
                            oSeguro.ios_std_re = P_SysTipoDoc.M_GetValue(.IDType.ToString)
                        End With

                    Else
                        ' Any other item is taken as a Spanish NIF string.
                        oSeguro.ios_recnif = CStr(oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.Item)
                        oSeguro.ios_ge1_re = SysTipos.GeoCountry.valEspana
                    End If

                End If
                oSeguro.ios_recnom = oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.NombreRazon
            End If

            Return oSeguro
        End Function

#End Region

#Region ""
        ''' <summary>
        ''' Sends the insurance operations in aFras as one batch. Logging, response matching and the
        ''' SQL batch work as in ArabaEnviarPagosRecibidaAltaModif, but with a different key set and
        ''' log type.
        ''' </summary>
        Private Sub ArabaEnviarOpSeguroAltaModif(ByRef oParams As ETAeat.EnviarOpSeguroParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As Generic.List(Of CyriNexClass.Facturas.OpSeguro),
                                     ByVal TipoEnvio As Byte)

            Dim oAlvirioFe As New alvirioArabaServiceOpTributarias.SuministroLROperacionesSeguros
            Dim oAlvirio As alvirioArabaServiceOpTributarias.alvirioService

            ' oDatosEnvio is replaced before the request is built, so the caller's object is never
            ' touched.
            oDatosEnvio = New DatosEnvio

            Dim oAlvirioRef As alvirioArabaServiceOpTributarias.RespuestaLROperacionesSegurosType = Nothing
            With oAlvirioFe
                '-----------------------------------------------------------------
                .Cabecera = New alvirioArabaServiceOpTributarias.CabeceraAlvirio
                .Cabecera.IDVersionAlvirio = alvirioArabaServiceOpTributarias.VersionAlvirioType.Item11
                ' TipoEnvio is cast straight to the communication type enum, so its byte value
                ' must equal the enum ordinal the service expects.
                .Cabecera.TipoComunicacion = CType(TipoEnvio, alvirioArabaServiceOpTributarias.ClaveTipoComunicacionType)
                ' No hay sustituidas
                .Cabecera.Titular = New alvirioArabaServiceOpTributarias.PersonaFisicaJuridicaESType With {
                    .NIF = oParams.TitularNif,
                    .NombreRazon = oParams.TitularNombre
                }
                '-----------------------------------------------------------------
                ReDim .RegistroLROperacionesSeguros(aFras.Count - 1)
                Dim i As Integer
                For Each oFra As CyriNexClass.Facturas.OpSeguro In aFras
                    .RegistroLROperacionesSeguros.SetValue(ArabaGetOpSeguro(oParams, oFra), i)
                    i += 1
                Next
            End With

            '-----------------------------------------------------------------
            ' por si hay que guardar el Xml
            oDatosEnvio.XmlRequest = Object2Xml(oAlvirioFe)

            ' The client gets the same timeout and certificate handling as the payments send.
            oAlvirio = New alvirioArabaServiceOpTributarias.alvirioService With {.Timeout = Me.P_alvirioTimeOut}
            oAlvirio.ClientCertificates.Add(oParams.cert)

            Try
                oAlvirioRef = oAlvirio.SuministroLROperacionesSeguros(oAlvirioFe)
                If oAlvirioRef.CSV IsNot Nothing Then
                    oDatosEnvio.Csv = oAlvirioRef.CSV
                Else
                    oDatosEnvio.Csv = String.Empty
                End If
                oDatosEnvio.XmlResponse = Object2Xml(oAlvirioRef.RespuestaLinea)

                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty

            Catch ex As Exception
                oAlvirioRef = Nothing
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString
            End Try

            ' The send is logged before matching, and a non-positive id skips all item updates.
            Dim IdMensaje As Integer = GeneraNuevoEnvio(oParams.acy_id, 8, oDatosEnvio)

            ' The response lines are matched against oParams.lstOpSeguro.
            If IdMensaje > 0 AndAlso oAlvirioRef IsNot Nothing Then
                Dim ioh_recgnum As String = Nothing
                Dim ioh_recgtyp As Short
                Dim PresentationDate As Date

                Dim sb As New StringBuilder
                Dim AddErrores As Boolean

                ' The presentation date falls back to Date.Now, the same rule as in the payments
                ' send.
                If oAlvirioRef.DatosPresentacion Is Nothing OrElse Not Date.TryParse(oAlvirioRef.DatosPresentacion.TimestampPresentacion, PresentationDate) Then
                    PresentationDate = Date.Now
                End If

                ' The year used for matching comes from the first item of aFras, so every item in
                ' the batch is expected to share that year; an empty aFras throws here.
                Dim VatYear As Short = aFras(0).ios_year

                ' Each line names its counterparty either as a plain NIF, which is treated as
                ' Spain, or as an IDOtroType with an id and country.
                For Each oRes As alvirioArabaServiceOpTributarias.RespuestaOperacionesSegurosType In oAlvirioRef.RespuestaLinea
                    If Not TypeOf oRes.Contraparte.Item Is alvirioArabaServiceOpTributarias.IDOtroType Then
                        ioh_recgtyp = SysTipos.GeoCountry.valEspana
                        ioh_recgnum = CStr(oRes.Contraparte.Item)
                    Else
                        With DirectCast(oRes.Contraparte.Item, alvirioArabaServiceOpTributarias.IDOtroType)
                            ioh_recgnum = .ID
                            ioh_recgtyp = ArabaOpSeguroGetPaisIso(.CodigoPais)
                        End With
                    End If

                    ' Match keys are counterparty NIF, counterparty country and year, and the
                    ' first match wins. Two items for the same counterparty and year would both
                    ' resolve to the first one.
                    Dim oSeguro As CyriNexClass.Facturas.OpSeguro = oParams.lstOpSeguro.Find(
                        Function(oItem As CyriNexClass.Facturas.OpSeguro) oItem.ios_recnif = ioh_recgnum AndAlso
                                                                          oItem.ios_ge1_re = ioh_recgtyp AndAlso
                                                                          oItem.ios_year = VatYear)

                    If oSeguro IsNot Nothing Then
                        oSeguro.aeatErrorCodigo = oRes.CodigoErrorRegistro
                        oSeguro.aeatErrorDescripcion = oRes.DescripcionErrorRegistro
                        oSeguro.aeatEstado = oRes.EstadoRegistro.ToString
                        oSeguro.aeatFechaPresentacion = PresentationDate

                        ' This builds the per-record SQL for this send from the numeric status and
                        ' the joined code and description text.
                        sb.Append(oSeguro.M_GetConsultaRegistroEnvio(IdMensaje, CByte(oRes.EstadoRegistro), oRes.CodigoErrorRegistro & Space(1) & oRes.DescripcionErrorRegistro))

                        ' Any Incorrecto line marks the whole send with errors.
                        If Not AddErrores AndAlso oRes.EstadoRegistro = alvirioArabaServiceOpTributarias.EstadoRegistroType.Incorrecto Then
                            AddErrores = True
                        End If
                    End If
                Next

                ' The error marker and the single batched SQL write follow the same rules as in
                ' the payments send.
                If AddErrores Then oDatosEnvio.errDescription = "Con errores"
                If sb.Length > 0 Then
                    If Not P_Data.M_DBSQLWrite(sb.ToString, Nothing) Then

                    End If
                End If

            End If

        End Sub

#End Region

#End Region


    End Class

#End Region

End Class
End Namespace
