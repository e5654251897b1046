' Builds the request object for one issued invoice that is sent to the Araba issued-invoice
' service, starting from a Facturas.Emitida record. ArabaGetFacturaEmitida fills the invoice
' identity, settlement period, flags, counterpart, rectification, property and grouped-ticket
' data, then hands the IVA lines to ArabaGetFacturaEmitidaIvaTipoDesglose. That method picks
' either a whole-invoice breakdown or a breakdown split by operation type, and both end in the
' Sujeta builders, which group lines into exempt and non-exempt parts. The builders share the date
' format, the two IVA lookup fields and P_Data, so these must be ready before the first call.
Imports CyriNexClass.Facturas


Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable
    Partial Private Class Comm
        ''' <summary>
        ''' Data access handed to CargaDetalleAgrupadas, which loads the grouped tickets of a
        ''' summary invoice before they are listed.
        ''' </summary>
        Private P_Data As BrisaNex.BrisaNex

        ''' <summary>
        ''' Raised with progress text, such as the invoice number being prepared, so callers can log
        ''' each step.
        ''' </summary>
        Public Event E_Message As E_MessageEventHandler
        ''' <summary>
        ''' Every date in the request is written as day-month-year: a two-digit day, a two-digit
        ''' month and a four-digit year, joined by hyphens.
        ''' </summary>
        Private Const alvirioDateFormat As String = "dd-MM-yyyy"
        ''' <summary>
        ''' Replaces the operation description of invoices whose main regime key is 16; their IVA
        ''' lines are rewritten in ArabaGetFacturaEmitida.
        ''' </summary>
        Private Const strPrimerSemestreConcepto As String = "Registro del primer semestre"
        ''' <summary>
        ''' Turns IVA rate ids into service codes in both Sujeta builders. It must be assigned
        ''' before any invoice is built, or M_GetCode is called on Nothing.
        ''' </summary>
        Private P_SysTipoIva As CyriNexClass.SysTipos.SysTipoIva
        ''' <summary>
        ''' Turns equivalence-surcharge rate ids into codes, but only in
        ''' ArabaGetFacturaEmitidaIvaSujeta; it has the same precondition as P_SysTipoIva.
        ''' </summary>
        Private P_SysTipoIvaRec As CyriNexClass.SysTipos.SysTipoIvaRec

