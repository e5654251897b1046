' Builds the request objects for the Bizkaia issued-invoice web service from an internal
' Facturas.Emitida record, either as a full registration (BizkaiaGetFacturaEmitida) or as a
' deletion record that carries only the invoice identity (BizkaiaGetFacturaEmitidaBaja). Both
' entry points derive the settlement period through the same helper. The registration fills the
' header, the optional flags and the counterparty first. It then hands the VAT lines down a chain
' of builders: the breakdown-type choice leads to with- or without-breakdown, then to services or
' delivery, then to subject and non-subject blocks. The class's date format, amount formatter,
' data connection, VAT-rate lookup and E_Message event are shared by all of them.
Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable

    Partial Private Class Comm
#Region "Constants"
#End Region

#Region "Private properties"

#End Region

#Region "Events"

#End Region

#Region "Bizkaia versión 1.0"

#Region "ALVIRIO Facturas emitidas"

#Region "Bizkaia"

#Region "Bizkaia facturas emitidas"

        ''' <summary>
        ''' Turns a fiscal year and a one-based period number into the service's settlement-period
        ''' record; the year is sent as text, and the period becomes an enum value.
        ''' </summary>
        Private Function BizkaiaGetFacturaEmitidaPeriodoLiquidacion(Ejercicio As Integer, Periodo As Integer, lEsAnual As Boolean) As alvirioBizkaiaServiceFactEmitidas.RegistroAlvirioPeriodoLiquidacion
            Dim mTipoPeriodoType As alvirioBizkaiaServiceFactEmitidas.TipoPeriodoType = Nothing
            If Not lEsAnual Then
                ' The stored period is one-based and the enum is offset by one, so period 1
                ' becomes enum value 0 and month 5 becomes value 4; the cast does not check
                ' whether the result is a defined member.
                mTipoPeriodoType = CType(Periodo - 1, alvirioBizkaiaServiceFactEmitidas.TipoPeriodoType)
            Else
                ' For an annual declaration the incoming Periodo is ignored and the fixed annual
                ' member is always sent.
                mTipoPeriodoType = alvirioBizkaiaServiceFactEmitidas.TipoPeriodoType.Item0A
            End If
            Dim retVal As alvirioBizkaiaServiceFactEmitidas.RegistroAlvirioPeriodoLiquidacion = New alvirioBizkaiaServiceFactEmitidas.RegistroAlvirioPeriodoLiquidacion With {
                .Ejercicio = Ejercicio.ToString,
                .Periodo = mTipoPeriodoType
            }
            Return retVal
        End Function

        ''' <summary>
        ''' Produces the deletion record, which needs only the invoice number, issue date, issuer
        ''' NIF and settlement period, with none of the amounts or VAT detail.
        ''' </summary>
        Private Function BizkaiaGetFacturaEmitidaBaja(ByRef oParams As EnviarFacturasEmitidasParams, ByRef oFacturaEmitida As Facturas.Emitida) As alvirioBizkaiaServiceFactEmitidas.LRBajaExpedidasType
            ' Añadimos la factura como registro al XML
            Dim mLRBajaExpedidasType As New alvirioBizkaiaServiceFactEmitidas.LRBajaExpedidasType
            ' IDFactura must exist before IDEmisorFactura is assigned on it further down, so this
            ' object is created first.
            mLRBajaExpedidasType.IDFactura = New alvirioBizkaiaServiceFactEmitidas.IDFacturaExpedidaBCType With {
                .NumSerieFacturaEmisor = oFacturaEmitida.ife_eminum,
                .FechaExpedicionFacturaEmisor = oFacturaEmitida.ife_facdat.ToString(alvirioDateFormat)
            }
            ' The stored period and year are used only when both are non-zero; otherwise the year
            ' and month of the operation date stand in, so an invoice with period 0 and an
            ' operation month of 3 is filed in period 3.
            If oFacturaEmitida.ife_period <> 0 AndAlso Not oFacturaEmitida.ife_ejerci.Equals(0) Then
                mLRBajaExpedidasType.PeriodoLiquidacion = BizkaiaGetFacturaEmitidaPeriodoLiquidacion(oFacturaEmitida.ife_ejerci, oFacturaEmitida.ife_period, oParams.DeclaracionAnual)
            Else
                mLRBajaExpedidasType.PeriodoLiquidacion = BizkaiaGetFacturaEmitidaPeriodoLiquidacion(oFacturaEmitida.ife_facope.Year, oFacturaEmitida.ife_facope.Month, oParams.DeclaracionAnual)
            End If
            ' The issuer NIF is attached to the IDFactura object created above; moving this before
            ' that assignment would fail on a null reference.
            mLRBajaExpedidasType.IDFactura.IDEmisorFactura = New alvirioBizkaiaServiceFactEmitidas.IDFacturaExpedidaBCTypeIDEmisorFactura With {
                .NIF = oFacturaEmitida.ife_eminif
            }

            Return mLRBajaExpedidasType
        End Function

        ''' <summary>
        ''' Builds the complete registration record for one issued invoice, raising a progress
        ''' message first; it also overwrites the invoice's VAT lines when the primary regime key is
        ''' 16, so callers see those changes afterwards.
        ''' </summary>
        Private Function BizkaiaGetFacturaEmitida(ByRef oParams As EnviarFacturasEmitidasParams, ByRef oFacturaEmitida As Facturas.Emitida) As alvirioBizkaiaServiceFactEmitidas.LRfacturasEmitidasType
            RaiseEvent E_Message("Preparando factura emitida " + oFacturaEmitida.ife_eminum, EventLogEntryType.Information)

            ' Añadimos la factura como registro al XML
            Dim mLRfacturasEmitidasType As New alvirioBizkaiaServiceFactEmitidas.LRfacturasEmitidasType
            ' Same period rule as the deletion record: the stored period and year are used only if
            ' both are non-zero, otherwise the operation date's year and month are used.
            If oFacturaEmitida.ife_period <> 0 AndAlso Not oFacturaEmitida.ife_ejerci.Equals(0) Then
                mLRfacturasEmitidasType.PeriodoLiquidacion = BizkaiaGetFacturaEmitidaPeriodoLiquidacion(oFacturaEmitida.ife_ejerci, oFacturaEmitida.ife_period, oParams.DeclaracionAnual)
            Else
                mLRfacturasEmitidasType.PeriodoLiquidacion = BizkaiaGetFacturaEmitidaPeriodoLiquidacion(oFacturaEmitida.ife_facope.Year, oFacturaEmitida.ife_facope.Month, oParams.DeclaracionAnual)
            End If
            mLRfacturasEmitidasType.IDFactura = New alvirioBizkaiaServiceFactEmitidas.IDFacturaExpedidaType With {
                .FechaExpedicionFacturaEmisor = oFacturaEmitida.ife_facdat.ToString(alvirioDateFormat),
                .NumSerieFacturaEmisor = oFacturaEmitida.ife_eminum
            }
            mLRfacturasEmitidasType.IDFactura.IDEmisorFactura = New alvirioBizkaiaServiceFactEmitidas.IDFacturaExpedidaTypeIDEmisorFactura With {
                .NIF = oFacturaEmitida.ife_eminif
            }

            ' The total is formatted with the second argument False, unlike the rectification
            ' amounts further down, which pass True.
            mLRfacturasEmitidasType.FacturaExpedida = New alvirioBizkaiaServiceFactEmitidas.FacturaExpedidaType With {
                .ImporteTotal = alvirioImporte2String(oFacturaEmitida.ife_factot, False)
            }

            ' Both codes are stored one-based and are shifted down by one to get the service enum
            ' value, e.g. type code 4 becomes enum value 3.
            mLRfacturasEmitidasType.FacturaExpedida.TipoFactura = CType(oFacturaEmitida.ife_stf_id - 1, alvirioBizkaiaServiceFactEmitidas.ClaveTipoFacturaType)
            mLRfacturasEmitidasType.FacturaExpedida.ClaveRegimenEspecialOTrascendencia = CType(oFacturaEmitida.ife_sto_1 - 1, alvirioBizkaiaServiceFactEmitidas.IdOperacionesTrascendenciaTributariaType)

            ' Optional text elements are left unset when empty, so they are omitted from the
            ' request rather than sent blank.
            If Not String.IsNullOrEmpty(oFacturaEmitida.ife_refext) Then mLRfacturasEmitidasType.FacturaExpedida.RefExterna = oFacturaEmitida.ife_refext

            ' The successor-entity block is created only when a successor NIF exists; the name is
            ' copied alongside it even if it is empty.
            If Not String.IsNullOrEmpty(oFacturaEmitida.ife_sucnif) Then
                mLRfacturasEmitidasType.FacturaExpedida.EntidadSucedida = New alvirioBizkaiaServiceFactEmitidas.PersonaFisicaJuridicaUnicaESType With {
                    .NIF = oFacturaEmitida.ife_sucnif,
                    .NombreRazon = oFacturaEmitida.ife_sucnam
                }
            End If

            ' Each optional flag sets its Specified companion to True, because the serializer
            ' writes the value only when that companion is set.
            If oFacturaEmitida.ife_art723 Then
                mLRfacturasEmitidasType.FacturaExpedida.FacturaSimplificadaArticulos72_73Specified = True
                mLRfacturasEmitidasType.FacturaExpedida.FacturaSimplificadaArticulos72_73 = alvirioBizkaiaServiceFactEmitidas.SimplificadaCualificadaType.S
            End If
            If oFacturaEmitida.ife_art61d Then
                mLRfacturasEmitidasType.FacturaExpedida.FacturaSinIdentifDestinatarioAritculo61dSpecified = True
                mLRfacturasEmitidasType.FacturaExpedida.FacturaSinIdentifDestinatarioAritculo61d = alvirioBizkaiaServiceFactEmitidas.CompletaSinDestinatarioType.S
            End If
            If oFacturaEmitida.ife_ggered Then
                mLRfacturasEmitidasType.FacturaExpedida.RegPrevioGGEEoREDEMEoCompetenciaSpecified = True
                mLRfacturasEmitidasType.FacturaExpedida.RegPrevioGGEEoREDEMEoCompetencia = alvirioBizkaiaServiceFactEmitidas.RegPrevioGGEEoREDEMEoCompetenciaType.S
            End If
            If oFacturaEmitida.ife_tergas Then
                mLRfacturasEmitidasType.FacturaExpedida.FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGas = alvirioBizkaiaServiceFactEmitidas.EmitidaPorTercerosType.S
                mLRfacturasEmitidasType.FacturaExpedida.FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasSpecified = True
            End If
            ' Totals strictly above 100,000,000 are marked with the Macrodato flag; a total
            ' exactly equal to that amount is not marked.
            If oFacturaEmitida.ife_factot > 100000000 Then
                mLRfacturasEmitidasType.FacturaExpedida.MacrodatoSpecified = True
                mLRfacturasEmitidasType.FacturaExpedida.Macrodato = alvirioBizkaiaServiceFactEmitidas.MacrodatoType.S
            End If
            ' Additional regime keys 2 and 3 are optional; zero or negative means absent, and any
            ' positive value is shifted down by one like the primary key.
            If oFacturaEmitida.ife_sto_2 > 0 Then
                mLRfacturasEmitidasType.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional1Specified = True
                mLRfacturasEmitidasType.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional1 = CType(oFacturaEmitida.ife_sto_2 - 1, alvirioBizkaiaServiceFactEmitidas.IdOperacionesTrascendenciaTributariaType)
            End If
            If oFacturaEmitida.ife_sto_3 > 0 Then
                mLRfacturasEmitidasType.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional2Specified = True
                mLRfacturasEmitidasType.FacturaExpedida.ClaveRegimenEspecialOTrascendenciaAdicional2 = CType(oFacturaEmitida.ife_sto_3 - 1, alvirioBizkaiaServiceFactEmitidas.IdOperacionesTrascendenciaTributariaType)
            End If

            ' The closing number of a range is sent only for invoice type code 9.
            If oFacturaEmitida.ife_stf_id = 9 Then mLRfacturasEmitidasType.IDFactura.NumSerieFacturaEmisorResumenFin = oFacturaEmitida.ife_numend

            ' This description may be replaced later by strPrimerSemestreConcepto when the primary
            ' regime key is 16.
            mLRfacturasEmitidasType.FacturaExpedida.DescripcionOperacion = oFacturaEmitida.ife_faccon
            mLRfacturasEmitidasType.FacturaExpedida.FechaOperacion = oFacturaEmitida.ife_facope.ToString(alvirioDateFormat)

            If oFacturaEmitida.ife_emiter Then
                mLRfacturasEmitidasType.FacturaExpedida.EmitidaPorTercerosODestinatarioSpecified = True
                mLRfacturasEmitidasType.FacturaExpedida.EmitidaPorTercerosODestinatario = alvirioBizkaiaServiceFactEmitidas.EmitidaPorTercerosType.S
            End If

            ' Añadimos el destinatario.
            If oFacturaEmitida.ife_stf_id <> 2 AndAlso oFacturaEmitida.ife_stf_id <> 9 AndAlso Not (oFacturaEmitida.ife_stf_id = 7) Then
                ' The counterparty block is built only when the invoice type code is not 2, 9 or
                ' 7; for those three types no recipient is sent.
                Dim mPersonaFisicaJuridica As New alvirioBizkaiaServiceFactEmitidas.PersonaFisicaJuridicaType With {
                    .NombreRazon = oFacturaEmitida.ife_recnom
                }
                ' The representative NIF is optional and is left unset when empty.
                If Not String.IsNullOrEmpty(oFacturaEmitida.ife_clirep) Then mPersonaFisicaJuridica.NIFRepresentante = oFacturaEmitida.ife_clirep
                ' NIF
                If oFacturaEmitida.ife_ge1_re = SysTipos.GeoCountry.valEspana Then
                    ' A recipient whose country is valEspana is identified by the bare NIF string
                    ' placed in the polymorphic Item.
                    mPersonaFisicaJuridica.Item = oFacturaEmitida.ife_recnif
                Else
                    ' Any other country uses the IDOtro structure: the country code comes from
                    ' BizkaiaEmitidasGetPais, and the one-based document type is shifted down by
                    ' one.
                    mPersonaFisicaJuridica.Item = New alvirioBizkaiaServiceFactEmitidas.IDOtroType With {
                        .CodigoPaisSpecified = True,
                        .CodigoPais = BizkaiaEmitidasGetPais(oFacturaEmitida.ife_ge1_re),
                        .IDType = CType(oFacturaEmitida.ife_std_re - 1, alvirioBizkaiaServiceFactEmitidas.PersonaFisicaJuridicaIDTypeType),
                        .ID = oFacturaEmitida.ife_recnif
                    }
                End If

                mLRfacturasEmitidasType.FacturaExpedida.Contraparte = mPersonaFisicaJuridica
            End If

            ' With primary regime key 16 the description is replaced, and every VAT line of the
            ' invoice is rewritten in place to a fixed shape before the breakdown is built, so the
            ' breakdown below sees the rewritten values rather than the stored ones.
            If oFacturaEmitida.ife_sto_1 = 16 Then
                mLRfacturasEmitidasType.FacturaExpedida.DescripcionOperacion = strPrimerSemestreConcepto

                ' Each line becomes subject, not exempt, with rate id 0, zero quota, sts_id 1 and
                ' stn_id 0; this changes the caller's invoice object, not a copy.
                For Each detalleiva In oFacturaEmitida.P_Ivas
                    detalleiva.ifv_stt_id = 0
                    detalleiva.ifv_cuota = 0
                    detalleiva.ifv_sujeta = True
                    detalleiva.ifv_exenta = False
                    detalleiva.ifv_sts_id = 1
                    detalleiva.ifv_stn_id = 0
                Next
            End If

            ' Añadimos el tipo de desglose
            mLRfacturasEmitidasType.FacturaExpedida.TipoDesglose = BizkaiaGetFacturaEmitidaIvaTipoDesglose(oFacturaEmitida)

            ' Añadimos el bloque de sustitución en caso de factura rectificativa
            If oFacturaEmitida.P_EsRectificativa Then
                ' The rectification type is stored one-based and is shifted down by one for the
                ' enum.
                mLRfacturasEmitidasType.FacturaExpedida.TipoRectificativaSpecified = True
                mLRfacturasEmitidasType.FacturaExpedida.TipoRectificativa = CType(oFacturaEmitida.P_EmitidaRec.ifr_str_id - 1, alvirioBizkaiaServiceFactEmitidas.ClaveTipoRectificativaType)
                ' En caso de rectificativa por diferencias precisamos el bloque de rectificación
                If oFacturaEmitida.P_EmitidaRec.ifr_str_id = 1 Then
                    ' The rectified base, quota and surcharge block is sent only when the
                    ' rectification type code is 1; these amounts use True as the formatter's
                    ' second argument.
                    mLRfacturasEmitidasType.FacturaExpedida.ImporteRectificacion = New alvirioBizkaiaServiceFactEmitidas.DesgloseRectificacionType With {
                        .BaseRectificada = alvirioImporte2String(oFacturaEmitida.P_EmitidaRec.ifr_recbas, True),
                        .CuotaRectificada = alvirioImporte2String(oFacturaEmitida.P_EmitidaRec.ifr_reccuo, True),
                        .CuotaRecargoRectificado = alvirioImporte2String(oFacturaEmitida.P_EmitidaRec.ifr_recacu, True)
                    }
                End If
                ' En cualquier caso rellenamos la información de las facturas rectificadas
                If oFacturaEmitida.P_EmitidaRec.P_RecFacturas.Count > 0 Then
                    ' The array is sized to exactly the number of rectified invoices; when there
                    ' are none it stays unset and nothing is sent.
                    ReDim mLRfacturasEmitidasType.FacturaExpedida.FacturasRectificadas(oFacturaEmitida.P_EmitidaRec.P_RecFacturas.Count - 1)
                    For i As Integer = 0 To oFacturaEmitida.P_EmitidaRec.P_RecFacturas.Count - 1
                        mLRfacturasEmitidasType.FacturaExpedida.FacturasRectificadas(i) = New alvirioBizkaiaServiceFactEmitidas.IDFacturaARType With {
                            .FechaExpedicionFacturaEmisor = oFacturaEmitida.P_EmitidaRec.P_RecFacturas(i).irt_recdat.ToString(alvirioDateFormat),
                            .NumSerieFacturaEmisor = oFacturaEmitida.P_EmitidaRec.P_RecFacturas(i).irt_recnum
                            }
                    Next
                End If
            End If
            ' The Nothing check must come first, and AndAlso stops evaluation before Count is
            ' read; property data is sent only with primary regime key 12 or 13.
            If Not oFacturaEmitida.P_Inmuebles Is Nothing AndAlso oFacturaEmitida.P_Inmuebles.Count > 0 AndAlso (oFacturaEmitida.ife_sto_1 = 12 OrElse oFacturaEmitida.ife_sto_1 = 13) Then
                ' One DatosInmueble entry per property, with its situation code shifted down by
                ' one.
                ReDim mLRfacturasEmitidasType.FacturaExpedida.DatosInmueble(oFacturaEmitida.P_Inmuebles.Count - 1)
                For i As Integer = 0 To oFacturaEmitida.P_Inmuebles.Count - 1
                    mLRfacturasEmitidasType.FacturaExpedida.DatosInmueble(i) = New alvirioBizkaiaServiceFactEmitidas.DatosInmuebleType With {
                        .ReferenciaCatastral = oFacturaEmitida.P_Inmuebles(i).ifi_inmref,
                        .SituacionInmueble = CType(oFacturaEmitida.P_Inmuebles(i).ifi_sti_id - 1, alvirioBizkaiaServiceFactEmitidas.SituacionInmuebleType)
                    }
                Next
            End If

            'Si es resumen cargamos las facturas asociadas
            If oFacturaEmitida.P_EsResumen Then
                ' The grouped-invoice array is sized from P_Tickets before CargaDetalleAgrupadas
                ' runs, and the loop below reads P_Tickets after that call.
                ReDim mLRfacturasEmitidasType.FacturaExpedida.FacturasAgrupadas(oFacturaEmitida.P_Tickets.Count - 1)
                ' Loads the grouped tickets through the shared P_Data connection; the loop then
                ' copies each ticket's number and issue date.
                oFacturaEmitida.CargaDetalleAgrupadas(P_Data)
                For i As Integer = 0 To oFacturaEmitida.P_Tickets.Count - 1
                    mLRfacturasEmitidasType.FacturaExpedida.FacturasAgrupadas(i) = New alvirioBizkaiaServiceFactEmitidas.IDFacturaARType With {
                        .NumSerieFacturaEmisor = oFacturaEmitida.P_Tickets(i).ife_eminum,
                        .FechaExpedicionFacturaEmisor = oFacturaEmitida.P_Tickets(i).ife_facdat.ToString(alvirioDateFormat)
                        }
                Next
            End If

            Return mLRfacturasEmitidasType
        End Function

        ''' <summary>
        ''' Chooses the breakdown shape: ife_stg_id 2 selects the breakdown split into services and
        ''' delivery, and any other value selects the single without-breakdown shape; the chosen
        ''' object goes into the polymorphic Item.
        ''' </summary>
        Private Function BizkaiaGetFacturaEmitidaIvaTipoDesglose(ByRef oFacturaEmitida As Facturas.Emitida) As alvirioBizkaiaServiceFactEmitidas.FacturaExpedidaTypeTipoDesglose
            Dim mDesglose As New alvirioBizkaiaServiceFactEmitidas.FacturaExpedidaTypeTipoDesglose

            If oFacturaEmitida.ife_stg_id = 2 Then
                ' Facturas Bizkaia Iva Con Desglose
                mDesglose.Item = BizkaiaGetFacturaEmitidaIvaConDesglose(oFacturaEmitida)
            Else
                ' Facturas Bizkaia Iva Sin Desglose
                mDesglose.Item = BizkaiaGetFacturaEmitidaIvaSinDesglose(oFacturaEmitida)
            End If

            Return mDesglose
        End Function

        ''' <summary>
        ''' Without breakdown, all of the invoice's VAT lines go to the subject and non-subject
        ''' builders, with no split by operation kind.
        ''' </summary>
        Private Function BizkaiaGetFacturaEmitidaIvaSinDesglose(ByRef oFacturaEmitida As Facturas.Emitida) As alvirioBizkaiaServiceFactEmitidas.TipoSinDesgloseType
            Dim TipoSinDesglose As New alvirioBizkaiaServiceFactEmitidas.TipoSinDesgloseType

            TipoSinDesglose.Sujeta = BizkaiaGetFacturaEmitidaIvaSujeta(oFacturaEmitida, oFacturaEmitida.P_Ivas)
            TipoSinDesglose.NoSujeta = BizkaiaGetFacturaEmitidaIvaNoSujeta(oFacturaEmitida, oFacturaEmitida.P_Ivas)

            Return TipoSinDesglose
        End Function

        ''' <summary>
        ''' Splits the VAT lines by ifv_stv_id into services (1) and delivery (2); lines with any
        ''' other value fall into neither list and are not sent.
        ''' </summary>
        Private Function BizkaiaGetFacturaEmitidaIvaConDesglose(ByRef oFacturaEmitida As Facturas.Emitida) As alvirioBizkaiaServiceFactEmitidas.TipoConDesgloseType
            Dim mConDesglose As New alvirioBizkaiaServiceFactEmitidas.TipoConDesgloseType()
            ' Separamos las clases de IVA de prestación de servicios y entrega
            Dim lIvasPrestacionServicios As List(Of Facturas.Emitida.EmitidaIva) = oFacturaEmitida.P_Ivas.FindAll(Function(x As Facturas.Emitida.EmitidaIva) x.ifv_stv_id = 1)
            Dim lIvasEntrega As List(Of Facturas.Emitida.EmitidaIva) = oFacturaEmitida.P_Ivas.FindAll(Function(x As Facturas.Emitida.EmitidaIva) x.ifv_stv_id = 2)
            ' Si hay segmentos de prestación de servicios recorremos el array de iva para montar el bloque de PrestacionServicios
            If lIvasPrestacionServicios.Count > 0 Then
                ' Añadimos factura con desglose de prestación de servicios
                mConDesglose.PrestacionServicios = BizkaiaGetFacturaEmitidaIvaPrestacionServicios(oFacturaEmitida, lIvasPrestacionServicios)
            End If
            ' Si hay segmentos de entrega recorremos el array de iva para montar el bloque de Entrega
            If lIvasEntrega.Count > 0 Then
                ' Añadimos factura con desglose de entrega
                mConDesglose.Entrega = BizkaiaGetFacturaEmitidaIvaEntrega(oFacturaEmitida, lIvasEntrega)
            End If

            Return mConDesglose
        End Function

        ''' <summary>
        ''' Delivery reuses the without-breakdown structure, restricted to the delivery lines passed
        ''' in.
        ''' </summary>
        Private Function BizkaiaGetFacturaEmitidaIvaEntrega(ByRef oFacturaEmitida As Facturas.Emitida, ByVal oIvas As List(Of Facturas.Emitida.EmitidaIva)) As alvirioBizkaiaServiceFactEmitidas.TipoSinDesgloseType
            Dim mTipoSinDesglose As New alvirioBizkaiaServiceFactEmitidas.TipoSinDesgloseType

            mTipoSinDesglose.Sujeta = BizkaiaGetFacturaEmitidaIvaSujeta(oFacturaEmitida, oIvas)
            mTipoSinDesglose.NoSujeta = BizkaiaGetFacturaEmitidaIvaNoSujeta(oFacturaEmitida, oIvas)

            Return mTipoSinDesglose
        End Function

        ''' <summary>
        ''' Services use their own subject builder because the service schema's subject block
        ''' differs, while the non-subject builder is the same one used for delivery.
        ''' </summary>
        Private Function BizkaiaGetFacturaEmitidaIvaPrestacionServicios(ByRef oFacturaEmitida As Facturas.Emitida, ByVal oIvas As List(Of Facturas.Emitida.EmitidaIva)) As alvirioBizkaiaServiceFactEmitidas.TipoSinDesglosePrestacionType
            Dim mTipoSinDesglosePrestacion As New alvirioBizkaiaServiceFactEmitidas.TipoSinDesglosePrestacionType

            mTipoSinDesglosePrestacion.Sujeta = BizkaiaGetFacturaEmitidaIvaSujetaPrestacion(oFacturaEmitida, oIvas)
            mTipoSinDesglosePrestacion.NoSujeta = BizkaiaGetFacturaEmitidaIvaNoSujeta(oFacturaEmitida, oIvas)

            Return mTipoSinDesglosePrestacion
        End Function

        ' En el caso de prestación de servicios el bloque Sujeta tiene una estructura distinta
        Private Function BizkaiaGetFacturaEmitidaIvaSujetaPrestacion(ByRef oFacturaEmitida As Facturas.Emitida, ByVal oIvas As List(Of Facturas.Emitida.EmitidaIva)) As alvirioBizkaiaServiceFactEmitidas.SujetaPrestacionType
            ' Returns Nothing when no line is subject, so the Sujeta element is omitted.
            ' Otherwise, exempt and non-exempt subject lines are grouped into separate blocks.
            Dim mSujetaPrestacionType As alvirioBizkaiaServiceFactEmitidas.SujetaPrestacionType
            Dim lMontoExenta As List(Of Facturas.Emitida.EmitidaIva) = oIvas.FindAll(Function(x As Facturas.Emitida.EmitidaIva) x.ifv_sujeta AndAlso x.ifv_exenta)
            Dim lNoExenta As List(Of Facturas.Emitida.EmitidaIva) = oIvas.FindAll(Function(x As Facturas.Emitida.EmitidaIva) x.ifv_sujeta AndAlso Not x.ifv_exenta)

            Dim lPositivaPotencial As Boolean
            Dim lPositivaEsperado As Boolean
            If lMontoExenta.Count > 0 OrElse lNoExenta.Count > 0 Then
                mSujetaPrestacionType = New alvirioBizkaiaServiceFactEmitidas.SujetaPrestacionType
                If lMontoExenta.Count > 0 Then
                    ' All exempt lines are summed into one entry, e.g. bases of 100 and 50 give a
                    ' single base of 150; a sum of zero produces no Exenta block at all.
                    Dim Exenta As Decimal = lMontoExenta.Sum(Function(y As Facturas.Emitida.EmitidaIva) y.ifv_base)
                    If Exenta <> 0 Then
                        Dim mAeatWsTypeExentas(0 To 0) As alvirioBizkaiaServiceFactEmitidas.DetalleExentaType
                        mAeatWsTypeExentas(0) = New alvirioBizkaiaServiceFactEmitidas.DetalleExentaType()
                        mAeatWsTypeExentas(0).BaseImponible = alvirioImporte2String(Exenta, False)
                        ' The exemption cause is taken only from the first exempt line and applies
                        ' to the whole summed base; it is set only when that line's sts_id is
                        ' positive, and it uses an offset of four rather than one.
                        If lMontoExenta(0).ifv_sts_id > 0 Then
                            mAeatWsTypeExentas(0).CausaExencionSpecified = True
                            mAeatWsTypeExentas(0).CausaExencion = CType(lMontoExenta(0).ifv_sts_id - 4, alvirioBizkaiaServiceFactEmitidas.CausaExencionType)
                        End If
                        mSujetaPrestacionType.Exenta = mAeatWsTypeExentas
                    End If

                End If
                If lNoExenta.Count > 0 Then
                    mSujetaPrestacionType.NoExenta = New alvirioBizkaiaServiceFactEmitidas.SujetaPrestacionTypeNoExenta
                    ' The non-exempt type is also taken from the first non-exempt line only, while
                    ' the detail array gets one entry per non-exempt line.
                    mSujetaPrestacionType.NoExenta.TipoNoExenta = CType(lNoExenta(0).ifv_sts_id - 1, alvirioBizkaiaServiceFactEmitidas.TipoOperacionSujetaNoExentaType)
                    ReDim mSujetaPrestacionType.NoExenta.DesgloseIVA(lNoExenta.Count - 1)
                    For i As Integer = 0 To lNoExenta.Count - 1
                        ' The base's formatting flag is True only when the invoice type code is
                        ' one of 4 or 5; the quota always uses True.
                        lPositivaPotencial = Array.IndexOf(New Byte() {4, 5}, oFacturaEmitida.ife_stf_id) > -1
                        lPositivaEsperado = lNoExenta(i).ifv_sts_id = 2
                        ' Each entry carries the line's base, its quota and the rate code that
                        ' P_SysTipoIva returns for the line's rate id.
                        mSujetaPrestacionType.NoExenta.DesgloseIVA(i) = New alvirioBizkaiaServiceFactEmitidas.DetalleIVAEmitidaPrestacionType With {
                            .BaseImponible = alvirioImporte2String(lNoExenta(i).ifv_base, lPositivaPotencial),
                            .CuotaRepercutida = alvirioImporte2String(lNoExenta(i).ifv_cuota, True),
                            .TipoImpositivo = P_SysTipoIva.M_GetCode(lNoExenta(i).ifv_stt_id)
                            }
                    Next
                End If
            Else
                mSujetaPrestacionType = Nothing
            End If

            Return mSujetaPrestacionType
        End Function
#End Region

#End Region

#End Region

#End Region

    End Class
End Class
End Namespace
