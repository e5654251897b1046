' Builds the records sent to the remote service for intra-community operations and
' received-invoice payments, submits payment batches, and runs paged queries for received payments
' and insurance operations, turning the replies back into local objects. Per-invoice builders
' (AeatGetOpIntracom, AeatGetOpIntracomBaja, AeatGetPagoRecibida) each produce one record, and the
' sending routine collects them into a batch, serializes it, calls the service with the caller's
' certificate, logs the exchange through GeneraNuevoEnvio and writes each line's result back onto
' the matching item in the caller's list. The query routines loop page by page while a page comes
' back full, appending each page's XML and converted records to the parameter object passed by
' reference. Country ids are mapped to and from the service's country enums through the codes held
' by P_GeoCountry, and stored ids for service enums are shifted down by one on the way out and up
' by one on the way back.
Namespace Aeat
Partial Public Class ETAeat
  Implements IDisposable

  Partial Private Class Comm

#Region "Emitidas"
#Region "Op Intracomunitarias"
    ''' <summary>
    ''' Builds the cancellation record for one intra-community operation: only the settlement period
    ''' and the invoice identity (issue date, number, issuer id) are filled, with no issuer name,
    ''' counterparty or operation data, unlike AeatGetOpIntracom.
    ''' </summary>
    Private Function AeatGetOpIntracomBaja(ByRef oParams As ETAeat.EnviarOpIntracomParams, ByRef oOpIntracom As Facturas.OpIntracomunitaria) As alvirioServiceOpIntracomunitarias.LRBajaOperacionIntracomunitariaType
      Dim oLRBajaOperacionIntracomunitariaType As New alvirioServiceOpIntracomunitarias.LRBajaOperacionIntracomunitariaType()
      ' The month becomes a zero-based enum value, so a March invoice (month 3) yields 2, the
      ' third member of the period enum; the year is sent as text.
      oLRBajaOperacionIntracomunitariaType.PeriodoLiquidacion = New alvirioServiceOpIntracomunitarias.RegistroAlvirioPeriodoLiquidacion With {
        .Ejercicio = oOpIntracom.iop_facdat.Year.ToString,
        .Periodo = oOpIntracom.iop_facdat.Month - 1
      }

      oLRBajaOperacionIntracomunitariaType.IDFactura = New alvirioServiceOpIntracomunitarias.IDFacturaComunitariaType()
      oLRBajaOperacionIntracomunitariaType.IDFactura.FechaExpedicionFacturaEmisor = oOpIntracom.iop_facdat.ToString(alvirioDateFormat)
      oLRBajaOperacionIntracomunitariaType.IDFactura.NumSerieFacturaEmisor = oOpIntracom.iop_eminum

      oLRBajaOperacionIntracomunitariaType.IDFactura.IDEmisorFactura = New alvirioServiceOpIntracomunitarias.IDFacturaComunitariaTypeIDEmisorFactura
      ' An issuer whose country is Spain is sent as the bare tax id in Item; any other country
      ' wraps the id in IDOtroType with a country code and an id type.
      If oOpIntracom.iop_ge1_em = SysTipos.GeoCountry.valEspana Then
        ' 64 ESPAÑA
        oLRBajaOperacionIntracomunitariaType.IDFactura.IDEmisorFactura.Item = oOpIntracom.iop_eminif
      Else
        ' CodigoPaisSpecified must be True or the XML serializer leaves CodigoPais out; IDType is
        ' the stored id type minus one, so a stored iop_std_em of 2 selects enum value 1.
        oLRBajaOperacionIntracomunitariaType.IDFactura.IDEmisorFactura.Item = New alvirioServiceOpIntracomunitarias.IDOtroType With {
          .CodigoPaisSpecified = True,
          .CodigoPais = AeatOpIntracomGetPais(oOpIntracom.iop_ge1_em),
          .IDType = oOpIntracom.iop_std_em - 1,
          .ID = oOpIntracom.iop_eminif
        }
      End If

      Return oLRBajaOperacionIntracomunitariaType
    End Function
    ''' <summary>
    ''' Builds the full registration record for one intra-community operation; its period and
    ''' invoice identity are built exactly as in AeatGetOpIntracomBaja, so a change to one should be
    ''' mirrored in the other for both to describe the same invoice.
    ''' </summary>
    Private Function AeatGetOpIntracom(ByRef oParams As ETAeat.EnviarOpIntracomParams, ByRef oOpIntracom As Facturas.OpIntracomunitaria) As alvirioServiceOpIntracomunitarias.LROperacionIntracomunitariaType
      Dim oLROperacionIntracomunitariaType As New alvirioServiceOpIntracomunitarias.LROperacionIntracomunitariaType With {
                                                              .PeriodoLiquidacion = New alvirioServiceOpIntracomunitarias.RegistroAlvirioPeriodoLiquidacion With {
                                                               .Ejercicio = oOpIntracom.iop_facdat.Year.ToString,
                                                               .Periodo = oOpIntracom.iop_facdat.Month - 1
                                                              }
                                                            }
      oLROperacionIntracomunitariaType.IDFactura = New alvirioServiceOpIntracomunitarias.IDFacturaComunitariaType()
      oLROperacionIntracomunitariaType.IDFactura.FechaExpedicionFacturaEmisor = oOpIntracom.iop_facdat.ToString(alvirioDateFormat)
      oLROperacionIntracomunitariaType.IDFactura.NumSerieFacturaEmisor = oOpIntracom.iop_eminum

      oLROperacionIntracomunitariaType.IDFactura.IDEmisorFactura = New alvirioServiceOpIntracomunitarias.IDFacturaComunitariaTypeIDEmisorFactura
      ' Unlike the cancellation record, the issuer also carries its name here.
      oLROperacionIntracomunitariaType.IDFactura.IDEmisorFactura.NombreRazon = oOpIntracom.iop_eminom
      If oOpIntracom.iop_ge1_em = SysTipos.GeoCountry.valEspana Then
        ' 64 ESPAÑA
        oLROperacionIntracomunitariaType.IDFactura.IDEmisorFactura.Item = oOpIntracom.iop_eminif
      Else
        oLROperacionIntracomunitariaType.IDFactura.IDEmisorFactura.Item = New alvirioServiceOpIntracomunitarias.IDOtroType With {
          .CodigoPaisSpecified = True,
          .CodigoPais = AeatOpIntracomGetPais(oOpIntracom.iop_ge1_em),
          .IDType = oOpIntracom.iop_std_em - 1,
          .ID = oOpIntracom.iop_eminif
        }
      End If

      ' The counterparty name is always set; the representative's tax id is set only when
      ' non-empty, so an empty value leaves the field Nothing and out of the serialized XML.
      oLROperacionIntracomunitariaType.Contraparte = New alvirioServiceOpIntracomunitarias.PersonaFisicaJuridicaType With {
        .NombreRazon = oOpIntracom.iop_recnom
      }
      If Not String.IsNullOrEmpty(oOpIntracom.iop_clirep) Then
        oLROperacionIntracomunitariaType.Contraparte.NIFRepresentante = oOpIntracom.iop_clirep
      End If

      ' Same Spain versus other-country split as the issuer, but driven by the receiver fields
      ' iop_ge1_re and iop_std_re.
      If oOpIntracom.iop_ge1_re = SysTipos.GeoCountry.valEspana Then
        ' 64 ESPAÑA
        oLROperacionIntracomunitariaType.Contraparte.Item = oOpIntracom.iop_recnif
      Else
        oLROperacionIntracomunitariaType.Contraparte.Item = New alvirioServiceOpIntracomunitarias.IDOtroType With {
          .CodigoPaisSpecified = True,
          .CodigoPais = AeatOpIntracomGetPais(oOpIntracom.iop_ge1_re),
          .IDType = oOpIntracom.iop_std_re - 1,
          .ID = oOpIntracom.iop_recnif
        }
      End If
      ' ClaveDeclarado and TipoOperacion use the same minus-one offset as IDType; EstadoMiembro
      ' goes through the member-state enum rather than the general country enum, so a country
      ' whose code is not a member of CountryMiembroType makes Enum.Parse throw an
      ' ArgumentException.
      oLROperacionIntracomunitariaType.OperacionIntracomunitaria = New alvirioServiceOpIntracomunitarias.OperacionIntracomunitariaType With {
        .ClaveDeclarado = oOpIntracom.iop_stl_id - 1,
        .TipoOperacion = oOpIntracom.iop_stz_id - 1,
        .DescripcionBienes = oOpIntracom.iop_descri,
        .DireccionOperador = oOpIntracom.iop_addres,
        .EstadoMiembro = AeatOpIntracomGetPaisMiembro(oOpIntracom.iop_ge1_id),
        .FacturasODocumentacion = oOpIntracom.iop_docs,
        .PlazoOperacion = oOpIntracom.iop_plazo.ToString()
      }
      ' Each optional block below is added only when its source value is present, so absent data
      ' is omitted from the request instead of being sent as empty elements.
      If Not String.IsNullOrEmpty(oOpIntracom.iop_sucnif) Then
        oLROperacionIntracomunitariaType.OperacionIntracomunitaria.EntidadSucedida = New alvirioServiceOpIntracomunitarias.PersonaFisicaJuridicaUnicaESType With {
          .NIF = oOpIntracom.iop_sucnif,
          .NombreRazon = oOpIntracom.iop_sucnam
        }
      End If
      If Not String.IsNullOrEmpty(oOpIntracom.iop_refext) Then
        oLROperacionIntracomunitariaType.OperacionIntracomunitaria.RefExterna = oOpIntracom.iop_refext
      End If
      If Not String.IsNullOrEmpty(oOpIntracom.iop_regfac) Then
        oLROperacionIntracomunitariaType.OperacionIntracomunitaria.NumRegistroAcuerdoFacturacion = oOpIntracom.iop_regfac
      End If
      ' The flag is only ever switched on; when iop_ggered is False the Specified field stays
      ' False and the element is omitted entirely rather than sent with a negative value.
      If oOpIntracom.iop_ggered Then
        oLROperacionIntracomunitariaType.OperacionIntracomunitaria.RegPrevioGGEEoREDEMEoCompetenciaSpecified = True
        oLROperacionIntracomunitariaType.OperacionIntracomunitaria.RegPrevioGGEEoREDEMEoCompetencia = alvirioServiceOpIntracomunitarias.RegPrevioGGEEoREDEMEoCompetenciaType.S
      End If
      Return oLROperacionIntracomunitariaType
    End Function
    ''' <summary>
    ''' Service country to local id: the enum member's name is taken as the country code and looked
    ''' up with P_GeoCountry.M_GetValue; it is the inverse of AeatOpIntracomGetPais.
    ''' </summary>
    Private Function AeatOpIntracomGetPaisIso(alvirioPais As alvirioServiceOpIntracomunitarias.CountryType2) As Short
      Return P_GeoCountry.M_GetValue([Enum].GetName(GetType(alvirioServiceOpIntracomunitarias.CountryType2), alvirioPais))
    End Function
    ''' <summary>
    ''' Local id to service country: M_GetCode gives the code, which is parsed as an enum member
    ''' name; Enum.Parse throws when the code is not a member of CountryType2.
    ''' </summary>
    Private Function AeatOpIntracomGetPais(ge1_id As Short) As alvirioServiceOpIntracomunitarias.CountryType2
      Return [Enum].Parse(GetType(alvirioServiceOpIntracomunitarias.CountryType2), P_GeoCountry.M_GetCode(ge1_id))
    End Function
    Private Function AeatOpIntracomGetPaisMiembro(ge1_id As Short) As alvirioServiceOpIntracomunitarias.CountryMiembroType
      Return [Enum].Parse(GetType(alvirioServiceOpIntracomunitarias.CountryMiembroType), P_GeoCountry.M_GetCode(ge1_id))
    End Function
