' Converts invoice registers that were deserialized from XML into the internal Facturas model, one
' record at a time, turning each issued or received invoice into a Facturas.Emitida or
' Facturas.Recibida with its list of VAT rows. For received invoices,
' ProcesaFacturasRecibidasAltaModif cleans the raw XML text, deserializes it, and then calls
' alvirioFactura2FacturaRecibida for each record. Issued records go through
' alvirioFactura2FacturaEmitida. Both converters read shared class state: oDatosEmpresa supplies
' the company id, and the current count of lstFacturasEmitidas or lstFacturasRecibidas supplies
' the next sequential id. Small helpers build VAT rows and map enum member names to internal ids
' through lookup tables; the country helpers return 0 when the lookup throws.
Imports BrisaNex.P_Types
Imports BrisaNex.P_TypesEnumerados
Imports ET_System.P_Types.P_SysTypes
Imports ET_System.P_Types.P_SysTypesEnumerados
Imports ET_Base.P_Cod
Imports System.Web.Services.Protocols
Imports ET_Base.Ent
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography
Imports ET_Base.Properties

Partial Public Module Interfaces

    Partial Public Class AeatFile
        Inherits InxFacturas

        ''' <summary>
        ''' Builds one Facturas.Emitida from one issued-invoice record, copying header fields, the
        ''' rectification data, the VAT breakdown and the counterpart in that order. Every optional
        ''' branch of the record is checked for Nothing or for its Specified flag, so a branch that
        ''' is absent leaves the matching fields at their defaults.
        ''' </summary>
        Private Function alvirioFactura2FacturaEmitida(ByVal oAlvirioFactura As alvirioServiceFactEmitidas.LRfacturasEmitidasType) As Facturas.Emitida

            Dim oFactura As New Facturas.Emitida()
            Dim alvirioPeriodo As alvirioServiceFactEmitidas.RegistroAlvirioPeriodoLiquidacion

            With oFactura
                ' oDatosEmpresa must already be loaded when this runs, because every converted
                ' invoice takes its company id from it.
                .ife_acy_id = oDatosEmpresa.acy_id
                ' The id is the current list count plus one. The ids stay consecutive (1, 2, 3…)
                ' only if the caller adds each returned invoice to lstFacturasEmitidas before it
                ' converts the next record; otherwise two invoices get the same id.
                .ife_id = lstFacturasEmitidas.Count + 1
                .ife_factot = alvirioGetValue(oAlvirioFactura.FacturaExpedida.ImporteTotal)

                ' When parsing fails, Date.TryParse writes Date.MinValue back through the
                ' property, so an unreadable issue date becomes MinValue and no error is raised.
                Date.TryParse(oAlvirioFactura.IDFactura.FechaExpedicionFacturaEmisor, .ife_facdat)

                alvirioPeriodo = oAlvirioFactura.PeriodoLiquidacion
                ' A failed parse sets ife_ejerci to 0. In the same way, a failed parse of Periodo
                ' sets ife_period to 0 before the increment below.
                Short.TryParse(alvirioPeriodo.Ejercicio, .ife_ejerci)
                Byte.TryParse(alvirioPeriodo.Periodo, .ife_period)
                ' The parsed period is shifted up by one before it is stored. For example, a
                ' Periodo text of "3" is stored as 4, and an unparseable one is stored as 1.
                .ife_period += 1

                .ife_eminum = oAlvirioFactura.IDFactura.NumSerieFacturaEmisor
                .ife_eminif = oAlvirioFactura.IDFactura.IDEmisorFactura.NIF
                ' The issuer is always stored with these fixed country and document-type
                ' constants, whatever the record contains.
                .ife_ge1_em = SysTipos.GeoCountry.valEspana

                .ife_std_em = SysTipos.SysTipoDoc.valNIFIva
                .ife_refext = oAlvirioFactura.FacturaExpedida.RefExterna

                ' The successor entity is optional, so ife_sucnif and ife_sucnam stay unset when
                ' the record has none.
                If Not oAlvirioFactura.FacturaExpedida.EntidadSucedida Is Nothing Then
                    .ife_sucnif = oAlvirioFactura.FacturaExpedida.EntidadSucedida.NIF
                    .ife_sucnam = oAlvirioFactura.FacturaExpedida.EntidadSucedida.NombreRazon
                End If

                ' Each of these four flags is written only when its Specified companion is True.
                ' It becomes True only for the S enum member. When Specified is False, the
                ' property keeps its prior value instead of being forced to False.
                If oAlvirioFactura.FacturaExpedida.FacturaSinIdentifDestinatarioAritculo61dSpecified Then .ife_art61d = IIf(oAlvirioFactura.FacturaExpedida.FacturaSinIdentifDestinatarioAritculo61d = alvirioServiceFactEmitidas.CompletaSinDestinatarioType.S, True, False)
                If oAlvirioFactura.FacturaExpedida.FacturaSimplificadaArticulos72_73Specified Then .ife_art723 = IIf(oAlvirioFactura.FacturaExpedida.FacturaSimplificadaArticulos72_73 = alvirioServiceFactEmitidas.SimplificadaCualificadaType.S, True, False)
                If oAlvirioFactura.FacturaExpedida.RegPrevioGGEEoREDEMEoCompetenciaSpecified Then .ife_ggered = IIf(oAlvirioFactura.FacturaExpedida.RegPrevioGGEEoREDEMEoCompetencia = alvirioServiceFactEmitidas.RegPrevioGGEEoREDEMEoCompetenciaType.S, True, False)
                If oAlvirioFactura.FacturaExpedida.FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasSpecified Then .ife_tergas = IIf(oAlvirioFactura.FacturaExpedida.FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGas = alvirioServiceFactEmitidas.EmitidaPorTercerosType.S, True, False)

                If oAlvirioFactura.FacturaExpedida.TipoRectificativaSpecified Then
                    .P_EsRectificativa = True
                    .P_EmitidaRec = New Facturas.Emitida.EmitidaRec
                    If oAlvirioFactura.FacturaExpedida.TipoRectificativa = alvirioServiceFactEmitidas.ClaveTipoRectificativaType.I Then
                        .P_EmitidaRec.ifr_str_id = 2
                        If Not oAlvirioFactura.FacturaExpedida.ImporteRectificacion Is Nothing Then
                            .P_EmitidaRec.ifr_recbas = alvirioGetValue(oAlvirioFactura.FacturaExpedida.ImporteRectificacion.BaseRectificada)
                            .P_EmitidaRec.ifr_reccuo = alvirioGetValue(oAlvirioFactura.FacturaExpedida.ImporteRectificacion.CuotaRectificada)
                            .P_EmitidaRec.ifr_recacu = alvirioGetValue(oAlvirioFactura.FacturaExpedida.ImporteRectificacion.CuotaRecargoRectificado)
                        End If
                    Else
                        .P_EmitidaRec.ifr_str_id = 1
                    End If

                    ' The list of rectified invoices is always created for a rectifying invoice,
                    ' so it is empty rather than Nothing when the record lists none.
                    .P_EmitidaRec.P_RecFacturas = New List(Of Facturas.Emitida.EmitidaRec.RecFactura)
                    If Not oAlvirioFactura.FacturaExpedida.FacturasRectificadas Is Nothing Then
                        For Each Factura As alvirioServiceFactEmitidas.IDFacturaARType In oAlvirioFactura.FacturaExpedida.FacturasRectificadas
                            Dim Fact = New Facturas.Emitida.EmitidaRec.RecFactura
                            ' Each rectified reference keeps only its number and date. An
                            ' unparseable date becomes Date.MinValue.
                            Date.TryParse(Factura.FechaExpedicionFacturaEmisor, Fact.irt_recdat)
                            Fact.irt_recnum = Factura.NumSerieFacturaEmisor
                            .P_EmitidaRec.P_RecFacturas.Add(Fact)
                        Next
                    End If
                End If

                ' Both enum values are shifted up by one. A raw TipoFactura of 0 is stored as
                ' ife_stf_id 1, and a raw value of 8 is stored as 9.
                .ife_stf_id = oAlvirioFactura.FacturaExpedida.TipoFactura + 1
                .ife_sto_1 = oAlvirioFactura.FacturaExpedida.ClaveRegimenEspecialOTrascendencia + 1
                .ife_faccon = oAlvirioFactura.FacturaExpedida.DescripcionOperacion
                Date.TryParse(oAlvirioFactura.FacturaExpedida.FechaOperacion, .ife_facope)
                ' The end-of-range number is read only when the shifted type id is 9, which means
                ' a raw TipoFactura of 8.
                If .ife_stf_id = 9 Then .ife_numend = oAlvirioFactura.IDFactura.NumSerieFacturaEmisorResumenFin

                ' P_Ivas is created before the breakdown is inspected, so an invoice with no
                ' TipoDesglose ends up with an empty list rather than Nothing.
                .P_Ivas = New List(Of Facturas.Emitida.EmitidaIva)
                If Not oAlvirioFactura.FacturaExpedida.TipoDesglose Is Nothing Then
                    ' TipoDesglose.Item holds one of two types. This cast and the one further down
                    ' each yield Nothing for the other type, so at most one of the two blocks
                    ' runs, and it sets ife_stg_id to 1 or 2.
                    Dim alvirioNoDesglose As alvirioServiceFactEmitidas.TipoSinDesgloseType = TryCast(oAlvirioFactura.FacturaExpedida.TipoDesglose.Item, alvirioServiceFactEmitidas.TipoSinDesgloseType)
                    If Not alvirioNoDesglose Is Nothing Then
                        .ife_stg_id = 1
                        ' In this block, Sujeta and NoSujeta exclude each other through ElseIf.
                        ' Inside Sujeta, NoExenta also takes precedence over Exenta, so any exempt
                        ' rows are ignored when non-exempt data is present.
                        If Not alvirioNoDesglose.Sujeta Is Nothing Then
                            If Not alvirioNoDesglose.Sujeta.NoExenta Is Nothing Then
                                If Not alvirioNoDesglose.Sujeta.NoExenta.DesgloseIVA Is Nothing Then
                                    For Each alvirioDesgloseIva As alvirioServiceFactEmitidas.DetalleIVAEmitidaType In alvirioNoDesglose.Sujeta.NoExenta.DesgloseIVA
                                        Dim EmitidIva As New Facturas.Emitida.EmitidaIva()

                                        EmitidIva.ifv_base = alvirioGetValue(alvirioDesgloseIva.BaseImponible)
                                        EmitidIva.ifv_cuota = alvirioGetValue(alvirioDesgloseIva.CuotaRepercutida)
                                        EmitidIva.ifv_reccuo = alvirioGetValue(alvirioDesgloseIva.CuotaRecargoEquivalencia)
                                        EmitidIva.ifv_stt_id = GetTipoIva(alvirioDesgloseIva.TipoImpositivo)
                                        ' The exemption-type id comes from looking up the name of
                                        ' TipoNoExenta, so every VAT row of this invoice gets the
                                        ' same value.
                                        EmitidIva.ifv_sts_id = P_SysTipoExen.M_GetValue(alvirioNoDesglose.Sujeta.NoExenta.TipoNoExenta.ToString)
                                        EmitidIva.ifv_stq_id = GetTipoIvaRecargo(alvirioDesgloseIva.TipoRecargoEquivalencia)
                                        EmitidIva.ifv_sujeta = True
                                        ' Rows from the undetailed breakdown use stv_id 0. The
                                        ' detailed breakdown below uses 1 for services and 2 for
                                        ' deliveries.
                                        EmitidIva.ifv_stv_id = 0

                                        .P_Ivas.Add(EmitidIva)
                                    Next
                                End If
                            ElseIf Not alvirioNoDesglose.Sujeta.Exenta Is Nothing Then
                                For Each alvirioExenta As alvirioServiceFactEmitidas.DetalleExentaType In alvirioNoDesglose.Sujeta.Exenta
                                    Dim EmitidIva As New Facturas.Emitida.EmitidaIva()
                                    EmitidIva.ifv_base = alvirioGetValue(alvirioExenta.BaseImponible)
                                    ' Exempt rows carry only a base amount, with a fixed tax-type
                                    ' id of 1 and the exemption id looked up from the name of
                                    ' CausaExencion.
                                    EmitidIva.ifv_stt_id = 1
                                    EmitidIva.ifv_sts_id = P_SysTipoExen.M_GetValue(alvirioExenta.CausaExencion.ToString)
                                    EmitidIva.ifv_sujeta = True
                                    EmitidIva.ifv_exenta = True
                                    EmitidIva.ifv_stv_id = 0

                                    .P_Ivas.Add(EmitidIva)
                                Next
                            End If
                        ElseIf Not alvirioNoDesglose.NoSujeta Is Nothing Then
                            ' Each non-empty non-subject amount produces its own row. The two
                            ' kinds are told apart only by stn_id, 1 for the first amount and 2
                            ' for the second, and neither row carries a quota.
                            If Not String.IsNullOrEmpty(alvirioNoDesglose.NoSujeta.ImportePorArticulos7_14_Otros) Then
                                Dim EmitidIva As New Facturas.Emitida.EmitidaIva()
                                EmitidIva.ifv_base = alvirioGetValue(alvirioNoDesglose.NoSujeta.ImportePorArticulos7_14_Otros)
                                EmitidIva.ifv_stt_id = 1
                                EmitidIva.ifv_sts_id = 0
                                EmitidIva.ifv_stn_id = 1
                                EmitidIva.ifv_sujeta = False
                                EmitidIva.ifv_exenta = False
                                EmitidIva.ifv_stv_id = 0

                                .P_Ivas.Add(EmitidIva)
                            End If

                            If Not String.IsNullOrEmpty(alvirioNoDesglose.NoSujeta.ImporteTAIReglasLocalizacion) Then
                                Dim EmitidIva As New Facturas.Emitida.EmitidaIva()
                                EmitidIva.ifv_base = alvirioGetValue(alvirioNoDesglose.NoSujeta.ImporteTAIReglasLocalizacion)
                                EmitidIva.ifv_stt_id = 1
                                EmitidIva.ifv_sts_id = 0
                                EmitidIva.ifv_stn_id = 2
                                EmitidIva.ifv_sujeta = False
                                EmitidIva.ifv_exenta = False
                                EmitidIva.ifv_stv_id = 0

                                .P_Ivas.Add(EmitidIva)
                            End If
                        End If
                    End If

                    ' This is the detailed breakdown. Services and deliveries are read
                    ' independently, and inside each of them the exempt and non-exempt parts are
                    ' separate Ifs, so both parts can add rows.
                    Dim alvirioDesglose As alvirioServiceFactEmitidas.TipoConDesgloseType = TryCast(oAlvirioFactura.FacturaExpedida.TipoDesglose.Item, alvirioServiceFactEmitidas.TipoConDesgloseType)
                    If Not alvirioDesglose Is Nothing Then
                        .ife_stg_id = 2
                        If Not alvirioDesglose.PrestacionServicios Is Nothing Then
                            If Not alvirioDesglose.PrestacionServicios.NoSujeta Is Nothing Then
                                If Not String.IsNullOrEmpty(alvirioDesglose.PrestacionServicios.NoSujeta.ImportePorArticulos7_14_Otros) Then
                                    Dim Iimporte As Decimal = alvirioGetValue(alvirioDesglose.PrestacionServicios.NoSujeta.ImportePorArticulos7_14_Otros)

                                    ' In the positional call, the arguments set stv_id 1, not
                                    ' subject, stn_id 1, not exempt, sts_id 0, stt_id 1, then the
                                    ' base and a zero quota.
                                    .P_Ivas.Add(alvirioFactura2FacturaEmitidaGetIva(1, False, 1, False, 0, 1, Iimporte, decimal.Zero))
                                End If
                                If Not String.IsNullOrEmpty(alvirioDesglose.PrestacionServicios.NoSujeta.ImporteTAIReglasLocalizacion) Then
                                    Dim Iimporte As Decimal = alvirioGetValue(alvirioDesglose.PrestacionServicios.NoSujeta.ImporteTAIReglasLocalizacion)

                                    .P_Ivas.Add(alvirioFactura2FacturaEmitidaGetIva(1, False, 2, False, 0, 1, Iimporte, decimal.Zero))
                                End If
                            End If

                            ' Service rows are built with stv_id 1 and sujeta True.
                            If Not alvirioDesglose.PrestacionServicios.Sujeta Is Nothing Then
                                If Not alvirioDesglose.PrestacionServicios.Sujeta.Exenta Is Nothing Then
                                    ' This exemption id is the raw CausaExencion value plus 4, so
                                    ' an enum value of 0 gives 4 and a value of 2 gives 6. When
                                    ' the cause is not specified, the id is 0.
                                    Dim exe_id As Byte = 0
                                    Dim Iimporte As Decimal
                                    For Each alvirioExento As alvirioServiceFactEmitidas.DetalleExentaType In alvirioDesglose.PrestacionServicios.Sujeta.Exenta
                                        If (alvirioExento.CausaExencionSpecified) Then
                                            exe_id = alvirioExento.CausaExencion + 4
                                        Else
                                            exe_id = 0
                                        End If
                                        Iimporte = alvirioGetValue(alvirioExento.BaseImponible)

                                        .P_Ivas.Add(alvirioFactura2FacturaEmitidaGetIva(1, True, 0, True, exe_id, 1, Iimporte, decimal.Zero))
                                    Next
                                End If
                                If Not alvirioDesglose.PrestacionServicios.Sujeta.NoExenta Is Nothing Then
                                    ' The shifted TipoNoExenta value applies to every row in the
                                    ' loop. A raw value of 0 is stored as 1.
                                    Dim exe_id As Byte = alvirioDesglose.PrestacionServicios.Sujeta.NoExenta.TipoNoExenta + 1
                                    Dim Iimporte As Decimal
                                    Dim IeCuotaRe As Decimal
                                    Dim IeTipoIvaRe As Byte
                                    For Each alvirioDesgloseIva As alvirioServiceFactEmitidas.DetalleIVAEmitidaPrestacionType In alvirioDesglose.PrestacionServicios.Sujeta.NoExenta.DesgloseIVA
                                        Iimporte = alvirioGetValue(alvirioDesgloseIva.BaseImponible)
                                        IeCuotaRe = alvirioGetValue(alvirioDesgloseIva.CuotaRepercutida)
                                        ' The tax-type id of each service row comes from a lookup
                                        ' on the TipoImpositivo text, and the repercussed quota
                                        ' goes into the cuota parameter.
                                        IeTipoIvaRe = P_SysTipoIva.M_GetValue(alvirioDesgloseIva.TipoImpositivo)

                                        .P_Ivas.Add(alvirioFactura2FacturaEmitidaGetIva(1, True, 0, False, exe_id, IeTipoIvaRe, Iimporte, IeCuotaRe))
                                    Next
                                End If
                            End If
                        End If

                        ' Both conditions are needed before Sujeta can be read. A delivery with
                        ' only non-subject data adds no rows.
                        If Not alvirioDesglose.Entrega Is Nothing AndAlso
                           Not alvirioDesglose.Entrega.Sujeta Is Nothing Then
                            If Not alvirioDesglose.Entrega.Sujeta.Exenta Is Nothing Then
                                ' The starting value of 4 is always replaced inside the loop.
                                ' Delivery exemptions take their id from a name lookup on
                                ' CausaExencion, or 0 when the cause is not specified, unlike the
                                ' offset used for services.
                                Dim IeExenta As Byte = 4
                                Dim Iimporte As Decimal
                                For Each alvirioExento As alvirioServiceFactEmitidas.DetalleExentaType In alvirioDesglose.Entrega.Sujeta.Exenta
                                    If (alvirioExento.CausaExencionSpecified) Then
                                        IeExenta = P_SysTipoExen.M_GetValue(alvirioExento.CausaExencion.ToString)
                                    Else
                                        IeExenta = 0
                                    End If
                                    Iimporte = alvirioGetValue(alvirioExento.BaseImponible)
                                    .P_Ivas.Add(alvirioFactura2FacturaEmitidaGetIva(2, True, 0, True, IeExenta, 1, Iimporte, decimal.Zero))
                                Next
                            End If
                            If Not alvirioDesglose.Entrega.Sujeta.NoExenta Is Nothing Then
                                ' Delivery rows use stv_id 2. They are the only detailed rows that
                                ' also fill the equivalence-surcharge rate and quota, through the
                                ' two optional parameters of the builder.
                                Dim exe_id As Byte = alvirioDesglose.Entrega.Sujeta.NoExenta.TipoNoExenta + 1
                                Dim Iimporte As Decimal
                                Dim IeCuotaRe As Decimal
                                Dim IeTipoIvaRe As Byte
                                Dim IeTasaRec As Byte
                                Dim IeCuotaRec As Decimal
                                For Each alvirioDesgloseIva As alvirioServiceFactEmitidas.DetalleIVAEmitidaType In alvirioDesglose.Entrega.Sujeta.NoExenta.DesgloseIVA
                                    Iimporte = alvirioGetValue(alvirioDesgloseIva.BaseImponible)
                                    IeCuotaRe = alvirioGetValue(alvirioDesgloseIva.CuotaRepercutida)
                                    IeTipoIvaRe = P_SysTipoIva.M_GetValue(alvirioDesgloseIva.TipoImpositivo)
                                    IeTasaRec = GetTipoIvaRecargo(alvirioDesgloseIva.TipoRecargoEquivalencia)
                                    IeCuotaRec = alvirioGetValue(alvirioDesgloseIva.CuotaRecargoEquivalencia)
                                    .P_Ivas.Add(alvirioFactura2FacturaEmitidaGetIva(2, True, 0, False, exe_id, IeTipoIvaRe, Iimporte, IeCuotaRe, IeTasaRec, IeCuotaRec))
                                Next
                            End If
                        End If

                    End If
                End If

                ' The counterpart name is copied whenever Contraparte exists, even when Item is
                ' Nothing. In that case the recipient id, country and document-type fields stay
                ' unset.
                If Not oAlvirioFactura.FacturaExpedida.Contraparte Is Nothing Then
                    If Not oAlvirioFactura.FacturaExpedida.Contraparte.Item Is Nothing Then
                        ' Contraparte.Item is either an IDOtroType, which carries an id, a country
                        ' and a document type, or a plain NIF string. The plain string is stored
                        ' with the fixed 64 code and the NIF document type.
                        If oAlvirioFactura.FacturaExpedida.Contraparte.Item.GetType = GetType(alvirioServiceFactEmitidas.IDOtroType) Then
                            Dim otroId As alvirioServiceFactEmitidas.IDOtroType = oAlvirioFactura.FacturaExpedida.Contraparte.Item
                            .ife_recnif = otroId.ID
                            ' The country comes from alvirioGetPaisIso, which returns 0 when the
                            ' lookup throws.
                            .ife_ge1_re = alvirioGetPaisIso(otroId.CodigoPais)
                            .ife_std_re = P_SysTipoDoc.M_GetValue(otroId.IDType.ToString)
                            otroId = Nothing
                        Else
                            .ife_recnif = oAlvirioFactura.FacturaExpedida.Contraparte.Item
                            .ife_ge1_re = SysTipos.GeoCountry.valEspana
                            .ife_std_re = SysTipos.SysTipoDoc.valNIFIva
                        End If
                    End If

                    .ife_recnom = oAlvirioFactura.FacturaExpedida.Contraparte.NombreRazon
                End If
            End With

            Return oFactura
        End Function

        ''' <summary>
        ''' Uses the enum member's name, not its numeric value, as the key for P_GeoCountries. Any
        ''' exception from the lookup is caught and turned into 0, so a caller cannot tell a failed
        ''' lookup from a country id of 0.
        ''' </summary>
        Private Function alvirioGetPaisIso(ByVal alvirioPais As alvirioServiceFactEmitidas.CountryType2) As Short

            Try
                Return P_GeoCountries.M_GetValue([Enum].GetName(GetType(alvirioServiceFactEmitidas.CountryType2), alvirioPais))

            Catch ex As Exception
                Return 0
            End Try
        End Function

        ''' <summary>
        ''' Builds one VAT row from positional values. Calls must keep this exact order: stv_id,
        ''' subject flag, stn_id, exempt flag, sts_id, stt_id, base and quota. The surcharge rate
        ''' and quota default to 0 when they are left out.
        ''' </summary>
        Private Function alvirioFactura2FacturaEmitidaGetIva(ByVal stv_id As Byte, ByVal lSujeto As Boolean, ByVal stn_id As Byte, ByVal lExento As Boolean, _
                                                         ByVal sts_id As Byte, ByVal stt_id As Byte, ByVal base As Decimal, ByVal cuota As Decimal, _
                                                         Optional ByVal stq_id As Byte = 0, Optional ByVal reccuo As Decimal = 0) As Facturas.Emitida.EmitidaIva

            Return New Facturas.Emitida.EmitidaIva With {.ifv_stv_id = stv_id, .ifv_sujeta = lSujeto, .ifv_stn_id = stn_id, .ifv_exenta = lExento, _
                                                          .ifv_sts_id = sts_id, .ifv_stt_id = stt_id, .ifv_base = base, .ifv_cuota = cuota, .ifv_stq_id = stq_id, .ifv_reccuo = reccuo}
        End Function

        ''' <summary>
        ''' Converts the operation-type enum through its member name, so the lookup depends on the
        ''' enum names and not on their numeric values.
        ''' </summary>
        Private Function GetTipoOperacionEmitida(ByVal TipoOperacion As alvirioServiceFactEmitidas.TipoOperacionSujetaNoExentaType) As Byte
            Return P_SysTipoOp.M_GetValue(TipoOperacion.ToString)
        End Function

        ''' <summary>
        ''' cXml is ByRef, so the caller's string is replaced by the cleaned, prefix-free,
        ''' namespaced text. The steps run in a fixed order: collapse spaces, strip the alvirioLR:
        ''' prefix, add namespaces, then deserialize.
        ''' </summary>
        Private Sub ProcesaFacturasRecibidasAltaModif(ByRef cXml As String)
            Dim oFile As alvirioServiceFactRecibidas.SuministroLRFacturasRecibidas
            Dim cNifRec As String

            NewMessage("Procesando fichero - limpiando espacios", EventLogEntryType.Information)

            ' Each Replace pass turns every pair of spaces into one space, so runs shrink step by
            ' step. For example, a run of five spaces becomes three, then two, then one, after
            ' three passes. Tabs and line breaks are left untouched.
            While cXml.Contains("  ")
                cXml = cXml.Replace("  ", Space(1))
            End While

            NewMessage("Procesando fichero - limpiando alvirioLR", EventLogEntryType.Information)

            ' The prefix text is removed wherever it appears, including inside element values,
            ' before AddNamespaces sees the document.
            cXml = cXml.Replace("alvirioLR:", String.Empty)

            NewMessage("Procesando fichero - agregando namespaces", EventLogEntryType.Information)

            cXml = AddNamespaces(cXml)

            NewMessage("Procesando fichero - convirtiendo fichero", EventLogEntryType.Information)

            ' The result is Nothing-checked below, and a Nothing result is treated as a processing
            ' failure.
            oFile = ConvertFromXml(Of alvirioServiceFactRecibidas.SuministroLRFacturasRecibidas)(cXml)

            With oFile
                ' Accessing members of oFile only inside this check keeps the With block from
                ' touching a Nothing reference.
                If Not oFile Is Nothing Then

                    ' The list is replaced only after a successful conversion. On failure, the
                    ' previous lstFacturasRecibidas is left as it was and only P_HayError is set.
                    lstFacturasRecibidas = New List(Of Facturas.Recibida)

                    ' The holder NIF from the header is read once and passed to every record as
                    ' the recipient.
                    cNifRec = .Cabecera.Titular.NIF

                    For Each oAlvirioFactura As alvirioServiceFactRecibidas.LRFacturasRecibidasType In .RegistroLRFacturasRecibidas
                        ' Each converted invoice is added at once, so the count-based ids in
                        ' alvirioFactura2FacturaRecibida run 1, 2, 3… in record order.
                        lstFacturasRecibidas.Add(alvirioFactura2FacturaRecibida(oAlvirioFactura, cNifRec))
                    Next
                Else
                    P_HayError = True
                End If
            End With
        End Sub

        ''' <summary>
        ''' Builds one Facturas.Recibida from one received-invoice record, together with the holder
        ''' NIF that becomes the recipient. The issuer is taken first from IDFactura and can then be
        ''' overwritten by Contraparte.
        ''' </summary>
        Private Function alvirioFactura2FacturaRecibida(ByVal oAlvirioFactura As alvirioServiceFactRecibidas.LRFacturasRecibidasType, ByVal cNifRec As String) As Facturas.Recibida
            Dim oFactura As New Facturas.Recibida()
            Dim alvirioPeriodo As alvirioServiceFactRecibidas.RegistroAlvirioPeriodoLiquidacion

            With oFactura
                .ifr_id = lstFacturasRecibidas.Count + 1
                .ifr_acy_id = oDatosEmpresa.acy_id

                ' The total and the deductible quota are both converted through alvirioGetValue.
                .ifr_factot = alvirioGetValue(oAlvirioFactura.FacturaRecibida.ImporteTotal)
                .ifr_faccuo = alvirioGetValue(oAlvirioFactura.FacturaRecibida.CuotaDeducible)

                .ifr_eminum = oAlvirioFactura.IDFactura.NumSerieFacturaEmisor

                alvirioPeriodo = oAlvirioFactura.PeriodoLiquidacion
                Short.TryParse(alvirioPeriodo.Ejercicio, .ifr_ejerci)
                ' As with issued invoices, the parsed period is stored one higher. A Periodo of
                ' "3" is stored as 4, and an unparseable one is stored as 1.
                Byte.TryParse(alvirioPeriodo.Periodo, .ifr_period)
                .ifr_period += 1

                Date.TryParse(oAlvirioFactura.IDFactura.FechaExpedicionFacturaEmisor, .ifr_facdex)
                ' The accounting date and the operation date fall back to the issue date when
                ' their text is empty. A non-empty text that fails to parse becomes Date.MinValue
                ' instead of falling back.
                If Not String.IsNullOrEmpty(oAlvirioFactura.FacturaRecibida.FechaRegContable) Then
                    Date.TryParse(oAlvirioFactura.FacturaRecibida.FechaRegContable, .ifr_facdat)
                Else
                    .ifr_facdat = .ifr_facdex
                End If
                If Not String.IsNullOrEmpty(oAlvirioFactura.FacturaRecibida.FechaOperacion) Then
                    Date.TryParse(oAlvirioFactura.FacturaRecibida.FechaOperacion, .ifr_facope)
                Else
                    .ifr_facope = .ifr_facdex
                End If

                ' The issuer in IDFactura is either an IDOtroType, whose document type comes from
                ' a lookup, or a plain NIF string stored with the fixed NIF document type.
                If oAlvirioFactura.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioServiceFactRecibidas.IDOtroType) Then
                    Dim otroId As alvirioServiceFactRecibidas.IDOtroType = oAlvirioFactura.IDFactura.IDEmisorFactura.Item
                    .ifr_eminif = otroId.ID
                    .ifr_std_em = P_SysTipoDoc.M_GetValue(otroId.IDType)
                Else
                    .ifr_eminif = oAlvirioFactura.IDFactura.IDEmisorFactura.Item
                    .ifr_std_em = SysTipos.SysTipoDoc.valNIFIva
                End If

                ' The recipient is always the file holder, stored with the fixed 64 code and
                ' the NIF document type.
                .ifr_recnif = cNifRec
                .ifr_ge1_re = SysTipos.GeoCountry.valEspana
                .ifr_std_re = SysTipos.SysTipoDoc.valNIFIva

                ' The received type enum is shifted up by one, as for issued invoices. The
                ' end-of-range number is read only for the shifted id 9, which means a raw value
                ' of 8.
                .ifr_stc_id = oAlvirioFactura.FacturaRecibida.TipoFactura + 1
                .ifr_stp_1 = oAlvirioFactura.FacturaRecibida.ClaveRegimenEspecialOTrascendencia + 1
                .ifr_faccon = oAlvirioFactura.FacturaRecibida.DescripcionOperacion
                If Not String.IsNullOrEmpty(oAlvirioFactura.FacturaRecibida.FechaOperacion) Then Date.TryParse(oAlvirioFactura.FacturaRecibida.FechaOperacion, .ifr_facope)
                If .ifr_stc_id = 9 Then .ifr_numend = oAlvirioFactura.IDFactura.NumSerieFacturaEmisorResumenFin
                .ifr_refext = oAlvirioFactura.FacturaRecibida.RefExterna

                If Not oAlvirioFactura.FacturaRecibida.EntidadSucedida Is Nothing Then
                    .ifr_sucnif = oAlvirioFactura.FacturaRecibida.EntidadSucedida.NIF
                    .ifr_sucnam = oAlvirioFactura.FacturaRecibida.EntidadSucedida.NombreRazon
                End If

                ' Each flag is written only when its Specified companion is True, and it becomes
                ' True only for the S member.
                If oAlvirioFactura.FacturaRecibida.FacturaSimplificadaArticulos72_73Specified Then .ifr_art723 = IIf(oAlvirioFactura.FacturaRecibida.FacturaSimplificadaArticulos72_73 = alvirioServiceFactRecibidas.SimplificadaCualificadaType.S, True, False)
                If oAlvirioFactura.FacturaRecibida.RegPrevioGGEEoREDEMEoCompetenciaSpecified Then .ifr_ggered = IIf(oAlvirioFactura.FacturaRecibida.RegPrevioGGEEoREDEMEoCompetencia = alvirioServiceFactRecibidas.RegPrevioGGEEoREDEMEoCompetenciaType.S, True, False)

                If Not oAlvirioFactura.FacturaRecibida.Contraparte Is Nothing Then
                    If Not oAlvirioFactura.FacturaRecibida.Contraparte.Item Is Nothing Then
                        ' Because this block runs after the IDFactura issuer has been set, a
                        ' counterpart overwrites the issuer id. In the plain-string case, the
                        ' document type set earlier is kept, and only the id and the fixed country
                        ' are replaced.
                        If oAlvirioFactura.FacturaRecibida.Contraparte.Item.GetType = GetType(alvirioServiceFactRecibidas.IDOtroType) Then
                            Dim otroId As alvirioServiceFactRecibidas.IDOtroType = oAlvirioFactura.FacturaRecibida.Contraparte.Item
                            .ifr_eminif = otroId.ID
                            .ifr_ge1_em = alvirioRecibidasGetPaisIso(otroId.CodigoPais)
                            .ifr_std_em = P_SysTipoDoc.M_GetValue(otroId.IDType.ToString)
                            otroId = Nothing
                        Else
                            .ifr_eminif = oAlvirioFactura.FacturaRecibida.Contraparte.Item
                            .ifr_ge1_em = SysTipos.GeoCountry.valEspana
                        End If
                    End If

                    ' ifr_ge1_em is assigned only inside this block, so an invoice without a
                    ' counterpart keeps the default issuer country.
                    .ifr_eminom = oAlvirioFactura.FacturaRecibida.Contraparte.NombreRazon
                End If

                ' Rows from DesgloseIVA are added first, with irv_invsuj False and the two
                ' compensation amounts. Reverse-charge rows from InversionSujetoPasivo follow,
                ' with irv_invsuj True and the compensation amounts left at 0.
                .P_Ivas = New List(Of Facturas.Recibida.RecibidaIva)
                If Not oAlvirioFactura.FacturaRecibida.DesgloseFactura Is Nothing Then
                    If Not oAlvirioFactura.FacturaRecibida.DesgloseFactura.DesgloseIVA Is Nothing Then
                        For Each alvirioDesgloseIva As alvirioServiceFactRecibidas.DetalleIVARecibidaType In oAlvirioFactura.FacturaRecibida.DesgloseFactura.DesgloseIVA
                            .P_Ivas.Add(alvirioFactura2FacturaRecibidaGetIva(False, GetTipoIva(alvirioDesgloseIva.TipoImpositivo), alvirioGetValue(alvirioDesgloseIva.BaseImponible), _
                                                                         alvirioGetValue(alvirioDesgloseIva.CuotaSoportada), GetTipoIvaRecargo(alvirioDesgloseIva.TipoRecargoEquivalencia), alvirioGetValue(alvirioDesgloseIva.CuotaRecargoEquivalencia), _
                                                                         alvirioGetValue(alvirioDesgloseIva.PorcentCompensacionREAGYP), alvirioGetValue(alvirioDesgloseIva.ImporteCompensacionREAGYP)))
                        Next
                    End If
                    If Not oAlvirioFactura.FacturaRecibida.DesgloseFactura.InversionSujetoPasivo Is Nothing Then
                        For Each alvirioDesgloseIva As alvirioServiceFactRecibidas.DetalleIVARecibida2Type In oAlvirioFactura.FacturaRecibida.DesgloseFactura.InversionSujetoPasivo
                            .P_Ivas.Add(alvirioFactura2FacturaRecibidaGetIva(True, GetTipoIva(alvirioDesgloseIva.TipoImpositivo), alvirioGetValue(alvirioDesgloseIva.BaseImponible), _
                                                                         alvirioGetValue(alvirioDesgloseIva.CuotaSoportada), GetTipoIvaRecargo(alvirioDesgloseIva.TipoRecargoEquivalencia), alvirioGetValue(alvirioDesgloseIva.CuotaRecargoEquivalencia)))
                        Next
                    End If
                End If

            End With

            Return oFactura
        End Function

        ''' <summary>
        ''' Builds one received VAT row. The two compensation amounts are optional and default to 0,
        ''' which is what the reverse-charge calls rely on.
        ''' </summary>
        Private Function alvirioFactura2FacturaRecibidaGetIva(ByVal lInversionSujetoPasivo As Boolean, ByVal stt_id As Byte, ByVal base As Decimal, _
                                                          ByVal cuota As Decimal, ByVal stq_id As Byte, ByVal reccuo As Decimal, _
                                                          Optional ByVal ivaREAGYP As Decimal = 0, Optional ByVal importeREAGYP As Decimal = 0) As Facturas.Recibida.RecibidaIva


            Return New Facturas.Recibida.RecibidaIva With {.irv_invsuj = lInversionSujetoPasivo, .irv_stt_id = stt_id, .irv_base = base, .irv_cuota = cuota, .irv_stq_id = stq_id, .irv_reccuo = reccuo, .irv_ivagyp = ivaREAGYP, .irv_impgyp = importeREAGYP}
        End Function

        ''' <summary>
        ''' This matches alvirioGetPaisIso for the received-invoice country type: any exception from the
        ''' lookup returns 0.
        ''' </summary>
        Private Function alvirioRecibidasGetPaisIso(ByVal alvirioPais As alvirioServiceFactRecibidas.CountryType2) As Short

            Try
                ' The name of the enum member, not its number, is the lookup key. A value with no
                ' defined member gives a Nothing name, and any exception ends in the 0 below.
                Return P_GeoCountries.M_GetValue([Enum].GetName(GetType(alvirioServiceFactRecibidas.CountryType2), alvirioPais))
            Catch ex As Exception
                Return 0
            End Try
        End Function

    End Class

End Module