#Region "Facturas emitidas arçaba"
        ''' <summary>
        ''' Returns a new request object and never sends it. It changes oFacturaEmitida itself:
        ''' regime-16 IVA lines are overwritten, and summary invoices get their tickets loaded.
        ''' </summary>
        Private Function ArabaGetFacturaEmitida(ByRef oParams As EnviarFacturasEmitidasParams, ByRef oFacturaEmitida As Facturas.Emitida) As alvirioArabaServiceFactEmitidas.LRfacturasEmitidasType
            RaiseEvent E_Message("Preparando factura emitida " & oFacturaEmitida.ife_eminum, EventLogEntryType.Information)
            Dim oEmitida As New alvirioArabaServiceFactEmitidas.LRfacturasEmitidasType

            ' The settlement period comes from the stored exercise and period only when both are
            ' nonzero. Otherwise the operation date's year and month are used, so an invoice with
            ' period 0 and an operation date in month 7 is reported in period 7 of that year.
            If oFacturaEmitida.ife_period <> 0 AndAlso Not oFacturaEmitida.ife_ejerci.Equals(0) Then
                oEmitida.PeriodoLiquidacion = ArabaGetFacturaEmitidaPeriodoLiquidacion(oFacturaEmitida.ife_ejerci, oFacturaEmitida.ife_period, oParams.DeclaracionAnual)
            Else
                oEmitida.PeriodoLiquidacion = ArabaGetFacturaEmitidaPeriodoLiquidacion(oFacturaEmitida.ife_facope.Year, oFacturaEmitida.ife_facope.Month, oParams.DeclaracionAnual)
            End If

            ' The issue date and the number/series identify the invoice, together with the issuer
            ' NIF set just below.
            oEmitida.IDFactura = New alvirioArabaServiceFactEmitidas.IDFacturaExpedidaType With {
                .FechaExpedicionFacturaEmisor = oFacturaEmitida.ife_facdat.ToString(alvirioDateFormat),
                .NumSerieFacturaEmisor = oFacturaEmitida.ife_eminum
            }
            oEmitida.IDFactura.IDEmisorFactura = New alvirioArabaServiceFactEmitidas.IDFacturaExpedidaTypeIDEmisorFactura With {
                    .NIF = oFacturaEmitida.ife_eminif
                }

            oEmitida.FacturaExpedida = New alvirioArabaServiceFactEmitidas.FacturaExpedidaType With {
                .ImporteTotal = alvirioImporte2String(oFacturaEmitida.ife_factot, False)
            }

            ' The stored ids are one higher than the service enum values, so a stored type 1
            ' becomes enum value 0. The same minus-one shift is applied to regime keys,
            ' rectification type, property situation and the counterpart's id type.
            oEmitida.FacturaExpedida.TipoFactura = oFacturaEmitida.ife_stf_id - 1
            oEmitida.FacturaExpedida.ClaveRegimenEspecialOTrascendencia = oFacturaEmitida.ife_sto_1 - 1

            ' Optional text elements are set only when non-empty, so Nothing and "" both leave
            ' them out of the request.
            If Not String.IsNullOrEmpty(oFacturaEmitida.ife_refext) Then oEmitida.FacturaExpedida.RefExterna = oFacturaEmitida.ife_refext
            If Not String.IsNullOrEmpty(oFacturaEmitida.ife_sucnif) Then
                ' A successor entity is sent only when its NIF is present. Its name is copied as
                ' stored, even if empty.
                oEmitida.FacturaExpedida.EntidadSucedida = New alvirioArabaServiceFactEmitidas.PersonaFisicaJuridicaUnicaESType With {.NIF = oFacturaEmitida.ife_sucnif, .NombreRazon = oFacturaEmitida.ife_sucnam}
            End If
            ' claves
            If oFacturaEmitida.ife_art723 Then
                oEmitida.FacturaExpedida.FacturaSimplificadaArticulos72_73Specified = True
                oEmitida.FacturaExpedida.FacturaSimplificadaArticulos72_73 = alvirioArabaServiceFactEmitidas.SimplificadaCualificadaType.S
            End If
            If oFacturaEmitida.ife_art61d Then
                oEmitida.FacturaExpedida.FacturaSinIdentifDestinatarioAritculo61dSpecified = True
                oEmitida.FacturaExpedida.FacturaSinIdentifDestinatarioAritculo61d = alvirioArabaServiceFactEmitidas.CompletaSinDestinatarioType.S
            End If
            If oFacturaEmitida.ife_ggered Then
                oEmitida.FacturaExpedida.RegPrevioGGEEoREDEMEoCompetenciaSpecified = True
                oEmitida.FacturaExpedida.RegPrevioGGEEoREDEMEoCompetencia = alvirioArabaServiceFactEmitidas.RegPrevioGGEEoREDEMEoCompetenciaType.S
            End If
            If oFacturaEmitida.ife_tergas Then
                oEmitida.FacturaExpedida.FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGas = alvirioArabaServiceFactEmitidas.EmitidaPorTercerosType.S
                oEmitida.FacturaExpedida.FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasSpecified = True
            End If
            ' Macrodato
            If oFacturaEmitida.ife_factot > 100000000 Then
                oEmitida.FacturaExpedida.MacrodatoSpecified = True
                oEmitida.FacturaExpedida.Macrodato = alvirioArabaServiceFactEmitidas.MacrodatoType.S
            End If
            ' Additional regime keys are stored with 0 meaning none, so each is sent only when
            ' positive, shifted down by one like the main key: a stored 3 is sent as 2.
            If oFacturaEmitida.ife_sto_2 > 0 Then
                oEmitida.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional1Specified = True
                oEmitida.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional1 = oFacturaEmitida.ife_sto_2 - 1
            End If
            If oFacturaEmitida.ife_sto_3 > 0 Then
                oEmitida.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional2Specified = True
                oEmitida.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional2 = oFacturaEmitida.ife_sto_3 - 1
            End If

            ' Only type 9, the summary of simplified invoices, carries the closing number of the
            ' summarised range next to the opening number.
            If oFacturaEmitida.ife_stf_id = 9 Then oEmitida.IDFactura.NumSerieFacturaEmisorResumenFin = oFacturaEmitida.ife_numend

            oEmitida.FacturaExpedida.DescripcionOperacion = oFacturaEmitida.ife_faccon
            oEmitida.FacturaExpedida.FechaOperacion = oFacturaEmitida.ife_facope.ToString(alvirioDateFormat)
            If oFacturaEmitida.ife_emiter Then
                oEmitida.FacturaExpedida.EmitidaPorTercerosODestinatarioSpecified = True
                oEmitida.FacturaExpedida.EmitidaPorTercerosODestinatario = alvirioArabaServiceFactEmitidas.EmitidaPorTercerosType.S
            End If
            ' contraparte: no hay que mandar contraparte si es una factura simplificada (2), resumen de simplificadas (9) o ticket (7)
            If oFacturaEmitida.ife_stf_id <> 2 AndAlso oFacturaEmitida.ife_stf_id <> 9 AndAlso oFacturaEmitida.ife_stf_id <> 7 Then
                oEmitida.FacturaExpedida.Contraparte = New alvirioArabaServiceFactEmitidas.PersonaFisicaJuridicaType With {
                    .NombreRazon = oFacturaEmitida.ife_recnom
                }
                If Not String.IsNullOrEmpty(oFacturaEmitida.ife_clirep) Then oEmitida.FacturaExpedida.Contraparte.NIFRepresentante = oFacturaEmitida.ife_clirep
                ' Spanish counterparts are identified by their NIF string. Any other country uses
                ' an IDOtroType with the country code, the id type shifted by one and the same
                ' stored id.
                If oFacturaEmitida.ife_ge1_re = SysTipos.GeoCountry.valEspana Then
                    oEmitida.FacturaExpedida.Contraparte.Item = oFacturaEmitida.ife_recnif
                Else
                    oEmitida.FacturaExpedida.Contraparte.Item = New alvirioArabaServiceFactEmitidas.IDOtroType With {.CodigoPaisSpecified = True, .CodigoPais = ArabaEmitidasGetPais(oFacturaEmitida.ife_ge1_re), .IDType = oFacturaEmitida.ife_std_re - 1, .ID = oFacturaEmitida.ife_recnif}
                End If
            End If
            ' For main regime key 16, every IVA line is forced to subject, non-exempt, rate id 0
            ' and zero quota. This must run before the breakdown at 110 so the breakdown reads the
            ' rewritten lines, and it changes the caller's own IVA objects.
            If oFacturaEmitida.ife_sto_1 = 16 Then
                oEmitida.FacturaExpedida.DescripcionOperacion = strPrimerSemestreConcepto
                For Each oIva In oFacturaEmitida.P_Ivas
                    oIva.ifv_stt_id = 0
                    oIva.ifv_cuota = Decimal.Zero
                    oIva.ifv_sujeta = True
                    oIva.ifv_exenta = False
                    oIva.ifv_sts_id = 1
                    oIva.ifv_stn_id = 0
                Next
            End If

            ' The breakdown is built last from P_Ivas, so all earlier edits to the IVA lines are
            ' reflected in it.
            oEmitida.FacturaExpedida.TipoDesglose = ArabaGetFacturaEmitidaIvaTipoDesglose(oFacturaEmitida)

            If oFacturaEmitida.P_EsRectificativa Then
                oEmitida.FacturaExpedida.TipoRectificativaSpecified = True
                ' The rectification type is sent for every rectifying invoice. Base, quota and
                ' surcharge amounts are added only when the stored rectification type is 1.
                oEmitida.FacturaExpedida.TipoRectificativa = oFacturaEmitida.P_EmitidaRec.ifr_str_id - 1
                If oFacturaEmitida.P_EmitidaRec.ifr_str_id = 1 Then
                    oEmitida.FacturaExpedida.ImporteRectificacion = New alvirioArabaServiceFactEmitidas.DesgloseRectificacionType With {
                        .BaseRectificada = alvirioImporte2String(oFacturaEmitida.P_EmitidaRec.ifr_recbas, True),
                        .CuotaRectificada = alvirioImporte2String(oFacturaEmitida.P_EmitidaRec.ifr_reccuo, True),
                        .CuotaRecargoRectificado = alvirioImporte2String(oFacturaEmitida.P_EmitidaRec.ifr_recacu, True)
                        }
                End If
                ' The list of rectified invoices is allocated only when entries exist. With none,
                ' FacturasRectificadas stays Nothing instead of becoming an empty array.
                If oFacturaEmitida.P_EmitidaRec.P_RecFacturas.Count > 0 Then
                    ReDim oEmitida.FacturaExpedida.FacturasRectificadas(oFacturaEmitida.P_EmitidaRec.P_RecFacturas.Count - 1)
                    For iInd As Integer = 0 To oFacturaEmitida.P_EmitidaRec.P_RecFacturas.Count - 1
                        oEmitida.FacturaExpedida.FacturasRectificadas(iInd) = New alvirioArabaServiceFactEmitidas.IDFacturaARType With {
                                .FechaExpedicionFacturaEmisor = oFacturaEmitida.P_EmitidaRec.P_RecFacturas(iInd).irt_recdat.ToString(alvirioDateFormat),
                                .NumSerieFacturaEmisor = oFacturaEmitida.P_EmitidaRec.P_RecFacturas(iInd).irt_recnum
                                }
                    Next
                End If
            End If

            ' Property data is sent only for main regime keys 12 or 13, and only when the list
            ' exists and has entries; in every other case it is left out.
            If oFacturaEmitida.P_Inmuebles IsNot Nothing AndAlso oFacturaEmitida.P_Inmuebles.Count > 0 AndAlso (oFacturaEmitida.ife_sto_1 = 12 OrElse oFacturaEmitida.ife_sto_1 = 13) Then
                ReDim oEmitida.FacturaExpedida.DatosInmueble(oFacturaEmitida.P_Inmuebles.Count - 1)
                For iInd As Integer = 0 To oFacturaEmitida.P_Inmuebles.Count - 1
                    oEmitida.FacturaExpedida.DatosInmueble(iInd) = New alvirioArabaServiceFactEmitidas.DatosInmuebleType With {
                            .ReferenciaCatastral = oFacturaEmitida.P_Inmuebles(iInd).ifi_inmref,
                            .SituacionInmueble = oFacturaEmitida.P_Inmuebles(iInd).ifi_sti_id - 1
                        }
                Next
            End If

            If oFacturaEmitida.P_EsResumen Then
                ' The array is sized from P_Tickets before the tickets are loaded, so P_Tickets
                ' must already exist. A count of 0 gives ReDim an upper bound of -1, which makes
                ' an empty array.
                ReDim oEmitida.FacturaExpedida.FacturasAgrupadas(oFacturaEmitida.P_Tickets.Count - 1)
                oFacturaEmitida.CargaDetalleAgrupadas(P_Data)
                For iInd As Integer = 0 To oFacturaEmitida.P_Tickets.Count - 1
                    oEmitida.FacturaExpedida.FacturasAgrupadas(iInd) = New alvirioArabaServiceFactEmitidas.IDFacturaARType With {
                        .NumSerieFacturaEmisor = oFacturaEmitida.P_Tickets(iInd).ife_eminum,
                        .FechaExpedicionFacturaEmisor = oFacturaEmitida.P_Tickets(iInd).ife_facdat.ToString(alvirioDateFormat)
                    }
                Next
            End If

            Return oEmitida
        End Function
        ''' <summary>
        ''' Breakdown type 2 builds the breakdown split by operation type. Any other value,
        ''' including 0, builds a single breakdown over all IVA lines.
        ''' </summary>
        Private Function ArabaGetFacturaEmitidaIvaTipoDesglose(ByRef oFacturaEmitida As Facturas.Emitida) As alvirioArabaServiceFactEmitidas.FacturaExpedidaTypeTipoDesglose
            Dim oEmitidaTipoDesglose As New alvirioArabaServiceFactEmitidas.FacturaExpedidaTypeTipoDesglose

            If oFacturaEmitida.ife_stg_id = 2 Then
                oEmitidaTipoDesglose.Item = ArabaGetFacturaEmitidaIvaConDesglose(oFacturaEmitida)
            Else
                oEmitidaTipoDesglose.Item = ArabaGetFacturaEmitidaIvaSinDesglose(oFacturaEmitida)
            End If
            Return oEmitidaTipoDesglose
        End Function
        ''' <summary>
        ''' Both parts read the full P_Ivas list. The Sujeta part returns Nothing when no line is
        ''' subject, which leaves that element out.
        ''' </summary>
        Private Function ArabaGetFacturaEmitidaIvaSinDesglose(ByRef oFacturaEmitida As Facturas.Emitida) As alvirioArabaServiceFactEmitidas.TipoSinDesgloseType
            Dim oEmitidaNoDesglose As New alvirioArabaServiceFactEmitidas.TipoSinDesgloseType

            oEmitidaNoDesglose.Sujeta = ArabaGetFacturaEmitidaIvaSujeta(oFacturaEmitida, oFacturaEmitida.P_Ivas)
            oEmitidaNoDesglose.NoSujeta = ArabaGetFacturaEmitidaIvaNoSujeta(oFacturaEmitida, oFacturaEmitida.P_Ivas)

            Return oEmitidaNoDesglose
        End Function
        ''' <summary>
        ''' FindAll returns empty lists rather than Nothing. A section whose list is empty is never
        ''' assigned and stays Nothing in the request.
        ''' </summary>
        Private Function ArabaGetFacturaEmitidaIvaConDesglose(ByRef oFacturaEmitida As Facturas.Emitida) As alvirioArabaServiceFactEmitidas.TipoConDesgloseType
            Dim oEmitidaDesglose As New alvirioArabaServiceFactEmitidas.TipoConDesgloseType
            Dim oSubEntregas As List(Of Emitida.EmitidaIva) = oFacturaEmitida.P_Ivas.FindAll(Function(x) x.ifv_stv_id = 1)
            Dim oSubPrestaciones As List(Of Emitida.EmitidaIva) = oFacturaEmitida.P_Ivas.FindAll(Function(x) x.ifv_stv_id = 2)

            If oSubEntregas.Count > 0 Then oEmitidaDesglose.PrestacionServicios = ArabaGetFacturaEmitidaIvaPrestacionServicios(oFacturaEmitida, oSubEntregas)
            If oSubPrestaciones.Count > 0 Then oEmitidaDesglose.Entrega = ArabaGetFacturaEmitidaIvaEntrega(oFacturaEmitida, oSubPrestaciones)

            Return oEmitidaDesglose
        End Function
        ''' <summary>
        ''' Uses SujetaType, which has room for the equivalence surcharge, over the sublist passed
        ''' in rather than over all of the invoice's IVA lines.
        ''' </summary>
        Private Function ArabaGetFacturaEmitidaIvaEntrega(ByRef oFacturaEmitida As Facturas.Emitida, oIvas As List(Of Emitida.EmitidaIva)) As alvirioArabaServiceFactEmitidas.TipoSinDesgloseType
            Dim oSinDesglose As New alvirioArabaServiceFactEmitidas.TipoSinDesgloseType

            oSinDesglose.Sujeta = ArabaGetFacturaEmitidaIvaSujeta(oFacturaEmitida, oIvas)
            oSinDesglose.NoSujeta = ArabaGetFacturaEmitidaIvaNoSujeta(oFacturaEmitida, oIvas)

            Return oSinDesglose
        End Function
        ''' <summary>
        ''' Uses SujetaPrestacionType, whose line detail has no surcharge fields, and the same
        ''' NoSujeta builder as the other paths.
        ''' </summary>
        Private Function ArabaGetFacturaEmitidaIvaPrestacionServicios(ByRef oFacturaEmitida As Facturas.Emitida, oIvas As List(Of Emitida.EmitidaIva)) As alvirioArabaServiceFactEmitidas.TipoSinDesglosePrestacionType
            Dim oSinDesglosePrestacion As New alvirioArabaServiceFactEmitidas.TipoSinDesglosePrestacionType

            oSinDesglosePrestacion.Sujeta = ArabaGetFacturaEmitidaIvaSujetaPrestacion(oFacturaEmitida, oIvas)
            oSinDesglosePrestacion.NoSujeta = ArabaGetFacturaEmitidaIvaNoSujeta(oFacturaEmitida, oIvas)

            Return oSinDesglosePrestacion
        End Function
        ''' <summary>
        ''' Splits subject lines into exempt and non-exempt groups and returns Nothing when both are
        ''' empty. Lines that are not subject are ignored here.
        ''' </summary>
        Private Function ArabaGetFacturaEmitidaIvaSujetaPrestacion(ByRef oFacturaEmitida As Facturas.Emitida, oIvas As List(Of Emitida.EmitidaIva)) As alvirioArabaServiceFactEmitidas.SujetaPrestacionType
            Dim oExentas As List(Of Emitida.EmitidaIva) = oIvas.FindAll(Function(x) x.ifv_sujeta AndAlso x.ifv_exenta)
            Dim oNoExentas As List(Of Emitida.EmitidaIva) = oIvas.FindAll(Function(x) x.ifv_sujeta AndAlso Not x.ifv_exenta)

            If oExentas.Count > 0 OrElse oNoExentas.Count > 0 Then
                Dim oTipo As New alvirioArabaServiceFactEmitidas.SujetaPrestacionType

                If oExentas.Count > 0 Then
                    ' All exempt bases are merged into one detail: lines with bases 100 and 50
                    ' give a single BaseImponible of 150. A sum of zero leaves Exenta unset.
                    Dim dblImporteEx As Decimal = oExentas.Sum(Function(y) y.ifv_base)
                    If Not dblImporteEx = Decimal.Zero Then
                        Dim oDetalles(0) As alvirioArabaServiceFactEmitidas.DetalleExentaType
                        oDetalles(0) = New alvirioArabaServiceFactEmitidas.DetalleExentaType With {
                                .BaseImponible = alvirioImporte2String(dblImporteEx, False)
                                }
                        ' The exemption cause is taken from the first exempt line only, as its
                        ' ifv_sts_id minus 4. A value of 0 or less leaves the cause out.
                        If oExentas(0).ifv_sts_id > 0 Then
                            oDetalles(0).CausaExencionSpecified = True
                            oDetalles(0).CausaExencion = oExentas(0).ifv_sts_id - 4
                        End If
                        oTipo.Exenta = oDetalles
                    End If
                End If
                If oNoExentas.Count > 0 Then
                    ' The non-exempt type also comes from the first line only (ifv_sts_id minus
                    ' 1), while DesgloseIVA gets one entry per non-exempt line, in list order.
                    oTipo.NoExenta = New alvirioArabaServiceFactEmitidas.SujetaPrestacionTypeNoExenta With {.TipoNoExenta = oNoExentas(0).ifv_sts_id - 1}
                    ReDim oTipo.NoExenta.DesgloseIVA(oNoExentas.Count - 1)
                    Dim bolRepercutida As Boolean
                    Dim bolBienes As Boolean
                    For iInd As Integer = 0 To oNoExentas.Count - 1
                        ' bolBienes is true only for invoice types 4 and 5. It is passed to
                        ' alvirioImporte2String for the base amount only, while the quota always
                        ' passes True.
                        bolBienes = Array.IndexOf(Of Byte)({4, 5}, oFacturaEmitida.ife_stf_id) > -1
                        bolRepercutida = oNoExentas(iInd).ifv_sts_id = 2 OrElse Array.IndexOf(Of Byte)({4, 5}, oFacturaEmitida.ife_stf_id) > -1
                        oTipo.NoExenta.DesgloseIVA(iInd) = New alvirioArabaServiceFactEmitidas.DetalleIVAEmitidaPrestacionType With {
                                .BaseImponible = alvirioImporte2String(oNoExentas(iInd).ifv_base, bolBienes),
                                .CuotaRepercutida = alvirioImporte2String(oNoExentas(iInd).ifv_cuota, True),
                                .TipoImpositivo = P_SysTipoIva.M_GetCode(oNoExentas(iInd).ifv_stt_id)
                                }
                    Next
                End If

                Return oTipo
            End If

            Return Nothing
        End Function
        ''' <summary>
        ''' Follows the same grouping as ArabaGetFacturaEmitidaIvaSujetaPrestacion, but each
        ''' non-exempt entry also carries the surcharge quota and the surcharge rate code.
        ''' </summary>
        Private Function ArabaGetFacturaEmitidaIvaSujeta(ByRef oFacturaEmitida As Facturas.Emitida, oIvas As List(Of Emitida.EmitidaIva)) As alvirioArabaServiceFactEmitidas.SujetaType
            Dim oExentas As List(Of Emitida.EmitidaIva) = oIvas.FindAll(Function(x) x.ifv_sujeta AndAlso x.ifv_exenta)
            Dim oNoExentas As List(Of Emitida.EmitidaIva) = oIvas.FindAll(Function(x) x.ifv_sujeta AndAlso Not x.ifv_exenta)

            If oExentas.Count > 0 OrElse oNoExentas.Count > 0 Then
                Dim oTipo As New alvirioArabaServiceFactEmitidas.SujetaType

                If oExentas.Count > 0 Then
                    ' Exempt bases are summed into one detail whose cause comes from the first
                    ' exempt line, so later exempt lines with another cause are reported under
                    ' that first cause.
                    Dim dblImporteEx As Decimal = oExentas.Sum(Function(x) x.ifv_base)
                    If Not dblImporteEx = Decimal.Zero Then
                        Dim oDetalles(0) As alvirioArabaServiceFactEmitidas.DetalleExentaType
                        oDetalles(0) = New alvirioArabaServiceFactEmitidas.DetalleExentaType With {
                                .BaseImponible = alvirioImporte2String(dblImporteEx, False)
                                }
                        If oExentas(0).ifv_sts_id > 0 Then
                            oDetalles(0).CausaExencionSpecified = True
                            oDetalles(0).CausaExencion = oExentas(0).ifv_sts_id - 4
                        End If
                        oTipo.Exenta = oDetalles
                    End If
                End If
                If oNoExentas.Count > 0 Then
                    oTipo.NoExenta = New alvirioArabaServiceFactEmitidas.SujetaTypeNoExenta With {.TipoNoExenta = oNoExentas(0).ifv_sts_id - 1}
                    ReDim oTipo.NoExenta.DesgloseIVA(oNoExentas.Count - 1)
                    Dim bolRepercutida As Boolean
                    Dim bolBienes As Boolean
                    For iInd As Integer = 0 To oNoExentas.Count - 1
                        ' The flag is true only for invoice types 4 and 5 and is passed for the
                        ' base amount alone. The quota always passes True and the surcharge quota
                        ' always passes False.
                        bolBienes = Array.IndexOf(Of Byte)({4, 5}, oFacturaEmitida.ife_stf_id) > -1
                        bolRepercutida = oNoExentas(iInd).ifv_sts_id = 2
                        oTipo.NoExenta.DesgloseIVA(iInd) = New alvirioArabaServiceFactEmitidas.DetalleIVAEmitidaType With {
                                .BaseImponible = alvirioImporte2String(oNoExentas(iInd).ifv_base, bolBienes),
                                .CuotaRepercutida = alvirioImporte2String(oNoExentas(iInd).ifv_cuota, True),
                                .TipoImpositivo = P_SysTipoIva.M_GetCode(oNoExentas(iInd).ifv_stt_id),
                                .CuotaRecargoEquivalencia = alvirioImporte2String(oNoExentas(iInd).ifv_reccuo, False),
                                .TipoRecargoEquivalencia = P_SysTipoIvaRec.M_GetCode(oNoExentas(iInd).ifv_stq_id)
                                }
                    Next
                End If

                Return oTipo
            End If

            Return Nothing
        End Function

#End Region
    End Class
End Class
End Namespace