#End Region

#Region "Pagos Recibidas"
    ''' <summary>
    ''' Sends a batch of received-invoice payments in one call. oDatosEnvio is replaced with a new
    ''' object holding the request XML, then filled with either the response or the error, and the
    ''' exchange is logged; per-line results are then copied onto the matching items of
    ''' oParams.lstPagosRecibidas.
    ''' </summary>
    Private Sub AeatEnviarPagosRecibidaAltaModif(ByRef oParams As ETAeat.EnviarPagosRecibidasParams, ByRef oDatosEnvio As ETAeat.DatosEnvio, ByRef aFras As List(Of Facturas.PagoRecibida), TipoEnvio As Byte)
      Dim oSuministroLRPagosRecibidasType As alvirioServicePagoRecibidas.SuministroLRPagosRecibidas
      Dim i As Integer
      Dim iId As Integer

      ' An upper bound of aFras.Count - 1 gives exactly one slot per payment, and an empty list
      ' gives a zero-length array.
      oSuministroLRPagosRecibidasType = New alvirioServicePagoRecibidas.SuministroLRPagosRecibidas() With {
        .Cabecera = New alvirioServicePagoRecibidas.CabeceraAlvirioCobrosPagos() With {
          .IDVersionAlvirio = alvirioServicePagoRecibidas.VersionAlvirioType.Item11,
          .Titular = New alvirioServicePagoRecibidas.PersonaFisicaJuridicaESType() With {
            .NIF = oParams.TitularNif,
            .NombreRazon = oParams.TitularNombre
          }
        },
        .RegistroLRPagos = New alvirioServicePagoRecibidas.LRPagosEmitidasType(aFras.Count - 1) {}
      }
      i = 0
      For Each aFra As Facturas.PagoRecibida In aFras
        ' Slots are filled in list order, so array position i is the i-th payment in aFras.
        oSuministroLRPagosRecibidasType.RegistroLRPagos.SetValue(AeatGetPagoRecibida(oParams, aFra), i)
        i = i + 1
      Next
      ' The request XML is captured before the call, so it is logged even when the call fails.
      oDatosEnvio = New ETAeat.DatosEnvio With {
        .XmlRequest = Object2Xml(oSuministroLRPagosRecibidasType)
      }
      ' The timeout comes from P_alvirioTimeOut; the URL is overridden only when the setting is
      ' non-empty, otherwise the proxy's built-in URL is used.
      Dim oAlvirioService As New alvirioServicePagoRecibidas.alvirioService With {
        .Timeout = P_alvirioTimeOut
      }
      If Not String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) Then
        oAlvirioService.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
      End If
      ' The caller's client certificate is attached for authentication on the HTTPS call.
      oAlvirioService.ClientCertificates.Add(oParams.cert)
      Dim oSuministroLRPagosRecibidas As alvirioServicePagoRecibidas.RespuestaLRPagosRecibidasType

      ' On success the CSV (an empty string when the reply has none) and the per-line XML are
      ' stored and both error fields are cleared; on any exception GetRespuestaError splits the
      ' message into code and description and the full exception text becomes XmlResponse.
      Try
        oSuministroLRPagosRecibidas = oAlvirioService.SuministroLRPagosRecibidas(oSuministroLRPagosRecibidasType)
        If Not oSuministroLRPagosRecibidas.CSV Is Nothing Then
          oDatosEnvio.Csv = oSuministroLRPagosRecibidas.CSV
        Else
          oDatosEnvio.Csv = String.Empty
        End If
        oDatosEnvio.XmlResponse = Object2Xml(oSuministroLRPagosRecibidas.RespuestaLinea)
        oDatosEnvio.errCode = String.Empty
        oDatosEnvio.errDescription = String.Empty
      Catch ex As Exception
        oSuministroLRPagosRecibidas = Nothing
        GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
        oDatosEnvio.Csv = String.Empty
        oDatosEnvio.XmlResponse = ex.ToString()
      End Try

      ' The exchange is logged in both cases; per-line processing runs only when the log returns a
      ' positive id and the service actually answered.
      iId = GeneraNuevoEnvio(oParams.acy_id, 4, oDatosEnvio)
      If iId > 0 AndAlso Not oSuministroLRPagosRecibidas Is Nothing Then
        Dim oRespuesta As New RespuestaEnvio()
        Dim oErr As New Text.StringBuilder
        Dim bConError As Boolean
        Dim oFra As Facturas.PagoRecibida
        Dim ofr_emipai As Short

        ' The presentation timestamp falls back to the current time when the reply has no
        ' presentation data or the text cannot be parsed.
        If oSuministroLRPagosRecibidas.DatosPresentacion Is Nothing OrElse Not Date.TryParse(oSuministroLRPagosRecibidas.DatosPresentacion.TimestampPresentacion, oRespuesta.aeatFechaPresentacion) Then
          oRespuesta.aeatFechaPresentacion = Date.Now
        End If

        For Each pl As alvirioServicePagoRecibidas.RespuestaRecibidaPagoType In oSuministroLRPagosRecibidas.RespuestaLinea
          ' One RespuestaEnvio parent is shared by all lines, so its expedition date and issuer id
          ' are overwritten for each line and hold the current line's values when the Find below
          ' runs with this line object's FindVto as predicate.
          Dim oRespuestaLinea As New RespuestaEnvioLinea With {.oParent = oRespuesta, .oRespuestaPagosRecibidasType1 = pl}
          ' If the text does not parse, TryParse stores Date.MinValue in the target.
          Date.TryParse(oRespuestaLinea.oRespuestaPagosRecibidasType1.IDFactura.FechaExpedicionFacturaEmisor, oRespuestaLinea.oParent.aeatFechaExpedicion)

          ' Mirrors the request: an IDOtroType item is a foreign issuer whose country is converted
          ' back to a local id, and anything else is a Spanish issuer whose item is the bare id
          ' string.
          If oRespuestaLinea.oRespuestaPagosRecibidasType1.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioServicePagoRecibidas.IDOtroType) Then
            Dim ofr_emitin As alvirioServicePagoRecibidas.IDOtroType
            ofr_emitin = oRespuestaLinea.oRespuestaPagosRecibidasType1.IDFactura.IDEmisorFactura.Item
            oRespuestaLinea.oParent.aeatFacturaIdEmisorFactura = ofr_emitin.ID
            ofr_emipai = AeatPagoRecibidasGetPaisIso(ofr_emitin.CodigoPais)
            ofr_emitin = Nothing
          Else
            ofr_emipai = SysTipos.GeoCountry.valEspana
            oRespuestaLinea.oParent.aeatFacturaIdEmisorFactura = CStr(oRespuestaLinea.oRespuestaPagosRecibidasType1.IDFactura.IDEmisorFactura.Item)
          End If

          ' Response lines with no matching payment in the caller's list are skipped with no error
          ' and no SQL written.
          oFra = oParams.lstPagosRecibidas.Find(AddressOf oRespuestaLinea.FindVto)
          If Not oFra Is Nothing Then
            oFra.aeatErrorCodigo = oRespuestaLinea.oRespuestaPagosRecibidasType1.CodigoErrorRegistro
            oFra.aeatErrorDescripcion = oRespuestaLinea.oRespuestaPagosRecibidasType1.DescripcionErrorRegistro
            oFra.aeatFechaPresentacion = oRespuestaLinea.oParent.aeatFechaPresentacion

            ' Each matched line adds the statement text from M_GetConsultaRegistroEnvio for this
            ' log id and state, with error code and description joined by a single space.
            oErr.Append(oFra.M_GetConsultaRegistroEnvio(iId, oRespuestaLinea.oRespuestaPagosRecibidasType1.EstadoRegistro, oRespuestaLinea.oRespuestaPagosRecibidasType1.CodigoErrorRegistro & Space(1) & oRespuestaLinea.oRespuestaPagosRecibidasType1.DescripcionErrorRegistro))

            ' A single Incorrecto line marks the whole submission; after the loop this sets
            ' errDescription, replacing the empty value set on success.
            If Not bConError AndAlso oRespuestaLinea.oRespuestaPagosRecibidasType1.EstadoRegistro = alvirioServicePagoRecibidas.EstadoRegistroType.Incorrecto Then
              bConError = True
            End If
          End If
        Next
        If bConError Then
          oDatosEnvio.errDescription = "Con errores"
        End If
        ' All the collected statements are written in one call after the loop, and nothing is
        ' written when no line matched.
        If oErr.Length > 0 Then
          If Not P_Data.M_DBSQLWrite(oErr.ToString, Nothing) Then
          End If
        End If
      End If
    End Sub
    ''' <summary>
    ''' Builds one payment record: the invoice identity (issuer, number, issue date ifr_facdex)
    ''' comes from the linked P_FacturaRecibida, not from the payment itself, using the same Spain
    ''' versus other-country rule as the intra-community builders.
    ''' </summary>
    Private Function AeatGetPagoRecibida(ByRef oParams As ETAeat.EnviarPagosRecibidasParams, ByRef oPago As Facturas.PagoRecibida) As alvirioServicePagoRecibidas.LRPagosEmitidasType
      Dim oLRPagosEmitidasType As New alvirioServicePagoRecibidas.LRPagosEmitidasType()
      Dim ofr_emitin As New alvirioServicePagoRecibidas.IDFacturaRecibidaNombreBCTypeIDEmisorFactura With {
        .NombreRazon = oPago.P_FacturaRecibida.ifr_eminom
      }
      If oPago.P_FacturaRecibida.ifr_ge1_em = SysTipos.GeoCountry.valEspana Then
        ' 64 ESPAÑA
        ofr_emitin.Item = oPago.P_FacturaRecibida.ifr_eminif
      Else
        ofr_emitin.Item = New alvirioServicePagoRecibidas.IDOtroType With {
          .CodigoPaisSpecified = True,
          .CodigoPais = AeatPagoRecibidasGetPais(oPago.P_FacturaRecibida.ifr_ge1_em),
          .IDType = oPago.P_FacturaRecibida.ifr_std_em - 1,
          .ID = oPago.P_FacturaRecibida.ifr_eminif
        }
      End If
      oLRPagosEmitidasType.IDFactura = New alvirioServicePagoRecibidas.IDFacturaRecibidaNombreBCType With {
        .IDEmisorFactura = ofr_emitin,
        .NumSerieFacturaEmisor = oPago.P_FacturaRecibida.ifr_eminum,
        .FechaExpedicionFacturaEmisor = oPago.P_FacturaRecibida.ifr_facdex.ToString(alvirioDateFormat)
      }
      ' An upper bound of 0 creates a one-element array, so each record carries exactly one
      ' payment; Medio is the stored means id minus one.
      oLRPagosEmitidasType.Pagos = New alvirioServicePagoRecibidas.DatosPagoCobroType(0) {}
      oLRPagosEmitidasType.Pagos(0) = New alvirioServicePagoRecibidas.DatosPagoCobroType With {
          .Importe = alvirioImporte2String(oPago.icr_total, False),
          .Cuenta_O_Medio = oPago.icr_accoun,
          .Fecha = oPago.icr_datope.ToString(alvirioDateFormat),
          .Medio = oPago.icr_stm_id - 1
        }
      Return oLRPagosEmitidasType
    End Function
    Private Sub AeatConsultarPagosRecibidas(ByRef oParam As ETAeat.ConsultarPagosRecibidasParams)
      ' No Timeout is set here, so the proxy default applies rather than P_alvirioTimeOut.
      Dim oAlvirioService As New alvirioServicePagoRecibidas.alvirioService()
      Dim oConsultaPagosType As New alvirioServicePagoRecibidas.ConsultaPagosType() With {
        .Cabecera = New alvirioServicePagoRecibidas.CabeceraConsultaAlvirio() With {
          .IDVersionAlvirio = alvirioServicePagoRecibidas.VersionAlvirioType.Item11,
          .Titular = New alvirioServicePagoRecibidas.PersonaFisicaJuridicaUnicaESType() With {
            .NIF = oParam.TitularNif,
            .NombreRazon = oParam.TitularNombre
          }
        },
        .FiltroConsultaPagos = New alvirioServicePagoRecibidas.LRFiltroPagosType()
      }
      Dim oRespuesta As alvirioServicePagoRecibidas.RespuestaConsultaPagosType

      If Not String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) Then
        oAlvirioService.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
      End If

      oAlvirioService.ClientCertificates.Add(oParam.cert)

      ' Cleared first so that pages are concatenated from empty.
      oParam.XmlResponse = String.Empty

      Dim bPagination As Boolean = True
      Dim iPagina As Integer

      ' Each pass resets bPagination, and the loop continues only when a page returns exactly
      ' K_MaxFacturas records; a shorter page, a non-data result or an exception (which leaves
      ' oRespuesta Nothing) ends it, and records from earlier pages stay in the list.
      While bPagination
        bPagination = False
        iPagina = iPagina + 1
        RaiseEvent E_Message(String.Format(ConsultandoPagosRecibidas, iPagina.ToString("N0")), EventLogEntryType.Information)
        Try
          oRespuesta = oAlvirioService.ConsultaLRPagosRecibidas(oConsultaPagosType)
        Catch ex As Exception
          oRespuesta = Nothing
          GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
        End Try
        If Not oRespuesta Is Nothing Then
          If oRespuesta.ResultadoConsulta = alvirioServicePagoRecibidas.ResultadoConsultaType.ConDatos Then
            ' Each page's XML is appended as it arrives, so after several pages XmlResponse is a
            ' run of separate XML documents rather than a single one.
            oParam.XmlResponse = oParam.XmlResponse & Object2Xml(oRespuesta)
            bPagination = oRespuesta.RegistroRespuestaConsultaPagos.Count = K_MaxFacturas
            ' The list is created on the first page, and later pages are added to it.
            If iPagina = 1 Then
              oParam.lstPagosRecibidas = New List(Of Facturas.PagoRecibida)
            End If
            Dim nEjercicio As Short = 0
            For Each oRegistroRespuestaConsultaFacturasRecibidasType As alvirioServicePagoRecibidas.RegistroRespuestaConsultaPagosType In oRespuesta.RegistroRespuestaConsultaPagos
              oParam.lstPagosRecibidas.Add(AeatPagoRecibida2PagoRecibida(oRegistroRespuestaConsultaFacturasRecibidasType, oParam.acy_id, nEjercicio))
            Next
            If bPagination Then
              ' The paging key is the number of the page just fetched, so after page 1 the next
              ' request sends ClavePaginacion = 1.
              oConsultaPagosType.FiltroConsultaPagos.ClavePaginacion = iPagina
            End If
          Else
            ' A result other than ConDatos on any page sets code "0" and "Sin datos" and ends the
            ' loop; on page 1 this means lstPagosRecibidas is not created and keeps whatever the
            ' caller left in it.
            oParam.errCode = "0"
            oParam.errDescription = "Sin datos"
          End If
        End If
      End While
    End Sub
    ''' <summary>
    ''' Converts one query record into a local payment: the amount goes through alvirioGetValue,
    ''' unparsable dates become Date.MinValue, and the last-modified date is set to
    ''' P_Data.P_EmptyDate.
    ''' </summary>
    Private Function AeatPagoRecibida2PagoRecibida(oAlvirioFactura As alvirioServicePagoRecibidas.RegistroRespuestaConsultaPagosType, acy_id As Integer, nEjercicio As Short) As Facturas.PagoRecibida
      Dim oPagoRecibida As New Facturas.PagoRecibida With {
        .icr_total = alvirioGetValue(oAlvirioFactura.DatosPago.Importe)
      }
      Date.TryParse(oAlvirioFactura.DatosPago.Fecha, oPagoRecibida.icr_datope)
      oPagoRecibida.icr_accoun = oAlvirioFactura.DatosPago.Cuenta_O_Medio
      ' Plus one reverses the minus one in AeatGetPagoRecibida: a stored means id of 3 is sent as
      ' 2 and read back as 3.
      oPagoRecibida.icr_stm_id = oAlvirioFactura.DatosPago.Medio + 1
      Date.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion, oPagoRecibida.aeatFechaPresentacion)
      oPagoRecibida.aeatFechaUltimaModificacion = P_Data.P_EmptyDate
      Return oPagoRecibida
    End Function
    ''' <summary>
    ''' Same name-based country mapping as the intra-community pair, but for the payments proxy's
    ''' own CountryType2 enum.
    ''' </summary>
    Private Function AeatPagoRecibidasGetPaisIso(alvirioPais As alvirioServicePagoRecibidas.CountryType2) As Short
      Return P_GeoCountry.M_GetValue([Enum].GetName(GetType(alvirioServicePagoRecibidas.CountryType2), alvirioPais))
    End Function
    Private Function AeatPagoRecibidasGetPais(ge1_id As Short) As alvirioServicePagoRecibidas.CountryType2
      Return [Enum].Parse(GetType(alvirioServicePagoRecibidas.CountryType2), P_GeoCountry.M_GetCode(ge1_id))
    End Function
