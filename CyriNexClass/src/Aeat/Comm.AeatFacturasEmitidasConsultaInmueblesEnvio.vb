' Translates between the project's issued-invoice and property records and the alvirio web-service
' types, and sends or queries those records over the service. AeatConsultarFacturasEmitidas pages
' through the issued-invoice query for a fiscal period and converts each returned record through
' AeatFactura2FacturaEmitida. That method builds its tax lines with
' AeatFactura2FacturaEmitidaGetIva and maps enum values through the P_Sys* and P_GeoCountry
' lookups. AeatEnviarInmueblesAltaModif builds a property submission from AeatGetInmueble results,
' sends it, registers the send through GeneraNuevoEnvio and copies each line's outcome onto the
' caller's property list. Both service calls use the configured URL when one is set, along with
' the shared P_alvirioTimeOut and the caller's client certificate, and they report progress
' through the E_Message event.
#Region "Imports"

Imports System.Text
Imports CyriNexClass.Facturas

#End Region

Namespace Aeat

    Partial Public Class ETAeat
        Implements IDisposable

#Region "ALVIRIO Communications"

        Private Partial Class Comm

#Region "Declarations"

#End Region

#Region "Facturas Emitidas"

            ''' <summary>
            ''' Builds the not-subject breakdown from tax lines, reading the stn_id 1 and 2 lines
            ''' that AeatFactura2FacturaEmitida creates. Lines with ifv_sujeta False and ifv_stn_id
            ''' 1 are summed into the articles 7/14/other amount, and those with ifv_stn_id 2 into
            ''' the location-rules amount. Each amount is set only when its sum is non-zero. When
            ''' both sums are zero the result is Nothing, so bases that cancel out, such as 100 and
            ''' -100, also give Nothing. Example: bases 100 and 50 under stn 1 and none under stn 2
            ''' give ImportePorArticulos7_14_Otros from 150 and leave ImporteTAIReglasLocalizacion
            ''' unset.
            ''' </summary>
            Private Function AeatGetFacturaEmitidaIvaNoSujeta(ByRef oFacturaEmitida As Facturas.Emitida,
                                                              ByVal oIvas As List(Of Emitida.EmitidaIva)) _
                As alvirioServiceFactEmitidas.NoSujetaType
                'Calculo y creación de DesgloseIVA no sujeta
                Dim ivasNoSujetaBase, ivasNoSujetaTAI As Decimal
                Dim alvirioNoSujeta As alvirioServiceFactEmitidas.NoSujetaType

                Dim oIvasNoSujeta As List(Of Emitida.EmitidaIva)
                oIvasNoSujeta = oIvas.FindAll(Function(x) x.ifv_sujeta = False AndAlso x.ifv_stn_id = 1)
                ivasNoSujetaBase = oIvasNoSujeta.Sum(Function(x) x.ifv_base)

                oIvasNoSujeta = oIvas.FindAll(Function(x) x.ifv_sujeta = False AndAlso x.ifv_stn_id = 2)
                ivasNoSujetaTAI = oIvasNoSujeta.Sum(Function(x) x.ifv_base)

                If ivasNoSujetaBase <> 0 OrElse ivasNoSujetaTAI <> 0 Then
                    alvirioNoSujeta = New alvirioServiceFactEmitidas.NoSujetaType
                    If ivasNoSujetaBase <> 0 Then _
                        alvirioNoSujeta.ImportePorArticulos7_14_Otros = alvirioImporte2String(ivasNoSujetaBase, False)
                    If ivasNoSujetaTAI <> 0 Then _
                        alvirioNoSujeta.ImporteTAIReglasLocalizacion = alvirioImporte2String(ivasNoSujetaTAI, False)
                Else
                    alvirioNoSujeta = Nothing
                End If
                Return alvirioNoSujeta
            End Function

            ''' <summary>
            ''' Turns a service country enum member into the internal country id by passing the
            ''' member's name to P_GeoCountry.M_GetValue, so the lookup must know each enum name as
            ''' a code.
            ''' </summary>
            Private Function AeatEmitidasGetPaisIso(ByVal alvirioPais As alvirioServiceFactEmitidas.CountryType2) As Int16
                Return P_GeoCountry.M_GetValue(System.Enum.GetName(GetType(alvirioServiceFactEmitidas.CountryType2),
                                                                   alvirioPais))
            End Function

            ''' <summary>
            ''' Reverse of AeatEmitidasGetPaisIso: the code returned by P_GeoCountry.M_GetCode must
            ''' match an enum member name exactly, otherwise Enum.Parse throws and the exception
            ''' reaches the caller.
            ''' </summary>
            Private Function AeatEmitidasGetPais(ByVal ge1_id As Int16) As alvirioServiceFactEmitidas.CountryType2
                Return CType([Enum].Parse(GetType(alvirioServiceFactEmitidas.CountryType2),
                                          P_GeoCountry.M_GetCode(ge1_id)), alvirioServiceFactEmitidas.CountryType2)
            End Function

            ''' <summary>
            ''' Queries issued invoices for oParam's period page by page, appending each page's raw
            ''' XML to oParam.XmlResponse and its converted invoices to oParam.lstFacturasEmitidas.
            ''' A page holding exactly K_MaxFacturas records triggers another request keyed on the
            ''' last invoice received. A shorter page, a no-data result or a failed call ends the
            ''' loop. Errors are reported only through oParam.errCode and oParam.errDescription, so
            ''' invoices and XML from earlier pages stay in place.
            ''' </summary>
            Private Sub AeatConsultarFacturasEmitidas(ByRef oParam As ConsultarFacturasEmitidasParams)
                Dim alvirioConsulta = New alvirioServiceFactEmitidas.LRConsultaEmitidasType

                alvirioConsulta.Cabecera = New alvirioServiceFactEmitidas.CabeceraConsultaAlvirio With {
                    .IDVersionAlvirio = alvirioServiceFactEmitidas.VersionAlvirioType.Item11
                }
                alvirioConsulta.Cabecera.Titular = New alvirioServiceFactEmitidas.PersonaFisicaJuridicaUnicaESType With {
                    .NIF = oParam.TitularNif,
                    .NombreRazon = oParam.TitularNombre
                }

                alvirioConsulta.FiltroConsulta = New alvirioServiceFactEmitidas.LRFiltroEmitidasType
                alvirioConsulta.FiltroConsulta.PeriodoLiquidacion = _
                    New alvirioServiceFactEmitidas.RegistroAlvirioPeriodoLiquidacion With {.Ejercicio = oParam.Ejercicio.ToString()}
                ' The filter period is one below the caller's value, so oParam.Periodo 1 is sent
                ' as 0 and 12 as 11.
                alvirioConsulta.FiltroConsulta.PeriodoLiquidacion.Periodo = oParam.Periodo - 1

                Dim alvirioRespuestaCab As alvirioServiceFactEmitidas.alvirioService

                alvirioRespuestaCab = New alvirioServiceFactEmitidas.alvirioService
                ' An empty setting keeps the proxy's own URL; otherwise every page request goes to
                ' the configured address.
                If _
                    Not String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) Then _
                    alvirioRespuestaCab.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
                alvirioRespuestaCab.Timeout = P_alvirioTimeOut
                ' The certificate is added once to the proxy and reused for every page request in
                ' the loop.
                alvirioRespuestaCab.ClientCertificates.Add(oParam.cert)

                ' Cleared before the loop because each page's XML is appended with += below.
                oParam.XmlResponse = String.Empty

                Dim oContinuar = True
                Dim paginaActual As Integer

                While oContinuar

                    ' Reset at the start of each pass so the loop repeats only when a full page
                    ' below sets it back to True.
                    oContinuar = False

                    ' Becomes 1 on the first pass, which is what makes the code below start a
                    ' fresh invoice list.
                    paginaActual += 1

                    RaiseEvent E_Message(String.Format(ConsultandoFacturasEmitidas, paginaActual.ToString("N0")),
                                         EventLogEntryType.Information)

                    Dim alvirioRespuesta As alvirioServiceFactEmitidas.RespuestaConsultaLRFacturasEmitidasType

                    Try
                        alvirioRespuesta = alvirioRespuestaCab.ConsultaLRFacturasEmitidas(alvirioConsulta)

                    Catch ex As Exception
                        ' Leaving the response as Nothing skips all processing below. Since
                        ' oContinuar is already False, the loop ends after a failed call, and
                        ' GetRespuestaError parses the exception message into the caller's error
                        ' fields.
                        alvirioRespuesta = Nothing

                        GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)

                    End Try

                    If Not alvirioRespuesta Is Nothing Then
                        ' Any result other than ConDatos sets the "0"/"Sin datos" error fields and
                        ' stops paging, even on a later page after earlier data was read.
                        If alvirioRespuesta.ResultadoConsulta = alvirioServiceFactEmitidas.ResultadoConsultaType.ConDatos Then
                            ' Each page is serialised on its own and concatenated, so XmlResponse
                            ' holds several XML documents one after another when more than one
                            ' page is read.
                            oParam.XmlResponse += Object2Xml(alvirioRespuesta)

                            'Seguir paginando si recibemos 10.000 facturas
                            oContinuar = (alvirioRespuesta.RegistroRespuestaConsultaLRFacturasEmitidas.Count = _
                                          K_MaxFacturas)

                            ' On the first page any list the caller passed in is replaced, so
                            ' results never mix with earlier contents; later pages append to the
                            ' same list.
                            If paginaActual = 1 OrElse oParam.lstFacturasEmitidas Is Nothing Then _
                                oParam.lstFacturasEmitidas = New List(Of Facturas.Emitida)

                            ' Every invoice is converted with the caller's acy_id, which becomes
                            ' its ife_acy_id.
                            For Each alvirioFactura As alvirioServiceFactEmitidas.RegistroRespuestaConsultaEmitidasType _
                                In alvirioRespuesta.RegistroRespuestaConsultaLRFacturasEmitidas
                                oParam.lstFacturasEmitidas.Add(AeatFactura2FacturaEmitida(alvirioFactura, oParam.acy_id))
                            Next

                            If oContinuar Then
                                If alvirioConsulta.FiltroConsulta.ClavePaginacion Is Nothing Then _
                                    alvirioConsulta.FiltroConsulta.ClavePaginacion = New alvirioServiceFactEmitidas.IDFacturaExpedidaBCType
                                ' The pagination key comes from the last invoice in the list,
                                ' which is the last record of the page just read, because records
                                ' are appended in response order. Its date is formatted with
                                ' alvirioDateFormat, so a date that failed to parse on the way in
                                ' is sent as DateTime.MinValue formatted.
                                With oParam.lstFacturasEmitidas(oParam.lstFacturasEmitidas.Count - 1)
                                    Dim ifeId = .ife_eminif
                                    alvirioConsulta.FiltroConsulta.ClavePaginacion.FechaExpedicionFacturaEmisor = _
                                        .ife_facdat.ToString(alvirioDateFormat)
                                    alvirioConsulta.FiltroConsulta.ClavePaginacion.NumSerieFacturaEmisor = .ife_eminum
                                    alvirioConsulta.FiltroConsulta.ClavePaginacion.IDEmisorFactura = _
                                        New alvirioServiceFactEmitidas.IDFacturaExpedidaBCTypeIDEmisorFactura With _
                                            {
                                                .NIF = ifeId
                                            }
                                End With
                            End If
                        Else
                            ' Reached only for a response that arrived without data; a thrown
                            ' exception goes through GetRespuestaError instead.
                            oParam.errCode = "0"
                            oParam.errDescription = "Sin datos"
                        End If
                    End If
                End While
            End Sub

            ''' <summary>
            ''' Builds one internal issued invoice from a query record. Header, presentation and
            ''' status fields are copied directly, and dates go through DateTime.TryParse, so a
            ''' missing or unparseable timestamp leaves the target at DateTime.MinValue instead of
            ''' failing. Tax lines come from whichever breakdown the record carries, and the
            ''' recipient comes from Contraparte. IDFactura, DatosPresentacion, EstadoFactura and
            ''' DatosFacturaEmitida are dereferenced without checks, so each must be present in the
            ''' record.
            ''' </summary>
            Private Function AeatFactura2FacturaEmitida(ByVal oAlvirioFactura As alvirioServiceFactEmitidas. _
                                                        RegistroRespuestaConsultaEmitidasType, ByVal acy_id As Integer) _
                As Emitida
                Dim oFacturaEmitida As New Facturas.Emitida()
                oFacturaEmitida.ife_acy_id = acy_id
                oFacturaEmitida.ife_factot = alvirioGetValue(oAlvirioFactura.DatosFacturaEmitida.ImporteTotal)

                DateTime.TryParse(oAlvirioFactura.IDFactura.FechaExpedicionFacturaEmisor, oFacturaEmitida.ife_facdat)
                oFacturaEmitida.ife_eminum = oAlvirioFactura.IDFactura.NumSerieFacturaEmisor
                oFacturaEmitida.ife_eminif = oAlvirioFactura.IDFactura.IDEmisorFactura.NIF

                ' The issuer country is set to SysTipos.GeoCountry.valEspana for every record,
                ' whatever the record holds.
                oFacturaEmitida.ife_ge1_em = SysTipos.GeoCountry.valEspana

                DateTime.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion,
                                  oFacturaEmitida.aeatFechaPresentacion)
                DateTime.TryParse(oAlvirioFactura.EstadoFactura.TimestampUltimaModificacion,
                                  oFacturaEmitida.aeatFechaUltimaModificacion)
                oFacturaEmitida.aeatErrorCodigo = oAlvirioFactura.EstadoFactura.CodigoErrorRegistro
                oFacturaEmitida.aeatErrorDescripcion = oAlvirioFactura.EstadoFactura.DescripcionErrorRegistro
                ' The registration state is stored as the enum member name, not its numeric value.
                oFacturaEmitida.aeatEstado = oAlvirioFactura.EstadoFactura.EstadoRegistro.ToString()

                ' The reconciliation state is stored as a description text produced by
                ' AeatGetEstadoContrasteEmitida.
                oFacturaEmitida.aeatContrasteEstado = AeatGetEstadoContrasteEmitida(oAlvirioFactura.EstadoFactura.EstadoCuadre)
                DateTime.TryParse(oAlvirioFactura.EstadoFactura.TimestampEstadoCuadre, oFacturaEmitida.aeatContrasteFecha)
                oFacturaEmitida.aeatCSV = oAlvirioFactura.DatosPresentacion.CSV

                ' Internal invoice type ids are one above the service enum's numeric value, so the
                ' first member (0) becomes 1; the regime key below uses the same offset.
                oFacturaEmitida.ife_stf_id =
                    oAlvirioFactura.DatosFacturaEmitida.TipoFactura + 1
                oFacturaEmitida.ife_sto_1 =
                    oAlvirioFactura.DatosFacturaEmitida.ClaveRegimenEspecialOTrascendencia + 1

                oFacturaEmitida.ife_faccon = oAlvirioFactura.DatosFacturaEmitida.DescripcionOperacion

                DateTime.TryParse(oAlvirioFactura.DatosFacturaEmitida.FechaOperacion, oFacturaEmitida.ife_facope)
                ' The external reference is copied only when non-empty, with trailing spaces
                ' removed; otherwise ife_refext keeps its default.
                If Not String.IsNullOrEmpty(oAlvirioFactura.DatosFacturaEmitida.RefExterna) Then _
                    oFacturaEmitida.ife_refext = oAlvirioFactura.DatosFacturaEmitida.RefExterna.TrimEnd

                ' Counterparty discrepancy amounts are filled only when the service returned them;
                ' otherwise the aeatContraste amount fields keep their defaults.
                If Not oAlvirioFactura.DatosDescuadreContraparte Is Nothing Then
                    oFacturaEmitida.aeatContrasteImporte = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.ImporteTotal)
                    oFacturaEmitida.aeatContrasteBase = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.SumBaseImponible)
                    oFacturaEmitida.aeatContrasteBaseIsp = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.SumBaseImponibleISP)
                    oFacturaEmitida.aeatContrasteCuota = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.SumCuota)
                    oFacturaEmitida.aeatContrasteCuotaRecargo = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.SumCuotaRecargoEquivalencia)
                End If
                ' The tax list is always replaced with a new empty one, so an invoice without any
                ' breakdown ends up with zero lines rather than Nothing.
                oFacturaEmitida.P_Ivas = New List(Of Facturas.Emitida.EmitidaIva)

                'Rellenamos la estructura de IVAS
                If Not oAlvirioFactura.DatosFacturaEmitida.TipoDesglose Is Nothing Then
                    'Sin desglose
                    Dim oSintipo = TryCast(oAlvirioFactura.DatosFacturaEmitida.TipoDesglose.Item, _
                                           alvirioServiceFactEmitidas.TipoSinDesgloseType)
                    ' Without a detailed breakdown, only subject, non-exempt details produce
                    ' entries, one per DesgloseIVA item; the exempt and not-subject branches add
                    ' nothing.
                    If Not oSintipo Is Nothing Then
                        If Not oSintipo.Sujeta Is Nothing Then
                            If Not oSintipo.Sujeta.NoExenta Is Nothing Then
                                For Each itemNoExenta As alvirioServiceFactEmitidas.DetalleIVAEmitidaType In _
                                    oSintipo.Sujeta.NoExenta.DesgloseIVA
                                    Dim oIva = New Emitida.EmitidaIva
                                    oIva.ifv_base = alvirioGetValue(itemNoExenta.BaseImponible)
                                    oIva.ifv_cuota = alvirioGetValue(itemNoExenta.CuotaRepercutida)
                                    oIva.ifv_reccuo = alvirioGetValue(itemNoExenta.CuotaRecargoEquivalencia)
                                    ' This branch maps rates with GetTipoIva and
                                    ' GetTipoIvaRecargo, unlike the detailed branch, which uses
                                    ' P_SysTipoIva. It leaves ifv_stv_id empty because the record
                                    ' does not split services and goods.
                                    oIva.ifv_stt_id = GetTipoIva(itemNoExenta.TipoImpositivo)
                                    oIva.ifv_stq_id = GetTipoIvaRecargo(itemNoExenta.TipoRecargoEquivalencia)
                                    oIva.ifv_sujeta = True
                                    oIva.ifv_stv_id = Nothing
                                    oFacturaEmitida.P_Ivas.Add(oIva)
                                Next
                            ElseIf Not oSintipo.Sujeta.Exenta Is Nothing Then
                            End If
                        ElseIf Not oSintipo.NoSujeta Is Nothing Then
                        End If
                    End If

                    'Con desglose
                    Dim oContipo = TryCast(oAlvirioFactura.DatosFacturaEmitida.TipoDesglose.Item, _
                                           alvirioServiceFactEmitidas.TipoConDesgloseType)
                    ' A detailed breakdown may carry both a services part and a goods part, and
                    ' lines from both go into the same list. ife_stg_id starts at 1 and is
                    ' overwritten with 2 when a goods part exists, so an invoice with both parts
                    ' ends at 2.
                    If Not oContipo Is Nothing Then
                        oFacturaEmitida.ife_stg_id = 1
                        'Prestación de servicios
                        If Not oContipo.PrestacionServicios Is Nothing Then
                            'Caso Prestación de servicios
                            If Not oContipo.PrestacionServicios.NoSujeta Is Nothing Then
                                'Prestación de servicios No Sujetos
                                If Not String.IsNullOrEmpty(oContipo.PrestacionServicios.NoSujeta. _
                                                                ImportePorArticulos7_14_Otros) Then
                                    ' Each not-subject amount becomes a single line with stv_id 1
                                    ' (services), rate id 1 and zero quota. stn_id 1 marks the
                                    ' articles 7/14/other amount and stn_id 2 the location-rules
                                    ' amount, the same codes AeatGetFacturaEmitidaIvaNoSujeta
                                    ' reads back.
                                    Dim ImportePorArticulos7_14_Otros As Decimal

                                    ImportePorArticulos7_14_Otros =
                                        alvirioGetValue(oContipo.PrestacionServicios.NoSujeta. _
                                                    ImportePorArticulos7_14_Otros)
                                    'Añadimos las Ivas NO SUJETOS  emisión (total + operación interior)
                                    oFacturaEmitida.P_Ivas.Add(AeatFactura2FacturaEmitidaGetIva(1, False, 1, False,
                                                                                                Nothing, 1,
                                                                                                ImportePorArticulos7_14_Otros,
                                                                                                0, Nothing, 0))
                                End If
                                If Not String.IsNullOrEmpty(oContipo.PrestacionServicios.NoSujeta. _
                                                                ImporteTAIReglasLocalizacion) Then
                                    Dim ImporteTAIReglasLocalizacion As Decimal

                                    ImporteTAIReglasLocalizacion = _
                                        alvirioGetValue(oContipo.PrestacionServicios.NoSujeta. _
                                                    ImporteTAIReglasLocalizacion)
                                    'Añadimos las Ivas NO SUJETOS  emisión (total + operación interior)
                                    oFacturaEmitida.P_Ivas.Add(AeatFactura2FacturaEmitidaGetIva(1, False, 2, False,
                                                                                                Nothing, 1,
                                                                                                ImporteTAIReglasLocalizacion,
                                                                                                0, Nothing, 0))
                                End If
                                'Fin Prestación de servicios No Sujetos
                            End If
                            If Not oContipo.PrestacionServicios.Sujeta Is Nothing Then
                                'Prestación de servicios Sujetos
                                If Not oContipo.PrestacionServicios.Sujeta.Exenta Is Nothing Then
                                    ' All exempt details collapse into one line: their bases are
                                    ' summed, and the exemption cause is that of the last detail
                                    ' with CausaExencionSpecified, shifted by 4. Example: details
                                    ' with bases 100 and 40 and causes at enum values 0 and 1 give
                                    ' one line of base 140 and cause 5. If no detail specifies a
                                    ' cause, the cause stays 0.
                                    Dim baseImponible As Decimal
                                    Dim causaExencion As Byte

                                    'Importamos las Exentas
                                    For Each itemEximenteServicios As alvirioServiceFactEmitidas.DetalleExentaType In _
                                        oContipo.PrestacionServicios.Sujeta.Exenta
                                        baseImponible =
                                            baseImponible +
                                            alvirioGetValue(itemEximenteServicios.BaseImponible)
                                        If itemEximenteServicios.CausaExencionSpecified Then _
                                            causaExencion =
                                                itemEximenteServicios.CausaExencion + 4 'No coinciden los enumerados en la DLL con los tipos
                                    Next
                                    'Añadimos las Ivas EXENTOS de servicios
                                    oFacturaEmitida.P_Ivas.Add(AeatFactura2FacturaEmitidaGetIva(1, True, 0, True,
                                                                                                causaExencion, 1,
                                                                                                baseImponible, 0, Nothing,
                                                                                                0))
                                    'Fin Exentas
                                End If
                                ' Each non-exempt detail becomes its own line. TipoNoExenta plus 1
                                ' is passed in the sts_id slot and shared by every line of this
                                ' part, and each rate is mapped through P_SysTipoIva.M_GetValue.
                                If Not oContipo.PrestacionServicios.Sujeta.NoExenta Is Nothing Then
                                    'Iniciamos un bucle recorriendo los detalles de IVA
                                    Dim tipoNoExenta As Byte
                                    Dim baseImponible, cuotaRepercutida As Decimal
                                    Dim tipoImpositivo As Byte

                                    tipoNoExenta =
                                        oContipo.PrestacionServicios.Sujeta.NoExenta.TipoNoExenta + 1
                                    For Each itemIva As alvirioServiceFactEmitidas.DetalleIVAEmitidaPrestacionType In _
                                        oContipo.PrestacionServicios.Sujeta.NoExenta.DesgloseIVA
                                        baseImponible = alvirioGetValue(itemIva.BaseImponible)
                                        cuotaRepercutida =
                                            alvirioGetValue(itemIva.CuotaRepercutida)
                                        tipoImpositivo = P_SysTipoIva.M_GetValue(itemIva.TipoImpositivo)
                                        oFacturaEmitida.P_Ivas.Add(AeatFactura2FacturaEmitidaGetIva(1, True, 0,
                                                                                                    False,
                                                                                                    tipoNoExenta,
                                                                                                    tipoImpositivo,
                                                                                                    baseImponible,
                                                                                                    cuotaRepercutida,
                                                                                                    Nothing, 0))
                                    Next
                                End If
                                'Fin Prestación de servicios Sujetos
                            End If
                            'Fin Caso Prestación Servicios
                        End If
                        'Entrega de Bienes
                        If Not oContipo.Entrega Is Nothing Then
                            'Caso de Entrega de Bienes
                            oFacturaEmitida.ife_stg_id = 2
                            ' Goods lines follow the same rules as services but use stv_id 2.
                            ' Exempt details are again summed into one line carrying the last
                            ' specified cause plus 4, and non-exempt details give one line each.
                            If Not oContipo.Entrega.Sujeta Is Nothing Then
                                If Not oContipo.Entrega.Sujeta.Exenta Is Nothing Then
                                    Dim baseImponible As Decimal
                                    Dim causaExencion As Byte

                                    'Importamos las Exentas
                                    For Each itemEximenteServicios As alvirioServiceFactEmitidas.DetalleExentaType In _
                                        oContipo.Entrega.Sujeta.Exenta
                                        baseImponible =
                                            baseImponible + alvirioGetValue(itemEximenteServicios.BaseImponible)
                                        If itemEximenteServicios.CausaExencionSpecified Then _
                                            causaExencion =
                                                itemEximenteServicios.CausaExencion + 4 'No coinciden los enumerados en la DLL con los tipos
                                    Next
                                    'Añadimos las Ivas EXENTOS de entregas
                                    oFacturaEmitida.P_Ivas.Add(AeatFactura2FacturaEmitidaGetIva(2, True, 0, True,
                                                                                                causaExencion, 1,
                                                                                                baseImponible, 0, Nothing,
                                                                                                0))

                                End If
                                If Not oContipo.Entrega.Sujeta.NoExenta Is Nothing Then
                                    'Caso de Entrega de Bienes No Exentos
                                    'Iniciamos un bucle recorriendo los detalles de IVA
                                    Dim baseImponible, cuotaRepercutida As Decimal
                                    Dim tipoNoExenta, TipoImpositivo As Byte

                                    tipoNoExenta =
                                        oContipo.Entrega.Sujeta.NoExenta.TipoNoExenta + 1
                                    For Each itemIva As alvirioServiceFactEmitidas.DetalleIVAEmitidaType In _
                                        oContipo.Entrega.Sujeta.NoExenta.DesgloseIVA
                                        baseImponible = alvirioGetValue(itemIva.BaseImponible)
                                        cuotaRepercutida =
                                            alvirioGetValue(itemIva.CuotaRepercutida)
                                        TipoImpositivo = P_SysTipoIva.M_GetValue(itemIva.TipoImpositivo)
                                        oFacturaEmitida.P_Ivas.Add(AeatFactura2FacturaEmitidaGetIva(2, True, 0,
                                                                                                    False,
                                                                                                    tipoNoExenta,
                                                                                                    TipoImpositivo,
                                                                                                    baseImponible,
                                                                                                    cuotaRepercutida,
                                                                                                    Nothing, 0))
                                    Next
                                End If
                            End If
                        End If
                    End If
                End If

                ' The counterparty is optional. When present, its Item holds either an IDOtroType,
                ' which gives id, country and document type, or a plain value taken as a domestic
                ' identifier.
                If Not oAlvirioFactura.DatosFacturaEmitida.Contraparte Is Nothing Then
                    If Not oAlvirioFactura.DatosFacturaEmitida.Contraparte.Item Is Nothing Then
                        ' Uses an exact type comparison, so only Items whose runtime type is
                        ' IDOtroType itself take this branch.
                        If oAlvirioFactura.DatosFacturaEmitida.Contraparte.Item.GetType Is _
                           GetType(alvirioServiceFactEmitidas.IDOtroType) Then
                            Dim oIdOtro = _
                                CType(oAlvirioFactura.DatosFacturaEmitida.Contraparte.Item,
                                      alvirioServiceFactEmitidas.IDOtroType)

                            oFacturaEmitida.ife_recnif = oIdOtro.ID
                            ' The country goes through AeatEmitidasGetPaisIso, and the document
                            ' type through P_SysTipoDoc using the IDType member name.
                            oFacturaEmitida.ife_ge1_re = AeatEmitidasGetPaisIso(oIdOtro.CodigoPais)
                            oFacturaEmitida.ife_std_re = P_SysTipoDoc.M_GetValue(oIdOtro.IDType.ToString)
                            oIdOtro = Nothing
                        Else
                            ' Any Item that is not an IDOtroType is converted to text with CStr
                            ' and given the valEspana country.
                            oFacturaEmitida.ife_recnif = CStr(oAlvirioFactura.DatosFacturaEmitida.Contraparte.Item)
                            oFacturaEmitida.ife_ge1_re = SysTipos.GeoCountry.valEspana
                        End If
                    End If

                    ' The name is copied whenever Contraparte exists, even when Item was Nothing
                    ' and no identifier was set.
                    oFacturaEmitida.ife_recnom = oAlvirioFactura.DatosFacturaEmitida.Contraparte.NombreRazon

                End If
                Return oFacturaEmitida
            End Function

            ''' <summary>
            ''' Creates one tax line from positional values. Callers pass stv_id 1 for services or 2
            ''' for goods, stn_id for the not-subject kind, sts_id for either the exemption cause or
            ''' the non-exempt type, and stt_id for the rate.
            ''' </summary>
            Private Function AeatFactura2FacturaEmitidaGetIva(ByVal stv_id As Byte, ByVal lSujeto As Boolean,
                                                              ByVal stn_id As Byte, ByVal lExento As Boolean,
                                                              ByVal sts_id As Byte,
                                                              ByVal stt_id As Byte, ByVal base As Decimal,
                                                              ByVal cuota As Decimal, ByVal stq_id As Byte,
                                                              ByVal reccuo As Decimal) _
                As Emitida.EmitidaIva
                Return New Emitida.EmitidaIva With
                    {
                    .ifv_stv_id = stv_id,
                    .ifv_sujeta = lSujeto,
                    .ifv_stn_id = stn_id,
                    .ifv_exenta = lExento,
                    .ifv_sts_id = sts_id,
                    .ifv_stt_id = stt_id,
                    .ifv_base = base,
                    .ifv_cuota = cuota,
                    .ifv_stq_id = stq_id,
                    .ifv_reccuo = reccuo
                    }
            End Function

            ''' <summary>
            ''' Maps a subject, non-exempt operation type to an internal id by looking up its enum
            ''' member name in P_SysTipoOp.
            ''' </summary>
            Private Function AeatGetTipoOperacionEmitida(
                ByVal TipoOperacion As alvirioServiceFactEmitidas.TipoOperacionSujetaNoExentaType) _
                As Byte
                Return P_SysTipoOp.M_GetValue(TipoOperacion.ToString)
            End Function

            ''' <summary>
            ''' Converts by numeric value into SysTipos.EstadoCuadre, so the two enums must share
            ''' values, and returns that member's description text.
            ''' </summary>
            Private Function AeatGetEstadoContrasteEmitida(
                ByVal EstadoContraste As alvirioServiceFactEmitidas.EstadoCuadreType) As String
                Return GetEnumDescription(CType(EstadoContraste, SysTipos.EstadoCuadre))

            End Function

