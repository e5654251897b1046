' Converts local invoice, payment and insurance-operation records to and from the request and
' response types of the Bizkaia alvirio web services. BizkaiaGetOpIntracom and
' BizkaiaGetPagoRecibida each build one outgoing record. BizkaiaEnviarPagosRecibidaAltaModif
' batches payment records, sends them with the caller's client certificate, registers the send
' through GeneraNuevoEnvio and writes one SQL statement per matched response line. The two
' Consultar methods page through query results while each page comes back full, and map every
' returned record through the matching 2 converter. Country helpers translate local ge1 ids to and
' from the services' country enums through the country code, and most other local ids sit one
' above the service enum values.
Imports System.Xml.Serialization
Imports System.Text

Imports BrisaNex.P_MySql
Imports BrisaNex.P_Data
Imports System.Security.Cryptography.X509Certificates
Imports CyriNexClass.SysTipos
Imports CyriNexClass.Facturas

Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable

    Private Partial Class Comm

#Region "EVENTOS"
#End Region

#Region "BIZKAIA -- Operaciones Intracomunitarias"
        ''' <summary>
        ''' Builds one intra-community operation record from oOpIntracom: the settlement period from
        ''' the invoice date, the invoice id with its issuer, the counterpart, and the operation
        ''' details. For an invoice dated in March, Ejercicio is the year as text and Periodo is the
        ''' TipoPeriodoType value 2, because Month - 1 is cast straight to the enum.
        ''' </summary>
        Private Function BizkaiaGetOpIntracom(ByRef oParams As EnviarOpIntracomParams, ByRef oOpIntracom As OpIntracomunitaria) As alvirioBizkaiaServiceOpIntracomunitarias.LROperacionIntracomunitariaType
            Dim o As alvirioBizkaiaServiceOpIntracomunitarias.LROperacionIntracomunitariaType

            o = New alvirioBizkaiaServiceOpIntracomunitarias.LROperacionIntracomunitariaType

            With o
                .PeriodoLiquidacion = New alvirioBizkaiaServiceOpIntracomunitarias.RegistroAlvirioPeriodoLiquidacion With {
                    .Ejercicio = oOpIntracom.iop_facdat.Year.ToString,
                    .Periodo = CType(oOpIntracom.iop_facdat.Month - 1, alvirioBizkaiaServiceOpIntracomunitarias.TipoPeriodoType)
                }
            End With
            o.IDFactura = New alvirioBizkaiaServiceOpIntracomunitarias.IDFacturaComunitariaType
            With o.IDFactura
                .FechaExpedicionFacturaEmisor = oOpIntracom.iop_facdat.ToString(alvirioDateFormat)
                .NumSerieFacturaEmisor = oOpIntracom.iop_eminum
                .IDEmisorFactura = New alvirioBizkaiaServiceOpIntracomunitarias.IDFacturaComunitariaTypeIDEmisorFactura()
                .IDEmisorFactura.NombreRazon = oOpIntracom.iop_eminom
                ' A Spanish issuer is sent as a plain tax-id string in Item. Any other country
                ' gets an IDOtroType with country code, id type and id. The local iop_std_em is
                ' one above the enum value, so 1 becomes the member with value 0.
                If oOpIntracom.iop_ge1_em = SysTipos.GeoCountry.valEspana Then
                    .IDEmisorFactura.Item = oOpIntracom.iop_eminif
                Else
                    .IDEmisorFactura.Item = New alvirioBizkaiaServiceOpIntracomunitarias.IDOtroType With {
                        .CodigoPaisSpecified = True,
                        .CodigoPais = BizkaiaOpIntracomGetPais(oOpIntracom.iop_ge1_em),
                        .IDType = CType(oOpIntracom.iop_std_em - 1, alvirioBizkaiaServiceOpIntracomunitarias.PersonaFisicaJuridicaIDTypeType),
                        .ID = oOpIntracom.iop_eminif}
                End If
            End With
            o.Contraparte = New alvirioBizkaiaServiceOpIntracomunitarias.PersonaFisicaJuridicaType() With {.NombreRazon = oOpIntracom.iop_recnom}
            ' The representative id is sent only when it is non-empty, so Nothing and "" both
            ' leave NIFRepresentante unset.
            If oOpIntracom.iop_clirep IsNot Nothing AndAlso oOpIntracom.iop_clirep.Length > 0 Then
                o.Contraparte.NIFRepresentante = oOpIntracom.iop_clirep
            End If
            ' Applies the same Spain-or-foreign rule to the counterpart as to the issuer, using
            ' the iop_*_re fields.
            If oOpIntracom.iop_ge1_re = SysTipos.GeoCountry.valEspana Then
                o.Contraparte.Item = oOpIntracom.iop_recnif
            Else
                o.Contraparte.Item = New alvirioBizkaiaServiceOpIntracomunitarias.IDOtroType With {
                    .CodigoPaisSpecified = True,
                    .CodigoPais = BizkaiaOpIntracomGetPais(oOpIntracom.iop_ge1_re),
                    .IDType = CType(oOpIntracom.iop_std_re - 1, alvirioBizkaiaServiceOpIntracomunitarias.PersonaFisicaJuridicaIDTypeType),
                    .ID = oOpIntracom.iop_recnif}
            End If
            With o
                ' iop_stl_id and iop_stz_id are stored one above their enum values, hence the - 1
                ' casts. EstadoMiembro uses the member-state enum rather than CountryType2, so the
                ' country must exist there. PlazoOperacion is sent as the text of iop_plazo.
                .OperacionIntracomunitaria = New alvirioBizkaiaServiceOpIntracomunitarias.OperacionIntracomunitariaType() With {
                    .ClaveDeclarado = CType(oOpIntracom.iop_stl_id - 1, alvirioBizkaiaServiceOpIntracomunitarias.OperacionIntracomunitariaTypeClaveDeclarado),
                    .TipoOperacion = CType(oOpIntracom.iop_stz_id - 1, alvirioBizkaiaServiceOpIntracomunitarias.OperacionIntracomunitariaTypeTipoOperacion),
                    .DescripcionBienes = oOpIntracom.iop_descri,
                    .DireccionOperador = oOpIntracom.iop_addres,
                    .EstadoMiembro = BizkaiaOpIntracomGetPaisMiembro(oOpIntracom.iop_ge1_id),
                    .FacturasODocumentacion = oOpIntracom.iop_docs,
                    .PlazoOperacion = oOpIntracom.iop_plazo.ToString}
            End With
            Return o
        End Function

        ''' <summary>
        ''' Reverses BizkaiaOpIntracomGetPais by taking the enum member's name and looking it up
        ''' with P_GeoCountry.M_GetValue to get a local country id.
        ''' </summary>
        Private Function BizkaiaOpIntracomGetPaisIso(ByVal alvirioPais As alvirioBizkaiaServiceOpIntracomunitarias.CountryType2) As Int16
            Return P_GeoCountry.M_GetValue(System.Enum.GetName(GetType(alvirioBizkaiaServiceOpIntracomunitarias.CountryType2), alvirioPais))
        End Function

        ''' <summary>
        ''' Turns a local country id into the service enum by parsing the code from
        ''' P_GeoCountry.M_GetCode as a member name. Enum.Parse throws when the code is not a member
        ''' name, and that exception propagates to the caller.
        ''' </summary>
        Private Function BizkaiaOpIntracomGetPais(ByVal ge1_id As Int16) As alvirioBizkaiaServiceOpIntracomunitarias.CountryType2
            Return DirectCast([Enum].Parse(GetType(alvirioBizkaiaServiceOpIntracomunitarias.CountryType2), P_GeoCountry.M_GetCode(ge1_id)), alvirioBizkaiaServiceOpIntracomunitarias.CountryType2)
        End Function

        ''' <summary>
        ''' Works like BizkaiaOpIntracomGetPais but parses into the member-state enum. A country
        ''' code that is not a member there makes Enum.Parse throw.
        ''' </summary>
        Private Function BizkaiaOpIntracomGetPaisMiembro(ByVal ge1_id As Int16) As alvirioBizkaiaServiceOpIntracomunitarias.CountryMiembroType
            Return DirectCast([Enum].Parse(GetType(alvirioBizkaiaServiceOpIntracomunitarias.CountryMiembroType), P_GeoCountry.M_GetCode(ge1_id)), alvirioBizkaiaServiceOpIntracomunitarias.CountryMiembroType)
        End Function

#End Region
#Region "PAGOS RECIBIDAS"
        ''' <summary>
        ''' Sends aFras as a single batch and replaces oDatosEnvio with a new object holding the
        ''' request XML, the response XML, the CSV and the error fields. When the service answers,
        ''' it registers the send and then updates and persists the matching entries of
        ''' oParams.lstPagosRecibidas.
        ''' </summary>
        Private Sub BizkaiaEnviarPagosRecibidaAltaModif(ByRef oParams As EnviarPagosRecibidasParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of CyriNexClass.Facturas.PagoRecibida), ByVal TipoEnvio As Byte)
            Dim i As Integer
            Dim oPeticion As alvirioBizkaiaServicePagoRecibidas.SuministroLRPagosRecibidas

            oPeticion = New alvirioBizkaiaServicePagoRecibidas.SuministroLRPagosRecibidas
            With oPeticion
                .Cabecera = New alvirioBizkaiaServicePagoRecibidas.CabeceraAlvirioCobrosPagos()
                .Cabecera.IDVersionAlvirio = CyriNexClass.alvirioBizkaiaServicePagoRecibidas.VersionAlvirioType.Item11
                .Cabecera.Titular = New alvirioBizkaiaServicePagoRecibidas.PersonaFisicaJuridicaESType With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}
                ' The array holds exactly aFras.Count slots. i starts at 0 and grows by one per
                ' item, so the payments fill the slots in list order. An empty list gives ReDim
                ' (-1), which creates an empty array.
                ReDim .RegistroLRPagos(aFras.Count - 1)
                For Each oItem As CyriNexClass.Facturas.PagoRecibida In aFras
                    .RegistroLRPagos.SetValue(BizkaiaGetPagoRecibida(oParams, oItem), i)
                    i += 1
                Next
            End With
            oDatosEnvio = New DatosEnvio
            ' The request XML is captured before the call, so it is stored with the send even when
            ' the call fails.
            oDatosEnvio.XmlRequest = Object2Xml(oPeticion)

            Dim oRecibidasPagos As alvirioBizkaiaServicePagoRecibidas.alvirioService
            Dim oRespuesta As alvirioBizkaiaServicePagoRecibidas.RespuestaLRPagosRecibidasType

            ' The send call uses P_alvirioTimeOut and the certificate from oParams, which must be set
            ' before the call.
            oRecibidasPagos = New alvirioBizkaiaServicePagoRecibidas.alvirioService With {.Timeout = P_alvirioTimeOut}
            oRecibidasPagos.ClientCertificates.Add(oParams.Cert)

            ' On success a missing CSV becomes an empty string and the error fields are cleared.
            ' On any exception oRespuesta is set to Nothing, which later skips per-line recording;
            ' the error code and description are extracted from the message, and the full
            ' exception text is kept as the response.
            Try
                oRespuesta = oRecibidasPagos.SuministroLRPagosRecibidas(oPeticion)
                If oRespuesta.CSV Is Nothing Then
                    oDatosEnvio.Csv = String.Empty
                Else
                    oDatosEnvio.Csv = oRespuesta.CSV
                End If
                oDatosEnvio.XmlResponse = Object2Xml(oRespuesta.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception
                oRespuesta = Nothing
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString
            End Try
            'Grabar envio
            Dim iEnvio As Integer
            Dim sSql As StringBuilder
            Dim oFV As Facturas.PagoRecibida
            Dim bErr As Boolean
            Dim ib3_id As Short

            ' The send is registered for account acy_id with type value 4. Response lines are
            ' matched and written only when a positive send id comes back and the service actually
            ' answered.
            iEnvio = GeneraNuevoEnvio(oParams.acy_id, 4, oDatosEnvio)
            If iEnvio > 0 AndAlso oRespuesta IsNot Nothing Then
                Dim dFechaPresentacion As DateTime
                Dim dFechaFactura As DateTime
                Dim sNifEmisor As String

                sSql = New StringBuilder
                ' If no presentation data arrives or its timestamp does not parse, the current
                ' local time is used as the presentation date for every line.
                If oRespuesta.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, dFechaPresentacion) Then
                    dFechaPresentacion = DateTime.Now
                End If
                For Each oRes In oRespuesta.RespuestaLinea
                    ' When the date does not parse, TryParse leaves DateTime.MinValue. The lookup
                    ' below then matches only a payment whose invoice date is also MinValue.
                    DateTime.TryParse(oRes.IDFactura.FechaExpedicionFacturaEmisor, dFechaFactura)
                    ' A foreign issuer comes back as IDOtroType, which supplies the id and the
                    ' country. Otherwise Item is the plain tax id and the country is taken to be
                    ' Spain.
                    If oRes.IDFactura.IDEmisorFactura.Item.GetType Is GetType(CyriNexClass.alvirioBizkaiaServicePagoRecibidas.IDOtroType) Then
                        With DirectCast(oRes.IDFactura.IDEmisorFactura.Item, CyriNexClass.alvirioBizkaiaServicePagoRecibidas.IDOtroType)
                            sNifEmisor = .ID
                            ib3_id = BizkaiaPagoRecibidasGetPaisIso(.CodigoPais)
                        End With
                    Else
                        ib3_id = SysTipos.GeoCountry.valEspana
                        sNifEmisor = CStr(oRes.IDFactura.IDEmisorFactura.Item)
                    End If
                    ' Matches a response line to a local payment by issuer tax id, invoice number
                    ' and issue date. The search runs over oParams.lstPagosRecibidas, not aFras.
                    ' Find returns the first hit, so among duplicates only that one is updated,
                    ' and lines with no match are skipped.
                    oFV = oParams.lstPagosRecibidas.Find(Function(oPago) oPago.P_FacturaRecibida.ifr_eminif = sNifEmisor AndAlso
                                                             oPago.P_FacturaRecibida.ifr_eminum = oRes.IDFactura.NumSerieFacturaEmisor AndAlso
                                                             oPago.P_FacturaRecibida.ifr_facdex = dFechaFactura)
                    If oFV IsNot Nothing Then
                        oFV.aeatErrorCodigo = oRes.CodigoErrorRegistro
                        oFV.aeatErrorDescripcion = oRes.DescripcionErrorRegistro
                        oFV.aeatEstado = oRes.EstadoRegistro.ToString
                        oFV.aeatFechaPresentacion = dFechaPresentacion
                        ' Appends the statement built by the payment for this send id. The
                        ' registry state is cast to Byte, and the message is the error code, one
                        ' space, then the error description.
                        sSql.Append(oFV.M_GetConsultaRegistroEnvio(iEnvio, CType(oRes.EstadoRegistro, Byte), oRes.CodigoErrorRegistro & Space(1) & oRes.DescripcionErrorRegistro))
                        ' A single Incorrecto line marks the whole send. errDescription is set to
                        ' "Con errores" once the loop ends.
                        If Not bErr AndAlso oRes.EstadoRegistro = alvirioBizkaiaServicePagoRecibidas.EstadoRegistroType.Incorrecto Then
                            bErr = True
                        End If
                    End If
                Next
                If bErr Then
                    oDatosEnvio.errDescription = "Con errores"
                End If
                ' All collected statements go to the database in one M_DBSQLWrite call, and only
                ' when at least one line matched.
                If sSql.Length > 0 Then
                    If Not P_Data.M_DBSQLWrite(sSql.ToString, Nothing) Then
                    End If
                End If
            End If
        End Sub
        ''' <summary>
        ''' Builds one payment record: the issuer identity from the linked received invoice (plain
        ''' tax id for Spain, IDOtroType otherwise, with the std id lowered by one), the invoice
        ''' number and issue date, and one payment entry.
        ''' </summary>
        Private Function BizkaiaGetPagoRecibida(ByRef oParams As EnviarPagosRecibidasParams, ByRef oPago As Facturas.PagoRecibida) As CyriNexClass.alvirioBizkaiaServicePagoRecibidas.LRPagosEmitidasType
            Dim o As CyriNexClass.alvirioBizkaiaServicePagoRecibidas.LRPagosEmitidasType

            o = New CyriNexClass.alvirioBizkaiaServicePagoRecibidas.LRPagosEmitidasType
            With o
                Dim oIDFacturaRecibidaNombreBCTypeIDEmisorFactura As New alvirioBizkaiaServicePagoRecibidas.IDFacturaRecibidaNombreBCTypeIDEmisorFactura With {.NombreRazon = oPago.P_FacturaRecibida.ifr_eminom}
                If oPago.P_FacturaRecibida.ifr_ge1_em = SysTipos.GeoCountry.valEspana Then
                    oIDFacturaRecibidaNombreBCTypeIDEmisorFactura.Item = oPago.P_FacturaRecibida.ifr_eminif
                Else
                    oIDFacturaRecibidaNombreBCTypeIDEmisorFactura.Item = New CyriNexClass.alvirioBizkaiaServicePagoRecibidas.IDOtroType() With {
                        .CodigoPaisSpecified = True,
                        .CodigoPais = BizkaiaPagoRecibidasGetPais(oPago.P_FacturaRecibida.ifr_ge1_em),
                        .IDType = CType(oPago.P_FacturaRecibida.ifr_std_em - 1, CyriNexClass.alvirioBizkaiaServicePagoRecibidas.PersonaFisicaJuridicaIDTypeType),
                        .ID = oPago.P_FacturaRecibida.ifr_eminif}
                End If
                .IDFactura = New CyriNexClass.alvirioBizkaiaServicePagoRecibidas.IDFacturaRecibidaNombreBCType() With {
                    .IDEmisorFactura = oIDFacturaRecibidaNombreBCTypeIDEmisorFactura,
                    .NumSerieFacturaEmisor = oPago.P_FacturaRecibida.ifr_eminum,
                    .FechaExpedicionFacturaEmisor = oPago.P_FacturaRecibida.ifr_facdex.ToString(alvirioDateFormat)
                }

                ' The payments array always has length one, carrying this payment's amount,
                ' account or method text, operation date, and method (icr_stm_id lowered by one to
                ' match the enum).
                ReDim .Pagos(0)
                .Pagos(0) = New CyriNexClass.alvirioBizkaiaServicePagoRecibidas.DatosPagoCobroType() With {
                    .Importe = alvirioImporte2String(oPago.icr_total, False),
                    .Cuenta_O_Medio = oPago.icr_accoun,
                    .Fecha = oPago.icr_datope.ToString(alvirioDateFormat),
                    .Medio = CType(oPago.icr_stm_id - 1, CyriNexClass.alvirioBizkaiaServicePagoRecibidas.MedioPagoType)}
            End With
            Return o
        End Function

        ''' <summary>
        ''' Queries received payments page by page with an empty filter. Each pass raises E_Message
        ''' with the page number, calls the service, and on a ConDatos result appends that page's
        ''' XML and maps its records. The loop continues only when the page held exactly
        ''' K_MaxFacturas records. For example, a full first page followed by a shorter second page
        ''' makes two calls.
        ''' </summary>
        Private Sub BizkaiaConsultarPagosRecibidas(ByRef oParam As ConsultarPagosRecibidasParams)
            Dim oServicePagos As New alvirioBizkaiaServicePagoRecibidas.alvirioService
            Dim oPeticion As New alvirioBizkaiaServicePagoRecibidas.ConsultaPagosType
            Dim oResponse As alvirioBizkaiaServicePagoRecibidas.RespuestaConsultaPagosType
            Dim bSigue As Boolean = True
            Dim nPage As Integer

            With oPeticion
                .Cabecera = New alvirioBizkaiaServicePagoRecibidas.CabeceraConsultaAlvirio With {
                    .IDVersionAlvirio = alvirioBizkaiaServicePagoRecibidas.VersionAlvirioType.Item11,
                    .Titular = New alvirioBizkaiaServicePagoRecibidas.PersonaFisicaJuridicaUnicaESType() With {.NIF = oParam.TitularNif, .NombreRazon = oParam.TitularNombre}
                }
                .FiltroConsultaPagos = New alvirioBizkaiaServicePagoRecibidas.LRFiltroPagosType()
            End With
            ' The certificate must be set on oParam before calling. XmlResponse is reset so that
            ' only the pages from this call are concatenated.
            oServicePagos.ClientCertificates.Add(oParam.cert)
            oParam.XmlResponse = String.Empty
            While bSigue
                bSigue = False
                nPage += 1
                RaiseEvent E_Message(String.Format(ConsultandoPagosRecibidas, nPage.ToString("N0")), EventLogEntryType.Information)
                Try
                    oResponse = oServicePagos.ConsultaLRPagosRecibidas(oPeticion)
                Catch ex As Exception
                    oResponse = Nothing
                    ' After an exception bSigue stays False, so the loop ends with the error
                    ' fields filled and the pages already collected left in place.
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try
                If oResponse IsNot Nothing Then
                    If oResponse.ResultadoConsulta = alvirioBizkaiaServicePagoRecibidas.ResultadoConsultaType.ConDatos Then
                        oParam.XmlResponse &= Object2Xml(oResponse)
                        bSigue = oResponse.RegistroRespuestaConsultaPagos.Count = K_MaxFacturas
                        ' The list is replaced only when the first page has data. If the first
                        ' page is empty or fails, lstPagosRecibidas keeps whatever it held before.
                        If nPage = 1 Then oParam.lstPagosRecibidas = New List(Of CyriNexClass.Facturas.PagoRecibida)
                        Dim nEjercicio As Int16 = 0
                        For Each oAlvirioFactura In oResponse.RegistroRespuestaConsultaPagos
                            oParam.lstPagosRecibidas.Add(BizkaiaPagoRecibida2PagoRecibida(oAlvirioFactura, oParam.acy_id, nEjercicio))
                        Next
                        If bSigue Then
                            ' The next request's ClavePaginacion is set to the number of pages
                            ' read so far; the rest of the filter is left unchanged.
                            oPeticion.FiltroConsultaPagos.ClavePaginacion = nPage
                        End If
                    Else
                        ' "0" and "Sin datos" are written whenever a page comes back without data,
                        ' including a later page after full ones.
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                    End If
                End If
            End While
        End Sub

        ''' <summary>
        ''' Maps one query record to a new PagoRecibida: amount through alvirioGetValue, operation
        ''' date, account or method text, and method raised by one back to local numbering. A date
        ''' that fails to parse becomes DateTime.MinValue, and the last-modification date is set to
        ''' P_Data.P_EmptyDate.
        ''' </summary>
        Private Function BizkaiaPagoRecibida2PagoRecibida(ByVal oAlvirioFactura As CyriNexClass.alvirioBizkaiaServicePagoRecibidas.RegistroRespuestaConsultaPagosType, ByVal acy_id As Integer, ByVal nEjercicio As Int16) As CyriNexClass.Facturas.PagoRecibida
            Dim oPagoRecibida As CyriNexClass.Facturas.PagoRecibida
            Dim sDate As String

            oPagoRecibida = New CyriNexClass.Facturas.PagoRecibida
            With oPagoRecibida
                .icr_total = alvirioGetValue(oAlvirioFactura.DatosPago.Importe)
                sDate = oAlvirioFactura.DatosPago.Fecha
                DateTime.TryParse(sDate, .icr_datope)
                .icr_accoun = oAlvirioFactura.DatosPago.Cuenta_O_Medio
                .icr_stm_id = CType(oAlvirioFactura.DatosPago.Medio + 1, Byte)
                sDate = oAlvirioFactura.DatosPresentacion.TimestampPresentacion
                DateTime.TryParse(sDate, .aeatFechaPresentacion)
                .aeatFechaUltimaModificacion = P_Data.P_EmptyDate
            End With
            Return oPagoRecibida
        End Function

        ''' <summary>
        ''' Reverse country lookup for the payments service: the enum member name is resolved to a
        ''' local id through P_GeoCountry.M_GetValue.
        ''' </summary>
        Private Function BizkaiaPagoRecibidasGetPaisIso(ByVal alvirioPais As CyriNexClass.alvirioBizkaiaServicePagoRecibidas.CountryType2) As Int16
            Return P_GeoCountry.M_GetValue(System.Enum.GetName(GetType(CyriNexClass.alvirioBizkaiaServicePagoRecibidas.CountryType2), alvirioPais))
        End Function
        ''' <summary>
        ''' Parses the code from P_GeoCountry.M_GetCode as a payments-service CountryType2 member
        ''' and throws if no member has that name.
        ''' </summary>
        Private Function BizkaiaPagoRecibidasGetPais(ByVal ge1_id As Int16) As CyriNexClass.alvirioBizkaiaServicePagoRecibidas.CountryType2
            Return CType([Enum].Parse(GetType(CyriNexClass.alvirioBizkaiaServicePagoRecibidas.CountryType2), P_GeoCountry.M_GetCode(ge1_id)), CyriNexClass.alvirioBizkaiaServicePagoRecibidas.CountryType2)
        End Function
#End Region
        ''' <summary>
        ''' Queries insurance operations for oParam.Ejercicio with period Item0A, paging in the same
        ''' way as BizkaiaConsultarPagosRecibidas: continue while a page holds K_MaxFacturas
        ''' records, append each page's XML, and create the list only on page one.
        ''' </summary>
        Private Sub BizkaiaConsultarOpSeguro(ByRef oParam As ConsultarOpSeguroParams)
            Dim oService As New alvirioBizkaiaServiceOpTributarias.alvirioService
            Dim oPeticion As New alvirioBizkaiaServiceOpTributarias.LRConsultaLROperacionesSegurosType
            Dim oResponse As alvirioBizkaiaServiceOpTributarias.RespuestaConsultaLROperacionesSegurosType
            Dim bSigue As Boolean = True
            Dim nPage As Integer

            With oPeticion
                .Cabecera = New alvirioBizkaiaServiceOpTributarias.CabeceraConsultaAlvirio With {
                    .IDVersionAlvirio = CyriNexClass.alvirioBizkaiaServiceOpTributarias.VersionAlvirioType.Item11,
                     .Titular = New alvirioBizkaiaServiceOpTributarias.PersonaFisicaJuridicaUnicaESType() With {.NIF = oParam.TitularNif, .NombreRazon = oParam.TitularNombre}
                }
                .FiltroConsulta = New alvirioBizkaiaServiceOpTributarias.LRFiltroOperacionesSegurosType With {
                    .PeriodoLiquidacion = New alvirioBizkaiaServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion() With {
                        .Ejercicio = oParam.Ejercicio.ToString,
                        .Periodo = alvirioBizkaiaServiceOpTributarias.TipoPeriodoType.Item0A
                    }
                }
            End With
            oService.ClientCertificates.Add(oParam.cert)
            oParam.XmlResponse = String.Empty
            While bSigue
                bSigue = False
                nPage += 1
                RaiseEvent E_Message(String.Format(ConsultandoOpSeguros, nPage.ToString("N0")), EventLogEntryType.Information)
                Try
                    oResponse = oService.ConsultaLROperacionesSeguros(oPeticion)
                Catch ex As Exception
                    oResponse = Nothing
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try
                If oResponse IsNot Nothing Then
                    If oResponse.ResultadoConsulta = alvirioBizkaiaServiceOpTributarias.ResultadoConsultaType.ConDatos Then
                        oParam.XmlResponse &= Object2Xml(oResponse)
                        bSigue = oResponse.RegistroRespuestaConsultaLROperacionesSeguros.Count = K_MaxFacturas
                        If nPage = 1 Then oParam.lstOpSeguro = New List(Of CyriNexClass.Facturas.OpSeguro)
                        ' The exercise comes from the response's period, not from oParam. The
                        ' CType from string throws if the text is not a number that fits in Int16.
                        Dim nEjercicio As Int16 = CType(oResponse.PeriodoLiquidacion.Ejercicio, Int16)
                        For Each oAlvirioFactura In oResponse.RegistroRespuestaConsultaLROperacionesSeguros
                            oParam.lstOpSeguro.Add(BizkaiaOpSeguro2OpSeguro(oAlvirioFactura, oParam.acy_id, nEjercicio))
                        Next
                        If bSigue Then
                            ' The paging key is built from the last record of the current page
                            ' (its counterpart and operation key), so the next request resumes
                            ' after that record.
                            oPeticion.FiltroConsulta.ClavePaginacion = New alvirioBizkaiaServiceOpTributarias.LRFiltroOperacionesSegurosTypeClavePaginacion
                            oPeticion.FiltroConsulta.ClavePaginacion.Contraparte = oResponse.RegistroRespuestaConsultaLROperacionesSeguros(oResponse.RegistroRespuestaConsultaLROperacionesSeguros.Count - 1).DatosOperacionesSeguros.Contraparte
                            oPeticion.FiltroConsulta.ClavePaginacion.ClaveOperacion = oResponse.RegistroRespuestaConsultaLROperacionesSeguros(oResponse.RegistroRespuestaConsultaLROperacionesSeguros.Count - 1).DatosOperacionesSeguros.ClaveOperacion
                        End If
                    Else
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                    End If
                End If
            End While
        End Sub
        ''' <summary>
        ''' Maps one insurance query record to a new OpSeguro. The presenter's tax id is stored as
        ''' the issuer, with Spain as its country. Amount, status, error fields, CSV and both
        ''' timestamps are copied, and a timestamp that fails to parse becomes DateTime.MinValue.
        ''' </summary>
        Private Function BizkaiaOpSeguro2OpSeguro(ByVal oAlvirioSeguro As CyriNexClass.alvirioBizkaiaServiceOpTributarias.RegistroRespuestaConsultaOperacionesSegurosType, ByVal acy_id As Integer, ByVal nEjercicio As Int16) As CyriNexClass.Facturas.OpSeguro
            Dim oOpSeguro As CyriNexClass.Facturas.OpSeguro
            Dim sDate As String

            oOpSeguro = New CyriNexClass.Facturas.OpSeguro
            With oOpSeguro
                .ios_acy_id = acy_id
                .ios_factot = alvirioGetValue(oAlvirioSeguro.DatosOperacionesSeguros.ImporteTotal)
                .ios_year = nEjercicio
                .ios_eminif = oAlvirioSeguro.DatosPresentacion.NIFPresentador
                .ios_ge1_em = SysTipos.GeoCountry.valEspana
                sDate = oAlvirioSeguro.DatosPresentacion.TimestampPresentacion
                DateTime.TryParse(sDate, .aeatFechaPresentacion)
                sDate = oAlvirioSeguro.EstadoOperacionesSeguros.TimestampUltimaModificacion
                DateTime.TryParse(sDate, .aeatFechaUltimaModificacion)
                .aeatErrorCodigo = oAlvirioSeguro.EstadoOperacionesSeguros.CodigoErrorRegistro
                .aeatErrorDescripcion = oAlvirioSeguro.EstadoOperacionesSeguros.DescripcionErrorRegistro
                .aeatEstado = oAlvirioSeguro.EstadoOperacionesSeguros.EstadoRegistro.ToString
                .aeatCSV = oAlvirioSeguro.DatosPresentacion.CSV
                ' The counterpart is optional. Without it the recipient fields keep their
                ' defaults; with it the name is always copied, while the id is copied only when
                ' Item is present.
                If oAlvirioSeguro.DatosOperacionesSeguros.Contraparte IsNot Nothing Then
                    If oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.Item IsNot Nothing Then
                        ' A foreign counterpart gives its id, its country through
                        ' BizkaiaOpSeguroGetPaisIso, and its document type by looking up the enum
                        ' member name in P_SysTipoDoc. Otherwise Item is a plain tax-id string and
                        ' the country is Spain.
                        If oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.Item.GetType Is GetType(CyriNexClass.alvirioBizkaiaServiceOpTributarias.IDOtroType) Then
                            With DirectCast(oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.Item, CyriNexClass.alvirioBizkaiaServiceOpTributarias.IDOtroType)
                                oOpSeguro.ios_recnif = .ID
                                oOpSeguro.ios_ge1_re = BizkaiaOpSeguroGetPaisIso(.CodigoPais)
                                oOpSeguro.ios_std_re = P_SysTipoDoc.M_GetValue(.IDType.ToString)
                            End With
                        Else
                            .ios_recnif = CStr(oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.Item)
                            .ios_ge1_re = SysTipos.GeoCountry.valEspana
                        End If
                    End If
                    .ios_recnom = oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.NombreRazon
                End If
            End With
            Return oOpSeguro
        End Function

    End Class

End Class
End Namespace
