' Sends received-payment records and insurance-operation records to the alvirioGipuzkoa web
' services, and queries both back. Each send method follows the same path. It builds the request
' from the caller's list, keeps the serialized request in a DatosEnvio, calls the service with the
' client certificate from the parameters, and records the send with GeneraNuevoEnvio. It then maps
' each response line back to an item in the parameters' list and writes the status SQL in one
' batch. The two query methods page through results until a page comes back with fewer than
' K_MaxFacturas records. Each record is converted into the local PagoRecibida or OpSeguro type.
Imports System.Text
Imports CyriNexClass.Facturas
Imports CyriNexClass.SysTipos

Namespace Aeat
Partial Public Class ETAeat

    Implements IDisposable

    Partial Private Class Comm
#Region "Declaraciones"
#Region "Constantes mensajes"
#End Region
#End Region

#Region "Pagos Recibidos"
        ''' <summary>
        ''' Builds one LRPagosEmitidasType per element of aFras, keeping list order. Response lines
        ''' are matched against oParams.lstPagosRecibidas, not against aFras, so the items to be
        ''' updated must be in that list.
        ''' </summary>
        Private Sub GipuzkoaEnviarPagosRecibidaAltaModif(ByRef oParams As EnviarPagosRecibidasParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.PagoRecibida), TipoEnvio As Byte)
            Dim oServicePagosrecibidas As New alvirioGipuzkoaServicePagoRecibidas.SuministroLRPagosRecibidas
            With oServicePagosrecibidas
                .Cabecera = New alvirioGipuzkoaServicePagoRecibidas.CabeceraAlvirioCobrosPagos With {
                .IDVersionAlvirio = alvirioGipuzkoaServicePagoRecibidas.VersionAlvirioType.Item11,
                .Titular = New alvirioGipuzkoaServicePagoRecibidas.PersonaFisicaJuridicaESType With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}}
                ' The bound is the upper index, so the array has aFras.Count slots (3 payments
                ' give indices 0 to 2). An empty list gives a zero-length array.
                .RegistroLRPagos = New alvirioGipuzkoaServicePagoRecibidas.LRPagosEmitidasType(aFras.Count - 1) {}
                Dim i As Integer
                For Each oPago As Facturas.PagoRecibida In aFras
                    ' i tracks the array slot because For Each gives no index.
                    .RegistroLRPagos.SetValue(GipuzkoaGetPagoRecibida(oParams, oPago), i)
                    i += 1
                Next
            End With
            ' The request XML is captured before the call, so it is recorded even when the service
            ' throws.
            oDatosEnvio = New DatosEnvio With {.XmlRequest = Object2Xml(oServicePagosrecibidas)}
            Dim oServicio As New alvirioGipuzkoaServicePagoRecibidas.alvirioService With {.Timeout = P_alvirioTimeOut}
            oServicio.ClientCertificates.Add(oParams.cert)
            Dim oRespuesta As alvirioGipuzkoaServicePagoRecibidas.RespuestaLRPagosRecibidasType
            Try
                oRespuesta = oServicio.SuministroLRPagosRecibidas(oServicePagosrecibidas)
                ' Csv is never left Nothing, so the stored send row always has a string.
                If oRespuesta.CSV IsNot Nothing Then
                    oDatosEnvio.Csv = oRespuesta.CSV
                Else
                    oDatosEnvio.Csv = String.Empty
                End If
                oDatosEnvio.XmlResponse = Object2Xml(oRespuesta.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception
                ' A Nothing response tells the block after GeneraNuevoEnvio to skip the per-record
                ' updates. The failed send is still recorded with the exception text as its
                ' response.
                oRespuesta = Nothing
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString
            End Try

            ' The send is recorded whether or not the call succeeded. The per-record status is
            ' only applied when a positive id came back and a response exists.
            Dim nre_id As Integer = GeneraNuevoEnvio(oParams.acy_id, 4, oDatosEnvio)
            If nre_id > 0 AndAlso oRespuesta IsNot Nothing Then
                Dim dTimeStamp As Date
                Dim dFacdex As Date
                Dim sEmiNif As String
                Dim nGe1Em As Short
                Dim wSql As New StringBuilder
                Dim fStop As Boolean
                ' If presentation data is missing or its timestamp does not parse, local now is
                ' stamped on every matched record.
                If oRespuesta.DatosPresentacion Is Nothing OrElse Not Date.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, dTimeStamp) Then
                    dTimeStamp = Date.Now
                End If
                For Each rLinea In oRespuesta.RespuestaLinea
                    ' When parsing fails, TryParse leaves dFacdex as Date.MinValue, so the lookup
                    ' below only matches an item whose stored date is also MinValue.
                    Date.TryParse(rLinea.IDFactura.FechaExpedicionFacturaEmisor, dFacdex)
                    Dim oPago As Facturas.PagoRecibida
                    ' The emitter comes back in the same two shapes GipuzkoaGetPagoRecibida sends:
                    ' an IDOtroType with country for non-Spanish emitters, or a plain NIF string.
                    If rLinea.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioGipuzkoaServicePagoRecibidas.IDOtroType) Then
                        Dim oEmisor As alvirioGipuzkoaServicePagoRecibidas.IDOtroType = rLinea.IDFactura.IDEmisorFactura.Item
                        sEmiNif = oEmisor.ID
                        nGe1Em = GipuzkoaPagoRecibidasGetPaisIso(oEmisor.CodigoPais)
                        oEmisor = Nothing
                    Else
                        sEmiNif = rLinea.IDFactura.IDEmisorFactura.Item
                        nGe1Em = SysTipos.GeoCountry.valEspana   ' Pais = España
                    End If
                    ' The key is emitter NIF, invoice number and issue date. Find returns the
                    ' first list item with that key.
                    oPago = oParams.lstPagosRecibidas.Find(Function(x) x.P_FacturaRecibida.ifr_eminif = sEmiNif AndAlso x.P_FacturaRecibida.ifr_eminum = rLinea.IDFactura.NumSerieFacturaEmisor AndAlso x.P_FacturaRecibida.ifr_facdex = dFacdex)
                    If oPago IsNot Nothing Then
                        oPago.aeatErrorCodigo = rLinea.CodigoErrorRegistro
                        oPago.aeatErrorDescripcion = rLinea.DescripcionErrorRegistro
                        oPago.aeatEstado = rLinea.EstadoRegistro.ToString
                        oPago.aeatFechaPresentacion = dTimeStamp
                        ' Each matched line adds its own SQL to the batch, with the error text
                        ' built as code, a space, then description.
                        wSql.Append(oPago.M_GetConsultaRegistroEnvio(nre_id, rLinea.EstadoRegistro, rLinea.CodigoErrorRegistro & Space(1) & rLinea.DescripcionErrorRegistro))
                        ' fStop latches once any line is Incorrecto; later lines cannot clear it.
                        If Not fStop AndAlso rLinea.EstadoRegistro = alvirioGipuzkoaServicePagoRecibidas.EstadoRegistroType.Incorrecto Then fStop = True
                    End If
                Next
                ' Only errDescription is set, so errCode stays empty while the description marks
                ' partial failure.
                If fStop Then oDatosEnvio.errDescription = "Con errores"
                ' Nothing is written when no response line matched an item.
                If wSql.Length > 0 Then
                    If Not P_Data.M_DBSQLWrite(wSql.ToString, Nothing) Then

                    End If
                End If
            End If
        End Sub


        ''' <summary>
        ''' Converts one local payment into a service record carrying the invoice identity and a
        ''' single payment entry.
        ''' </summary>
        Private Function GipuzkoaGetPagoRecibida(ByRef oParams As EnviarPagosRecibidasParams, ByRef oPago As PagoRecibida) As alvirioGipuzkoaServicePagoRecibidas.LRPagosEmitidasType
            Dim oPagoEnvio As New alvirioGipuzkoaServicePagoRecibidas.LRPagosEmitidasType
            Dim oEmisor As New alvirioGipuzkoaServicePagoRecibidas.IDFacturaRecibidaNombreBCTypeIDEmisorFactura With {
                    .NombreRazon = oPago.P_FacturaRecibida.ifr_eminom
                    }
            ' For a Spanish emitter, Item holds the NIF string. For any other country it holds an
            ' IDOtroType, which is the distinction the response matching relies on.
            If oPago.P_FacturaRecibida.ifr_ge1_em = SysTipos.GeoCountry.valEspana Then
                oEmisor.Item = oPago.P_FacturaRecibida.ifr_eminif  ' Si es NIF
            Else
                oEmisor.Item = New alvirioGipuzkoaServicePagoRecibidas.IDOtroType With {
                    .CodigoPaisSpecified = True,
                    .CodigoPais = GipuzkoaPagoRecibidasGetPais(oPago.P_FacturaRecibida.ifr_ge1_em),
                    .IDType = oPago.P_FacturaRecibida.ifr_std_em - 1,
                    .ID = oPago.P_FacturaRecibida.ifr_eminif
                }
            End If
            oPagoEnvio.IDFactura = New alvirioGipuzkoaServicePagoRecibidas.IDFacturaRecibidaNombreBCType With {
                .IDEmisorFactura = oEmisor,
                .NumSerieFacturaEmisor = oPago.P_FacturaRecibida.ifr_eminum,
                .FechaExpedicionFacturaEmisor = oPago.P_FacturaRecibida.ifr_facdex.ToString(alvirioDateFormat)
            }
            ' The Pagos array always holds exactly one entry per record.
            oPagoEnvio.Pagos = New alvirioGipuzkoaServicePagoRecibidas.DatosPagoCobroType(0) {}
            oPagoEnvio.Pagos(0) = New alvirioGipuzkoaServicePagoRecibidas.DatosPagoCobroType With {
                .Importe = alvirioImporte2String(oPago.icr_total, False),
                .Cuenta_O_Medio = oPago.icr_accoun,
                .Fecha = oPago.icr_datope.ToString(alvirioDateFormat),
                .Medio = oPago.icr_stm_id - 1
                }

            Return oPagoEnvio
        End Function

        ''' <summary>
        ''' Pages through the received-payments query. Every page with data has its serialized XML
        ''' appended to oParam.XmlResponse and its records appended to oParam.lstPagosRecibidas.
        ''' </summary>
        Private Sub GipuzkoaConsultarPagosRecibidas(ByRef oParam As ConsultarPagosRecibidasParams)
            Dim oServicio As New alvirioGipuzkoaServicePagoRecibidas.alvirioService

            Dim oConsulta As New alvirioGipuzkoaServicePagoRecibidas.ConsultaPagosType With {
                .Cabecera = New alvirioGipuzkoaServicePagoRecibidas.CabeceraConsultaAlvirio With {
                    .IDVersionAlvirio = alvirioGipuzkoaServicePagoRecibidas.VersionAlvirioType.Item11,
                    .Titular = New alvirioGipuzkoaServicePagoRecibidas.PersonaFisicaJuridicaUnicaESType With {.NIF = oParam.TitularNif, .NombreRazon = oParam.TitularNombre}
                },
                .FiltroConsultaPagos = New alvirioGipuzkoaServicePagoRecibidas.LRFiltroPagosType()
            }
            ' The certificate is attached once; the same client and query object serve every page.
            oServicio.ClientCertificates.Add(oParam.cert)

            oParam.XmlResponse = String.Empty

            Dim fMore As Boolean = True
            Dim nPagina As Integer
            Do While fMore
                ' fMore is cleared first, so an exception, an empty result or a short page all end
                ' the loop.
                fMore = False
                nPagina += 1
                ' The page number is formatted with "N0", so page 1 is reported as 1.
                RaiseEvent E_Message(String.Format(ConsultandoPagosRecibidas, nPagina.ToString("N0")), EventLogEntryType.Information)
                Dim oResp As alvirioGipuzkoaServicePagoRecibidas.RespuestaConsultaPagosType
                Try
                    oResp = oServicio.ConsultaLRPagosRecibidas(oConsulta)
                Catch ex As Exception
                    oResp = Nothing
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try
                If oResp Is Nothing Then
                Else
                    If oResp.ResultadoConsulta = alvirioGipuzkoaServicePagoRecibidas.ResultadoConsultaType.ConDatos Then
                        oParam.XmlResponse &= Object2Xml(oResp)
                        ' Pueden haber más paginas?
                        fMore = oResp.RegistroRespuestaConsultaPagos.Count = K_MaxFacturas
                        ' The list is created on the first page; later pages are appended to it.
                        If nPagina = 1 Then oParam.lstPagosRecibidas = New List(Of PagoRecibida)
                        Dim alvirioPago As PagoRecibida
                        For Each alvirioEmitida In oResp.RegistroRespuestaConsultaPagos
                            ' Each record returned by the service is converted before being added
                            ' to the list.
                            alvirioPago = GipuzkoaPagoRecibida2PagoRecibida(alvirioEmitida, oParam.acy_id, nEjercicio:=0)
                            oParam.lstPagosRecibidas.Add(alvirioPago)
                        Next
                        If fMore Then ' Pasar a la siguiente página
                            ' The page key is the count of pages already read: after page 1 the
                            ' key is 1, after page 2 it is 2. A page of fewer than K_MaxFacturas
                            ' records stops the loop.
                            oConsulta.FiltroConsultaPagos.ClavePaginacion = nPagina
                        End If
                    Else
                        oParam.errCode = "0"
                        ' This is also reached on a later page that returns no data, overwriting
                        ' the error fields after earlier pages were kept.
                        oParam.errDescription = "Sin datos"
                    End If
                End If
            Loop
        End Sub

        ''' <summary>
        ''' Fills only the payment amount, date, account or medium, payment type and presentation
        ''' timestamp. The last-modification date is set to the data layer's empty date.
        ''' </summary>
        Private Function GipuzkoaPagoRecibida2PagoRecibida(oAlvirioFactura As alvirioGipuzkoaServicePagoRecibidas.RegistroRespuestaConsultaPagosType, acy_id As Integer, ByVal nEjercicio As Short) As PagoRecibida
            Dim oFinal As New PagoRecibida
            oFinal.icr_total = alvirioGetValue(oAlvirioFactura.DatosPago.Importe)
            Date.TryParse(oAlvirioFactura.DatosPago.Fecha, oFinal.icr_datope)
            oFinal.icr_accoun = oAlvirioFactura.DatosPago.Cuenta_O_Medio
            ' Adds back the 1 subtracted when sending, so ordinal 0 maps to local id 1.
            oFinal.icr_stm_id = oAlvirioFactura.DatosPago.Medio + 1
            ' If parsing fails, aeatFechaPresentacion is left as Date.MinValue.
            Date.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion, oFinal.aeatFechaPresentacion)
            oFinal.aeatFechaUltimaModificacion = P_Data.P_EmptyDate
            Return oFinal
        End Function

        Private Function GipuzkoaPagoRecibidasGetPaisIso(alvirioPais As alvirioGipuzkoaServicePagoRecibidas.CountryType2) As Short
            ' Maps the service country enum to a local country id by passing the enum member's
            ' name to P_GeoCountry.M_GetValue.
            Return P_GeoCountry.M_GetValue([Enum].GetName(GetType(alvirioGipuzkoaServicePagoRecibidas.CountryType2), alvirioPais))
        End Function
        Private Function GipuzkoaPagoRecibidasGetPais(ge1_id As Short) As alvirioGipuzkoaServicePagoRecibidas.CountryType2
            ' The reverse mapping: the code from P_GeoCountry.M_GetCode must match an enum member
            ' name exactly, otherwise Enum.Parse throws.
            Return [Enum].Parse(GetType(alvirioGipuzkoaServicePagoRecibidas.CountryType2), P_GeoCountry.M_GetCode(ge1_id))
        End Function

#End Region

#Region "OpSeguro"
        ''' <summary>
        ''' Pages through insurance operations for one year. The continuation key here is the
        ''' counterpart and operation key of each page's last record, not a page number.
        ''' </summary>
        Private Sub GipuzkoaConsultarOpSeguro(ByRef oParam As ConsultarOpSeguroParams)
            Dim oServicio As New alvirioGipuzkoaServiceOpTributarias.alvirioService
            Dim oConsulta As New alvirioGipuzkoaServiceOpTributarias.LRConsultaLROperacionesSegurosType With {
                .Cabecera = New alvirioGipuzkoaServiceOpTributarias.CabeceraConsultaAlvirio With {
                    .IDVersionAlvirio = alvirioGipuzkoaServiceOpTributarias.VersionAlvirioType.Item11,
                    .Titular = New alvirioGipuzkoaServiceOpTributarias.PersonaFisicaJuridicaUnicaESType With {.NIF = oParam.TitularNif, .NombreRazon = oParam.TitularNombre}
                },
                .FiltroConsulta = New alvirioGipuzkoaServiceOpTributarias.LRFiltroOperacionesSegurosType
            }
            ' The filter asks for oParam.Ejercicio, passed as its string form, with period Item0A.
            oConsulta.FiltroConsulta.PeriodoLiquidacion = New alvirioGipuzkoaServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion With {.Ejercicio = oParam.Ejercicio.ToString, .Periodo = alvirioGipuzkoaServiceOpTributarias.TipoPeriodoType.Item0A}
            oServicio.ClientCertificates.Add(oParam.cert)

            oParam.XmlResponse = String.Empty

            Dim fMore As Boolean = True
            Dim nPagina As Integer
            Dim oResp As alvirioGipuzkoaServiceOpTributarias.RespuestaConsultaLROperacionesSegurosType
            Do While fMore
                fMore = False
                nPagina += 1
                ' One progress message is raised per page requested.
                RaiseEvent E_Message(String.Format(ConsultandoOpSeguros, nPagina.ToString("N0")), EventLogEntryType.Information)

                Try
                    oResp = oServicio.ConsultaLROperacionesSeguros(oConsulta)
                Catch ex As Exception
                    oResp = Nothing
                    GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
                End Try
                If oResp Is Nothing Then
                Else
                    If oResp.ResultadoConsulta = alvirioGipuzkoaServiceOpTributarias.ResultadoConsultaType.ConDatos Then
                        oParam.XmlResponse &= Object2Xml(oResp)
                        ' Pueden haber más paginas?
                        fMore = oResp.RegistroRespuestaConsultaLROperacionesSeguros.Count = K_MaxFacturas
                        If nPagina = 1 Then oParam.lstOpSeguro = New List(Of OpSeguro)
                        Dim AlvirioOpSeg As OpSeguro
                        ' The year is read from the response rather than the request, and CShort
                        ' throws if it is not numeric.
                        Dim nEjercicio As Short = CShort(oResp.PeriodoLiquidacion.Ejercicio)
                        For Each alvirioEmitida In oResp.RegistroRespuestaConsultaLROperacionesSeguros
                            AlvirioOpSeg = GipuzkoaOpSeguro2OpSeguro(alvirioEmitida, oParam.acy_id, nEjercicio)
                            oParam.lstOpSeguro.Add(AlvirioOpSeg)
                        Next
                        If fMore Then ' Pasar a la siguiente página
                            oConsulta.FiltroConsulta.ClavePaginacion = New alvirioGipuzkoaServiceOpTributarias.LRFiltroOperacionesSegurosTypeClavePaginacion
                            ' The last record of the full page supplies the key from which the
                            ' next page continues.
                            oConsulta.FiltroConsulta.ClavePaginacion.Contraparte = oResp.RegistroRespuestaConsultaLROperacionesSeguros(oResp.RegistroRespuestaConsultaLROperacionesSeguros.Count - 1).DatosOperacionesSeguros.Contraparte
                            oConsulta.FiltroConsulta.ClavePaginacion.ClaveOperacion = oResp.RegistroRespuestaConsultaLROperacionesSeguros(oResp.RegistroRespuestaConsultaLROperacionesSeguros.Count - 1).DatosOperacionesSeguros.ClaveOperacion
                        End If
                    Else
                        oParam.errCode = "0"
                        oParam.errDescription = "Sin datos"
                    End If
                End If
            Loop
        End Sub

        ''' <summary>
        ''' Builds a local OpSeguro from a query record. The presenter's NIF becomes the emitter,
        ''' and the emitter country is always set to Spain.
        ''' </summary>
        Private Function GipuzkoaOpSeguro2OpSeguro(oAlvirioSeguro As alvirioGipuzkoaServiceOpTributarias.RegistroRespuestaConsultaOperacionesSegurosType, acy_id As Integer, ByVal nEjercicio As Short) As OpSeguro
            Dim oFinal As New OpSeguro
            oFinal.ios_acy_id = acy_id
            oFinal.ios_factot = alvirioGetValue(oAlvirioSeguro.DatosOperacionesSeguros.ImporteTotal)
            oFinal.ios_year = nEjercicio
            oFinal.ios_eminif = oAlvirioSeguro.DatosPresentacion.NIFPresentador
            oFinal.ios_ge1_em = SysTipos.GeoCountry.valEspana
            ' Timestamps that fail to parse are left as Date.MinValue.
            Date.TryParse(oAlvirioSeguro.DatosPresentacion.TimestampPresentacion, oFinal.aeatFechaPresentacion)
            Date.TryParse(oAlvirioSeguro.EstadoOperacionesSeguros.TimestampUltimaModificacion, oFinal.aeatFechaUltimaModificacion)
            oFinal.aeatErrorCodigo = oAlvirioSeguro.EstadoOperacionesSeguros.CodigoErrorRegistro
            oFinal.aeatErrorDescripcion = oAlvirioSeguro.EstadoOperacionesSeguros.DescripcionErrorRegistro
            oFinal.aeatEstado = oAlvirioSeguro.EstadoOperacionesSeguros.EstadoRegistro.ToString
            oFinal.aeatCSV = oAlvirioSeguro.DatosPresentacion.CSV
            ' The counterpart name is copied whenever a Contraparte exists, even when its
            ' identifier Item is Nothing.
            If oAlvirioSeguro.DatosOperacionesSeguros.Contraparte IsNot Nothing Then
                If oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.Item IsNot Nothing Then
                    If oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.Item.GetType Is GetType(alvirioGipuzkoaServiceOpTributarias.IDOtroType) Then
                        Dim oContra As alvirioGipuzkoaServiceOpTributarias.IDOtroType = oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.Item
                        oFinal.ios_recnif = oContra.ID
                        oFinal.ios_ge1_re = GipuzkoaOpSeguroGetPaisIso(oContra.CodigoPais)
                        ' The document type is looked up by the IDType enum member name, unlike
                        ' the payment send path, which subtracts 1 from a numeric id.
                        oFinal.ios_std_re = P_SysTipoDoc.M_GetValue(oContra.IDType.ToString)
                        oContra = Nothing
                    Else
                        oFinal.ios_recnif = oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.Item
                        oFinal.ios_ge1_re = SysTipos.GeoCountry.valEspana   ' Pais = España
                    End If
                End If
                oFinal.ios_recnom = oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.NombreRazon
            End If
            Return oFinal
        End Function

        ''' <summary>
        ''' Sends insurance operations in the same way as the payment send, but TipoEnvio fills the
        ''' header's communication type.
        ''' </summary>
        Private Sub GipuzkoaEnviarOpSeguroAltaModif(ByRef oParams As EnviarOpSeguroParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of OpSeguro), TipoEnvio As Byte)
            Dim oServiceOpSeguro As New alvirioGipuzkoaServiceOpTributarias.SuministroLROperacionesSeguros
            ' DatosEnvio is created before the request is built so XmlRequest can be set on it
            ' directly.
            oDatosEnvio = New DatosEnvio
            With oServiceOpSeguro
                .Cabecera = New alvirioGipuzkoaServiceOpTributarias.CabeceraAlvirio With {
                    .IDVersionAlvirio = alvirioGipuzkoaServiceOpTributarias.VersionAlvirioType.Item11,
                    .TipoComunicacion = CType(TipoEnvio, alvirioGipuzkoaServiceOpTributarias.ClaveTipoComunicacionType),
                    .Titular = New alvirioGipuzkoaServiceOpTributarias.PersonaFisicaJuridicaESType With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}
                }
                ' As with payments, the array gets aFras.Count slots, filled in list order.
                .RegistroLROperacionesSeguros = New alvirioGipuzkoaServiceOpTributarias.LROperacionesSegurosType(aFras.Count - 1) {}
                Dim i As Integer
                For Each oFra In aFras
                    .RegistroLROperacionesSeguros.SetValue(GipuzkoaGetOpSeguro(oParams, oFra), i)
                    i += 1
                Next
            End With
            oDatosEnvio.XmlRequest = Object2Xml(oServiceOpSeguro)
            Dim oServicio As New alvirioGipuzkoaServiceOpTributarias.alvirioService With {.Timeout = P_alvirioTimeOut}
            oServicio.ClientCertificates.Add(oParams.cert)

            Dim oRespuesta As alvirioGipuzkoaServiceOpTributarias.RespuestaLROperacionesSegurosType
            Try
                oRespuesta = oServicio.SuministroLROperacionesSeguros(oServiceOpSeguro)
                If oRespuesta.CSV IsNot Nothing Then
                    oDatosEnvio.Csv = oRespuesta.CSV
                Else
                    oDatosEnvio.Csv = String.Empty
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

            ' Recorded regardless of outcome. Per-record updates need both a positive id and a
            ' response.
            Dim nre_id As Integer = GeneraNuevoEnvio(oParams.acy_id, 8, oDatosEnvio)
            If nre_id > 0 AndAlso oRespuesta IsNot Nothing Then
                Dim sRecNif As String
                Dim nGe1Re As Short
                Dim nYear As Short
                Dim dTimeStamp As Date
                Dim wSql As New StringBuilder
                Dim fStop As Boolean
                If oRespuesta.DatosPresentacion Is Nothing OrElse Not Date.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, dTimeStamp) Then
                    dTimeStamp = Date.Now
                End If
                ' Every response line is matched with the year of the first item, so the batch is
                ' assumed to hold a single year and aFras must not be empty here.
                nYear = aFras(0).ios_year
                For Each oLinea In oRespuesta.RespuestaLinea
                    ' A counterpart that is not an IDOtroType is a Spanish NIF string. This
                    ' mirrors the mapping in GipuzkoaOpSeguro2OpSeguro.
                    If Not oLinea.Contraparte.Item.GetType Is GetType(alvirioGipuzkoaServiceOpTributarias.IDOtroType) Then
                        nGe1Re = SysTipos.GeoCountry.valEspana  ' Pais = ESPAÑA
                        sRecNif = oLinea.Contraparte.Item
                    Else
                        Dim oEmisor As alvirioGipuzkoaServiceOpTributarias.IDOtroType = oLinea.Contraparte.Item
                        sRecNif = oEmisor.ID
                        nGe1Re = GipuzkoaOpSeguroGetPaisIso(oEmisor.CodigoPais)
                        oEmisor = Nothing
                    End If
                    ' The key is counterpart NIF, country and year. Find returns the first list
                    ' item that matches.
                    Dim oSeguro As OpSeguro = oParams.lstOpSeguro.Find(Function(x) x.ios_recnif = sRecNif AndAlso x.ios_ge1_re = nGe1Re AndAlso x.ios_year = nYear)
                    If oSeguro IsNot Nothing Then
                        oSeguro.aeatErrorCodigo = oLinea.CodigoErrorRegistro
                        oSeguro.aeatErrorDescripcion = oLinea.DescripcionErrorRegistro
                        oSeguro.aeatEstado = oLinea.EstadoRegistro.ToString
                        oSeguro.aeatFechaPresentacion = dTimeStamp
                        ' Each matched line contributes its SQL to one batch, written with a
                        ' single M_DBSQLWrite call.
                        wSql.Append(oSeguro.M_GetConsultaRegistroEnvio(nre_id, oLinea.EstadoRegistro, oLinea.CodigoErrorRegistro & Space(1) & oLinea.DescripcionErrorRegistro))
                        If Not fStop AndAlso oLinea.EstadoRegistro = alvirioGipuzkoaServiceOpTributarias.EstadoRegistroType.Incorrecto Then fStop = True
                    End If
                Next
                ' Set only when at least one line came back Incorrecto; errCode stays empty.
                If fStop Then oDatosEnvio.errDescription = "Con errores"
                If wSql.Length > 0 Then
                    If Not P_Data.M_DBSQLWrite(wSql.ToString, Nothing) Then

                    End If
                End If
            End If
        End Sub
#End Region
    End Class
End Class
End Namespace
