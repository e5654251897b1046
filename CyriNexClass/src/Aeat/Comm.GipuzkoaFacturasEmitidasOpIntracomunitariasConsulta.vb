' Queries the Gipuzkoa SOAP services for the issued invoices and the intra-community operations of
' one fiscal year and period, and turns each returned record into the application's own invoice
' objects. Each query method builds a request header with the holder's NIF and name, attaches the
' client certificate and requests pages in a loop. Each page with data adds its serialized XML to
' XmlResponse and its converted records to the list on the ByRef params object. A page holding
' exactly K_MaxFacturas records causes another request, keyed on that page's last record. Failures
' and empty results are reported through errCode and errDescription on the same params object
' rather than thrown.
Imports System.Data.SqlClient
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography.Xml
Imports ET_System
Imports LumenWorks.Framework.IO.Csv
Imports GipEmitidas = CyriNexClass.alvirioGipuzkoaServiceFactEmitidas
Imports GipIntracom = CyriNexClass.alvirioGipuzkoaServiceOpIntracomunitarias

Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable

#Region "Clase con métodos comunes"

    Partial Private Class Comm


#Region "Métodos para consultar facturas emitidas"



#Region "Métodos de módulo genérico para Diputación de Guipúzcoa"

        ''' <summary>
        ''' Builds the not-subject block from IVA lines with ifv_sujeta False. Bases with ifv_stn_id
        ''' 1 go to ImportePorArticulos7_14_Otros and bases with ifv_stn_id 2 go to
        ''' ImporteTAIReglasLocalizacion; any other stn_id is ignored. Example: bases 100 and 50
        ''' with stn 1 and none with stn 2 fill only Otros, with 150. Nothing is returned when both
        ''' sums are zero, including when opposite amounts cancel out.
        ''' </summary>
        Private Function GipuzkoaGetFacturaEmitidaIvaNoSujeta(ByRef oFacturaEmitida As CyriNexClass.Facturas.Emitida, oIvas As List(Of CyriNexClass.Facturas.Emitida.EmitidaIva)) As GipEmitidas.NoSujetaType
            Dim oNoSujeta As GipEmitidas.NoSujetaType
            Dim importeOtros As Decimal = oIvas.FindAll(Function(x) Not x.ifv_sujeta AndAlso x.ifv_stn_id = 1).Sum(Function(x) x.ifv_base)
            Dim importeLocalizacion As Decimal = oIvas.FindAll(Function(x) Not x.ifv_sujeta AndAlso x.ifv_stn_id = 2).Sum(Function(x) x.ifv_base)

            If importeOtros <> 0 OrElse importeLocalizacion <> 0 Then
                oNoSujeta = New GipEmitidas.NoSujetaType
                ' Each amount is set only when non-zero, so a zero sum leaves its element unset
                ' instead of sending an explicit zero.
                If importeOtros <> 0 Then oNoSujeta.ImportePorArticulos7_14_Otros = alvirioImporte2String(importeOtros, False)
                If importeLocalizacion <> 0 Then oNoSujeta.ImporteTAIReglasLocalizacion = alvirioImporte2String(importeLocalizacion, False)
            Else
                oNoSujeta = Nothing
            End If

            Return oNoSujeta
        End Function

        ''' <summary>
        ''' The enum member's name is used as the country code and looked up in P_GeoCountry to get
        ''' the internal country id; GipuzkoaEmitidasGetPais does the reverse.
        ''' </summary>
        Private Function GipuzkoaEmitidasGetPaisIso(alvirioPais As GipEmitidas.CountryType2) As Short
            Return P_GeoCountry.M_GetValue([Enum].GetName(GetType(GipEmitidas.CountryType2), alvirioPais))
        End Function

        Private Function GipuzkoaEmitidasGetPais(ge1_id As Short) As GipEmitidas.CountryType2
            ' Enum.Parse throws ArgumentException if the code returned for ge1_id is not the name
            ' of a CountryType2 member.
            Return CType([Enum].Parse(GetType(GipEmitidas.CountryType2), P_GeoCountry.M_GetCode(ge1_id)), GipEmitidas.CountryType2)
        End Function

        Private Sub GipuzkoaConsultarFacturasEmitidas(ByRef oParam As ConsultarFacturasEmitidasParams)
            Dim oConsulta As New GipEmitidas.LRConsultaEmitidasType
            oConsulta.Cabecera = New GipEmitidas.CabeceraConsultaAlvirio With {.IDVersionAlvirio = GipEmitidas.VersionAlvirioType.Item11}
            oConsulta.Cabecera.Titular = New GipEmitidas.PersonaFisicaJuridicaUnicaESType With {.NIF = oParam.TitularNif, .NombreRazon = oParam.TitularNombre}
            oConsulta.FiltroConsulta = New GipEmitidas.LRFiltroEmitidasType
            oConsulta.FiltroConsulta.PeriodoLiquidacion = New GipEmitidas.RegistroAlvirioPeriodoLiquidacion With {.Ejercicio = oParam.Ejercicio.ToString()}
            ' The params period is one-based and the service enum is zero-based, so period 1 maps
            ' to the enum's first member.
            oConsulta.FiltroConsulta.PeriodoLiquidacion.Periodo = CType(oParam.Periodo - 1, GipEmitidas.TipoPeriodoType)

            Dim hayMasPaginas As Boolean
            Dim pagina As Integer
            Dim oService As New GipEmitidas.alvirioService
            ' P_alvirioTimeOut is passed to the SOAP client's Timeout, which is in milliseconds. The
            ' client certificate is attached to every request made with this service instance.
            oService.Timeout = P_alvirioTimeOut
            oService.ClientCertificates.Add(oParam.cert)

            ' XmlResponse is cleared so that it holds only the pages fetched by this call, each
            ' appended in order.
            oParam.XmlResponse = String.Empty
            hayMasPaginas = True

            Dim oRespuesta As GipEmitidas.RespuestaConsultaLRFacturasEmitidasType
            While hayMasPaginas
                ' The flag is cleared before each request, so an exception, a Nothing response or
                ' a result without data ends the loop after this pass.
                hayMasPaginas = False
                pagina += 1
                RaiseEvent E_Message(String.Format(ConsultandoFacturasEmitidas, pagina.ToString("N0")), EventLogEntryType.Information)

                Try
                    oRespuesta = oService.ConsultaLRFacturasEmitidas(oConsulta)
                Catch ex As Exception
                    oRespuesta = Nothing
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try

                If oRespuesta IsNot Nothing Then
                    If oRespuesta.ResultadoConsulta = GipEmitidas.ResultadoConsultaType.ConDatos Then
                        oParam.XmlResponse &= Object2Xml(oRespuesta)
                        ' A full page is taken to mean more records may follow. When the total is
                        ' an exact multiple of K_MaxFacturas, one further request is made, and its
                        ' empty answer sets errCode "0" even though earlier pages had data.
                        hayMasPaginas = (oRespuesta.RegistroRespuestaConsultaLRFacturasEmitidas.Count() = K_MaxFacturas)
                        ' The list is created only on the first page with data, so later pages add
                        ' to it. If the first page has no data, lstFacturasEmitidas is not
                        ' assigned here.
                        If pagina = 1 Then oParam.lstFacturasEmitidas = New List(Of CyriNexClass.Facturas.Emitida)
                        For Each oRegistro As GipEmitidas.RegistroRespuestaConsultaEmitidasType In oRespuesta.RegistroRespuestaConsultaLRFacturasEmitidas
                            oParam.lstFacturasEmitidas.Add(GipuzkoaFactura2FacturaEmitida(oRegistro, oParam.acy_id))
                        Next
                        If hayMasPaginas Then
                            ' The next request resumes after the last invoice converted on this
                            ' page, keyed by its issuer NIF, its number and a date formatted with
                            ' alvirioDateFormat.
                            If oConsulta.FiltroConsulta.ClavePaginacion Is Nothing Then oConsulta.FiltroConsulta.ClavePaginacion = New GipEmitidas.IDFacturaExpedidaBCType
                            ' The last item in the list is the conversion of this page's last
                            ' record, because records are appended in response order just above.
                            With oParam.lstFacturasEmitidas(oParam.lstFacturasEmitidas.Count - 1)
                                Dim nifEmisor As String = .ife_eminif
                                ' The date is re-formatted from the parsed DateTime, so if that
                                ' field failed to parse, the key carries DateTime.MinValue.
                                oConsulta.FiltroConsulta.ClavePaginacion.FechaExpedicionFacturaEmisor = .ife_facdat.ToString(alvirioDateFormat)
                                oConsulta.FiltroConsulta.ClavePaginacion.NumSerieFacturaEmisor = .ife_eminum
                                oConsulta.FiltroConsulta.ClavePaginacion.IDEmisorFactura = New GipEmitidas.IDFacturaExpedidaBCTypeIDEmisorFactura With {.NIF = nifEmisor}
                            End With
                        End If
                    Else
                        ' Any result other than ConDatos is reported as code "0" with "Sin datos"
                        ' rather than as a service error.
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                    End If
                End If
            End While
        End Sub

        ''' <summary>
        ''' Maps one issued-invoice record into an Emitida. It copies the identification, dates,
        ''' registration status and counterparty reconciliation, then the IVA breakdown lines and
        ''' then the counterparty.
        ''' </summary>
        Private Function GipuzkoaFactura2FacturaEmitida(oAlvirioFactura As GipEmitidas.RegistroRespuestaConsultaEmitidasType, acy_id As Integer) As CyriNexClass.Facturas.Emitida
            Dim oFactura As New CyriNexClass.Facturas.Emitida
            oFactura.ife_acy_id = acy_id
            oFactura.ife_factot = alvirioGetValue(oAlvirioFactura.DatosFacturaEmitida.ImporteTotal)
            ' If the date string does not parse, TryParse leaves the target at DateTime.MinValue;
            ' the same applies to each TryParse below.
            DateTime.TryParse(oAlvirioFactura.IDFactura.FechaExpedicionFacturaEmisor, oFactura.ife_facdat)
            oFactura.ife_eminum = oAlvirioFactura.IDFactura.NumSerieFacturaEmisor
            oFactura.ife_eminif = oAlvirioFactura.IDFactura.IDEmisorFactura.NIF
            ' The issuer country is always set to Spain, whatever the record contains.
            oFactura.ife_ge1_em = SysTipos.GeoCountry.valEspana
            DateTime.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion, oFactura.aeatFechaPresentacion)
            DateTime.TryParse(oAlvirioFactura.EstadoFactura.TimestampUltimaModificacion, oFactura.aeatFechaUltimaModificacion)
            oFactura.aeatErrorCodigo = oAlvirioFactura.EstadoFactura.CodigoErrorRegistro
            oFactura.aeatErrorDescripcion = oAlvirioFactura.EstadoFactura.DescripcionErrorRegistro
            oFactura.aeatEstado = oAlvirioFactura.EstadoFactura.EstadoRegistro.ToString()
            ' The reconciliation enum is cast by numeric value to SysTipos.EstadoCuadre, and that
            ' member's description is stored.
            oFactura.aeatContrasteEstado = GipuzkoaGetEstadoContraste(oAlvirioFactura.EstadoFactura.EstadoCuadre)
            DateTime.TryParse(oAlvirioFactura.EstadoFactura.TimestampEstadoCuadre, oFactura.aeatContrasteFecha)
            oFactura.aeatCSV = oAlvirioFactura.DatosPresentacion.CSV
            ' The service enums are zero-based and the internal ids are one-based. The enum's
            ' first member (0) becomes id 1.
            oFactura.ife_stf_id = CByte(oAlvirioFactura.DatosFacturaEmitida.TipoFactura + 1)
            oFactura.ife_sto_1 = CByte(oAlvirioFactura.DatosFacturaEmitida.ClaveRegimenEspecialOTrascendencia + 1)
            oFactura.ife_faccon = oAlvirioFactura.DatosFacturaEmitida.DescripcionOperacion
            DateTime.TryParse(oAlvirioFactura.DatosFacturaEmitida.FechaOperacion, oFactura.ife_facope)

            ' The discrepancy amounts are filled only when the response includes counterparty
            ' discrepancy data; otherwise those fields keep their defaults.
            If oAlvirioFactura.DatosDescuadreContraparte IsNot Nothing Then
                oFactura.aeatContrasteImporte = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.ImporteTotal)
                oFactura.aeatContrasteBase = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.SumBaseImponible)
                oFactura.aeatContrasteBaseIsp = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.SumBaseImponibleISP)
                oFactura.aeatContrasteCuota = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.SumCuota)
                oFactura.aeatContrasteCuotaRecargo = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.SumCuotaRecargoEquivalencia)
            End If

            ' P_Ivas is always a new list, so an invoice without a breakdown returns an empty list
            ' rather than Nothing.
            oFactura.P_Ivas = New List(Of CyriNexClass.Facturas.Emitida.EmitidaIva)

            If oAlvirioFactura.DatosFacturaEmitida.TipoDesglose IsNot Nothing Then
                ' TipoDesglose.Item holds either the no-breakdown or the breakdown type. Because
                ' each TryCast gives Nothing for the other type, at most one of the two blocks
                ' below runs.
                Dim oSinDesglose As GipEmitidas.TipoSinDesgloseType = TryCast(oAlvirioFactura.DatosFacturaEmitida.TipoDesglose.Item, GipEmitidas.TipoSinDesgloseType)
                If oSinDesglose IsNot Nothing Then
                    If oSinDesglose.Sujeta IsNot Nothing Then
                        If oSinDesglose.Sujeta.NoExenta IsNot Nothing Then
                            ' Lines from an invoice without breakdown get ifv_stv_id 0.
                            For Each oDetalle As GipEmitidas.DetalleIVAEmitidaType In oSinDesglose.Sujeta.NoExenta.DesgloseIVA
                                Dim oIva As New CyriNexClass.Facturas.Emitida.EmitidaIva
                                oIva.ifv_base = alvirioGetValue(oDetalle.BaseImponible)
                                oIva.ifv_cuota = alvirioGetValue(oDetalle.CuotaRepercutida)
                                oIva.ifv_reccuo = alvirioGetValue(oDetalle.CuotaRecargoEquivalencia)
                                ' Rates here go through GetTipoIva and GetTipoIvaRecargo, while
                                ' the breakdown branches below use P_SysTipoIva.M_GetValue.
                                oIva.ifv_stt_id = GetTipoIva(oDetalle.TipoImpositivo)
                                oIva.ifv_stq_id = GetTipoIvaRecargo(oDetalle.TipoRecargoEquivalencia)
                                oIva.ifv_sujeta = True
                                oIva.ifv_stv_id = 0
                                oFactura.P_Ivas.Add(oIva)
                            Next
                        End If
                    End If
                End If

                Dim oConDesglose As GipEmitidas.TipoConDesgloseType = TryCast(oAlvirioFactura.DatosFacturaEmitida.TipoDesglose.Item, GipEmitidas.TipoConDesgloseType)
                If oConDesglose IsNot Nothing Then
                    ' The breakdown kind starts as 1 for services and is overwritten with 2 when a
                    ' delivery block exists. An invoice with both services and deliveries
                    ' therefore ends as 2.
                    oFactura.ife_stg_id = 1

                    If oConDesglose.PrestacionServicios IsNot Nothing Then
                        If oConDesglose.PrestacionServicios.NoSujeta IsNot Nothing Then
                            If Not String.IsNullOrEmpty(oConDesglose.PrestacionServicios.NoSujeta.ImportePorArticulos7_14_Otros) Then
                                Dim importeOtros As Decimal = alvirioGetValue(oConDesglose.PrestacionServicios.NoSujeta.ImportePorArticulos7_14_Otros)
                                ' A not-subject services line with stn_id 1 for other articles and
                                ' stt_id 1, carrying only a base. This uses the same stn encoding
                                ' that GipuzkoaGetFacturaEmitidaIvaNoSujeta reads back.
                                oFactura.P_Ivas.Add(GipuzkoaFactura2FacturaEmitidaGetIva(1, False, 1, False, 0, 1, importeOtros, 0D, 0, 0D))
                            End If
                            If Not String.IsNullOrEmpty(oConDesglose.PrestacionServicios.NoSujeta.ImporteTAIReglasLocalizacion) Then
                                Dim importeLocalizacion As Decimal = alvirioGetValue(oConDesglose.PrestacionServicios.NoSujeta.ImporteTAIReglasLocalizacion)
                                ' Same as above but with stn_id 2, the amount not subject because
                                ' of location rules.
                                oFactura.P_Ivas.Add(GipuzkoaFactura2FacturaEmitidaGetIva(1, False, 2, False, 0, 1, importeLocalizacion, 0D, 0, 0D))
                            End If
                        End If

                        If oConDesglose.PrestacionServicios.Sujeta IsNot Nothing Then
                            If oConDesglose.PrestacionServicios.Sujeta.Exenta IsNot Nothing Then
                                ' All exempt details collapse into one line. Their bases are added
                                ' up, and the cause comes from the last detail that specifies one,
                                ' offset by 4. Example: bases 100 and 200 with cause values 0 and
                                ' 1 give one line with base 300 and sts_id 5. With no cause
                                ' specified, sts_id stays 0.
                                Dim causaExencion As Byte = 0
                                Dim baseExenta As Decimal
                                For Each oExenta As GipEmitidas.DetalleExentaType In oConDesglose.PrestacionServicios.Sujeta.Exenta
                                    baseExenta += alvirioGetValue(oExenta.BaseImponible)
                                    If oExenta.CausaExencionSpecified Then causaExencion = CByte(oExenta.CausaExencion + 4)
                                Next
                                oFactura.P_Ivas.Add(AeatFactura2FacturaEmitidaGetIva(1, True, 0, True, causaExencion, 1, baseExenta, 0D, 0, 0D))
                            End If

                            If oConDesglose.PrestacionServicios.Sujeta.NoExenta IsNot Nothing Then
                                ' The non-exempt type is read once, shifted by one to the internal
                                ' id, and shared by every detail line under it.
                                Dim tipoNoExenta As Byte = CByte(oConDesglose.PrestacionServicios.Sujeta.NoExenta.TipoNoExenta + 1)
                                For Each oDetalle As GipEmitidas.DetalleIVAEmitidaPrestacionType In oConDesglose.PrestacionServicios.Sujeta.NoExenta.DesgloseIVA
                                    Dim baseImponible As Decimal = alvirioGetValue(oDetalle.BaseImponible)
                                    Dim cuota As Decimal = alvirioGetValue(oDetalle.CuotaRepercutida)
                                    ' The rate is looked up in P_SysTipoIva to get the internal
                                    ' tax-type id.
                                    Dim tipoIva As Byte = P_SysTipoIva.M_GetValue(oDetalle.TipoImpositivo)
                                    ' Services lines are stored with stv_id 1 and zero equivalence
                                    ' surcharge, whatever the detail contains.
                                    oFactura.P_Ivas.Add(GipuzkoaFactura2FacturaEmitidaGetIva(1, True, 0, False, tipoNoExenta, tipoIva, baseImponible, cuota, 0, 0D))
                                Next
                            End If
                        End If
                    End If

                    If oConDesglose.Entrega IsNot Nothing Then
                        oFactura.ife_stg_id = 2
                        If oConDesglose.Entrega.Sujeta IsNot Nothing Then
                            If oConDesglose.Entrega.Sujeta.Exenta IsNot Nothing Then
                                Dim causaExencion As Byte = 0
                                Dim baseExenta As Decimal
                                For Each oExenta As GipEmitidas.DetalleExentaType In oConDesglose.Entrega.Sujeta.Exenta
                                    baseExenta += alvirioGetValue(oExenta.BaseImponible)
                                    If oExenta.CausaExencionSpecified Then causaExencion = CByte(oExenta.CausaExencion + 4)
                                Next
                                ' Deliveries use stv_id 2 and otherwise follow the same
                                ' exempt-line collapsing as services.
                                oFactura.P_Ivas.Add(AeatFactura2FacturaEmitidaGetIva(2, True, 0, True, causaExencion, 1, baseExenta, 0D, 0, 0D))
                            End If

                            If oConDesglose.Entrega.Sujeta.NoExenta IsNot Nothing Then
                                Dim tipoNoExenta As Byte = CByte(oConDesglose.Entrega.Sujeta.NoExenta.TipoNoExenta + 1)
                                For Each oDetalle As GipEmitidas.DetalleIVAEmitidaType In oConDesglose.Entrega.Sujeta.NoExenta.DesgloseIVA
                                    Dim baseImponible As Decimal = alvirioGetValue(oDetalle.BaseImponible)
                                    Dim cuota As Decimal = alvirioGetValue(oDetalle.CuotaRepercutida)
                                    Dim tipoIva As Byte = P_SysTipoIva.M_GetValue(oDetalle.TipoImpositivo)
                                    ' Delivery lines likewise get no surcharge type and a zero
                                    ' surcharge amount.
                                    oFactura.P_Ivas.Add(GipuzkoaFactura2FacturaEmitidaGetIva(2, True, 0, False, tipoNoExenta, tipoIva, baseImponible, cuota, 0, 0D))
                                Next
                            End If
                        End If
                    End If
                End If
            End If

            If oAlvirioFactura.DatosFacturaEmitida.Contraparte IsNot Nothing Then
                If oAlvirioFactura.DatosFacturaEmitida.Contraparte.Item IsNot Nothing Then
                    ' The type check is exact. An IDOtroType is a foreign identifier that carries
                    ' its own country and document type; any other item is converted to a string,
                    ' taken as a NIF and given Spain as its country.
                    If oAlvirioFactura.DatosFacturaEmitida.Contraparte.Item.GetType() Is GetType(GipEmitidas.IDOtroType) Then
                        With CType(oAlvirioFactura.DatosFacturaEmitida.Contraparte.Item, GipEmitidas.IDOtroType)
                            oFactura.ife_recnif = .ID
                            oFactura.ife_ge1_re = GipuzkoaEmitidasGetPaisIso(.CodigoPais)
                            ' The document type enum's member name is looked up in P_SysTipoDoc.
                            oFactura.ife_std_re = P_SysTipoDoc.M_GetValue(.IDType.ToString())
                        End With
                    Else
                        oFactura.ife_recnif = CStr(oAlvirioFactura.DatosFacturaEmitida.Contraparte.Item)
                        oFactura.ife_ge1_re = SysTipos.GeoCountry.valEspana
                    End If
                End If
                ' The counterparty name is copied whenever Contraparte exists, even when Item is
                ' Nothing.
                oFactura.ife_recnom = oAlvirioFactura.DatosFacturaEmitida.Contraparte.NombreRazon
            End If

            Return oFactura
        End Function

        ''' <summary>
        ''' Builds one EmitidaIva from positional arguments in field order. Several adjacent
        ''' parameters are Byte, so swapping two of them compiles but stores the wrong codes.
        ''' </summary>
        Private Function GipuzkoaFactura2FacturaEmitidaGetIva(stv_id As Byte, lSujeto As Boolean, stn_id As Byte, lExento As Boolean, sts_id As Byte, stt_id As Byte, base As Decimal, cuota As Decimal, stq_id As Byte, reccuo As Decimal) As CyriNexClass.Facturas.Emitida.EmitidaIva
            Return New CyriNexClass.Facturas.Emitida.EmitidaIva With {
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

        Private Function GipuzkoaGetTipoOperacion(TipoOperacion As GipEmitidas.TipoOperacionSujetaNoExentaType) As Byte
            ' The operation-type enum's member name is used as the lookup key in P_SysTipoOp.
            Return P_SysTipoOp.M_GetValue(TipoOperacion.ToString())
        End Function

        Private Function GipuzkoaGetEstadoContraste(EstadoContraste As GipEmitidas.EstadoCuadreType) As String
            ' The service's reconciliation values must line up numerically with
            ' SysTipos.EstadoCuadre, because the cast goes by value and not by name.
            Return GetEnumDescription(CType(EstadoContraste, CyriNexClass.SysTipos.EstadoCuadre))
        End Function

#End Region

#End Region

#Region "Métodos para consulta de Operaciones Intracomunitarias"


#Region "Métodos de módulo genérico para Diputación de Guipúzcoa"

        ''' <summary>
        ''' Queries intra-community operations with the same paging, error and XML accumulation
        ''' pattern as the issued-invoice query, filling lstOpIntracom.
        ''' </summary>
        Private Sub GipuzkoaConsultarOpIntracom(ByRef oParam As ConsultarOpIntracomParams)
            Dim oConsulta As New GipIntracom.LRConsultaDetOperIntracomunitariasType
            oConsulta.Cabecera = New GipIntracom.CabeceraConsultaAlvirio With {.IDVersionAlvirio = GipIntracom.VersionAlvirioType.Item11}
            oConsulta.Cabecera.Titular = New GipIntracom.PersonaFisicaJuridicaUnicaESType With {.NIF = oParam.TitularNif, .NombreRazon = oParam.TitularNombre}
            oConsulta.FiltroConsulta = New GipIntracom.LRFiltroDetOperIntracomunitariasType

            Dim hayMasPaginas As Boolean
            Dim pagina As Integer
            Dim oService As GipIntracom.alvirioService
            Dim oRespuesta As GipIntracom.RespuestaConsultaLRDetOperIntracomunitariasType

            ' The period is one-based in the params and zero-based in the enum, as in the
            ' issued-invoice query.
            oConsulta.FiltroConsulta.PeriodoLiquidacion = New GipIntracom.RegistroAlvirioPeriodoLiquidacion With {
                .Ejercicio = oParam.Ejercicio.ToString(),
                .Periodo = CType(oParam.Periodo - 1, GipIntracom.TipoPeriodoType)
            }

            oService = New GipIntracom.alvirioService With {.Timeout = P_alvirioTimeOut}
            oService.ClientCertificates.Add(oParam.cert)

            ' Cleared so that only this call's pages are concatenated into XmlResponse.
            oParam.XmlResponse = String.Empty
            hayMasPaginas = True

            While hayMasPaginas
                hayMasPaginas = False
                pagina += 1
                RaiseEvent E_Message(String.Format(ConsultandoOpIntracom, pagina.ToString("N0")), EventLogEntryType.Information)

                Try
                    oRespuesta = oService.ConsultaLRDetOperacionIntracomunitaria(oConsulta)
                Catch ex As Exception
                    oRespuesta = Nothing
                    ' After a failure oRespuesta is Nothing, which ends the loop with the error
                    ' fields set and earlier pages kept.
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try

                If oRespuesta IsNot Nothing Then
                    If oRespuesta.ResultadoConsulta = GipIntracom.ResultadoConsultaType.ConDatos Then
                        oParam.XmlResponse &= Object2Xml(oRespuesta)
                        ' A full page of K_MaxFacturas records means another request follows.
                        hayMasPaginas = (oRespuesta.RegistroRespuestaConsultaLRDetOperIntracomunitarias.Count() = K_MaxFacturas)
                        ' The list is created only on the first page with data, so later pages add
                        ' to it.
                        If pagina = 1 Then oParam.lstOpIntracom = New List(Of CyriNexClass.Facturas.OpIntracomunitaria)
                        ' The fiscal year is taken from the response's period rather than the
                        ' request. CShort throws if that value is not numeric.
                        Dim ejercicio As Short = CShort(oRespuesta.PeriodoLiquidacion.Ejercicio)
                        For Each oRegistro As GipIntracom.RegistroRespuestaConsultaDetOperIntracomunitariasType In oRespuesta.RegistroRespuestaConsultaLRDetOperIntracomunitarias
                            oParam.lstOpIntracom.Add(GipuzkoaOpIntracom2OpIntracom(oRegistro, oParam.acy_id, ejercicio))
                        Next
                        ' The next page's key is the IDFactura object of the last record exactly
                        ' as returned, rather than one rebuilt from a converted record as in the
                        ' issued-invoice query.
                        If hayMasPaginas Then oConsulta.FiltroConsulta.ClavePaginacion = oRespuesta.RegistroRespuestaConsultaLRDetOperIntracomunitarias(oRespuesta.RegistroRespuestaConsultaLRDetOperIntracomunitarias.Count() - 1).IDFactura
                    Else
                        ' A result without data is reported as code "0" with "Sin datos" and ends
                        ' the loop.
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                    End If
                End If
            End While
        End Sub

#End Region

#End Region


    End Class

#End Region


End Class
End Namespace
