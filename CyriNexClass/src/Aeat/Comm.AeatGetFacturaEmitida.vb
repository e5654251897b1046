' Builds one issued-invoice record of type LRfacturasEmitidasType from an Emitida already loaded
' in memory. AeatGetFacturaEmitida fills the period, identifiers, optional flags, counterparty,
' rectification data, property references and grouped tickets. It then hands the tax part to
' AeatGetFacturaEmitidaIvaTipoDesglose. That method chooses either a single breakdown over all
' P_Ivas lines, or a split into services and deliveries by ifv_stv_id. Each branch reuses the same
' subject and non-subject builders on its subset of lines. Most stored codes are one-based and are
' shifted down by one when assigned to the service enums.
Imports System.Web.Services
Imports CyriNexClass.ConstantesAeat
Imports LumenWorks.Framework.IO.Csv
Imports CyriNexClass.Facturas
Imports System.Net.WebRequestMethods

Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable

    Private Partial Class Comm

        Private Function AeatGetFacturaEmitida(ByRef oParams As EnviarFacturasEmitidasParams, ByRef oFacturaEmitida As Emitida) As alvirioServiceFactEmitidas.LRfacturasEmitidasType
            ' Puts the invoice number in the message so listeners can follow progress invoice by
            ' invoice.
            RaiseEvent E_Message("Preparando factura emitida " & oFacturaEmitida.ife_eminum, EventLogEntryType.Information)

            Dim oReturn = New alvirioServiceFactEmitidas.LRfacturasEmitidasType

            ' Uses the stored fiscal year and period only when both are non-zero. Otherwise the
            ' year and month of the operation date ife_facope are used. For example, with
            ' ife_period 0 and an operation in month 5, the call receives that year and 5.
            If oFacturaEmitida.ife_period <> 0 AndAlso Not oFacturaEmitida.ife_ejerci.Equals(0) Then
                oReturn.PeriodoLiquidacion = AeatGetFacturaEmitidaPeriodoLiquidacion(oFacturaEmitida.ife_ejerci, oFacturaEmitida.ife_period, oParams.DeclaracionAnual)
            Else
                oReturn.PeriodoLiquidacion = AeatGetFacturaEmitidaPeriodoLiquidacion(oFacturaEmitida.ife_facope.Year, oFacturaEmitida.ife_facope.Month, oParams.DeclaracionAnual)
            End If
            ' Both identifier dates are written as text with alvirioDateFormat, which keeps every
            ' date in the record in one format.
            oReturn.IDFactura = New alvirioServiceFactEmitidas.IDFacturaExpedidaType() With {.FechaExpedicionFacturaEmisor = oFacturaEmitida.ife_facdat.ToString(alvirioDateFormat), .NumSerieFacturaEmisor = oFacturaEmitida.ife_eminum}
            oReturn.IDFactura.IDEmisorFactura = New alvirioServiceFactEmitidas.IDFacturaExpedidaTypeIDEmisorFactura() With {.NIF = oFacturaEmitida.ife_eminif}

            ' The total is formatted with the flag False, while the rectification amounts further
            ' down use True.
            oReturn.FacturaExpedida = New alvirioServiceFactEmitidas.FacturaExpedidaType With {.ImporteTotal = alvirioImporte2String(oFacturaEmitida.ife_factot, False)}
            ' ife_stf_id is one-based and the enum is zero-based, so stored 1 becomes the first
            ' enum member and stored 3 becomes ordinal 2.
            oReturn.FacturaExpedida.TipoFactura = oFacturaEmitida.ife_stf_id - 1
            oReturn.FacturaExpedida.ClaveRegimenEspecialOTrascendencia = oFacturaEmitida.ife_sto_1 - 1
            If Not String.IsNullOrEmpty(oFacturaEmitida.ife_refext) Then oReturn.FacturaExpedida.RefExterna = oFacturaEmitida.ife_refext
            If Not String.IsNullOrEmpty(oFacturaEmitida.ife_sucnif) Then oReturn.FacturaExpedida.EntidadSucedida = New alvirioServiceFactEmitidas.PersonaFisicaJuridicaUnicaESType() With {.NIF = oFacturaEmitida.ife_sucnif, .NombreRazon = oFacturaEmitida.ife_sucnam}
            ' Each optional element here sets its Specified companion to True. The XML serializer
            ' only writes a value-type element when that flag is set, so setting the value alone
            ' would leave the element out.
            If oFacturaEmitida.ife_art723 Then
                oReturn.FacturaExpedida.FacturaSimplificadaArticulos72_73Specified = True
                oReturn.FacturaExpedida.FacturaSimplificadaArticulos72_73 = alvirioServiceFactEmitidas.SimplificadaCualificadaType.S
            End If
            If oFacturaEmitida.ife_art61d Then
                oReturn.FacturaExpedida.FacturaSinIdentifDestinatarioAritculo61dSpecified = True
                oReturn.FacturaExpedida.FacturaSinIdentifDestinatarioAritculo61d = alvirioServiceFactEmitidas.CompletaSinDestinatarioType.S
            End If
            If oFacturaEmitida.ife_ggered Then
                oReturn.FacturaExpedida.RegPrevioGGEEoREDEMEoCompetenciaSpecified = True
                oReturn.FacturaExpedida.RegPrevioGGEEoREDEMEoCompetencia = alvirioServiceFactEmitidas.RegPrevioGGEEoREDEMEoCompetenciaType.S
            End If
            If oFacturaEmitida.ife_tergas Then
                oReturn.FacturaExpedida.FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGas = alvirioServiceFactEmitidas.EmitidaPorTercerosType.S
                oReturn.FacturaExpedida.FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasSpecified = True
            End If
            ' The check is strictly greater than. A total of exactly 100000000 is not marked, and
            ' 100000000.01 is.
            If oFacturaEmitida.ife_factot > 100000000 Then
                oReturn.FacturaExpedida.MacrodatoSpecified = True
                oReturn.FacturaExpedida.Macrodato = alvirioServiceFactEmitidas.MacrodatoType.S
            End If

            ' Zero means no additional key, so only positive values are sent. They get the same
            ' one-based shift, so a stored 3 becomes ordinal 2.
            If oFacturaEmitida.ife_sto_2 > 0 Then
                oReturn.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional1Specified = True
                oReturn.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional1 = oFacturaEmitida.ife_sto_2 - 1
            End If
            If oFacturaEmitida.ife_sto_3 > 0 Then
                oReturn.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional2Specified = True
                oReturn.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional2 = oFacturaEmitida.ife_sto_3 - 1
            End If

            ' Only for invoice type 9 is ife_numend copied into NumSerieFacturaEmisorResumenFin.
            If oFacturaEmitida.ife_stf_id = 9 Then
                oReturn.IDFactura.NumSerieFacturaEmisorResumenFin = oFacturaEmitida.ife_numend
            End If

            ' The description may be replaced below when ife_sto_1 is 16.
            oReturn.FacturaExpedida.DescripcionOperacion = oFacturaEmitida.ife_faccon
            oReturn.FacturaExpedida.FechaOperacion = oFacturaEmitida.ife_facope.ToString(alvirioDateFormat)
            If oFacturaEmitida.ife_emiter Then
                oReturn.FacturaExpedida.EmitidaPorTercerosODestinatarioSpecified = True
                oReturn.FacturaExpedida.EmitidaPorTercerosODestinatario = alvirioServiceFactEmitidas.EmitidaPorTercerosType.S
            End If

            ' No Contraparte is built for invoice types 2, 7 and 9.
            If oFacturaEmitida.ife_stf_id <> 2 AndAlso oFacturaEmitida.ife_stf_id <> 9 AndAlso Not oFacturaEmitida.ife_stf_id = 7 Then
                Dim oCounter = New alvirioServiceFactEmitidas.PersonaFisicaJuridicaType() With {.NombreRazon = oFacturaEmitida.ife_recnom}
                ' The representative NIF is only set when it is non-empty.
                If Not String.IsNullOrEmpty(oFacturaEmitida.ife_clirep) Then
                    oCounter.NIFRepresentante = oFacturaEmitida.ife_clirep
                End If
                ' For valEspana, Item carries the plain NIF string. For any other country it
                ' carries an IDOtroType with the mapped country code, the one-based ife_std_re
                ' shifted down by one, and the same identifier.
                If oFacturaEmitida.ife_ge1_re = SysTipos.GeoCountry.valEspana Then
                    oCounter.Item = oFacturaEmitida.ife_recnif
                Else
                    oCounter.Item = New alvirioServiceFactEmitidas.IDOtroType() With {.CodigoPaisSpecified = True, .CodigoPais = AeatEmitidasGetPais(oFacturaEmitida.ife_ge1_re), .IDType = oFacturaEmitida.ife_std_re - 1, .ID = oFacturaEmitida.ife_recnif}
                End If
                oReturn.FacturaExpedida.Contraparte = oCounter
            End If

            ' When the main key is 16, the description becomes strPrimerSemestreConcepto. Each IVA
            ' line is then set to subject and non-exempt, with sts 1 and no rate, quota or stn
            ' value. This runs before TipoDesglose is built, so the breakdown reflects these
            ' values.
            If oFacturaEmitida.ife_sto_1 = 16 Then
                oReturn.FacturaExpedida.DescripcionOperacion = strPrimerSemestreConcepto
                For Each oIVA As Emitida.EmitidaIva In oFacturaEmitida.P_Ivas
                    oIVA.ifv_stt_id = Nothing
                    oIVA.ifv_cuota = Nothing
                    oIVA.ifv_sujeta = True
                    oIVA.ifv_exenta = False
                    oIVA.ifv_sts_id = 1
                    oIVA.ifv_stn_id = Nothing
                Next
            End If
            ' The breakdown is built last among the tax data, after any reset above.
            oReturn.FacturaExpedida.TipoDesglose = AeatGetFacturaEmitidaIvaTipoDesglose(oFacturaEmitida)

            ' The rectification type is shifted down by one. Only ifr_str_id 1 also sends
            ' ImporteRectificacion, with base, quota and surcharge all formatted with True.
            If oFacturaEmitida.P_EsRectificativa Then
                oReturn.FacturaExpedida.TipoRectificativaSpecified = True
                oReturn.FacturaExpedida.TipoRectificativa = oFacturaEmitida.P_EmitidaRec.ifr_str_id - 1
                If oFacturaEmitida.P_EmitidaRec.ifr_str_id = 1 Then
                    oReturn.FacturaExpedida.ImporteRectificacion = New alvirioServiceFactEmitidas.DesgloseRectificacionType() With {.BaseRectificada = alvirioImporte2String(oFacturaEmitida.P_EmitidaRec.ifr_recbas, True), .CuotaRectificada = alvirioImporte2String(oFacturaEmitida.P_EmitidaRec.ifr_reccuo, True), .CuotaRecargoRectificado = alvirioImporte2String(oFacturaEmitida.P_EmitidaRec.ifr_recacu, True)}
                End If
                ' ReDim takes an upper bound, so Count - 1 gives exactly one slot per rectified
                ' invoice. Each slot gets that invoice's date and number.
                If oFacturaEmitida.P_EmitidaRec.P_RecFacturas.Count > 0 Then
                    ReDim oReturn.FacturaExpedida.FacturasRectificadas(oFacturaEmitida.P_EmitidaRec.P_RecFacturas.Count - 1)
                    For i As Integer = 0 To oFacturaEmitida.P_EmitidaRec.P_RecFacturas.Count - 1
                        oReturn.FacturaExpedida.FacturasRectificadas(i) = New alvirioServiceFactEmitidas.IDFacturaARType() With {.FechaExpedicionFacturaEmisor = oFacturaEmitida.P_EmitidaRec.P_RecFacturas(i).irt_recdat.ToString(alvirioDateFormat), .NumSerieFacturaEmisor = oFacturaEmitida.P_EmitidaRec.P_RecFacturas(i).irt_recnum}
                    Next
                End If
            End If
            ' The Nothing test comes first so that AndAlso never reads Count on a missing list.
            ' Property data is sent only for main keys 12 and 13 and only when at least one
            ' property exists.
            If Not oFacturaEmitida.P_Inmuebles Is Nothing AndAlso oFacturaEmitida.P_Inmuebles.Count > 0 AndAlso
                (oFacturaEmitida.ife_sto_1 = 12 OrElse oFacturaEmitida.ife_sto_1 = 13) Then
                ReDim oReturn.FacturaExpedida.DatosInmueble(oFacturaEmitida.P_Inmuebles.Count - 1)
                For i As Integer = 0 To oFacturaEmitida.P_Inmuebles.Count - 1
                    oReturn.FacturaExpedida.DatosInmueble(i) = New alvirioServiceFactEmitidas.DatosInmuebleType() With {.ReferenciaCatastral = oFacturaEmitida.P_Inmuebles(i).ifi_inmref, .SituacionInmueble = oFacturaEmitida.P_Inmuebles(i).ifi_sti_id - 1}
                Next
            End If

            ' The array is sized from P_Tickets.Count before CargaDetalleAgrupadas(P_Data) runs.
            ' The loop then reads each ticket's number and date. With no tickets, ReDim to -1
            ' yields an empty array.
            If oFacturaEmitida.P_EsResumen Then
                'Facturas agrupadas
                ReDim oReturn.FacturaExpedida.FacturasAgrupadas(oFacturaEmitida.P_Tickets.Count - 1)
                oFacturaEmitida.CargaDetalleAgrupadas(P_Data)
                For i As Integer = 0 To oFacturaEmitida.P_Tickets.Count - 1
                    oReturn.FacturaExpedida.FacturasAgrupadas(i) = New alvirioServiceFactEmitidas.IDFacturaARType() With {.NumSerieFacturaEmisor = oFacturaEmitida.P_Tickets(i).ife_eminum, .FechaExpedicionFacturaEmisor = oFacturaEmitida.P_Tickets(i).ife_facdat.ToString(alvirioDateFormat)}
                Next
            End If

            Return oReturn
        End Function

        ''' <summary>
        ''' An ife_stg_id of 2 selects the split breakdown. Every other value, including 0, selects
        ''' the single breakdown over all lines.
        ''' </summary>
        Private Function AeatGetFacturaEmitidaIvaTipoDesglose(ByRef oFacturaEmitida As Facturas.Emitida) As alvirioServiceFactEmitidas.FacturaExpedidaTypeTipoDesglose

            Dim oReturn = New alvirioServiceFactEmitidas.FacturaExpedidaTypeTipoDesglose
            If oFacturaEmitida.ife_stg_id = 2 Then
                oReturn.Item = AeatGetFacturaEmitidaIvaConDesglose(oFacturaEmitida)
            Else
                oReturn.Item = AeatGetFacturaEmitidaIvaSinDesglose(oFacturaEmitida)
            End If

            Return oReturn

        End Function

        ''' <summary>
        ''' Passes the full P_Ivas list to both builders. Either part can come back Nothing, and
        ''' that part is then left out of the record.
        ''' </summary>
        Private Function AeatGetFacturaEmitidaIvaSinDesglose(ByRef oFacturaEmitida As Facturas.Emitida) As alvirioServiceFactEmitidas.TipoSinDesgloseType
            Dim oReturn = New alvirioServiceFactEmitidas.TipoSinDesgloseType
            oReturn.Sujeta = AeatGetFacturaEmitidaIvaSujeta(oFacturaEmitida, oFacturaEmitida.P_Ivas)
            oReturn.NoSujeta = AeatGetFacturaEmitidaIvaNoSujeta(oFacturaEmitida, oFacturaEmitida.P_Ivas)
            Return oReturn
        End Function

        ''' <summary>
        ''' Lines with ifv_stv_id 1 go to PrestacionServicios and lines with 2 go to Entrega. Lines
        ''' with any other value are in neither. A part with no lines stays Nothing, so its element
        ''' is not serialized.
        ''' </summary>
        Private Function AeatGetFacturaEmitidaIvaConDesglose(ByRef oFacturaEmitida As Facturas.Emitida) As alvirioServiceFactEmitidas.TipoConDesgloseType
            Dim oReturn = New alvirioServiceFactEmitidas.TipoConDesgloseType
            Dim oServicios = oFacturaEmitida.P_Ivas.FindAll(Function(x) x.ifv_stv_id = 1)
            Dim oEntrega = oFacturaEmitida.P_Ivas.FindAll(Function(x) x.ifv_stv_id = 2)

            If oServicios.Count > 0 Then
                oReturn.PrestacionServicios = alvirioGetFacturaEmitidaIvaPrestacionServicios(oFacturaEmitida, oServicios)
            End If
            If oEntrega.Count > 0 Then
                oReturn.Entrega = AeatGetFacturaEmitidaIvaEntrega(oFacturaEmitida, oEntrega)
            End If
            Return oReturn
        End Function

        ''' <summary>
        ''' Same shape as the single breakdown, but limited to the delivery lines passed in.
        ''' </summary>
        Private Function AeatGetFacturaEmitidaIvaEntrega(ByRef oFacturaEmitida As Facturas.Emitida, ByVal oIvas As List(Of Emitida.EmitidaIva)) As alvirioServiceFactEmitidas.TipoSinDesgloseType
            Dim oReturn = New alvirioServiceFactEmitidas.TipoSinDesgloseType
            oReturn.Sujeta = AeatGetFacturaEmitidaIvaSujeta(oFacturaEmitida, oIvas)
            oReturn.NoSujeta = AeatGetFacturaEmitidaIvaNoSujeta(oFacturaEmitida, oIvas)
            Return oReturn
        End Function

        ''' <summary>
        ''' Services use the Prestacion variant of the subject builder because their detail type has
        ''' no equivalence-surcharge fields. The non-subject part is built the same way as for
        ''' deliveries.
        ''' </summary>
        Private Function alvirioGetFacturaEmitidaIvaPrestacionServicios(ByRef oFacturaEmitida As Facturas.Emitida, ByVal oIvas As List(Of Emitida.EmitidaIva)) As alvirioServiceFactEmitidas.TipoSinDesglosePrestacionType
            Dim oReturn = New alvirioServiceFactEmitidas.TipoSinDesglosePrestacionType
            oReturn.Sujeta = AeatGetFacturaEmitidaIvaSujetaPrestacion(oFacturaEmitida, oIvas)
            oReturn.NoSujeta = AeatGetFacturaEmitidaIvaNoSujeta(oFacturaEmitida, oIvas)
            Return oReturn
        End Function

        ''' <summary>
        ''' Returns Nothing when the lines hold neither exempt nor non-exempt subject entries. Lines
        ''' with ifv_sujeta False are not considered here.
        ''' </summary>
        Private Function AeatGetFacturaEmitidaIvaSujetaPrestacion(ByRef oFacturaEmitida As Facturas.Emitida, ByVal oIvas As List(Of Emitida.EmitidaIva)) As alvirioServiceFactEmitidas.SujetaPrestacionType
            Dim oReturn As alvirioServiceFactEmitidas.SujetaPrestacionType
            Dim oExentas = oIvas.FindAll(Function(x) x.ifv_sujeta AndAlso x.ifv_exenta)
            Dim oNoExentas = oIvas.FindAll(Function(x) x.ifv_sujeta AndAlso Not x.ifv_exenta)
            If oExentas.Count > 0 OrElse oNoExentas.Count > 0 Then
                oReturn = New alvirioServiceFactEmitidas.SujetaPrestacionType
                If oExentas.Count > 0 Then
                    ' All exempt lines collapse into one DetalleExentaType whose base is their
                    ' summed ifv_base. When the sum is zero, for example bases 100 and -100,
                    ' Exenta is left unset.
                    Dim oTotal = oExentas.Sum(Function(y) y.ifv_base)
                    If Not oTotal.Equals(0D) Then
                        Dim oDetallesExenta(0) As alvirioServiceFactEmitidas.DetalleExentaType
                        oDetallesExenta(0) = New alvirioServiceFactEmitidas.DetalleExentaType With {.BaseImponible = alvirioImporte2String(oTotal, False)}
                        ' The exemption cause comes from the first exempt line only, as ifv_sts_id
                        ' minus 4. A stored 5 therefore becomes ordinal 1. A zero sts_id leaves
                        ' CausaExencion unspecified.
                        If oExentas(0).ifv_sts_id > 0 Then
                            oDetallesExenta(0).CausaExencionSpecified = True
                            oDetallesExenta(0).CausaExencion = oExentas(0).ifv_sts_id - 4
                        End If
                        oReturn.Exenta = oDetallesExenta
                    End If
                End If

                If oNoExentas.Count > 0 Then
                    ' TipoNoExenta comes from the first non-exempt line only, shifted down by one.
                    ' DesgloseIVA then gets one entry per non-exempt line, in list order.
                    oReturn.NoExenta = New alvirioServiceFactEmitidas.SujetaPrestacionTypeNoExenta With {.TipoNoExenta = oNoExentas(0).ifv_sts_id - 1}
                    ReDim oReturn.NoExenta.DesgloseIVA(oNoExentas.Count - 1)
                    For i As Integer = 0 To oNoExentas.Count - 1
                        ' bEsInterior comes from looking up ife_stf_id in {4, 5} and chooses the
                        ' flag used to format the base, while the quota always uses True. The rate
                        ' is translated through P_SysTipoIva.M_GetCode from ifv_stt_id.
                        Dim bEsInterior As Boolean = Array.IndexOf(New Byte() {4, 5}, oFacturaEmitida.ife_stf_id) > -1
                        Dim bEsRepercutido As Boolean = oNoExentas(i).ifv_sts_id = 2
                        oReturn.NoExenta.DesgloseIVA(i) = New alvirioServiceFactEmitidas.DetalleIVAEmitidaPrestacionType() With {.BaseImponible = alvirioImporte2String(oNoExentas(i).ifv_base, bEsInterior),
                            .CuotaRepercutida = alvirioImporte2String(oNoExentas(i).ifv_cuota, True), .TipoImpositivo = P_SysTipoIva.M_GetCode(oNoExentas(i).ifv_stt_id)}
                    Next
                End If
            Else
                ' Nothing makes the serializer omit Sujeta entirely instead of sending an empty
                ' element.
                oReturn = Nothing
            End If
            Return oReturn
        End Function

        ''' <summary>
        ''' Follows the same grouping and Nothing rule as the services variant. In addition, each
        ''' DetalleIVAEmitidaType carries the equivalence-surcharge quota from ifv_reccuo, formatted
        ''' with False.
        ''' </summary>
        Private Function AeatGetFacturaEmitidaIvaSujeta(ByRef oFacturaEmitida As Facturas.Emitida, ByVal oIvas As List(Of Emitida.EmitidaIva)) As alvirioServiceFactEmitidas.SujetaType
            Dim oReturn As alvirioServiceFactEmitidas.SujetaType
            Dim oExentas = oIvas.FindAll(Function(x) x.ifv_sujeta AndAlso x.ifv_exenta)
            Dim oNoExentas = oIvas.FindAll(Function(x) x.ifv_sujeta AndAlso Not x.ifv_exenta)
            If oExentas.Count > 0 OrElse oNoExentas.Count > 0 Then
                oReturn = New alvirioServiceFactEmitidas.SujetaType
                If oExentas.Count > 0 Then
                    Dim oTotal = oExentas.Sum(Function(x) x.ifv_base)
                    If Not oTotal.Equals(0D) Then
                        Dim oDetallesExenta(0) As alvirioServiceFactEmitidas.DetalleExentaType
                        oDetallesExenta(0) = New alvirioServiceFactEmitidas.DetalleExentaType With {.BaseImponible = alvirioImporte2String(oTotal, False)}
                        ' Only the first exempt line supplies the cause, using the same minus-4
                        ' mapping as the services variant.
                        If oExentas(0).ifv_sts_id > 0 Then
                            oDetallesExenta(0).CausaExencionSpecified = True
                            oDetallesExenta(0).CausaExencion = oExentas(0).ifv_sts_id - 4
                        End If
                        oReturn.Exenta = oDetallesExenta
                    End If
                End If

                If oNoExentas.Count > 0 Then
                    ' The non-exempt type again comes from the first non-exempt line, and each
                    ' line yields its own detail entry.
                    oReturn.NoExenta = New alvirioServiceFactEmitidas.SujetaTypeNoExenta With {.TipoNoExenta = oNoExentas(0).ifv_sts_id - 1}
                    ReDim oReturn.NoExenta.DesgloseIVA(oNoExentas.Count - 1)
                    For i As Integer = 0 To oNoExentas.Count - 1
                        Dim bEsInterior As Boolean = Array.IndexOf(New Byte() {4, 5}, oFacturaEmitida.ife_stf_id) > -1
                        Dim bEsRepercutido As Boolean = oNoExentas(i).ifv_sts_id = 2
                        ' The surcharge rate is translated by P_SysTipoIvaRec.M_GetCode from
                        ' ifv_stq_id, in parallel with the IVA rate lookup through P_SysTipoIva.
                        oReturn.NoExenta.DesgloseIVA(i) = New alvirioServiceFactEmitidas.DetalleIVAEmitidaType() With {.BaseImponible = alvirioImporte2String(oNoExentas(i).ifv_base, bEsInterior),
                            .CuotaRepercutida = alvirioImporte2String(oNoExentas(i).ifv_cuota, True), .TipoImpositivo = P_SysTipoIva.M_GetCode(oNoExentas(i).ifv_stt_id), .CuotaRecargoEquivalencia = alvirioImporte2String(oNoExentas(i).ifv_reccuo, False), .TipoRecargoEquivalencia = P_SysTipoIvaRec.M_GetCode(oNoExentas(i).ifv_stq_id)}
                    Next
                End If
            Else
                ' A result of Nothing lets the callers leave the subject element out when a subset
                ' has no subject lines.
                oReturn = Nothing
            End If
            Return oReturn
        End Function

    End Class
End Class
End Namespace
