' Builds the request objects for the Hacienda Foral de Araba received-invoices web service from
' the program's Recibida invoices, and runs a paged query against that service.
' ArabaGetFacturaRecibida assembles a registration record and relies on the period, VAT-breakdown
' and country helpers below it. ArabaGetFacturaRecibidaBaja builds the matching cancellation
' record with the same invoice identity and period rules. Throughout, codes stored 1-based on the
' invoice become zero-based service enums by subtracting 1. ArabaConsultarFacturasRecibidas loops
' over result pages, converting each record back into a Recibida and accumulating results and raw
' XML on the parameter object.
Imports CyriNexClass.Facturas
Imports CyriNexClass.alvirioArabaServiceFactRecibidas
Imports CyriNexClass.SysTipos

Namespace Aeat
    Partial Public Class ETAeat
        Implements IDisposable

        Partial Private Class Comm


#Region "[ALVIRIO Hacienda]"
#Region "ERM Enviar Facturas Recibidas"


#Region "[AEAT]"

#End Region

#Region "[Hacienda Foral de Araba]"
            ''' <summary>
            ''' Builds one registration record from a received invoice. The invoice is passed ByRef
            ''' and can be changed here: when ifr_stp_1 is 14, its description, deductible quota and
            ''' registration date are overwritten, so the caller sees those values after the call.
            ''' </summary>
            Private Function ArabaGetFacturaRecibida(ByRef oParams As EnviarFacturasRecibidasParams, ByRef oFacturaRecibida As Recibida) As alvirioArabaServiceFactRecibidas.LRFacturasRecibidasType

                RaiseEvent E_Message("Preparando envio factura recibida " + oFacturaRecibida.ifr_eminum, EventLogEntryType.Information)

                Dim oFact As New alvirioArabaServiceFactRecibidas.LRFacturasRecibidasType

                ' The settlement period follows oParams.DeclaracionAnual, so every invoice in one
                ' send gets the same kind of period.
                oFact.PeriodoLiquidacion = ArabaGetFacturaRecibidaPeriodoLiquidacion(oFacturaRecibida.ifr_ejerci, oFacturaRecibida.ifr_period, oParams.DeclaracionAnual)

                'Es un caso especial, proceden de la lista de facturas
                If oFacturaRecibida.ifr_stp_1 = 14 Then ' strPrimerSemestre
                    ' These overrides run before the optional fields are mapped further down, so
                    ' DescripcionOperacion, CuotaDeducible and FechaRegContable pick up the
                    ' replaced values: the fixed concept text, zero and today's date.
                    oFacturaRecibida.ifr_faccon = strPrimerSemestreConcepto
                    oFacturaRecibida.ifr_faccuo = 0
                    oFacturaRecibida.ifr_facdat = Today
                End If

                ' Issue date and issuer series/number identify the invoice. The cancellation
                ' record and the query paging key use the same pair.
                oFact.IDFactura = New alvirioArabaServiceFactRecibidas.IDFacturaRecibidaType With {
                .FechaExpedicionFacturaEmisor = oFacturaRecibida.ifr_facdex.ToString(alvirioDateFormat),
                .NumSerieFacturaEmisor = oFacturaRecibida.ifr_eminum}

                oFact.IDFactura.IDEmisorFactura = New alvirioArabaServiceFactRecibidas.IDFacturaRecibidaTypeIDEmisorFactura
                ' A Spanish issuer is identified by its NIF text alone. Any other country needs an
                ' IDOtroType carrying country code, ID type and ID.
                If oFacturaRecibida.ifr_ge1_em = SysTipos.GeoCountry.valEspana Then
                    oFact.IDFactura.IDEmisorFactura.Item = oFacturaRecibida.ifr_eminif
                Else
                    With oFact.IDFactura.IDEmisorFactura
                        .Item = New alvirioArabaServiceFactRecibidas.IDOtroType With {
                        .CodigoPaisSpecified = True,
                        .CodigoPais = ArabaRecibidasGetPais(oFacturaRecibida.ifr_ge1_em),
                        .IDType = CType(oFacturaRecibida.ifr_std_em - 1, alvirioArabaServiceFactRecibidas.PersonaFisicaJuridicaIDTypeType),
                        .ID = oFacturaRecibida.ifr_eminif}
                    End With
                End If

                ''''''''''''''''''''''''''
                '' Datos factura
                ''''''''''''''''''''''''''

                oFact.FacturaRecibida = New alvirioArabaServiceFactRecibidas.FacturaRecibidaType With {
                    .ImporteTotal = alvirioImporte2String(oFacturaRecibida.ifr_factot, False)}

                ' Same 1-based to zero-based shift as the other codes; the integer result is
                ' converted implicitly to the invoice-type enum.
                oFact.FacturaRecibida.TipoFactura = oFacturaRecibida.ifr_stc_id - 1
                ' The main regime key is always sent. The two additional keys below are sent only
                ' when their stored code is above zero.
                oFact.FacturaRecibida.ClaveRegimenEspecialOTrascendencia = CType(oFacturaRecibida.ifr_stp_1 - 1, alvirioArabaServiceFactRecibidas.IdOperacionesTrascendenciaTributariaType)

                If oFacturaRecibida.ifr_stp_2 > 0 Then
                    ' The Specified flag must be set, or the serializer leaves the optional
                    ' element out even though a value is assigned.
                    oFact.FacturaRecibida.ClaveRegimenEspecialOTrascendenciaAdicional1Specified = True
                    oFact.FacturaRecibida.ClaveRegimenEspecialOTrascendenciaAdicional1 = CType(oFacturaRecibida.ifr_stp_2 - 1, alvirioArabaServiceFactRecibidas.IdOperacionesTrascendenciaTributariaType)
                End If

                If oFacturaRecibida.ifr_stp_3 > 0 Then
                    oFact.FacturaRecibida.ClaveRegimenEspecialOTrascendenciaAdicional2Specified = True
                    oFact.FacturaRecibida.ClaveRegimenEspecialOTrascendenciaAdicional2 = CType(oFacturaRecibida.ifr_stp_3 - 1, alvirioArabaServiceFactRecibidas.IdOperacionesTrascendenciaTributariaType)
                End If

                ' Only invoice type 9 carries a range-end number, taken from ifr_numend, alongside
                ' the start number in NumSerieFacturaEmisor.
                If oFacturaRecibida.ifr_stc_id = 9 Then oFact.IDFactura.NumSerieFacturaEmisorResumenFin = oFacturaRecibida.ifr_numend

                ''''''''''''''''''''''''''
                '' Opcional
                ''''''''''''''''''''''''''
                oFact.FacturaRecibida.DescripcionOperacion = oFacturaRecibida.ifr_faccon
                ' Operation and registration dates use the same alvirioDateFormat as the issue
                ' date.
                oFact.FacturaRecibida.FechaOperacion = oFacturaRecibida.ifr_facope.ToString(alvirioDateFormat)
                oFact.FacturaRecibida.FechaRegContable = oFacturaRecibida.ifr_facdat.ToString(alvirioDateFormat)
                oFact.FacturaRecibida.CuotaDeducible = alvirioImporte2String(oFacturaRecibida.ifr_faccuo, True)

                ' Grouped invoices are listed only for invoice type 2 with a non-empty
                ' P_Agrupadas. The array is sized to exactly Count entries, e.g. 3 grouped
                ' invoices give indexes 0 to 2.
                If oFacturaRecibida.ifr_stc_id = 2 AndAlso oFacturaRecibida.P_Agrupadas IsNot Nothing AndAlso oFacturaRecibida.P_Agrupadas.Count > 0 Then
                    ReDim oFact.FacturaRecibida.FacturasAgrupadas(oFacturaRecibida.P_Agrupadas.Count - 1)
                    For lC = 0 To oFacturaRecibida.P_Agrupadas.Count - 1
                        oFact.FacturaRecibida.FacturasAgrupadas(lC) = New alvirioArabaServiceFactRecibidas.IDFacturaARType() With {.NumSerieFacturaEmisor = oFacturaRecibida.P_Agrupadas(lC).irg_recnum, .FechaExpedicionFacturaEmisor = oFacturaRecibida.P_Agrupadas(lC).irg_recdat.ToString(alvirioDateFormat)}
                    Next lC
                End If

                ' The counterparty repeats the issuer's name and identification. The
                ' representative NIF is added only when ifr_emirep has text.
                oFact.FacturaRecibida.Contraparte = New alvirioArabaServiceFactRecibidas.PersonaFisicaJuridicaType With {
                .NombreRazon = oFacturaRecibida.ifr_eminom}
                If Not String.IsNullOrEmpty(oFacturaRecibida.ifr_emirep) Then oFact.FacturaRecibida.Contraparte.NIFRepresentante = oFacturaRecibida.ifr_emirep
                If oFacturaRecibida.ifr_ge1_em = SysTipos.GeoCountry.valEspana Then
                    oFact.FacturaRecibida.Contraparte.Item = oFacturaRecibida.ifr_eminif
                Else
                    With oFact.FacturaRecibida.Contraparte
                        .Item = New alvirioArabaServiceFactRecibidas.IDOtroType With {
                        .CodigoPaisSpecified = True,
                        .CodigoPais = ArabaRecibidasGetPais(oFacturaRecibida.ifr_ge1_em),
                        .IDType = CType(oFacturaRecibida.ifr_std_em - 1, alvirioArabaServiceFactRecibidas.PersonaFisicaJuridicaIDTypeType),
                        .ID = oFacturaRecibida.ifr_eminif}
                    End With
                End If

                ' Both flags below are emitted only when true, with the fixed value S. When false,
                ' the Specified flag stays unset and no element is written.
                If oFacturaRecibida.ifr_art723 Then
                    oFact.FacturaRecibida.FacturaSimplificadaArticulos72_73Specified = True
                    oFact.FacturaRecibida.FacturaSimplificadaArticulos72_73 = alvirioArabaServiceFactRecibidas.SimplificadaCualificadaType.S
                End If

                If oFacturaRecibida.ifr_ggered Then
                    oFact.FacturaRecibida.RegPrevioGGEEoREDEMEoCompetenciaSpecified = True
                    oFact.FacturaRecibida.RegPrevioGGEEoREDEMEoCompetencia = alvirioArabaServiceFactRecibidas.RegPrevioGGEEoREDEMEoCompetenciaType.S
                End If

                'Iva'
                oFact.FacturaRecibida.DesgloseFactura = ArabaGetFacturaRecibidaIvaTipoDesglose(oFacturaRecibida)

                'Datos de Rectificacion de la factura
                If oFacturaRecibida.P_EsRectificativa Then
                    ' Rectification type uses the same 1-based shift on irr_str_id.
                    oFact.FacturaRecibida.TipoRectificativaSpecified = True
                    oFact.FacturaRecibida.TipoRectificativa = CType(oFacturaRecibida.P_RecibidaRec.irr_str_id - 1, alvirioArabaServiceFactRecibidas.ClaveTipoRectificativaType)

                    ' Rectified base, quota and surcharge amounts are sent only for rectification
                    ' type 1.
                    If oFacturaRecibida.P_RecibidaRec.irr_str_id = 1 Then
                        With oFact.FacturaRecibida
                            .ImporteRectificacion = New alvirioArabaServiceFactRecibidas.DesgloseRectificacionType With {
                            .BaseRectificada = alvirioImporte2String(oFacturaRecibida.P_RecibidaRec.irr_recbas, True),
                            .CuotaRectificada = alvirioImporte2String(oFacturaRecibida.P_RecibidaRec.irr_reccuo, True),
                            .CuotaRecargoRectificado = alvirioImporte2String(oFacturaRecibida.P_RecibidaRec.irr_recacu, True)}
                        End With
                    End If

                    ' Each rectified invoice becomes an entry of issue date and number, in
                    ' P_RecFacturas order.
                    If oFacturaRecibida.P_RecibidaRec.P_RecFacturas.Count > 0 Then
                        ReDim oFact.FacturaRecibida.FacturasRectificadas(oFacturaRecibida.P_RecibidaRec.P_RecFacturas.Count - 1)

                        For lC = 0 To oFacturaRecibida.P_RecibidaRec.P_RecFacturas.Count - 1
                            oFact.FacturaRecibida.FacturasRectificadas(lC) = New alvirioArabaServiceFactRecibidas.IDFacturaARType With {
                            .FechaExpedicionFacturaEmisor = oFacturaRecibida.P_RecibidaRec.P_RecFacturas(lC).irn_recdat.ToString(alvirioDateFormat),
                            .NumSerieFacturaEmisor = oFacturaRecibida.P_RecibidaRec.P_RecFacturas(lC).irn_recnum}
                        Next lC
                    End If
                End If

                Return oFact

            End Function

            ''' <summary>
            ''' Non-annual declarations map the period to the enum by subtracting 1, e.g. period 3
            ''' becomes ordinal 2. Annual declarations always use Item0A whatever Periodo holds. The
            ''' year is sent as plain text.
            ''' </summary>
            Private Function ArabaGetFacturaRecibidaPeriodoLiquidacion(Ejercicio As Integer, Periodo As Integer, lEsAnual As Boolean) As alvirioArabaServiceFactRecibidas.RegistroAlvirioPeriodoLiquidacion

                Dim PeriodoTipo As alvirioArabaServiceFactRecibidas.TipoPeriodoType = Nothing
                If Not lEsAnual Then
                    PeriodoTipo = Periodo - 1
                Else
                    PeriodoTipo = alvirioArabaServiceFactRecibidas.TipoPeriodoType.Item0A
                End If

                Return New alvirioArabaServiceFactRecibidas.RegistroAlvirioPeriodoLiquidacion With {
                        .Ejercicio = Ejercicio.ToString,
                        .Periodo = PeriodoTipo}

            End Function

            ''' <summary>
            ''' Splits the invoice's P_Ivas lines on irv_invsuj. Lines without it go to DesgloseIVA
            ''' and lines with it go to InversionSujetoPasivo. Each array is sized to its filtered
            ''' count and stays Nothing when that group is empty.
            ''' </summary>
            Private Function ArabaGetFacturaRecibidaIvaTipoDesglose(ByRef oFact As Recibida) As alvirioArabaServiceFactRecibidas.DesgloseFacturaRecibidasType

                Dim oDesglose As New alvirioArabaServiceFactRecibidas.DesgloseFacturaRecibidasType
                Dim lstIvas = oFact.P_Ivas.FindAll(Function(x) Not x.irv_invsuj)

                If lstIvas.Count > 0 Then
                    ReDim oDesglose.DesgloseIVA(lstIvas.Count - 1)
                    For lC = 0 To lstIvas.Count - 1
                        oDesglose.DesgloseIVA(lC) = New alvirioArabaServiceFactRecibidas.DetalleIVARecibidaType With {
                        .TipoImpositivo = P_SysTipoIva.M_GetCode(lstIvas(lC).irv_stt_id),
                        .BaseImponible = alvirioImporte2String(lstIvas(lC).irv_base, False),
                        .CuotaSoportada = alvirioImporte2String(lstIvas(lC).irv_cuota, False),
                        .CuotaRecargoEquivalencia = alvirioImporte2String(lstIvas(lC).irv_reccuo, False),
                        .TipoRecargoEquivalencia = P_SysTipoIvaRec.M_GetCode(lstIvas(lC).irv_stq_id),
                        .PorcentCompensacionREAGYP = alvirioImporte2String(lstIvas(lC).irv_ivagyp, False),
                        .ImporteCompensacionREAGYP = alvirioImporte2String(lstIvas(lC).irv_impgyp, False)}
                        ' When the compensation amount produced text, the rate is blanked, so a
                        ' line sends either a tax rate or a compensation amount but not both.
                        If Not String.IsNullOrEmpty(oDesglose.DesgloseIVA(lC).ImporteCompensacionREAGYP) Then oDesglose.DesgloseIVA(lC).TipoImpositivo = String.Empty
                    Next lC
                End If


                Dim lstIvas2 = oFact.P_Ivas.FindAll(Function(x) x.irv_invsuj)
                If lstIvas2.Count > 0 Then
                    ReDim oDesglose.InversionSujetoPasivo(lstIvas2.Count - 1)
                    For lC = 0 To lstIvas2.Count - 1
                        oDesglose.InversionSujetoPasivo(lC) = New alvirioArabaServiceFactRecibidas.DetalleIVARecibida2Type With {
                        .TipoImpositivo = P_SysTipoIva.M_GetCode(lstIvas2(lC).irv_stt_id),
                        .BaseImponible = alvirioImporte2String(lstIvas2(lC).irv_base, False),
                        .CuotaSoportada = alvirioImporte2String(lstIvas2(lC).irv_cuota, True),
                        .CuotaRecargoEquivalencia = alvirioImporte2String(lstIvas2(lC).irv_reccuo, False),
                        .TipoRecargoEquivalencia = P_SysTipoIvaRec.M_GetCode(lstIvas2(lC).irv_stq_id)}
                    Next lC
                End If

                Return oDesglose

            End Function

            ''' <summary>
            ''' Builds the cancellation record for a received invoice. It uses the same issue date,
            ''' number and issuer identification rules as the registration record, and also sends
            ''' the issuer name.
            ''' </summary>
            Private Function ArabaGetFacturaRecibidaBaja(ByRef oParams As EnviarFacturasRecibidasParams, ByRef oFactura As Recibida) As alvirioArabaServiceFactRecibidas.LRBajaRecibidasType

                Dim xmlFactBaja As New alvirioArabaServiceFactRecibidas.LRBajaRecibidasType

                With xmlFactBaja
                    .IDFactura = New alvirioArabaServiceFactRecibidas.IDFacturaRecibidaNombreBCType With {
                        .NumSerieFacturaEmisor = oFactura.ifr_eminum,
                        .FechaExpedicionFacturaEmisor = oFactura.ifr_facdex.ToString(alvirioDateFormat)}
                End With

                ' Cancellations take the annual period when the send parameters ask for an
                ' annual declaration, as the registered record does.
                xmlFactBaja.PeriodoLiquidacion = ArabaGetFacturaRecibidaPeriodoLiquidacion(oFactura.ifr_ejerci, oFactura.ifr_period, oParams.DeclaracionAnual)

                With xmlFactBaja.IDFactura
                    .IDEmisorFactura = New alvirioArabaServiceFactRecibidas.IDFacturaRecibidaNombreBCTypeIDEmisorFactura
                    .IDEmisorFactura.NombreRazon = oFactura.ifr_eminom
                    ' Same Spanish-versus-foreign split as the registration record: a plain NIF,
                    ' or an IDOtroType with country, ID type and ID.
                    If oFactura.ifr_ge1_em = SysTipos.GeoCountry.valEspana Then
                        .IDEmisorFactura.Item = oFactura.ifr_eminif
                    Else
                        .IDEmisorFactura.Item = New alvirioArabaServiceFactRecibidas.IDOtroType With {
                        .ID = oFactura.ifr_eminif,
                        .CodigoPaisSpecified = True,
                        .CodigoPais = ArabaRecibidasGetPais(oFactura.ifr_ge1_em),
                        .IDType = CType(oFactura.ifr_std_em - 1, alvirioArabaServiceFactRecibidas.PersonaFisicaJuridicaIDTypeType)}
                    End If
                End With

                Return xmlFactBaja

            End Function

            ''' <summary>
            ''' The country code text from P_GeoCountry.M_GetCode is parsed as a CountryType2 member
            ''' name, so it must match a member exactly. Enum.Parse throws when it does not, and the
            ''' exception propagates to the caller.
            ''' </summary>
            Private Function ArabaRecibidasGetPais(ge1_id As Short) As alvirioArabaServiceFactRecibidas.CountryType2
                Return CType([Enum].Parse(GetType(alvirioArabaServiceFactRecibidas.CountryType2), P_GeoCountry.M_GetCode(ge1_id)), alvirioArabaServiceFactRecibidas.CountryType2)
            End Function

            ''' <summary>
            ''' Queries the received invoices for one holder, year and period, page by page. Results
            ''' are left on oParam: lstFacturasRecibidas, the concatenated XmlResponse, and
            ''' errCode/errDescription on failure or when no data is found.
            ''' </summary>
            Private Sub ArabaConsultarFacturasRecibidas(ByRef oParam As ConsultarFacturasRecibidasParams)

                Dim oReq As New alvirioArabaServiceFactRecibidas.LRConsultaRecibidasType

                ' The header version is fixed at Item11. The holder is identified by NIF and name
                ' from the parameters.
                oReq.Cabecera = New alvirioArabaServiceFactRecibidas.CabeceraConsultaAlvirio With {.IDVersionAlvirio = alvirioArabaServiceFactRecibidas.VersionAlvirioType.Item11}

                oReq.Cabecera.Titular = New alvirioArabaServiceFactRecibidas.PersonaFisicaJuridicaUnicaESType With {.NIF = oParam.TitularNif, .NombreRazon = oParam.TitularNombre}

                oReq.FiltroConsulta = New alvirioArabaServiceFactRecibidas.LRFiltroRecibidasType With {.PeriodoLiquidacion = New alvirioArabaServiceFactRecibidas.RegistroAlvirioPeriodoLiquidacion With {.Ejercicio = oParam.Ejercicio.ToString}}
                ' The filter period uses the same shift, e.g. period 1 becomes ordinal 0. The
                ' response's period is shifted back by adding 1 further down.
                oReq.FiltroConsulta.PeriodoLiquidacion.Periodo = oParam.Periodo - 1

                Dim oWs As New alvirioArabaServiceFactRecibidas.alvirioService
                oWs.Timeout = P_alvirioTimeOut

                ' The certificate from the parameters is attached to the service client before any
                ' page is requested.
                oWs.ClientCertificates.Add(oParam.cert)

                ' XmlResponse is cleared so it holds only the pages fetched by this call, appended
                ' one after another.
                oParam.XmlResponse = String.Empty

                Dim lContinue As Boolean = True
                Dim Pagina As Integer
                ' lContinue is reset at the top of each pass. Only a full page sets it again, so a
                ' failed call, an empty result or a short page ends the loop.
                While lContinue

                    lContinue = False

                    ' Pagina starts at 0, so the first request is page 1, which also resets the
                    ' result list.
                    Pagina += 1
                    RaiseEvent E_Message(String.Format(ConsultandoFacturasRecibidas, Pagina.ToString("N0")), EventLogEntryType.Information)

                    Dim response As alvirioArabaServiceFactRecibidas.RespuestaConsultaLRFacturasRecibidasType
                    Try
                        response = oWs.ConsultaLRFacturasRecibidas(oReq)
                    Catch ex As Exception
                        ' On a service exception the page counts as having no response. The error
                        ' text is turned into errCode/errDescription, and the loop stops.
                        response = Nothing
                        GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                    End Try

                    If response IsNot Nothing Then
                        If response.ResultadoConsulta = alvirioArabaServiceFactRecibidas.ResultadoConsultaType.ConDatos Then
                            oParam.XmlResponse += Object2Xml(response)
                            ' A page with exactly K_MaxFacturas records is taken to mean more may
                            ' follow. Any smaller count is the last page.
                            lContinue = (response.RegistroRespuestaConsultaLRFacturasRecibidas.Count = K_MaxFacturas)

                            If Pagina = 1 OrElse oParam.lstFacturasRecibidas Is Nothing Then oParam.lstFacturasRecibidas = New List(Of Recibida)

                            ' Finalizada la consulta
                            Dim Ejercicio As Short
                            Dim Periodo As Byte

                            ' If either value fails to parse it stays 0, so the records get year 0
                            ' and, after the +1 below, period 1.
                            Short.TryParse(response.PeriodoLiquidacion.Ejercicio, Ejercicio)
                            Byte.TryParse(response.PeriodoLiquidacion.Periodo, Periodo)

                            Periodo += 1

                            For Each oDato In response.RegistroRespuestaConsultaLRFacturasRecibidas
                                oParam.lstFacturasRecibidas.Add(ArabaFactura2FacturaRecibida(oDato, oParam.acy_id, Ejercicio, Periodo))
                            Next oDato

                            If lContinue Then
                                ' The last record added is the paging key: its issue date, number
                                ' and issuer NIF are copied into ClavePaginacion for the next
                                ' request. The key object is created on the first full page and
                                ' reused afterwards.
                                With oParam.lstFacturasRecibidas(oParam.lstFacturasRecibidas.Count - 1)
                                    Dim strEmiNif As String = .ifr_eminif

                                    'Clave de paginacion
                                    If oReq.FiltroConsulta.ClavePaginacion Is Nothing Then oReq.FiltroConsulta.ClavePaginacion = New alvirioArabaServiceFactRecibidas.IDFacturaRecibidaNombreBCType
                                    oReq.FiltroConsulta.ClavePaginacion.FechaExpedicionFacturaEmisor = .ifr_facdex.ToString(alvirioDateFormat)
                                    oReq.FiltroConsulta.ClavePaginacion.NumSerieFacturaEmisor = .ifr_eminum

                                    With oReq.FiltroConsulta.ClavePaginacion
                                        .IDEmisorFactura = New alvirioArabaServiceFactRecibidas.IDFacturaRecibidaNombreBCTypeIDEmisorFactura With {
                                        .Item = strEmiNif}
                                    End With
                                End With

                            End If

                        Else
                            ' A page without data sets this code and text even when earlier pages
                            ' succeeded. The list and XML from those pages are kept.
                            oParam.errCode = "0"
                            oParam.errDescription = "Sin datos"

                        End If
                    End If


                End While


            End Sub



#End Region
#End Region
#End Region

        End Class

    End Class

End Namespace
