' Builds requests for the alvirioGipuzkoaServiceFactRecibidas web service and reads its answers
' for received invoices (Facturas.Recibida). Cancellation puts a header and one key per invoice
' (from GipuzkoaGetFacturaRecibidaBaja) into a request. It sends the request with the client
' certificate and P_alvirioTimeOut, records the submission through GeneraNuevoEnvio, and writes
' each line's result back to the matching invoice and to the database as one SQL batch.
' GipuzkoaGetFacturaRecibida builds a full registration record from one invoice, using the period,
' tax-breakdown and country helpers that the cancellation path also shares. The query routine
' fetches a period page by page, using the last received invoice as the key for the next page.
' Dates are always formatted with alvirioDateFormat and amounts with alvirioImporte2String.
Imports System, System.Configuration
Imports System.IO, System.Text
Imports System.Xml.Serialization
Imports System.Data.SqlClient
Imports System.Security.Cryptography.X509Certificates
Imports LumenWorks.Framework.IO.Csv

Imports BrisaNex, ET_System
Imports CyriNexClass.Facturas
Imports CyriNexClass.SysTipos


Namespace Aeat

    Partial Public Class ETAeat
        Implements IDisposable

        Partial Private Class Comm

            ''' <summary>
            ''' oDatosEnvio is replaced with a new instance, so any value the caller passed in is
            ''' discarded. On return it holds the request XML, the response XML or exception text,
            ''' the CSV, and the error code and description.
            ''' </summary>
            Private Sub GipuzkoaEnviarFacturasRecibidasBaja(ByRef oParams As EnviarFacturasRecibidasParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.Recibida))
                Dim o As New alvirioGipuzkoaServiceFactRecibidas.BajaLRFacturasRecibidas()
                Dim i As Int32
                oDatosEnvio = New DatosEnvio
                With o
                    .Cabecera = New alvirioGipuzkoaServiceFactRecibidas.CabeceraAlvirioBaja()
                    .Cabecera.IDVersionAlvirio = alvirioGipuzkoaServiceFactRecibidas.VersionAlvirioType.Item11
                    .Cabecera.Titular = New alvirioGipuzkoaServiceFactRecibidas.PersonaFisicaJuridicaESType() With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}
                    ' The array has exactly one slot per invoice. An empty list gives a
                    ' zero-length array, because ReDim with an upper bound of -1 creates no
                    ' elements.
                    ReDim .RegistroLRBajaRecibidas(aFras.Count - 1)
                    For Each oFra As Facturas.Recibida In aFras
                        ' i starts at zero, the Int32 default, and follows the loop position. The
                        ' same variable is reused further down to hold the submission id.
                        .RegistroLRBajaRecibidas.SetValue(GipuzkoaGetFacturaRecibidaBaja(oParams, oFra), i)
                        i += 1
                    Next
                End With
                'oXML
                oDatosEnvio.XmlRequest = Object2Xml(o)

                Dim oSrv As New alvirioGipuzkoaServiceFactRecibidas.alvirioService()    'Contiene el objeto de comunicación
                Dim oResp As alvirioGipuzkoaServiceFactRecibidas.RespuestaLRBajaFRecibidasType 'Respuesta del servidor
                ' The timeout and the client certificate must be set on the proxy before the call,
                ' because the service is reached over certificate-authenticated HTTPS.
                oSrv.Timeout = P_alvirioTimeOut
                oSrv.ClientCertificates.Add(oParams.cert)                   'Carga el certificado en la petición
                Try
                    oResp = oSrv.AnulacionLRFacturasRecibidas(o)            'Lanza la petición

                    'oXML
                    If oResp.CSV IsNot Nothing Then
                        ' A missing CSV is stored as an empty string, so the submission record
                        ' never holds Nothing in this field.
                        oDatosEnvio.Csv = oResp.CSV
                    Else
                        oDatosEnvio.Csv = String.Empty
                    End If
                    ' Only the per-line results are serialized as the response XML, not the whole
                    ' response object.
                    oDatosEnvio.XmlResponse = Object2Xml(oResp.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    oResp = Nothing
                    ' The exception message goes to GetRespuestaError together with the two error
                    ' fields. The full exception text takes the place of the response XML, so the
                    ' failure is still recorded.
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString
                End Try
                ' This runs after the Try block, so a submission is recorded whether or not the
                ' call succeeded. The returned id is used both as the success test below and as
                ' the submission number stored with each invoice.
                i = GeneraNuevoEnvio(oParams.acy_id, 2, oDatosEnvio)
                'si es correcto actualizamos
                Dim lHayErrores As Boolean
                ' Invoices are updated only when a submission id was obtained and the service
                ' actually answered. After an exception oResp is Nothing and this block is
                ' skipped.
                If i > 0 AndAlso oResp IsNot Nothing Then
                    Dim sbConsulta As New StringBuilder
                    Dim FechaPresentacion As DateTime
                    ' If the presentation data is missing or its timestamp does not parse, the
                    ' current local time is used. Every invoice in this response gets the same
                    ' date.
                    If oResp.DatosPresentacion Is Nothing OrElse Not Date.TryParse(oResp.DatosPresentacion.TimestampPresentacion, FechaPresentacion) Then
                        FechaPresentacion = Date.Now
                    End If
                    ' Each response line identifies an invoice by its emitter, its number and its
                    ' date. These fields are turned back into the stored keys so the line can be
                    ' matched to an invoice in oParams.lstFacturas.
                    For Each oResFac As alvirioGipuzkoaServiceFactRecibidas.RespuestaRecibidaBajaType In oResp.RespuestaLinea
                        'Elementos Respuesta
                        Dim oEmisor As alvirioGipuzkoaServiceFactRecibidas.IDFacturaRecibidaNombreBCTypeIDEmisorFactura = oResFac.IDFactura.IDEmisorFactura
                        Dim FechaExpedicionFacturaEmisor As DateTime
                        ' The parsed date is not used for matching below. A value that does not
                        ' parse leaves DateTime.MinValue.
                        Date.TryParse(oResFac.IDFactura.FechaExpedicionFacturaEmisor, FechaExpedicionFacturaEmisor)

                        '------ACTUALIZA DATOS DE CONSULTA de la factura recibida
                        Dim eminid As String, eminif As Byte
                        ' A plain string item is treated as a Spanish NIF with country valEspana.
                        ' Only an IDOtroType item carries its own country code and ID.
                        If oEmisor.Item.GetType IsNot GetType(alvirioGipuzkoaServiceFactRecibidas.IDOtroType) Then
                            eminif = SysTipos.GeoCountry.valEspana 'España
                            eminid = CType(oEmisor.Item, String)
                        Else
                            Dim oID As alvirioGipuzkoaServiceFactRecibidas.IDOtroType = CType(oEmisor.Item, alvirioGipuzkoaServiceFactRecibidas.IDOtroType)
                            eminid = oID.ID
                            ' The service country code is turned back into the stored country id,
                            ' so it can be compared with ifr_ge1_em.
                            eminif = GipuzkoaGetPaisIsoRecibidas(oID.CodigoPais)
                            oID = Nothing
                        End If
                        ' Invoices are matched on country, emitter id and invoice number; the date
                        ' takes no part. Find returns only the first match, and a response line
                        ' with no match updates nothing.
                        Dim oFactura As Facturas.Recibida = oParams.lstFacturas.Find(Function(x) x.ifr_ge1_em = eminif AndAlso x.ifr_eminif = eminid AndAlso x.ifr_eminum = oResFac.IDFactura.NumSerieFacturaEmisor)
                        If oFactura IsNot Nothing Then
                            oFactura.aeatErrorCodigo = oResFac.CodigoErrorRegistro
                            oFactura.aeatErrorDescripcion = oResFac.DescripcionErrorRegistro
                            oFactura.aeatEstado = oResFac.EstadoRegistro.ToString
                            oFactura.aeatFechaPresentacion = FechaPresentacion
                            ' Each matched invoice adds its own SQL text, built from the
                            ' submission id, the numeric state and the error code joined to the
                            ' description by one space. All of these statements run together as
                            ' one batch further down.
                            sbConsulta.Append(oFactura.M_GetConsultaRegistroEnvio(i, CByte(oResFac.EstadoRegistro), oResFac.CodigoErrorRegistro & Space(1) & oResFac.DescripcionErrorRegistro))
                            ' The flag becomes true the first time any line comes back Incorrecto
                            ' and then stays true. Accepted lines after it do not reset it.
                            If Not lHayErrores AndAlso oResFac.EstadoRegistro = alvirioGipuzkoaServiceFactRecibidas.EstadoRegistroType.Incorrecto Then lHayErrores = True
                        End If
                    Next
                    ' Per-line errors replace the empty description set after a successful call,
                    ' so the caller can see that the submission was only partly accepted.
                    If lHayErrores Then oDatosEnvio.errDescription = "Con errores"
                    ' The database write is skipped when no response line matched any invoice.
                    If sbConsulta.Length > 0 Then
                        If Not P_Data.M_DBSQLWrite(sbConsulta.ToString, Nothing) Then
                        End If
                    End If
                End If
            End Sub

            ''' <summary>
            ''' Besides returning the record, this can change the invoice passed in: the ifr_stp_1 =
            ''' 14 branch overwrites its concept, deductible quota and accounting date. The caller's
            ''' object sees those changes.
            ''' </summary>
            Private Function GipuzkoaGetFacturaRecibida(ByRef oParams As EnviarFacturasRecibidasParams, ByRef oFacturaRecibida As Facturas.Recibida) As alvirioGipuzkoaServiceFactRecibidas.LRFacturasRecibidasType
                RaiseEvent E_Message("Preparando envio factura recibida " & oFacturaRecibida.ifr_eminum, System.Diagnostics.EventLogEntryType.Information)
                Dim oLR As New alvirioGipuzkoaServiceFactRecibidas.LRFacturasRecibidasType
                ' The settlement period is built by the same helper the cancellation key uses, so
                ' both follow oParams.DeclaracionAnual.
                oLR.PeriodoLiquidacion = GipuzkoaGetFacturaRecibidaPeriodoLiquidacion(oFacturaRecibida.ifr_ejerci, oFacturaRecibida.ifr_period, oParams.DeclaracionAnual)
                ' When ifr_stp_1 is 14, the concept is set to strPrimerSemestreConcepto, the
                ' deductible quota to zero and the accounting date to today. This happens before
                ' those fields are copied into the record below.
                If oFacturaRecibida.ifr_stp_1 = 14 Then
                    oFacturaRecibida.ifr_faccon = strPrimerSemestreConcepto
                    oFacturaRecibida.ifr_faccuo = 0
                    oFacturaRecibida.ifr_facdat = Date.Today
                End If
                oLR.IDFactura = New alvirioGipuzkoaServiceFactRecibidas.IDFacturaRecibidaType With {
                .FechaExpedicionFacturaEmisor = oFacturaRecibida.ifr_facdex.ToString(alvirioDateFormat),
                .NumSerieFacturaEmisor = oFacturaRecibida.ifr_eminum}
                oLR.IDFactura.IDEmisorFactura = New alvirioGipuzkoaServiceFactRecibidas.IDFacturaRecibidaTypeIDEmisorFactura
                ' A Spanish emitter is sent as a bare NIF string. Any other country is sent as
                ' IDOtroType, with a country code, an ID type and the ID. The counterparty block
                ' below repeats the same rule.
                If oFacturaRecibida.ifr_ge1_em = SysTipos.GeoCountry.valEspana Then
                    oLR.IDFactura.IDEmisorFactura.Item = oFacturaRecibida.ifr_eminif
                Else
                    oLR.IDFactura.IDEmisorFactura.Item = New alvirioGipuzkoaServiceFactRecibidas.IDOtroType With {
                    .CodigoPaisSpecified = True,
                    .CodigoPais = GipuzkoaRecibidasGetPais(oFacturaRecibida.ifr_ge1_em),
                    .IDType = CType(oFacturaRecibida.ifr_std_em - 1, alvirioGipuzkoaServiceFactRecibidas.PersonaFisicaJuridicaIDTypeType),
                    .ID = oFacturaRecibida.ifr_eminif
                        }
                End If
                oLR.FacturaRecibida = New alvirioGipuzkoaServiceFactRecibidas.FacturaRecibidaType With {
                .ImporteTotal = alvirioImporte2String(oFacturaRecibida.ifr_factot, False)
            }
                ' The invoice type and the regime keys use the same minus-one mapping. For
                ' example, ifr_stc_id 1 selects enum value 0.
                oLR.FacturaRecibida.TipoFactura = CType(oFacturaRecibida.ifr_stc_id - 1, alvirioGipuzkoaServiceFactRecibidas.ClaveTipoFacturaType)
                oLR.FacturaRecibida.ClaveRegimenEspecialOTrascendencia = CType(oFacturaRecibida.ifr_stp_1 - 1, alvirioGipuzkoaServiceFactRecibidas.IdOperacionesTrascendenciaTributariaType)
                ' A value of 0 means no additional key. The matching Specified flag has to be set,
                ' or XmlSerializer leaves the value-type element out of the XML.
                If oFacturaRecibida.ifr_stp_2 > 0 Then
                    oLR.FacturaRecibida.ClaveRegimenEspecialOTrascendenciaAdicional1Specified = True
                    oLR.FacturaRecibida.ClaveRegimenEspecialOTrascendenciaAdicional1 = CType(oFacturaRecibida.ifr_stp_2 - 1, alvirioGipuzkoaServiceFactRecibidas.IdOperacionesTrascendenciaTributariaType)
                End If
                If oFacturaRecibida.ifr_stp_3 > 0 Then
                    oLR.FacturaRecibida.ClaveRegimenEspecialOTrascendenciaAdicional2Specified = True
                    oLR.FacturaRecibida.ClaveRegimenEspecialOTrascendenciaAdicional2 = CType(oFacturaRecibida.ifr_stp_3 - 1, alvirioGipuzkoaServiceFactRecibidas.IdOperacionesTrascendenciaTributariaType)
                End If
                ' The closing number is sent only when ifr_stc_id is 9.
                If oFacturaRecibida.ifr_stc_id = 9 Then oLR.IDFactura.NumSerieFacturaEmisorResumenFin = oFacturaRecibida.ifr_numend
                oLR.FacturaRecibida.DescripcionOperacion = oFacturaRecibida.ifr_faccon
                oLR.FacturaRecibida.FechaOperacion = oFacturaRecibida.ifr_facope.ToString(alvirioDateFormat)
                oLR.FacturaRecibida.FechaRegContable = oFacturaRecibida.ifr_facdat.ToString(alvirioDateFormat)
                oLR.FacturaRecibida.CuotaDeducible = alvirioImporte2String(oFacturaRecibida.ifr_faccuo, True)
                ' The grouped-invoice list is sent only when ifr_stc_id is 2 and P_Agrupadas has
                ' entries. Each entry carries its own number and date.
                If oFacturaRecibida.ifr_stc_id = 2 AndAlso oFacturaRecibida.P_Agrupadas IsNot Nothing AndAlso oFacturaRecibida.P_Agrupadas.Count > 0 Then
                    ReDim oLR.FacturaRecibida.FacturasAgrupadas(oFacturaRecibida.P_Agrupadas.Count - 1)
                    For i As Integer = 0 To oFacturaRecibida.P_Agrupadas.Count - 1
                        oLR.FacturaRecibida.FacturasAgrupadas(i) = New alvirioGipuzkoaServiceFactRecibidas.IDFacturaARType With {
                            .NumSerieFacturaEmisor = oFacturaRecibida.P_Agrupadas(i).irg_recnum,
                            .FechaExpedicionFacturaEmisor = oFacturaRecibida.P_Agrupadas(i).irg_recdat.ToString(alvirioDateFormat)
                        }
                    Next
                End If
                Dim oContra As New alvirioGipuzkoaServiceFactRecibidas.PersonaFisicaJuridicaType With {
                .NombreRazon = oFacturaRecibida.ifr_eminom}
                ' The representative's NIF is sent only when ifr_emirep is not empty, so the
                ' element is otherwise left out.
                If Not String.IsNullOrEmpty(oFacturaRecibida.ifr_emirep) Then oContra.NIFRepresentante = oFacturaRecibida.ifr_emirep
                If oFacturaRecibida.ifr_ge1_em = SysTipos.GeoCountry.valEspana Then
                    oContra.Item = oFacturaRecibida.ifr_eminif
                Else
                    oContra.Item = New alvirioGipuzkoaServiceFactRecibidas.IDOtroType With {
                    .CodigoPaisSpecified = True,
                    .CodigoPais = GipuzkoaRecibidasGetPais(oFacturaRecibida.ifr_ge1_em),
                    .IDType = CType(oFacturaRecibida.ifr_std_em - 1, alvirioGipuzkoaServiceFactRecibidas.PersonaFisicaJuridicaIDTypeType),
                    .ID = oFacturaRecibida.ifr_eminif
                        }
                End If
                oLR.FacturaRecibida.Contraparte = oContra
                ' ifr_art723 and ifr_ggered each add a fixed S flag together with its Specified
                ' switch. A False value sends nothing.
                If oFacturaRecibida.ifr_art723 Then
                    oLR.FacturaRecibida.FacturaSimplificadaArticulos72_73Specified = True
                    oLR.FacturaRecibida.FacturaSimplificadaArticulos72_73 = alvirioGipuzkoaServiceFactRecibidas.SimplificadaCualificadaType.S
                End If
                If oFacturaRecibida.ifr_ggered Then
                    oLR.FacturaRecibida.RegPrevioGGEEoREDEMEoCompetenciaSpecified = True
                    oLR.FacturaRecibida.RegPrevioGGEEoREDEMEoCompetencia = alvirioGipuzkoaServiceFactRecibidas.RegPrevioGGEEoREDEMEoCompetenciaType.S
                End If

                'por último los detalles del iva
                oLR.FacturaRecibida.DesgloseFactura = GipuzkoaGetFacturaRecibidaIvaTipoDesglose(oFacturaRecibida)
                If oFacturaRecibida.P_EsRectificativa Then
                    oLR.FacturaRecibida.TipoRectificativaSpecified = True
                    ' The rectification type uses the same minus-one mapping from irr_str_id.
                    oLR.FacturaRecibida.TipoRectificativa = CType(oFacturaRecibida.P_RecibidaRec.irr_str_id - 1, alvirioGipuzkoaServiceFactRecibidas.ClaveTipoRectificativaType)
                    ' Base, quota and surcharge amounts are sent only when irr_str_id is 1. Other
                    ' rectification types send only the type and the list of rectified invoices.
                    If oFacturaRecibida.P_RecibidaRec.irr_str_id = 1 Then
                        oLR.FacturaRecibida.ImporteRectificacion = New alvirioGipuzkoaServiceFactRecibidas.DesgloseRectificacionType() With {
                            .BaseRectificada = alvirioImporte2String(oFacturaRecibida.P_RecibidaRec.irr_recbas, True),
                            .CuotaRectificada = alvirioImporte2String(oFacturaRecibida.P_RecibidaRec.irr_reccuo, True),
                            .CuotaRecargoRectificado = alvirioImporte2String(oFacturaRecibida.P_RecibidaRec.irr_recacu, True)
                        }
                    End If
                    ' Each rectified invoice is identified by its own number and date, in the
                    ' order of P_RecFacturas.
                    If oFacturaRecibida.P_RecibidaRec.P_RecFacturas.Count > 0 Then
                        'facturas
                        ReDim oLR.FacturaRecibida.FacturasRectificadas(oFacturaRecibida.P_RecibidaRec.P_RecFacturas.Count - 1)
                        For i As Integer = 0 To oFacturaRecibida.P_RecibidaRec.P_RecFacturas.Count - 1
                            oLR.FacturaRecibida.FacturasRectificadas.SetValue(New alvirioGipuzkoaServiceFactRecibidas.IDFacturaARType With {
                    .FechaExpedicionFacturaEmisor = oFacturaRecibida.P_RecibidaRec.P_RecFacturas.Item(i).irn_recdat.ToString(alvirioDateFormat),
                    .NumSerieFacturaEmisor = oFacturaRecibida.P_RecibidaRec.P_RecFacturas.Item(i).irn_recnum}, i)
                        Next
                    End If
                End If
                Return oLR
            End Function
            ''' <summary>
            ''' Maps a stored period to the service enum. When the declaration is not annual, the
            ''' one-based Periodo becomes the value one lower, for example 3 becomes 2. An annual
            ''' declaration always uses Item0A and ignores Periodo.
            ''' </summary>
            Private Function GipuzkoaGetFacturaRecibidaPeriodoLiquidacion(ByVal Ejercicio As Integer, ByVal Periodo As Integer, ByVal lEsAnual As Boolean) As alvirioGipuzkoaServiceFactRecibidas.RegistroAlvirioPeriodoLiquidacion
                Dim oPeriodo As alvirioGipuzkoaServiceFactRecibidas.TipoPeriodoType = Nothing
                If Not lEsAnual Then
                    oPeriodo = CType((Periodo - 1), alvirioGipuzkoaServiceFactRecibidas.TipoPeriodoType)
                Else
                    oPeriodo = alvirioGipuzkoaServiceFactRecibidas.TipoPeriodoType.Item0A
                End If
                Dim oP As New alvirioGipuzkoaServiceFactRecibidas.RegistroAlvirioPeriodoLiquidacion With {
                    .Ejercicio = Ejercicio.ToString,
                    .Periodo = oPeriodo
                    }
                Return oP
            End Function

            ''' <summary>
            ''' P_Ivas is split on irv_invsuj. Lines where it is False fill DesgloseIVA and lines
            ''' where it is True fill InversionSujetoPasivo. A part with no lines leaves its array
            ''' as Nothing, and XmlSerializer then leaves it out of the XML.
            ''' </summary>
            Private Function GipuzkoaGetFacturaRecibidaIvaTipoDesglose(ByRef oFact As Facturas.Recibida) As alvirioGipuzkoaServiceFactRecibidas.DesgloseFacturaRecibidasType
                Dim oDesglose As New alvirioGipuzkoaServiceFactRecibidas.DesgloseFacturaRecibidasType
                'detalle IVA
                Dim aDetalleIvaRecibidas As List(Of Recibida.RecibidaIva) = oFact.P_Ivas.FindAll(Function(x) Not x.irv_invsuj)
                Dim aDetalleIvaInversion As List(Of Recibida.RecibidaIva) = oFact.P_Ivas.FindAll(Function(x) x.irv_invsuj)
                If aDetalleIvaRecibidas.Count > 0 Then
                    ReDim oDesglose.DesgloseIVA(aDetalleIvaRecibidas.Count - 1)
                    For i As Integer = 0 To aDetalleIvaRecibidas.Count - 1
                        ' Rate codes come from the id lookups P_SysTipoIva and P_SysTipoIvaRec.
                        ' The amounts are formatted with the False option, while the
                        ' reverse-charge block below formats CuotaSoportada with True.
                        oDesglose.DesgloseIVA(i) = New alvirioGipuzkoaServiceFactRecibidas.DetalleIVARecibidaType() With {
                            .TipoImpositivo = P_SysTipoIva.M_GetCode(aDetalleIvaRecibidas(i).irv_stt_id),
                            .BaseImponible = alvirioImporte2String(aDetalleIvaRecibidas(i).irv_base, False),
                            .CuotaSoportada = alvirioImporte2String(aDetalleIvaRecibidas(i).irv_cuota, False),
                            .CuotaRecargoEquivalencia = alvirioImporte2String(aDetalleIvaRecibidas(i).irv_reccuo, False),
                            .TipoRecargoEquivalencia = P_SysTipoIvaRec.M_GetCode(aDetalleIvaRecibidas(i).irv_stq_id),
                            .PorcentCompensacionREAGYP = alvirioImporte2String(aDetalleIvaRecibidas(i).irv_ivagyp, False),
                            .ImporteCompensacionREAGYP = alvirioImporte2String(aDetalleIvaRecibidas(i).irv_impgyp, False)
                        }
                        ' When a compensation amount is present, the rate is blanked. A line
                        ' therefore carries either a tax rate or a compensation amount, never
                        ' both.
                        If Not String.IsNullOrEmpty(oDesglose.DesgloseIVA(i).ImporteCompensacionREAGYP) Then oDesglose.DesgloseIVA(i).TipoImpositivo = String.Empty
                    Next
                End If
                If aDetalleIvaInversion.Count > 0 Then
                    ReDim oDesglose.InversionSujetoPasivo(aDetalleIvaInversion.Count - 1)
                    For i As Integer = 0 To aDetalleIvaInversion.Count - 1
                        oDesglose.InversionSujetoPasivo(i) = New alvirioGipuzkoaServiceFactRecibidas.DetalleIVARecibida2Type() With {
                        .TipoImpositivo = P_SysTipoIva.M_GetCode(aDetalleIvaInversion(i).irv_stt_id),
                        .BaseImponible = alvirioImporte2String(aDetalleIvaInversion(i).irv_base, False),
                        .CuotaSoportada = alvirioImporte2String(aDetalleIvaInversion(i).irv_cuota, True),
                        .CuotaRecargoEquivalencia = alvirioImporte2String(aDetalleIvaInversion(i).irv_reccuo, False),
                        .TipoRecargoEquivalencia = P_SysTipoIvaRec.M_GetCode(aDetalleIvaInversion(i).irv_stq_id)
                    }
                    Next
                End If
                Return oDesglose
            End Function

            ''' <summary>
            ''' Builds the cancellation key for one invoice. It passes the holder's annual declaration
            ''' flag, so cancellations use the same period value as the registration.
            ''' </summary>
            Private Function GipuzkoaGetFacturaRecibidaBaja(ByRef oParams As EnviarFacturasRecibidasParams, ByRef oFactura As Facturas.Recibida) As alvirioGipuzkoaServiceFactRecibidas.LRBajaRecibidasType
                Dim o As New alvirioGipuzkoaServiceFactRecibidas.LRBajaRecibidasType
                o.IDFactura = New alvirioGipuzkoaServiceFactRecibidas.IDFacturaRecibidaNombreBCType With {
                .NumSerieFacturaEmisor = oFactura.ifr_eminum,
                .FechaExpedicionFacturaEmisor = oFactura.ifr_facdex.ToString(alvirioDateFormat)
}
                o.PeriodoLiquidacion = GipuzkoaGetFacturaRecibidaPeriodoLiquidacion(oFactura.ifr_ejerci, oFactura.ifr_period, oParams.DeclaracionAnual)
                ' Unlike the registration record, the cancellation key carries the emitter's name
                ' next to the id.
                o.IDFactura.IDEmisorFactura = New alvirioGipuzkoaServiceFactRecibidas.IDFacturaRecibidaNombreBCTypeIDEmisorFactura With {
                .NombreRazon = oFactura.ifr_eminom}
                ' The choice between a Spanish NIF and another country's id is the same as in
                ' GipuzkoaGetFacturaRecibida, so the key matches the registered record.
                If oFactura.ifr_ge1_em = SysTipos.GeoCountry.valEspana Then
                    o.IDFactura.IDEmisorFactura.Item = oFactura.ifr_eminif
                Else
                    Dim oID As New alvirioGipuzkoaServiceFactRecibidas.IDOtroType With {
                    .ID = oFactura.ifr_eminif,
                    .CodigoPaisSpecified = True,
                    .CodigoPais = GipuzkoaRecibidasGetPais(oFactura.ifr_ge1_em),
                    .IDType = CType(oFactura.ifr_std_em - 1, alvirioGipuzkoaServiceFactRecibidas.PersonaFisicaJuridicaIDTypeType)
                        }
                    o.IDFactura.IDEmisorFactura.Item = oID
                End If

                Return o
            End Function

            ''' <summary>
            ''' The country code text from P_GeoCountry must equal an enum member name. Enum.Parse
            ''' throws ArgumentException when no member has that name.
            ''' </summary>
            Private Function GipuzkoaRecibidasGetPais(ge1_id As Short) As alvirioGipuzkoaServiceFactRecibidas.CountryType2
                Return CType([Enum].Parse(GetType(alvirioGipuzkoaServiceFactRecibidas.CountryType2), P_GeoCountry.M_GetCode(ge1_id)), alvirioGipuzkoaServiceFactRecibidas.CountryType2)
            End Function

            ''' <summary>
            ''' Asks for all received invoices of one period and fills oParam.lstFacturasRecibidas,
            ''' oParam.XmlResponse and the error fields. The period always uses the minus-one
            ''' mapping; there is no annual branch here.
            ''' </summary>
            Private Sub GipuzkoaConsultarFacturasRecibidas(ByRef oParam As ConsultarFacturasRecibidasParams)
                Dim oEnvio As New alvirioGipuzkoaServiceFactRecibidas.LRConsultaRecibidasType With {
                .Cabecera = New alvirioGipuzkoaServiceFactRecibidas.CabeceraConsultaAlvirio() With {.IDVersionAlvirio = alvirioGipuzkoaServiceFactRecibidas.VersionAlvirioType.Item11}
            }
                oEnvio.Cabecera.Titular = New alvirioGipuzkoaServiceFactRecibidas.PersonaFisicaJuridicaUnicaESType With {
                    .NIF = oParam.TitularNif,
                    .NombreRazon = oParam.TitularNombre
                    }
                oEnvio.FiltroConsulta = New alvirioGipuzkoaServiceFactRecibidas.LRFiltroRecibidasType
                oEnvio.FiltroConsulta.PeriodoLiquidacion = New alvirioGipuzkoaServiceFactRecibidas.RegistroAlvirioPeriodoLiquidacion With {
                    .Ejercicio = oParam.Ejercicio.ToString
                    }
                oEnvio.FiltroConsulta.PeriodoLiquidacion.Periodo = CType((oParam.Periodo - 1), alvirioGipuzkoaServiceFactRecibidas.TipoPeriodoType)

                Dim oSrv As New alvirioGipuzkoaServiceFactRecibidas.alvirioService    'Contiene el objeto de comunicación
                Dim oResp As alvirioGipuzkoaServiceFactRecibidas.RespuestaConsultaLRFacturasRecibidasType   'Respuesta del servidor
                oSrv.Timeout = P_alvirioTimeOut
                oSrv.ClientCertificates.Add(oParam.cert)    'Carga el certificado en la petición

                ' The response XML is cleared once and then extended with each page, so it ends up
                ' holding every page that was received, one after another.
                oParam.XmlResponse = String.Empty

                Dim ImasPaginas As Boolean = True
                Dim Pagina As Integer
                Do While ImasPaginas
                    ' The flag is reset at the start of each pass. An exception, a no-data result
                    ' or a short page therefore all end the loop.
                    ImasPaginas = False
                    Pagina += 1
                    RaiseEvent E_Message(String.Format(ConsultandoFacturasRecibidas, Pagina.ToString("N0")), EventLogEntryType.Information)
                    Try
                        oResp = oSrv.ConsultaLRFacturasRecibidas(oEnvio)  'Variable del tipo esperado
                    Catch ex As Exception
                        ' After an exception the error fields are filled and the loop stops.
                        ' Invoices collected on earlier pages remain in the list.
                        oResp = Nothing
                        GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                    End Try

                    If oResp IsNot Nothing Then
                        If oResp.ResultadoConsulta = alvirioGipuzkoaServiceFactRecibidas.ResultadoConsultaType.ConDatos Then
                            'oXML
                            oParam.XmlResponse += Object2Xml(oResp)
                            ' Only a full page of exactly K_MaxFacturas records triggers another
                            ' request. A shorter page is taken to be the last one.
                            ImasPaginas = (oResp.RegistroRespuestaConsultaLRFacturasRecibidas.Count = K_MaxFacturas)
                            ' The list is created fresh on the first page, so results from an
                            ' earlier query are dropped. Later pages append to it.
                            If Pagina = 1 OrElse oParam.lstFacturasRecibidas Is Nothing Then oParam.lstFacturasRecibidas = New List(Of Facturas.Recibida)
                            Dim iAno As Int16 : Int16.TryParse(oResp.PeriodoLiquidacion.Ejercicio, iAno)
                            ' The period is converted back with one added, to undo the minus-one
                            ' used when it was sent. If the text does not parse, iMes stays 0 and
                            ' becomes 1.
                            Dim iMes As Byte : Byte.TryParse(CType(oResp.PeriodoLiquidacion.Periodo, String), iMes) : iMes += 1
                            For Each RegRow As alvirioGipuzkoaServiceFactRecibidas.RegistroRespuestaConsultaRecibidasType In oResp.RegistroRespuestaConsultaLRFacturasRecibidas
                                oParam.lstFacturasRecibidas.Add(GipuzkoaFactura2FacturaRecibida(RegRow, oParam.acy_id, iAno, iMes))
                            Next
                            If ImasPaginas Then
                                ' The last invoice added becomes the pagination key, so the next
                                ' request continues after it. Its emitter id is always sent as a
                                ' plain string, even for a foreign emitter.
                                Dim oLastFactura As Facturas.Recibida = oParam.lstFacturasRecibidas(oParam.lstFacturasRecibidas.Count - 1)
                                Dim eminif As String = oLastFactura.ifr_eminif
                                If oEnvio.FiltroConsulta.ClavePaginacion Is Nothing Then oEnvio.FiltroConsulta.ClavePaginacion = New alvirioGipuzkoaServiceFactRecibidas.IDFacturaRecibidaNombreBCType
                                oEnvio.FiltroConsulta.ClavePaginacion.FechaExpedicionFacturaEmisor = oLastFactura.ifr_facdex.ToString(alvirioDateFormat)
                                oEnvio.FiltroConsulta.ClavePaginacion.NumSerieFacturaEmisor = oLastFactura.ifr_eminum
                                oEnvio.FiltroConsulta.ClavePaginacion.IDEmisorFactura = New alvirioGipuzkoaServiceFactRecibidas.IDFacturaRecibidaNombreBCTypeIDEmisorFactura With {
                                        .Item = eminif
                                        }
                                oLastFactura = Nothing
                            End If
                        Else
                            ' A result other than ConDatos sets code 0 and "Sin datos". This also
                            ' happens when a later page comes back empty after earlier pages
                            ' returned data.
                            oParam.errCode = "0"
                            oParam.errDescription = "Sin datos"
                        End If
                    End If
                Loop
            End Sub

        End Class

    End Class

End Namespace