#End Region

#Region "Op Seguros"
    ''' <summary>
    ''' Queries insurance operations for a whole year, page by page, into oParam.lstOpSeguro,
    ''' following the same loop, error and "Sin datos" rules as AeatConsultarPagosRecibidas.
    ''' </summary>
    Private Sub AeatConsultarOpSeguro(ByRef oParam As ETAeat.ConsultarOpSeguroParams)
      ' As in the payments query, no Timeout is set on this proxy.
      Dim oAlvirioService As New alvirioServiceOpTributarias.alvirioService()
      Dim oLRConsultaLROperacionesSegurosType As New alvirioServiceOpTributarias.LRConsultaLROperacionesSegurosType() With {
        .Cabecera = New alvirioServiceOpTributarias.CabeceraConsultaAlvirio() With {
          .IDVersionAlvirio = alvirioServiceOpTributarias.VersionAlvirioType.Item11,
          .Titular = New alvirioServiceOpTributarias.PersonaFisicaJuridicaUnicaESType() With {
            .NIF = oParam.TitularNif,
            .NombreRazon = oParam.TitularNombre
          }
        },
        .FiltroConsulta = New alvirioServiceOpTributarias.LRFiltroOperacionesSegurosType()
      }
      ' The period is the fixed member Item0A rather than a month, with the year taken from
      ' oParam.Ejercicio.
      oLRConsultaLROperacionesSegurosType.FiltroConsulta.PeriodoLiquidacion = New alvirioServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion With {
        .Ejercicio = oParam.Ejercicio.ToString,
        .Periodo = alvirioServiceOpTributarias.TipoPeriodoType.Item0A
      }
      Dim oRespuesta As alvirioServiceOpTributarias.RespuestaConsultaLROperacionesSegurosType

      If Not String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl) Then
        oAlvirioService.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
      End If

      oAlvirioService.ClientCertificates.Add(oParam.cert)

      oParam.XmlResponse = String.Empty

      Dim bPagination As Boolean = True
      Dim iPagina As Integer

      While bPagination
        bPagination = False
        iPagina = iPagina + 1
        RaiseEvent E_Message(String.Format(ConsultandoOpSeguros, iPagina.ToString("N0")), EventLogEntryType.Information)
        Try
          oRespuesta = oAlvirioService.ConsultaLROperacionesSeguros(oLRConsultaLROperacionesSegurosType)
        Catch ex As Exception
          oRespuesta = Nothing
          GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
        End Try
        If Not oRespuesta Is Nothing Then
          If oRespuesta.ResultadoConsulta = alvirioServiceOpTributarias.ResultadoConsultaType.ConDatos Then
            oParam.XmlResponse = oParam.XmlResponse & Object2Xml(oRespuesta)
            ' Same rule as the payments query: only a page holding exactly K_MaxFacturas records
            ' asks for another page.
            bPagination = oRespuesta.RegistroRespuestaConsultaLROperacionesSeguros.Count = K_MaxFacturas
            If iPagina = 1 Then
              oParam.lstOpSeguro = New List(Of Facturas.OpSeguro)
            End If
            ' The year is read from the response's period; CShort throws if that text is not
            ' numeric.
            Dim nEjercicio As Short = CShort(oRespuesta.PeriodoLiquidacion.Ejercicio)
            For Each oRegistroRespuestaConsultaLROperacionesSeguros As alvirioServiceOpTributarias.RegistroRespuestaConsultaOperacionesSegurosType In oRespuesta.RegistroRespuestaConsultaLROperacionesSeguros
              oParam.lstOpSeguro.Add(AeatOpSeguro2OpSeguro(oRegistroRespuestaConsultaLROperacionesSeguros, oParam.acy_id, nEjercicio))
            Next
            If bPagination Then
              ' Here the paging key is the last record's counterparty and operation key rather
              ' than a page number, and a new key object replaces the previous one on each page.
              oLRConsultaLROperacionesSegurosType.FiltroConsulta.ClavePaginacion = New alvirioServiceOpTributarias.LRFiltroOperacionesSegurosTypeClavePaginacion
              oLRConsultaLROperacionesSegurosType.FiltroConsulta.ClavePaginacion.Contraparte = oRespuesta.RegistroRespuestaConsultaLROperacionesSeguros(oRespuesta.RegistroRespuestaConsultaLROperacionesSeguros.Count - 1).DatosOperacionesSeguros.Contraparte
              oLRConsultaLROperacionesSegurosType.FiltroConsulta.ClavePaginacion.ClaveOperacion = oRespuesta.RegistroRespuestaConsultaLROperacionesSeguros(oRespuesta.RegistroRespuestaConsultaLROperacionesSeguros.Count - 1).DatosOperacionesSeguros.ClaveOperacion
            End If
          Else
            ' As in the payments query, a page with no data ends the loop with code "0", and on
            ' page 1 lstOpSeguro is left as the caller had it.
            oParam.errCode = "0"
            oParam.errDescription = "Sin datos"
          End If
        End If
      End While
    End Sub
#End Region
#End Region

  End Class
End Class
End Namespace