#End Region

#Region "Inmuebles"

            ''' <summary>
            ''' Sends the given properties to the service in one request and records the outcome.
            ''' The request XML is stored in a new oDatosEnvio before sending, and the response, or
            ''' the exception text, after. GeneraNuevoEnvio then registers the send. Only when it
            ''' returns a positive id and the call succeeded are each response line's status fields
            ''' copied onto the matching property in oParams.lstFacturas.
            ''' </summary>
            Private Sub AeatEnviarInmueblesAltaModif(ByRef oParams As EnviarInmueblesParams,
                                                     ByRef oDatosEnvio As DatosEnvio,
                                                     ByRef aInm As List(Of Inmueble), ByVal TipoEnvio As Byte)
                ' Next free array index for the request records, starting at 0.
                Dim coordSintax As Integer

                Dim oSuministroLRInmueblesAdicionales As New alvirioServiceInmuebles.SuministroLRInmueblesAdicionales

                ' The caller's oDatosEnvio is replaced, so nothing it held before survives this
                ' call.
                oDatosEnvio = New DatosEnvio

                RaiseEvent E_Message("Preparando envio Inmuebles...", EventLogEntryType.Information)

                With oSuministroLRInmueblesAdicionales
                    .Cabecera = New alvirioServiceInmuebles.CabeceraAlvirioCobrosPagos
                    .Cabecera.IDVersionAlvirio = alvirioServiceInmuebles.VersionAlvirioType.Item11
                    .Cabecera.Titular =
                        New alvirioServiceInmuebles.PersonaFisicaJuridicaESType With _
                            {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}

                    ' VB array bounds are upper bounds, so Count - 1 sizes the array to exactly
                    ' Count entries; an empty list gives a zero-length array.
                    .RegistroLRInmueblesAdicionales =
                        New alvirioServiceInmuebles.LRInmueblesType(CType(aInm.Count - 1, Int32)) {}

                    ' Records are placed in list order, the first property at index 0.
                    For Each oInm As Inmueble In aInm
                        .RegistroLRInmueblesAdicionales.SetValue(AeatGetInmueble(oParams, oInm), coordSintax)
                        coordSintax = coordSintax + 1
                    Next
                End With

                RaiseEvent E_Message("Preparando Xml Inmuebles...", EventLogEntryType.Information)
                ' Serialised before sending, so the request is kept even when the call fails.
                oDatosEnvio.XmlRequest = Object2Xml(oSuministroLRInmueblesAdicionales)

                RaiseEvent E_Message("Enviando Inmuebles... ", EventLogEntryType.Information)

                Dim oRespInmueblesCab As alvirioServiceInmuebles.RespuestaLRInmueblesType
                Dim oRespInmuebles As alvirioServiceInmuebles.alvirioService

                oRespInmuebles = New alvirioServiceInmuebles.alvirioService
                If _
                    Not String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) Then _
                    oRespInmuebles.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
                oRespInmuebles.Timeout = P_alvirioTimeOut
                oRespInmuebles.ClientCertificates.Add(oParams.cert)

                ' Any exception from the call is caught, including transport and certificate
                ' errors. The response then stays Nothing and the status update below is skipped.
                Try
                    oRespInmueblesCab = _
                        oRespInmuebles.SuministroLRInmueblesAdicionales(oSuministroLRInmueblesAdicionales)
                    ' A missing CSV is stored as an empty string, so oDatosEnvio.Csv is never
                    ' Nothing after a successful call.
                    If Not oRespInmueblesCab.CSV Is Nothing Then
                        oDatosEnvio.Csv = oRespInmueblesCab.CSV
                    Else
                        oDatosEnvio.Csv = String.Empty
                    End If
                    ' Only the response lines are serialised, not the rest of the response.
                    oDatosEnvio.XmlResponse = Object2Xml(oRespInmueblesCab.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty

                Catch ex As Exception
                    oRespInmueblesCab = Nothing
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    ' On failure, XmlResponse holds the full exception text instead of XML.
                    oDatosEnvio.XmlResponse = ex.ToString

                End Try

                RaiseEvent E_Message("Guardando respuesta de Inmuebles... ", EventLogEntryType.Information)
                Dim id As Integer

                ' Runs on both success and failure, since oDatosEnvio already carries either the
                ' response or the error at this point.
                id = GeneraNuevoEnvio(oParams.acy_id, 9, oDatosEnvio)

                ' An id of 0 or below means the send was not registered, and then no property is
                ' updated.
                If id > 0 Then
                    If Not oRespInmueblesCab Is Nothing Then

                        Dim sqlCmd As New StringBuilder
                        Dim Errores = False
                        Dim dFecha As DateTime
                        ' One presentation timestamp is shared by all lines; if the response lacks
                        ' it or it does not parse, the local current time is used.
                        If oRespInmueblesCab.DatosPresentacion Is Nothing OrElse _
                           Not DateTime.TryParse(oRespInmueblesCab.DatosPresentacion.TimestampPresentacion, _
                                                 dFecha) Then
                            dFecha = DateTime.Now
                        End If

                        For Each itemInmueble As alvirioServiceInmuebles.RespuestaExpedidaInmueblesType In _
                            oRespInmueblesCab.RespuestaLinea
                            With itemInmueble
                                Dim FechaExpedicionFacturaEmisor As DateTime
                                DateTime.TryParse(.IDFactura.FechaExpedicionFacturaEmisor, _
                                                  FechaExpedicionFacturaEmisor)
                                Dim stf_id = 64
                                ' Lines are matched to properties by imb_inmref against the line's
                                ' RefExterna. Lines with no match are ignored, and when references
                                ' are duplicated only the first property found is updated.
                                Dim itemFacturaInm As Inmueble = _
                                        oParams.lstFacturas.Find(Function(x) x.imb_inmref = .RefExterna)
                                If Not itemFacturaInm Is Nothing Then
                                    itemFacturaInm.aeatErrorCodigo = .CodigoErrorRegistro
                                    itemFacturaInm.aeatErrorDescripcion = .DescripcionErrorRegistro
                                    itemFacturaInm.aeatEstado = .EstadoRegistro.ToString
                                    itemFacturaInm.aeatFechaPresentacion = dFecha
                                    ' Once any matched line is Incorrecto, Errores stays True;
                                    ' lines without a matching property are never checked.
                                    If Not Errores Then
                                        If .EstadoRegistro = alvirioServiceInmuebles.EstadoRegistroType.Incorrecto Then _
                                            Errores = True
                                    End If
                                End If
                            End With
                        Next

                        'Actualizamos estado de la cabecera del envio
                        If Errores Then
                            oDatosEnvio.errDescription = "Con errores"
                        End If

                        RaiseEvent E_Message("Escribiendo respuesta Inmuebles... ", EventLogEntryType.Information)
                        If sqlCmd.Length > 0 Then
                            If Not P_Data.M_DBSQLWrite(sqlCmd.ToString, Nothing) Then

                            End If
                        End If
                    End If
                End If
            End Sub

            ''' <summary>
            ''' Reports progress for one property by its reference and returns the record object
            ''' that AeatEnviarInmueblesAltaModif places into its request array.
            ''' </summary>
            Private Function AeatGetInmueble(ByRef oParams As EnviarInmueblesParams,
                                             ByRef oInmueble As Inmueble) _
                As alvirioServiceInmuebles.LRInmueblesType
                Dim oInmuebleResult As New alvirioServiceInmuebles.LRInmueblesType

                RaiseEvent E_Message("Preparando Inmueble " & oInmueble.imb_inmref, EventLogEntryType.Information)

                Return oInmuebleResult
            End Function

#End Region

        End Class

#End Region

    End Class

End Namespace
