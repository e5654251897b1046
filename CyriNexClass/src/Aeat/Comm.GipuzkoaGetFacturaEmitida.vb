' Builds the request record for one issued invoice sent to the Gipuzkoa issued-invoices service,
' taking its data from a Facturas.Emitida. GipuzkoaGetFacturaEmitida fills the period, the invoice
' identifiers, the yes/no flags, the counterpart, and any rectification, property and
' grouped-invoice data. It then hands the VAT breakdown to
' GipuzkoaGetFacturaEmitidaIvaTipoDesglose, which picks either a breakdown split into services and
' goods or a single flat one. Both paths end in the Sujeta/SujetaPrestacion builders and
' GipuzkoaGetFacturaEmitidaIvaNoSujeta. Most local type ids become service enum values by
' subtracting a fixed offset, usually one.
Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable

    Private Partial Class Comm

        ''' <summary>
        ''' Returns a new record on every call. Apart from the first-semester case below, it only
        ''' reads the invoice; the parameters object supplies nothing but DeclaracionAnual.
        ''' </summary>
        Private Function GipuzkoaGetFacturaEmitida(ByRef oParams As EnviarFacturasEmitidasParams, ByRef oFacturaEmitida As Facturas.Emitida) As alvirioGipuzkoaServiceFactEmitidas.LRfacturasEmitidasType
            RaiseEvent E_Message("Preparando factura emitida " & oFacturaEmitida.ife_eminum, EventLogEntryType.Information)
            Dim oLRfacturasEntity As New alvirioGipuzkoaServiceFactEmitidas.LRfacturasEmitidasType
            ' Byte.MinValue is 0 and Short.MinValue is -32768, so a zero period or an unset year
            ' means no stored period. In that case the year and month of the operation date are
            ' used: an operation date of 15 March with no stored period gives that year and month
            ' 3.
            If Not oFacturaEmitida.ife_period.Equals(Byte.MinValue) AndAlso Not oFacturaEmitida.ife_ejerci.Equals(Short.MinValue) Then
                oLRfacturasEntity.PeriodoLiquidacion = GipuzkoaGetFacturaEmitidaPeriodoLiquidacion(oFacturaEmitida.ife_ejerci, oFacturaEmitida.ife_period, oParams.DeclaracionAnual)
            Else
                oLRfacturasEntity.PeriodoLiquidacion = GipuzkoaGetFacturaEmitidaPeriodoLiquidacion(oFacturaEmitida.ife_facope.Year, oFacturaEmitida.ife_facope.Month, oParams.DeclaracionAnual)
            End If
            ' The invoice is identified by its issue date, formatted with alvirioDateFormat, and
            ' by its number. The issuer NIF is attached on the next line, once IDFactura exists.
            oLRfacturasEntity.IDFactura = New alvirioGipuzkoaServiceFactEmitidas.IDFacturaExpedidaType With {.FechaExpedicionFacturaEmisor = oFacturaEmitida.ife_facdat.ToString(alvirioDateFormat), .NumSerieFacturaEmisor = oFacturaEmitida.ife_eminum}
            oLRfacturasEntity.IDFactura.IDEmisorFactura = New alvirioGipuzkoaServiceFactEmitidas.IDFacturaExpedidaTypeIDEmisorFactura With {.NIF = oFacturaEmitida.ife_eminif}

            oLRfacturasEntity.FacturaExpedida = New alvirioGipuzkoaServiceFactEmitidas.FacturaExpedidaType With {
                .ImporteTotal = alvirioImporte2String(oFacturaEmitida.ife_factot, False)
            }

            ' A stored id is turned into an enum value by subtracting one, so ife_stf_id 1 maps to
            ' the first member (0). The same offset applies to the regime key on the next line and
            ' to the other "- 1" assignments below.
            oLRfacturasEntity.FacturaExpedida.TipoFactura = oFacturaEmitida.ife_stf_id - 1
            oLRfacturasEntity.FacturaExpedida.ClaveRegimenEspecialOTrascendencia = oFacturaEmitida.ife_sto_1 - 1

            ' RefExterna stays unset when the reference is empty or Nothing, so no empty element
            ' is sent.
            If Not String.IsNullOrEmpty(oFacturaEmitida.ife_refext) Then oLRfacturasEntity.FacturaExpedida.RefExterna = oFacturaEmitida.ife_refext

            ' The successor entity is added only when its NIF is present; its name is copied as
            ' stored, even if it is empty.
            If Not String.IsNullOrEmpty(oFacturaEmitida.ife_sucnif) Then oLRfacturasEntity.FacturaExpedida.EntidadSucedida = New alvirioGipuzkoaServiceFactEmitidas.PersonaFisicaJuridicaUnicaESType With {.NIF = oFacturaEmitida.ife_sucnif, .NombreRazon = oFacturaEmitida.ife_sucnam}

            ' Each optional flag follows the same pattern: when the local boolean is True, the
            ' enum is set to S and its Specified companion is set to True. When it is False,
            ' Specified stays False and the serializer leaves the element out.
            If oFacturaEmitida.ife_art723 Then
                oLRfacturasEntity.FacturaExpedida.FacturaSimplificadaArticulos72_73Specified = True
                oLRfacturasEntity.FacturaExpedida.FacturaSimplificadaArticulos72_73 = alvirioGipuzkoaServiceFactEmitidas.SimplificadaCualificadaType.S
            End If

            If oFacturaEmitida.ife_art61d Then
                oLRfacturasEntity.FacturaExpedida.FacturaSinIdentifDestinatarioAritculo61dSpecified = True
                oLRfacturasEntity.FacturaExpedida.FacturaSinIdentifDestinatarioAritculo61d = alvirioGipuzkoaServiceFactEmitidas.CompletaSinDestinatarioType.S
            End If

            If oFacturaEmitida.ife_ggered Then
                oLRfacturasEntity.FacturaExpedida.RegPrevioGGEEoREDEMEoCompetenciaSpecified = True
                oLRfacturasEntity.FacturaExpedida.RegPrevioGGEEoREDEMEoCompetencia = alvirioGipuzkoaServiceFactEmitidas.RegPrevioGGEEoREDEMEoCompetenciaType.S
            End If

            If oFacturaEmitida.ife_tergas Then
                oLRfacturasEntity.FacturaExpedida.FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGas = alvirioGipuzkoaServiceFactEmitidas.EmitidaPorTercerosType.S
                oLRfacturasEntity.FacturaExpedida.FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasSpecified = True
            End If

            ' The comparison is strict, so a total of exactly 100,000,000 does not set Macrodato,
            ' while 100,000,000.01 does.
            If oFacturaEmitida.ife_factot > 100000000 Then 'importe mayor de 100 millones
                oLRfacturasEntity.FacturaExpedida.MacrodatoSpecified = True
                oLRfacturasEntity.FacturaExpedida.Macrodato = alvirioGipuzkoaServiceFactEmitidas.MacrodatoType.S
            End If

            ' Zero in ife_sto_2 or ife_sto_3 means there is no additional key. Only values above
            ' zero are sent, each shifted by one like the main key.
            If oFacturaEmitida.ife_sto_2 > 0 Then
                oLRfacturasEntity.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional1Specified = True
                oLRfacturasEntity.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional1 = oFacturaEmitida.ife_sto_2 - 1
            End If

            If oFacturaEmitida.ife_sto_3 > 0 Then
                oLRfacturasEntity.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional2Specified = True
                oLRfacturasEntity.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional2 = oFacturaEmitida.ife_sto_3 - 1
            End If

            ' Only invoice type 9 carries an ending number for the series; for every other type
            ' the field stays empty.
            If oFacturaEmitida.ife_stf_id.Equals(CByte(9)) Then
                oLRfacturasEntity.IDFactura.NumSerieFacturaEmisorResumenFin = oFacturaEmitida.ife_numend
            End If

            ' This description is replaced further down when ife_sto_1 is 16.
            oLRfacturasEntity.FacturaExpedida.DescripcionOperacion = oFacturaEmitida.ife_faccon
            oLRfacturasEntity.FacturaExpedida.FechaOperacion = oFacturaEmitida.ife_facope.ToString(alvirioDateFormat)

            If oFacturaEmitida.ife_emiter Then
                oLRfacturasEntity.FacturaExpedida.EmitidaPorTercerosODestinatarioSpecified = True
                oLRfacturasEntity.FacturaExpedida.EmitidaPorTercerosODestinatario = alvirioGipuzkoaServiceFactEmitidas.EmitidaPorTercerosType.S
            End If

            ' No counterpart is sent for invoice types 2, 7 and 9; every other type gets one,
            ' named by ife_recnom.
            If Not (oFacturaEmitida.ife_stf_id = 2 OrElse oFacturaEmitida.ife_stf_id = 9 OrElse oFacturaEmitida.ife_stf_id = 7) Then
                oLRfacturasEntity.FacturaExpedida.Contraparte = New alvirioGipuzkoaServiceFactEmitidas.PersonaFisicaJuridicaType With {.NombreRazon = oFacturaEmitida.ife_recnom}
                If Not String.IsNullOrEmpty(oFacturaEmitida.ife_clirep) Then oLRfacturasEntity.FacturaExpedida.Contraparte.NIFRepresentante = oFacturaEmitida.ife_clirep
                ' For a Spanish recipient, Item holds the plain NIF string. Any other country gets
                ' an IDOtroType instead, with the country code from GipuzkoaEmitidasGetPais,
                ' ife_std_re minus one as the id type, and the same stored id.
                If oFacturaEmitida.ife_ge1_re = SysTipos.GeoCountry.valEspana Then
                    oLRfacturasEntity.FacturaExpedida.Contraparte.Item = oFacturaEmitida.ife_recnif
                Else
                    oLRfacturasEntity.FacturaExpedida.Contraparte.Item = New alvirioGipuzkoaServiceFactEmitidas.IDOtroType With {
                            .CodigoPaisSpecified = True,
                            .CodigoPais = GipuzkoaEmitidasGetPais(oFacturaEmitida.ife_ge1_re),
                            .IDType = oFacturaEmitida.ife_std_re - 1,
                            .ID = oFacturaEmitida.ife_recnif
                            }
                End If
            End If

            ' For key 16, the description becomes strPrimerSemestreConcepto and every VAT line is
            ' rewritten as subject, not exempt, with rate id 0, zero quota, ifv_sts_id 1 and
            ' ifv_stn_id 0. The bases are left as they are. This block sits before TipoDesglose is
            ' built, and the breakdown builders read these same ifv_* fields, so these lines come
            ' out as non-exempt entries with TipoNoExenta 0 and zero quota.
            If oFacturaEmitida.ife_sto_1 = 16 Then 'primer semestre 2017
                oLRfacturasEntity.FacturaExpedida.DescripcionOperacion = strPrimerSemestreConcepto
                For Each oDetalleIva As Facturas.Emitida.EmitidaIva In oFacturaEmitida.P_Ivas 'creamos desglose vacío
                    With oDetalleIva
                        .ifv_stt_id = 0
                        .ifv_cuota = 0
                        .ifv_sujeta = True
                        .ifv_exenta = False
                        .ifv_sts_id = 1
                        .ifv_stn_id = 0
                    End With
                Next
            End If

            ' The breakdown is built only after all header data and the key-16 rewrite are in
            ' place.
            oLRfacturasEntity.FacturaExpedida.TipoDesglose = GipuzkoaGetFacturaEmitidaIvaTipoDesglose(oFacturaEmitida)

            ' The rectification type is ifr_str_id minus one. Only ifr_str_id 1 adds the rectified
            ' base, quota and surcharge amounts.
            If oFacturaEmitida.P_EsRectificativa Then
                oLRfacturasEntity.FacturaExpedida.TipoRectificativaSpecified = True
                oLRfacturasEntity.FacturaExpedida.TipoRectificativa = oFacturaEmitida.P_EmitidaRec.ifr_str_id - 1
                If oFacturaEmitida.P_EmitidaRec.ifr_str_id = 1 Then
                    oLRfacturasEntity.FacturaExpedida.ImporteRectificacion = New alvirioGipuzkoaServiceFactEmitidas.DesgloseRectificacionType With {
                                        .BaseRectificada = alvirioImporte2String(oFacturaEmitida.P_EmitidaRec.ifr_recbas, True),
                                        .CuotaRectificada = alvirioImporte2String(oFacturaEmitida.P_EmitidaRec.ifr_reccuo, True),
                                        .CuotaRecargoRectificado = alvirioImporte2String(oFacturaEmitida.P_EmitidaRec.ifr_recacu, True)
                                        }
                End If
                ' With no linked invoices, FacturasRectificadas stays Nothing rather than becoming
                ' an empty array. Otherwise it gets one entry per linked invoice, in list order,
                ' each with that invoice's date and number.
                If oFacturaEmitida.P_EmitidaRec.P_RecFacturas.Count > 0 Then
                    ReDim oLRfacturasEntity.FacturaExpedida.FacturasRectificadas(oFacturaEmitida.P_EmitidaRec.P_RecFacturas.Count - 1)
                    For i As Integer = 0 To oFacturaEmitida.P_EmitidaRec.P_RecFacturas.Count - 1
                        oLRfacturasEntity.FacturaExpedida.FacturasRectificadas(i) = New alvirioGipuzkoaServiceFactEmitidas.IDFacturaARType With {
                            .FechaExpedicionFacturaEmisor = oFacturaEmitida.P_EmitidaRec.P_RecFacturas.Item(i).irt_recdat.ToString(alvirioDateFormat),
                            .NumSerieFacturaEmisor = oFacturaEmitida.P_EmitidaRec.P_RecFacturas.Item(i).irt_recnum
                            }
                    Next
                End If
            End If

            ' Property data is sent only when the main key is 12 or 13 and at least one property
            ' exists. A Nothing list is checked before Count so that it cannot throw.
            If oFacturaEmitida.P_Inmuebles IsNot Nothing AndAlso oFacturaEmitida.P_Inmuebles.Count > 0 AndAlso (oFacturaEmitida.ife_sto_1 = 12 OrElse oFacturaEmitida.ife_sto_1 = 13) Then
                ReDim oLRfacturasEntity.FacturaExpedida.DatosInmueble(oFacturaEmitida.P_Inmuebles.Count - 1)
                For i As Integer = 0 To oFacturaEmitida.P_Inmuebles.Count - 1
                    oLRfacturasEntity.FacturaExpedida.DatosInmueble(i) = New alvirioGipuzkoaServiceFactEmitidas.DatosInmuebleType With {
                        .ReferenciaCatastral = oFacturaEmitida.P_Inmuebles.Item(i).ifi_inmref,
                        .SituacionInmueble = oFacturaEmitida.P_Inmuebles.Item(i).ifi_sti_id - 1}

                Next
            End If

            ' Summary invoices list each grouped ticket by number and issue date. The loop reads
            ' P_Tickets after CargaDetalleAgrupadas(P_Data) has been called.
            If oFacturaEmitida.P_EsResumen Then
                ReDim oLRfacturasEntity.FacturaExpedida.FacturasAgrupadas(oFacturaEmitida.P_Tickets.Count - 1)
                oFacturaEmitida.CargaDetalleAgrupadas(P_Data)
                For i As Integer = 0 To oFacturaEmitida.P_Tickets.Count - 1
                    oLRfacturasEntity.FacturaExpedida.FacturasAgrupadas(i) = New alvirioGipuzkoaServiceFactEmitidas.IDFacturaARType With {
                        .NumSerieFacturaEmisor = oFacturaEmitida.P_Tickets.Item(i).ife_eminum,
                        .FechaExpedicionFacturaEmisor = oFacturaEmitida.P_Tickets.Item(i).ife_facdat.ToString(alvirioDateFormat)}
                Next
            End If

            Return oLRfacturasEntity
        End Function

        ''' <summary>
        ''' ife_stg_id 2 selects the breakdown split by operation type (services versus goods); any
        ''' other value, including zero, gets the flat breakdown over all VAT lines.
        ''' </summary>
        Private Function GipuzkoaGetFacturaEmitidaIvaTipoDesglose(ByRef oFacturaEmitida As Facturas.Emitida) As alvirioGipuzkoaServiceFactEmitidas.FacturaExpedidaTypeTipoDesglose
            Dim oBADIType As New alvirioGipuzkoaServiceFactEmitidas.FacturaExpedidaTypeTipoDesglose
            If oFacturaEmitida.ife_stg_id = 2 Then
                oBADIType.Item = GipuzkoaGetFacturaEmitidaIvaConDesglose(oFacturaEmitida)
            Else
                oBADIType.Item = GipuzkoaGetFacturaEmitidaIvaSinDesglose(oFacturaEmitida)
            End If
            Return oBADIType
        End Function

        ''' <summary>
        ''' The flat breakdown passes every VAT line of the invoice to both the subject builder and
        ''' the non-subject builder, and each builder keeps the lines it needs.
        ''' </summary>
        Private Function GipuzkoaGetFacturaEmitidaIvaSinDesglose(ByRef oFacturaEmitida As Facturas.Emitida) As alvirioGipuzkoaServiceFactEmitidas.TipoSinDesgloseType
            Dim oSinDesgloseType As New alvirioGipuzkoaServiceFactEmitidas.TipoSinDesgloseType
            oSinDesgloseType.Sujeta = GipuzkoaGetFacturaEmitidaIvaSujeta(oFacturaEmitida, oFacturaEmitida.P_Ivas)
            oSinDesgloseType.NoSujeta = GipuzkoaGetFacturaEmitidaIvaNoSujeta(oFacturaEmitida, oFacturaEmitida.P_Ivas)
            Return oSinDesgloseType
        End Function

        Private Function GipuzkoaGetFacturaEmitidaIvaConDesglose(ByRef oFacturaEmitida As Facturas.Emitida) As alvirioGipuzkoaServiceFactEmitidas.TipoConDesgloseType
            Dim oConDesgloseType As New alvirioGipuzkoaServiceFactEmitidas.TipoConDesgloseType
            ' ifv_stv_id 1 marks service lines and 2 marks goods lines. Lines with any other value
            ' fall into neither list and are not sent. If both lists are empty, the returned
            ' breakdown has neither part set.
            Dim ivasServicios As List(Of Facturas.Emitida.EmitidaIva) = oFacturaEmitida.P_Ivas.FindAll(Function(x) x.ifv_stv_id = 1)
            Dim ivasBienes As List(Of Facturas.Emitida.EmitidaIva) = oFacturaEmitida.P_Ivas.FindAll(Function(x) x.ifv_stv_id = 2)
            If ivasServicios.Count > 0 Then oConDesgloseType.PrestacionServicios = GipuzkoaGetFacturaEmitidaIvaPrestacionServicios(oFacturaEmitida, ivasServicios)
            If ivasBienes.Count > 0 Then oConDesgloseType.Entrega = GipuzkoaGetFacturaEmitidaIvaEntrega(oFacturaEmitida, ivasBienes)
            Return oConDesgloseType
        End Function

        ''' <summary>
        ''' Goods reuse the flat SujetaType builder, which also carries the equivalence surcharge
        ''' fields; the services builder below has no surcharge fields.
        ''' </summary>
        Private Function GipuzkoaGetFacturaEmitidaIvaEntrega(ByRef oFacturaEmitida As Facturas.Emitida, oIvas As List(Of Facturas.Emitida.EmitidaIva)) As alvirioGipuzkoaServiceFactEmitidas.TipoSinDesgloseType
            Dim oSinDesgloseType As New alvirioGipuzkoaServiceFactEmitidas.TipoSinDesgloseType
            oSinDesgloseType.Sujeta = GipuzkoaGetFacturaEmitidaIvaSujeta(oFacturaEmitida, oIvas)
            oSinDesgloseType.NoSujeta = GipuzkoaGetFacturaEmitidaIvaNoSujeta(oFacturaEmitida, oIvas)
            Return oSinDesgloseType
        End Function

        Private Function GipuzkoaGetFacturaEmitidaIvaPrestacionServicios(ByRef oFacturaEmitida As Facturas.Emitida, oIvas As List(Of Facturas.Emitida.EmitidaIva)) As alvirioGipuzkoaServiceFactEmitidas.TipoSinDesglosePrestacionType
            Dim oSinDesgloseType As New alvirioGipuzkoaServiceFactEmitidas.TipoSinDesglosePrestacionType
            oSinDesgloseType.Sujeta = GipuzkoaGetFacturaEmitidaIvaSujetaPrestacion(oFacturaEmitida, oIvas)
            oSinDesgloseType.NoSujeta = GipuzkoaGetFacturaEmitidaIvaNoSujeta(oFacturaEmitida, oIvas)
            Return oSinDesgloseType
        End Function

        ''' <summary>
        ''' Subject lines are split into exempt and non-exempt lists. When both are empty the method
        ''' returns Nothing, so the record carries only the non-subject part.
        ''' </summary>
        Private Function GipuzkoaGetFacturaEmitidaIvaSujetaPrestacion(ByRef oFacturaEmitida As Facturas.Emitida, oIvas As List(Of Facturas.Emitida.EmitidaIva)) As alvirioGipuzkoaServiceFactEmitidas.SujetaPrestacionType
            Dim sujetaPrestacion As alvirioGipuzkoaServiceFactEmitidas.SujetaPrestacionType
            Dim sujetosExentos As List(Of Facturas.Emitida.EmitidaIva) = oIvas.FindAll(Function(x) x.ifv_sujeta AndAlso x.ifv_exenta)
            Dim sujetosNoExentos As List(Of Facturas.Emitida.EmitidaIva) = oIvas.FindAll(Function(x) x.ifv_sujeta AndAlso Not x.ifv_exenta)
            If sujetosExentos.Count > 0 OrElse sujetosNoExentos.Count > 0 Then
                sujetaPrestacion = New alvirioGipuzkoaServiceFactEmitidas.SujetaPrestacionType
                If sujetosExentos.Count > 0 Then
                    ' All exempt lines are merged into one DetalleExenta with the summed base, and
                    ' the exemption cause is taken from the first exempt line only. For example,
                    ' bases 100 and 50 with the first ifv_sts_id 5 give one entry with base 150
                    ' and cause 1. A sum of zero, such as 100 and -100, leaves Exenta unset.
                    Dim baseTotal As Decimal = sujetosExentos.Sum(Function(y) y.ifv_base)
                    If Not baseTotal = Decimal.Zero Then
                        Dim detalleExentaTypes(0) As alvirioGipuzkoaServiceFactEmitidas.DetalleExentaType
                        detalleExentaTypes(0) = New alvirioGipuzkoaServiceFactEmitidas.DetalleExentaType With {.BaseImponible = alvirioImporte2String(baseTotal, False)}
                        ' The cause uses an offset of four rather than one, and it is sent only
                        ' when the first exempt line has an ifv_sts_id above zero.
                        If sujetosExentos.Item(0).ifv_sts_id > 0 Then
                            detalleExentaTypes(0).CausaExencionSpecified = True
                            detalleExentaTypes(0).CausaExencion = sujetosExentos.Item(0).ifv_sts_id - 4
                        End If
                        sujetaPrestacion.Exenta = detalleExentaTypes
                    End If
                End If

                If sujetosNoExentos.Count > 0 Then
                    ' TipoNoExenta comes from the first non-exempt line alone. Every non-exempt
                    ' line still gets its own DesgloseIVA entry, with its own base, quota and rate
                    ' code.
                    sujetaPrestacion.NoExenta = New alvirioGipuzkoaServiceFactEmitidas.SujetaPrestacionTypeNoExenta With {.TipoNoExenta = sujetosNoExentos.Item(0).ifv_sts_id - 1}
                    ReDim sujetaPrestacion.NoExenta.DesgloseIVA(sujetosNoExentos.Count - 1)
                    For i As Integer = 0 To sujetosNoExentos.Count - 1
                        ' The second argument of alvirioImporte2String is True for the base only
                        ' when the invoice type is 4 or 5; the quota always passes True.
                        Dim deMerc As Boolean = {4, 5}.Contains(oFacturaEmitida.ife_stf_id)
                        Dim liquidacionPrincipalDelSujetoPasivo As Boolean = sujetosNoExentos(i).ifv_sts_id = 2
                        sujetaPrestacion.NoExenta.DesgloseIVA(i) = New alvirioGipuzkoaServiceFactEmitidas.DetalleIVAEmitidaPrestacionType With {
                            .BaseImponible = alvirioImporte2String(sujetosNoExentos(i).ifv_base, deMerc),
                            .CuotaRepercutida = alvirioImporte2String(sujetosNoExentos(i).ifv_cuota, True),
                            .TipoImpositivo = P_SysTipoIva.M_GetCode(sujetosNoExentos(i).ifv_stt_id)
                            }
                    Next
                End If
            Else
                sujetaPrestacion = Nothing
            End If
            Return sujetaPrestacion
        End Function

        ''' <summary>
        ''' Works the same way as the services builder: exempt lines are merged, the first line
        ''' decides the cause and the non-exempt type, and Nothing is returned when there are no
        ''' subject lines. The difference is that each non-exempt entry also carries the equivalence
        ''' surcharge quota and its rate code.
        ''' </summary>
        Private Function GipuzkoaGetFacturaEmitidaIvaSujeta(ByRef oFacturaEmitida As Facturas.Emitida, oIvas As List(Of Facturas.Emitida.EmitidaIva)) As alvirioGipuzkoaServiceFactEmitidas.SujetaType

            Dim sujeta As alvirioGipuzkoaServiceFactEmitidas.SujetaType
            Dim sujetosExentos As List(Of Facturas.Emitida.EmitidaIva) = oIvas.FindAll(Function(x) x.ifv_sujeta AndAlso x.ifv_exenta)
            Dim sujetosNoExentos As List(Of Facturas.Emitida.EmitidaIva) = oIvas.FindAll(Function(x) x.ifv_sujeta AndAlso Not x.ifv_exenta)
            If sujetosExentos.Count > 0 OrElse sujetosNoExentos.Count > 0 Then
                sujeta = New alvirioGipuzkoaServiceFactEmitidas.SujetaType
                If sujetosExentos.Count > 0 Then
                    Dim baseTotal As Decimal = sujetosExentos.Sum(Function(y) y.ifv_base)
                    If Not baseTotal = Decimal.Zero Then
                        Dim detalleExentaTypes(0) As alvirioGipuzkoaServiceFactEmitidas.DetalleExentaType
                        detalleExentaTypes(0) = New alvirioGipuzkoaServiceFactEmitidas.DetalleExentaType With {.BaseImponible = alvirioImporte2String(baseTotal, False)}
                        If sujetosExentos.Item(0).ifv_sts_id > 0 Then
                            detalleExentaTypes(0).CausaExencionSpecified = True
                            detalleExentaTypes(0).CausaExencion = sujetosExentos.Item(0).ifv_sts_id - 4
                        End If
                        sujeta.Exenta = detalleExentaTypes
                    End If
                End If

                If sujetosNoExentos.Count > 0 Then
                    sujeta.NoExenta = New alvirioGipuzkoaServiceFactEmitidas.SujetaTypeNoExenta With {.TipoNoExenta = sujetosNoExentos.Item(0).ifv_sts_id - 1}
                    ReDim sujeta.NoExenta.DesgloseIVA(sujetosNoExentos.Count - 1)
                    For i As Integer = 0 To sujetosNoExentos.Count - 1
                        Dim deMerc As Boolean = {4, 5}.Contains(oFacturaEmitida.ife_stf_id)
                        Dim liquidacionPrincipalDelSujetoPasivo As Boolean = sujetosNoExentos(i).ifv_sts_id = 2
                        sujeta.NoExenta.DesgloseIVA(i) = New alvirioGipuzkoaServiceFactEmitidas.DetalleIVAEmitidaType With {
                            .BaseImponible = alvirioImporte2String(sujetosNoExentos(i).ifv_base, deMerc),
                            .CuotaRepercutida = alvirioImporte2String(sujetosNoExentos(i).ifv_cuota, True),
                            .TipoImpositivo = P_SysTipoIva.M_GetCode(sujetosNoExentos(i).ifv_stt_id),
                            .CuotaRecargoEquivalencia = alvirioImporte2String(sujetosNoExentos(i).ifv_reccuo, False),
                            .TipoRecargoEquivalencia = P_SysTipoIvaRec.M_GetCode(sujetosNoExentos(i).ifv_stq_id)
                                }
                    Next
                End If
            Else
                sujeta = Nothing
            End If
            Return sujeta
        End Function


    End Class

End Class
End Namespace
