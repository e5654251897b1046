' Builds the request objects sent to the received-invoice web service: registration records,
' cancellation records and paged queries. AeatGetFacturaRecibida copies one received invoice into
' the registration type. It calls helpers for the settlement period, the VAT breakdown and the
' country code. AeatGetFacturaRecibidaBaja builds a cancellation that identifies the invoice and
' its issuer the same way. AeatConsultarFacturasRecibidas sends the query again and again, adding
' each page's XML and converted records to the parameter object. It uses the last record as the
' paging key while pages come back full. Many local codes are one greater than the service enum
' value they are sent as.
Option Explicit On
Imports System.Xml.Serialization
Imports System.Security.Cryptography
Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography.X509Certificates
Imports BrisaNex
Imports E_System.E_Constantes
Imports System.Web.Services.Protocols
Imports System.Security.Cryptography.Xml
Imports E_System

Namespace Aeat


    Partial Public Class ETAeat
        Implements IDisposable



#Region "Comunicaciones"
        Private Partial Class Comm

            'El Numero máximo de facturas por pagina al consultar facturas emitidas va a ser de 10000 ( K_MaxFacturas10000 )

#Region "Facturas recibidas"

            ''' <summary>
            ''' Fills the registration record field by field from the invoice. When the primary
            ''' regime key is 14, it also overwrites three fields on the caller's invoice object,
            ''' and those changes stay on that object after the call.
            ''' </summary>
            Private Function AeatGetFacturaRecibida(ByRef oParams As EnviarFacturasRecibidasParams, ByRef oFacturaRecibida As CyriNexClass.Facturas.Recibida) As alvirioServiceFactRecibidas.LRFacturasRecibidasType
                Dim f As alvirioServiceFactRecibidas.LRFacturasRecibidasType
                Dim Tercero As alvirioServiceFactRecibidas.PersonaFisicaJuridicaType
                ' Raises the E_Message progress event, naming the issuer's invoice number, before
                ' any fields are mapped.
                RaiseEvent E_Message("Preparando envio factura recibida " + oFacturaRecibida.ifr_eminum, EventLogEntryType.Information)

                f = New alvirioServiceFactRecibidas.LRFacturasRecibidasType
                ' The annual flag comes from the send parameters, so every invoice in one send
                ' gets the same kind of period.
                f.PeriodoLiquidacion = AeatGetFacturaRecibidaPeriodoImpositivo(oFacturaRecibida.ifr_ejerci, oFacturaRecibida.ifr_period, oParams.DeclaracionAnual)

                ' This must run before the With block below, which copies ifr_faccon, ifr_faccuo
                ' and ifr_facdat into the record. If it ran after, the record would carry the
                ' stored description, deductible quota and accounting date instead of
                ' strPrimerSemestreConcepto, zero and today.
                If oFacturaRecibida.ifr_stp_1 = 14 Then 'Decl. Op.
                    oFacturaRecibida.ifr_faccon = strPrimerSemestreConcepto
                    oFacturaRecibida.ifr_faccuo = 0
                    oFacturaRecibida.ifr_facdat = DateTime.Today

                End If

                ' The issuer invoice number and issue date identify the invoice to the service;
                ' the date is formatted with alvirioDateFormat, as every date in this file is.
                f.IDFactura = New alvirioServiceFactRecibidas.IDFacturaRecibidaType With {
                    .FechaExpedicionFacturaEmisor = oFacturaRecibida.ifr_facdex.ToString(alvirioDateFormat),
                    .NumSerieFacturaEmisor = oFacturaRecibida.ifr_eminum
                }


                f.IDFactura.IDEmisorFactura = New alvirioServiceFactRecibidas.IDFacturaRecibidaTypeIDEmisorFactura
                ' A Spanish issuer is sent as a plain NIF string. Any other country becomes an
                ' IDOtroType with a parsed country code and IDType = ifr_std_em - 1, so ifr_std_em
                ' 2 is sent as enum value 1.
                If oFacturaRecibida.ifr_ge1_em = SysTipos.GeoCountry.valEspana Then
                    f.IDFactura.IDEmisorFactura.Item = oFacturaRecibida.ifr_eminif
                Else
                    f.IDFactura.IDEmisorFactura.Item = New alvirioServiceFactRecibidas.IDOtroType With {
                         .CodigoPaisSpecified = True,
                         .CodigoPais = AeatGetPaisRecibidas(oFacturaRecibida.ifr_ge1_em),
                         .IDType = oFacturaRecibida.ifr_std_em - 1,
                         .ID = oFacturaRecibida.ifr_eminif
                     }
                End If

                ' The total amount is converted without the second argument that the quota and
                ' rectification amounts pass as True.
                f.FacturaRecibida = New alvirioServiceFactRecibidas.FacturaRecibidaType With {.ImporteTotal = alvirioImporte2String(oFacturaRecibida.ifr_factot)}


                ' Invoice type and primary regime key use the minus-one mapping: ifr_stc_id 2
                ' becomes enum value 1, and ifr_stp_1 14 becomes enum value 13.
                f.FacturaRecibida.TipoFactura = oFacturaRecibida.ifr_stc_id - 1
                f.FacturaRecibida.ClaveRegimenEspecialOTrascendencia = oFacturaRecibida.ifr_stp_1 - 1
                ' The extra regime keys are set only when their code is above zero, together with
                ' the matching Specified flag. A zero leaves the flag False, so the XML serializer
                ' leaves the element out.
                If oFacturaRecibida.ifr_stp_2 > 0 Then
                    f.FacturaRecibida.ClaveRegimenEspecialOTrascendenciaAdicional1Specified = True
                    f.FacturaRecibida.ClaveRegimenEspecialOTrascendenciaAdicional1 = oFacturaRecibida.ifr_stp_2 - 1

                End If
                If oFacturaRecibida.ifr_stp_3 > 0 Then
                    f.FacturaRecibida.ClaveRegimenEspecialOTrascendenciaAdicional2Specified = True
                    f.FacturaRecibida.ClaveRegimenEspecialOTrascendenciaAdicional2 = oFacturaRecibida.ifr_stp_3 - 1

                End If

                ' For invoice type 9 the record also carries an end number from ifr_numend, next
                ' to the starting number already set.
                If oFacturaRecibida.ifr_stc_id = 9 Then
                    f.IDFactura.NumSerieFacturaEmisorResumenFin = oFacturaRecibida.ifr_numend
                End If

                With oFacturaRecibida
                    f.FacturaRecibida.DescripcionOperacion = .ifr_faccon

                    f.FacturaRecibida.FechaOperacion = .ifr_facope.ToString(alvirioDateFormat)
                    f.FacturaRecibida.FechaRegContable = .ifr_facdat.ToString(alvirioDateFormat)
                    f.FacturaRecibida.CuotaDeducible = alvirioImporte2String(.ifr_faccuo, True)
                    ' Grouped invoices are listed only for type 2 and only when P_Agrupadas holds
                    ' entries. The array is sized to exactly Count entries, each with that
                    ' invoice's number and date.
                    If .ifr_stc_id = 2 AndAlso .P_Agrupadas IsNot Nothing AndAlso .P_Agrupadas.Count > 0 Then
                        ReDim f.FacturaRecibida.FacturasAgrupadas(.P_Agrupadas.Count - 1)
                        For i = 0 To .P_Agrupadas.Count - 1
                            f.FacturaRecibida.FacturasAgrupadas(i) = New alvirioServiceFactRecibidas.IDFacturaARType With {.NumSerieFacturaEmisor = oFacturaRecibida.P_Agrupadas(i).irg_recnum, .FechaExpedicionFacturaEmisor = oFacturaRecibida.P_Agrupadas(i).irg_recdat.ToString(alvirioDateFormat)}
                        Next
                    End If


                End With

                ' The counterparty repeats the issuer's name and identification, using the same
                ' Spanish or foreign rule as IDEmisorFactura above; a representative NIF is added
                ' only when it is non-empty.
                Tercero = New alvirioServiceFactRecibidas.PersonaFisicaJuridicaType
                Tercero.NombreRazon = oFacturaRecibida.ifr_eminom
                If Not String.IsNullOrEmpty(oFacturaRecibida.ifr_emirep) Then
                    Tercero.NIFRepresentante = oFacturaRecibida.ifr_emirep
                End If

                If oFacturaRecibida.ifr_ge1_em = SysTipos.GeoCountry.valEspana Then
                    Tercero.Item = oFacturaRecibida.ifr_eminif
                Else
                    Tercero.Item = New alvirioServiceFactRecibidas.IDOtroType With {
                        .CodigoPaisSpecified = True,
                        .CodigoPais = AeatGetPaisRecibidas(oFacturaRecibida.ifr_ge1_em),
                        .IDType = oFacturaRecibida.ifr_std_em - 1,
                        .ID = oFacturaRecibida.ifr_eminif
                    }

                End If
                f.FacturaRecibida.Contraparte = Tercero

                With oFacturaRecibida
                    ' Optional elements are added only when the source has a value. The two
                    ' Boolean flags are sent as S with their Specified flag, and False leaves both
                    ' elements out.
                    If Not String.IsNullOrEmpty(.ifr_refext) Then f.FacturaRecibida.RefExterna = .ifr_refext
                    If .ifr_art723 Then
                        f.FacturaRecibida.FacturaSimplificadaArticulos72_73Specified = True
                        f.FacturaRecibida.FacturaSimplificadaArticulos72_73 = alvirioServiceFactRecibidas.SimplificadaCualificadaType.S

                    End If
                    If .ifr_ggered Then
                        f.FacturaRecibida.RegPrevioGGEEoREDEMEoCompetenciaSpecified = True
                        f.FacturaRecibida.RegPrevioGGEEoREDEMEoCompetencia = alvirioServiceFactRecibidas.RegPrevioGGEEoREDEMEoCompetenciaType.S
                    End If
                    ' The VAT lines are split into ordinary and reverse-charge groups by the
                    ' helper below.
                    f.FacturaRecibida.DesgloseFactura = AeatGetFacturaRecibidaIvaTipoDesglose(oFacturaRecibida)

                End With

                ' For a rectifying invoice the type is irr_str_id - 1. Only irr_str_id 1, sent as
                ' enum value 0, adds the rectified base, quota and surcharge amounts.
                If oFacturaRecibida.P_EsRectificativa = True Then
                    f.FacturaRecibida.TipoRectificativaSpecified = True
                    f.FacturaRecibida.TipoRectificativa = oFacturaRecibida.P_RecibidaRec.irr_str_id - 1

                    If oFacturaRecibida.P_RecibidaRec.irr_str_id = 1 Then

                        f.FacturaRecibida.ImporteRectificacion = New alvirioServiceFactRecibidas.DesgloseRectificacionType() With {
                            .BaseRectificada = alvirioImporte2String(oFacturaRecibida.P_RecibidaRec.irr_recbas, True),
                            .CuotaRectificada = alvirioImporte2String(oFacturaRecibida.P_RecibidaRec.irr_reccuo, True),
                            .CuotaRecargoRectificado = alvirioImporte2String(oFacturaRecibida.P_RecibidaRec.irr_recacu, True)
                       }
                    End If

                    ' Each rectified invoice is listed by number and issue date, in the same order
                    ' as P_RecFacturas.
                    If oFacturaRecibida.P_RecibidaRec.P_RecFacturas.Count > 0 Then
                        ReDim f.FacturaRecibida.FacturasRectificadas(oFacturaRecibida.P_RecibidaRec.P_RecFacturas.Count - 1)
                        With oFacturaRecibida.P_RecibidaRec
                            For i = 0 To .P_RecFacturas.Count - 1
                                f.FacturaRecibida.FacturasRectificadas(i) = New alvirioServiceFactRecibidas.IDFacturaARType With {
                                    .FechaExpedicionFacturaEmisor = oFacturaRecibida.P_RecibidaRec.P_RecFacturas(i).irn_recdat.ToString(alvirioDateFormat),
                                    .NumSerieFacturaEmisor = oFacturaRecibida.P_RecibidaRec.P_RecFacturas(i).irn_recnum
                                }
                            Next
                        End With
                    End If
                End If

                Return f
            End Function
            ''' <summary>
            ''' For a non-annual declaration the period number becomes enum value Periodo - 1, so
            ''' period 3 is sent as value 2; for an annual one it is Item0A. The fiscal year is sent
            ''' as its decimal text.
            ''' </summary>
            Private Function AeatGetFacturaRecibidaPeriodoImpositivo(ByVal Ejercicio As Integer, ByVal Periodo As Integer, ByVal lEsAnual As Boolean) As alvirioServiceFactRecibidas.RegistroAlvirioPeriodoLiquidacion
                Dim strPeriodo As alvirioServiceFactRecibidas.TipoPeriodoType = Nothing
                If lEsAnual = False Then
                    strPeriodo = Periodo - 1
                Else
                    strPeriodo = alvirioServiceFactRecibidas.TipoPeriodoType.Item0A  '"0A"
                End If
                Return New alvirioServiceFactRecibidas.RegistroAlvirioPeriodoLiquidacion With {
                    .Ejercicio = Ejercicio.ToString,
                    .Periodo = strPeriodo
                }
            End Function
            ''' <summary>
            ''' Lines with irv_invsuj False go to DesgloseIVA and lines with it True go to
            ''' InversionSujetoPasivo. A group with no lines leaves its array Nothing.
            ''' </summary>
            Private Function AeatGetFacturaRecibidaIvaTipoDesglose(ByRef oFact As CyriNexClass.Facturas.Recibida) As alvirioServiceFactRecibidas.DesgloseFacturaRecibidasType

                Dim oDesglose = New alvirioServiceFactRecibidas.DesgloseFacturaRecibidasType()

                Dim oIvasExe = oFact.P_Ivas.FindAll(Function(x) x.irv_invsuj = False)

                Dim oIvasNoExe = oFact.P_Ivas.FindAll(Function(x) x.irv_invsuj = True)

                If oIvasExe.Count > 0 Then
                    ReDim oDesglose.DesgloseIVA(oIvasExe.Count - 1)
                    For i As Integer = 0 To oIvasExe.Count - 1
                        ' The rate and surcharge codes are looked up through P_SysTipoIva and
                        ' P_SysTipoIvaRec from the line's type ids.
                        oDesglose.DesgloseIVA(i) = New alvirioServiceFactRecibidas.DetalleIVARecibidaType With {
                            .TipoImpositivo = P_SysTipoIva.M_GetCode(oIvasExe(i).irv_stt_id),
                            .BaseImponible = alvirioImporte2String(oIvasExe(i).irv_base),
                            .CuotaSoportada = alvirioImporte2String(oIvasExe(i).irv_cuota),
                            .CuotaRecargoEquivalencia = alvirioImporte2String(oIvasExe(i).irv_reccuo),
                            .TipoRecargoEquivalencia = P_SysTipoIvaRec.M_GetCode(oIvasExe(i).irv_stq_id),
                            .PorcentCompensacionREAGYP = alvirioImporte2String(oIvasExe(i).irv_ivagyp),
                            .ImporteCompensacionREAGYP = alvirioImporte2String(oIvasExe(i).irv_impgyp)
                     }

                        ' Whenever the converted compensation amount comes back non-empty, the tax
                        ' rate of that line is blanked, so such a line carries the compensation
                        ' fields and no rate.
                        If String.IsNullOrEmpty(oDesglose.DesgloseIVA(i).ImporteCompensacionREAGYP) = False Then
                            oDesglose.DesgloseIVA(i).TipoImpositivo = String.Empty
                        End If
                    Next
                End If

                If oIvasNoExe.Count > 0 Then
                    ReDim oDesglose.InversionSujetoPasivo(oIvasNoExe.Count - 1)
                    For i As Integer = 0 To oIvasNoExe.Count - 1
                        ' Reverse-charge lines pass True when converting the supported quota and
                        ' carry no compensation fields, unlike the ordinary lines above.
                        oDesglose.InversionSujetoPasivo(i) = New alvirioServiceFactRecibidas.DetalleIVARecibida2Type With {
                            .TipoImpositivo = P_SysTipoIva.M_GetCode(oIvasNoExe(i).irv_stt_id),
                            .BaseImponible = alvirioImporte2String(oIvasNoExe(i).irv_base),
                            .CuotaSoportada = alvirioImporte2String(oIvasNoExe(i).irv_cuota, True),
                            .CuotaRecargoEquivalencia = alvirioImporte2String(oIvasNoExe(i).irv_reccuo),
                            .TipoRecargoEquivalencia = P_SysTipoIvaRec.M_GetCode(oIvasNoExe(i).irv_stq_id)
                     }
                    Next
                End If

                Return oDesglose
            End Function

            ''' <summary>
            ''' Builds the cancellation record from the invoice number, issue date, period and
            ''' issuer; nothing else from the invoice is sent.
            ''' </summary>
            Private Function AeatGetFacturaRecibidaBaja(ByRef oParams As EnviarFacturasRecibidasParams, ByRef oFactura As CyriNexClass.Facturas.Recibida) As alvirioServiceFactRecibidas.LRBajaRecibidasType
                Dim f As New alvirioServiceFactRecibidas.LRBajaRecibidasType

                f.IDFactura = New alvirioServiceFactRecibidas.IDFacturaRecibidaNombreBCType With {
                    .NumSerieFacturaEmisor = oFactura.ifr_eminum,
                    .FechaExpedicionFacturaEmisor = oFactura.ifr_facdex.ToString(alvirioDateFormat)
                    }

                ' Cancellations take the annual period when the send parameters ask for an
                ' annual declaration, as the registered record does.
                f.PeriodoLiquidacion = AeatGetFacturaRecibidaPeriodoImpositivo(oFactura.ifr_ejerci, oFactura.ifr_period, oParams.DeclaracionAnual)

                ' The issuer name is set first; Item then receives the NIF or a foreign IDOtroType
                ' by the same country rule used for registration.
                f.IDFactura.IDEmisorFactura = New alvirioServiceFactRecibidas.IDFacturaRecibidaNombreBCTypeIDEmisorFactura With {.NombreRazon = oFactura.ifr_eminom}
                If oFactura.ifr_ge1_em = SysTipos.GeoCountry.valEspana Then
                    f.IDFactura.IDEmisorFactura.Item = oFactura.ifr_eminif
                Else
                    f.IDFactura.IDEmisorFactura.Item = New alvirioServiceFactRecibidas.IDOtroType With {
                        .ID = oFactura.ifr_eminif,
                        .CodigoPaisSpecified = True,
                        .CodigoPais = AeatGetPaisRecibidas(oFactura.ifr_ge1_em),
                        .IDType = oFactura.ifr_std_em - 1
                        }
                End If

                Return f
            End Function
            ''' <summary>
            ''' The local country code is turned into the service enum by member name. Enum.Parse is
            ''' case-sensitive and throws ArgumentException when the code text matches no
            ''' CountryType2 member.
            ''' </summary>
            Private Function AeatGetPaisRecibidas(ByVal ge1_id As Short) As alvirioServiceFactRecibidas.CountryType2
                Dim str As String = P_GeoCountry.M_GetCode(ge1_id)
                Return [Enum].Parse(GetType(alvirioServiceFactRecibidas.CountryType2), str)
            End Function

            ''' <summary>
            ''' Sends a query for one fiscal year and period, and repeats it while each page comes
            ''' back full. It fills XmlResponse, lstFacturasRecibidas and, on failure or empty
            ''' result, errCode and errDescription.
            ''' </summary>
            Private Sub AeatConsultarFacturasRecibidas(ByRef oParam As ConsultarFacturasRecibidasParams)
                Dim f As alvirioServiceFactRecibidas.LRConsultaRecibidasType

                f = New alvirioServiceFactRecibidas.LRConsultaRecibidasType
                ' The header sends the version value Item11 and the owner's NIF and name from the
                ' parameters.
                f.Cabecera = New alvirioServiceFactRecibidas.CabeceraConsultaAlvirio With {.IDVersionAlvirio = alvirioServiceFactRecibidas.VersionAlvirioType.Item11}
                f.Cabecera.Titular = New alvirioServiceFactRecibidas.PersonaFisicaJuridicaUnicaESType With {.NIF = oParam.TitularNif, .NombreRazon = oParam.TitularNombre}

                f.FiltroConsulta = New alvirioServiceFactRecibidas.LRFiltroRecibidasType
                f.FiltroConsulta.PeriodoLiquidacion = New alvirioServiceFactRecibidas.RegistroAlvirioPeriodoLiquidacion With {.Ejercicio = oParam.Ejercicio.ToString}
                ' The period is sent as Periodo - 1, like the non-annual branch of the period
                ' helper; this query has no annual option.
                f.FiltroConsulta.PeriodoLiquidacion.Periodo = oParam.Periodo - 1

                Dim p As New alvirioServiceFactRecibidas.alvirioService
                ' The endpoint from settings replaces the proxy's default URL only when the
                ' setting is non-empty.
                If String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) = False Then p.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
                p.Timeout = P_alvirioTimeOut
                ' The caller's certificate is attached to every request made through this proxy.
                p.ClientCertificates.Add(oParam.cert)

                ' The response text is cleared once here, so each later page adds to it instead of
                ' replacing it.
                oParam.XmlResponse = String.Empty

                Dim oRespuesta As alvirioServiceFactRecibidas.RespuestaConsultaLRFacturasRecibidasType
                Dim MoreResults As Boolean = True
                Dim iPage As Integer
                ' MoreResults is reset to False at the top of every pass, so only a full page sets
                ' it back to True. A failure, a no-data result or a short page ends the loop.
                Do While MoreResults : MoreResults = False

                    iPage += 1
                    RaiseEvent E_Message(String.Format(ConsultandoFacturasRecibidas, iPage.ToString("N0")), EventLogEntryType.Information)
                    ' A transport or SOAP failure is turned into errCode/errDescription and ends
                    ' the loop, because oRespuesta stays Nothing.
                    Try
                        oRespuesta = p.ConsultaLRFacturasRecibidas(f)

                    Catch ex As Exception
                        oRespuesta = Nothing
                        GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                    End Try

                    If oRespuesta IsNot Nothing Then
                        If oRespuesta.ResultadoConsulta = alvirioServiceFactRecibidas.ResultadoConsultaType.ConDatos Then

                            ' Each page's serialized response is added in order. A page holding
                            ' exactly K_MaxFacturas records triggers one more request.
                            oParam.XmlResponse += Object2Xml(oRespuesta)
                            'Hay que reconsultar
                            MoreResults = (oRespuesta.RegistroRespuestaConsultaLRFacturasRecibidas.Count = K_MaxFacturas)

                            ' The list is created only on the first page; later pages add to it.
                            ' If page one fails or has no data, lstFacturasRecibidas is left as it
                            ' was.
                            If iPage = 1 Then oParam.lstFacturasRecibidas = New List(Of CyriNexClass.Facturas.Recibida)

                            'Convertimos
                            Dim shrEje As Short
                            ' A failed parse leaves the year at 0.
                            Short.TryParse(oRespuesta.PeriodoLiquidacion.Ejercicio, shrEje)

                            Dim bytPer As Byte
                            ' The period read back is one greater than the service value, which
                            ' reverses the minus-one used when sending: value 2 gives period 3. A
                            ' failed parse leaves 0 and gives 1.
                            Byte.TryParse(oRespuesta.PeriodoLiquidacion.Periodo, bytPer)
                            bytPer += 1

                            ' Every returned record is converted with the caller's acy_id and the
                            ' year and period parsed above.
                            For Each r In oRespuesta.RegistroRespuestaConsultaLRFacturasRecibidas
                                oParam.lstFacturasRecibidas.Add(AeatFactura2FacturaRecibida(r, oParam.acy_id, shrEje, bytPer))
                            Next

                            ' The paging key is taken from the last list entry, which is the last
                            ' record of this page because records are added in response order.
                            If MoreResults Then
                                'Ordenada por fecha de expedicion y num factura

                                'ClavePaginacion
                                '- IDEmisorFactura = NIF del ultimo registro
                                '- FechaExpedicionFacturaEmisor = 
                                '- NumSerieFacturaEmisor = 

                                With oParam.lstFacturasRecibidas.Item(oParam.lstFacturasRecibidas.Count - 1)
                                    ' The issuer is keyed by ifr_eminif as a plain string for
                                    ' every record, whatever the issuer's country.
                                    Dim strNif As String = .ifr_eminif
                                    f.FiltroConsulta.ClavePaginacion = New alvirioServiceFactRecibidas.IDFacturaRecibidaNombreBCType
                                    f.FiltroConsulta.ClavePaginacion.FechaExpedicionFacturaEmisor = .ifr_facdex.ToString(alvirioDateFormat)
                                    f.FiltroConsulta.ClavePaginacion.NumSerieFacturaEmisor = .ifr_eminum
                                    f.FiltroConsulta.ClavePaginacion.IDEmisorFactura = New alvirioServiceFactRecibidas.IDFacturaRecibidaNombreBCTypeIDEmisorFactura With {
                                        .Item = strNif
                                     }
                                End With

                            End If
                        Else
                            ' A no-data result sets code 0 and description Sin datos and ends the
                            ' loop. If the previous page was full, this also happens after data
                            ' has already been collected.
                            oParam.errCode = "0"
                            oParam.errDescription = "Sin datos"
                        End If

                    End If

                Loop
            End Sub

#End Region
        End Class
#End Region
    End Class

End Namespace
