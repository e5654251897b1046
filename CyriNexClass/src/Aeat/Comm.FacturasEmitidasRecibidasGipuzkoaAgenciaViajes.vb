' Sends and queries issued and received invoices by handing them to the handlers for the tax
' agency in P_AgenciaTributaria, with Aeat and Navarra sharing one set of handlers; it also
' queries and submits Gipuzkoa travel-agency records. Before sending, any invoice whose P_IfmId is
' 0 is loaded. The list is then split by its pending status into new, modified and cancelled
' groups, and each group is sent only if it is non-empty and its P_PreparaDatos flag is set. The
' travel-agency query reads the service page by page into oParam.lstAgenciaViajes. The
' travel-agency send builds one request, registers the send through GeneraNuevoEnvio, and writes
' each returned line back to the matching entry in lstAgenciaViajes and to the database.
Imports System.Data.SqlClient
Imports System.Web.Services.Protocols
Imports System.Security.Cryptography.X509Certificates
Imports System.Security

Namespace Aeat
Partial Public Class ETAeat
	Implements IDisposable

	Partial Private Class Comm
#Region "Declaraciones"

#End Region

#Region "Facturas Emitidas"
		''' <summary>
		''' Does nothing when oParam or its invoice list is Nothing. For an agency value not listed
		''' in the Select, nothing is sent.
		''' </summary>
		Public Sub M_EnviarFacturasEmitidas(ByRef oParam As EnviarFacturasEmitidasParams)
			If Not oParam Is Nothing AndAlso Not oParam.lstFacturas Is Nothing Then

				For Each oFra As Facturas.Emitida In oParam.lstFacturas
					' Loading happens first so that P_StatusComm is filled in before the three
					' FindAll filters read it.
					If oFra.P_IfmId = 0 Then Call oFra.M_Load()
				Next

				' An invoice whose status is none of the three pending values falls into no group
				' and is not sent.
				Dim aAltas As List(Of Facturas.Emitida) = oParam.lstFacturas.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteAlta)
				Dim aMods As List(Of Facturas.Emitida) = oParam.lstFacturas.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteModif)
				Dim aBajs As List(Of Facturas.Emitida) = oParam.lstFacturas.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteBaja)

				Select Case P_AgenciaTributaria
					Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra
						' The last argument is the send type, 0 for new records and 1 for
						' modifications. Each group gets its own DatosEnvio on oParam, so the
						' results of the new, modified and cancelled sends are kept apart.
						If aAltas.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasEmitidasAlta Then Call AeatEnviarFacturasEmitidasAltaModif(oParam, oParam.DatosEnvioAlta, aAltas, 0)
						If aMods.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasEmitidasModif Then Call AeatEnviarFacturasEmitidasAltaModif(oParam, oParam.DatosEnvioModif, aMods, 1)
						If aBajs.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasEmitidasBaja Then Call AeatEnviarFacturasEmitidasBaja(oParam, oParam.DatosEnvioBaja, aBajs)
					Case AgenciaTributaria.Gipuzkoa
						If aAltas.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasEmitidasAlta Then Call GipuzkoaEnviarFacturasEmitidasAltaModif(oParam, oParam.DatosEnvioAlta, aAltas, 0)
						If aMods.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasEmitidasModif Then Call GipuzkoaEnviarFacturasEmitidasAltaModif(oParam, oParam.DatosEnvioModif, aMods, 1)
						If aBajs.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasEmitidasBaja Then Call GipuzkoaEnviarFacturasEmitidasBaja(oParam, oParam.DatosEnvioBaja, aBajs)
					Case AgenciaTributaria.Bizkaia
						If aAltas.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasEmitidasAlta Then Call BizkaiaEnviarFacturasEmitidasAltaModif(oParam, oParam.DatosEnvioAlta, aAltas, 0)
						If aMods.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasEmitidasModif Then Call BizkaiaEnviarFacturasEmitidasAltaModif(oParam, oParam.DatosEnvioModif, aMods, 1)
						If aBajs.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasEmitidasBaja Then Call BizkaiaEnviarFacturasEmitidasBaja(oParam, oParam.DatosEnvioBaja, aBajs)
					Case AgenciaTributaria.Araba
						If aAltas.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasEmitidasAlta Then Call ArabaEnviarFacturasEmitidasAltaModif(oParam, oParam.DatosEnvioAlta, aAltas, 0)
						If aMods.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasEmitidasModif Then Call ArabaEnviarFacturasEmitidasAltaModif(oParam, oParam.DatosEnvioModif, aMods, 1)
						If aBajs.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasEmitidasBaja Then Call ArabaEnviarFacturasEmitidasBaja(oParam, oParam.DatosEnvioBaja, aBajs)
				End Select

			End If
		End Sub

		''' <summary>
		''' For an agency value not listed here, no handler runs and oParam is returned unchanged.
		''' </summary>
		Public Sub M_ConsultarFacturasEmitidas(ByRef oParam As ConsultarFacturasEmitidasParams)
			Select Case P_AgenciaTributaria
				Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra : Call AeatConsultarFacturasEmitidas(oParam)
				Case AgenciaTributaria.Gipuzkoa : Call GipuzkoaConsultarFacturasEmitidas(oParam)
				Case AgenciaTributaria.Bizkaia : Call BizkaiaConsultarFacturasEmitidas(oParam)
				Case AgenciaTributaria.Araba : Call ArabaConsultarFacturasEmitidas(oParam)
			End Select
		End Sub
#End Region

#Region "Facturas Recibidas"
		''' <summary>
		''' Unlike the issued-invoice send, there is no Nothing check here, so the caller must
		''' supply oParam with lstFacturas set.
		''' </summary>
		Public Sub M_EnviarFacturasRecibidas(ByRef oParam As EnviarFacturasRecibidasParams)
			For Each oFra As Facturas.Recibida In oParam.lstFacturas
				If oFra.P_IfmId = 0 Then Call oFra.M_Load()
			Next

			Dim aAltas As List(Of Facturas.Recibida) = oParam.lstFacturas.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteAlta)
			Dim aMods As List(Of Facturas.Recibida) = oParam.lstFacturas.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteModif)
			Dim aBajs As List(Of Facturas.Recibida) = oParam.lstFacturas.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteBaja)

			Select Case P_AgenciaTributaria
				Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra
					If aAltas.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasRecibidasAlta Then Call AeatEnviarFacturasRecibidasAltaModif(oParam, oParam.DatosEnvioAlta, aAltas, 0)
					If aMods.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasRecibidasModif Then Call AeatEnviarFacturasRecibidasAltaModif(oParam, oParam.DatosEnvioModif, aMods, 1)
					If aBajs.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasRecibidasBaja Then Call AeatEnviarFacturasRecibidasBaja(oParam, oParam.DatosEnvioBaja, aBajs)
				Case AgenciaTributaria.Gipuzkoa
					If aAltas.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasRecibidasAlta Then Call GipuzkoaEnviarFacturasRecibidasAltaModif(oParam, oParam.DatosEnvioAlta, aAltas, 0)
					If aMods.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasRecibidasModif Then Call GipuzkoaEnviarFacturasRecibidasAltaModif(oParam, oParam.DatosEnvioModif, aMods, 1)
					If aBajs.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasRecibidasBaja Then Call GipuzkoaEnviarFacturasRecibidasBaja(oParam, oParam.DatosEnvioBaja, aBajs)
				Case AgenciaTributaria.Bizkaia
					If aAltas.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasRecibidasAlta Then Call BizkaiaEnviarFacturasRecibidasAltaModif(oParam, oParam.DatosEnvioAlta, aAltas, 0)
					If aMods.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasRecibidasModif Then Call BizkaiaEnviarFacturasRecibidasAltaModif(oParam, oParam.DatosEnvioModif, aMods, 1)
					If aBajs.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasRecibidasBaja Then Call BizkaiaEnviarFacturasRecibidasBaja(oParam, oParam.DatosEnvioBaja, aBajs)
				Case AgenciaTributaria.Araba
					If aAltas.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasRecibidasAlta Then Call ArabaEnviarFacturasRecibidasAltaModif(oParam, oParam.DatosEnvioAlta, aAltas, 0)
					If aMods.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasRecibidasModif Then Call ArabaEnviarFacturasRecibidasAltaModif(oParam, oParam.DatosEnvioModif, aMods, 1)
					If aBajs.Count > 0 AndAlso oParam.P_PreparaDatos.FacturasRecibidasBaja Then Call ArabaEnviarFacturasRecibidasBaja(oParam, oParam.DatosEnvioBaja, aBajs)
			End Select
		End Sub

		Public Sub M_ConsultarFacturasRecibidas(ByRef oParam As ConsultarFacturasRecibidasParams)
			Select Case P_AgenciaTributaria
				Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra : Call AeatConsultarFacturasRecibidas(oParam)
				Case AgenciaTributaria.Gipuzkoa : Call GipuzkoaConsultarFacturasRecibidas(oParam)
				Case AgenciaTributaria.Bizkaia : Call BizkaiaConsultarFacturasRecibidas(oParam)
				Case AgenciaTributaria.Araba : Call ArabaConsultarFacturasRecibidas(oParam)
			End Select
		End Sub
#End Region

#Region "AgenciaViajes"
		''' <summary>
		''' Queries every travel-agency record for the holder and year in oParam, one page per
		''' service call. The raw XML of all pages is concatenated into XmlResponse, and the records
		''' are mapped into lstAgenciaViajes.
		''' </summary>
		Private Sub GipuzkoaConsultarAgenciaViajes(ByRef oParam As ConsultarAgenciaViajesParams)
			Dim oGipuzkoaService As New alvirioGipuzkoaServiceOpTributarias.alvirioService
			Dim GipuzkoaInFacturas As New alvirioGipuzkoaServiceOpTributarias.LRConsultaAgenciasViajesType
			GipuzkoaInFacturas.Cabecera = New alvirioGipuzkoaServiceOpTributarias.CabeceraConsultaAlvirio With {.IDVersionAlvirio = alvirioGipuzkoaServiceOpTributarias.VersionAlvirioType.Item11}

			GipuzkoaInFacturas.Cabecera.Titular = New alvirioGipuzkoaServiceOpTributarias.PersonaFisicaJuridicaUnicaESType With {.NIF = oParam.TitularNif, .NombreRazon = oParam.TitularNombre}
			GipuzkoaInFacturas.FiltroConsulta = New alvirioGipuzkoaServiceOpTributarias.LRFiltroAgenciasViajesType
			' The year filter is taken from oParam.Ejercicio, and the period is always fixed to
			' Item0A.
			GipuzkoaInFacturas.FiltroConsulta.PeriodoLiquidacion = New alvirioGipuzkoaServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion With {.Ejercicio = oParam.Ejercicio.ToString,
																																			.Periodo = alvirioGipuzkoaServiceOpTributarias.TipoPeriodoType.Item0A}

#Region "Asociamos el certificado"
			oGipuzkoaService.ClientCertificates.Add(oParam.cert)
#End Region

			' XmlResponse is cleared so that the pages build it up from empty.
			oParam.XmlResponse = String.Empty
			Dim aMore As Boolean = True
			Dim nPage As Integer

			While aMore
				' Resetting aMore at the start of each pass means that a failed call or a response
				' without data ends the loop. Only a full page keeps it running.
				aMore = False
				nPage += 1
				RaiseEvent E_Message(String.Format(ConsultandoAgenciaViajes, nPage.ToString("N0")), EventLogEntryType.Information)

				Dim apiResponse As alvirioGipuzkoaServiceOpTributarias.RespuestaConsultaLRAgenciasViajesType
				Try
					apiResponse = oGipuzkoaService.ConsultaLRAgenciasViajes(GipuzkoaInFacturas)

				Catch ex As Exception
					' On an exception the error fields are filled and the loop stops. Records from
					' earlier pages stay in lstAgenciaViajes.
					apiResponse = Nothing
					Call GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)
				End Try
				If Not apiResponse Is Nothing Then
					If apiResponse.ResultadoConsulta = alvirioGipuzkoaServiceOpTributarias.ResultadoConsultaType.ConDatos Then
						oParam.XmlResponse += Object2Xml(apiResponse)

						' A page holding exactly K_MaxFacturas records means more may follow. If
						' the last page is exactly full, one more request is made, and if it
						' reports no data, errCode becomes "0" and errDescription "Sin datos" even
						' though earlier pages returned data.
						aMore = apiResponse.RegistroRespuestaConsultaLRAgenciasViajes.Count = K_MaxFacturas

						' The list is only created when the first page has data. If the first
						' response is empty, lstAgenciaViajes keeps whatever it held before.
						If nPage = 1 Then oParam.lstAgenciaViajes = New List(Of Facturas.AgenciaViajes)
						' The year stored on each record is taken from the response, not from the
						' request.
						Dim nEjercicio As Short = CShort(apiResponse.PeriodoLiquidacion.Ejercicio)
						For Each oAlvirioSeguro As alvirioGipuzkoaServiceOpTributarias.RegistroRespuestaConsultaAgenciasViajesType In apiResponse.RegistroRespuestaConsultaLRAgenciasViajes
							oParam.lstAgenciaViajes.Add(GipuzkoaAgenciaViajes2AgenciaViajes(oAlvirioSeguro, oParam.acy_id, nEjercicio))
						Next
						' The next page starts after the Contraparte of the last record on this
						' page.
						If aMore Then GipuzkoaInFacturas.FiltroConsulta.ClavePaginacion = New alvirioGipuzkoaServiceOpTributarias.LRFiltroAgenciasViajesTypeClavePaginacion With {.Contraparte = apiResponse.RegistroRespuestaConsultaLRAgenciasViajes(apiResponse.RegistroRespuestaConsultaLRAgenciasViajes.Count - 1).DatosAgenciasViajes.Contraparte}
					Else
						oParam.errCode = "0"
						oParam.errDescription = "Sin datos"
					End If
				End If
			End While
		End Sub

		''' <summary>
		''' Builds a Facturas.AgenciaViajes from one service record, setting the caller's acy_id and
		''' the given year. The issuer country is always Spain.
		''' </summary>
		Private Function GipuzkoaAgenciaViajes2AgenciaViajes(ByVal oAlvirioSeguro As alvirioGipuzkoaServiceOpTributarias.RegistroRespuestaConsultaAgenciasViajesType, ByVal acy_id As Integer, ByVal nEjercicio As Short) As Facturas.AgenciaViajes

			Dim aFra As New Facturas.AgenciaViajes
			aFra.iav_acy_id = acy_id

			aFra.iav_factot = alvirioGetValue(oAlvirioSeguro.DatosAgenciasViajes.ImporteTotal)
			aFra.iav_year = nEjercicio

			aFra.iav_eminif = oAlvirioSeguro.DatosPresentacion.NIFPresentador

			aFra.iav_ge1_em = SysTipos.GeoCountry.valEspana

			' If a timestamp can't be parsed, TryParse leaves the field at Date.MinValue instead
			' of throwing.
			Date.TryParse(oAlvirioSeguro.DatosPresentacion.TimestampPresentacion, aFra.aeatFechaPresentacion)
			Date.TryParse(oAlvirioSeguro.EstadoAgenciasViajes.TimestampUltimaModificacion, aFra.aeatFechaUltimaModificacion)

			aFra.aeatErrorCodigo = oAlvirioSeguro.EstadoAgenciasViajes.CodigoErrorRegistro
			aFra.aeatErrorDescripcion = oAlvirioSeguro.EstadoAgenciasViajes.DescripcionErrorRegistro
			aFra.aeatEstado = oAlvirioSeguro.EstadoAgenciasViajes.EstadoRegistro.ToString

			' When there is no Contraparte, the recipient fields keep their defaults.
			If Not oAlvirioSeguro.DatosAgenciasViajes.Contraparte Is Nothing Then
				If Not oAlvirioSeguro.DatosAgenciasViajes.Contraparte.Item Is Nothing Then
					' An IDOtroType counterparty brings its own ID, country code and document
					' type. Any other item is read as a Spanish NIF string, with the country set
					' to Spain.
					If oAlvirioSeguro.DatosAgenciasViajes.Contraparte.Item.GetType = GetType(alvirioGipuzkoaServiceOpTributarias.IDOtroType) Then
						With CType(oAlvirioSeguro.DatosAgenciasViajes.Contraparte.Item, alvirioGipuzkoaServiceOpTributarias.IDOtroType)
							aFra.iav_recnif = .ID
							aFra.iav_ge1_re = GipuzkoaAgenciaViajesGetPaisIso(.CodigoPais)
							aFra.iav_std_re = P_SysTipoDoc.M_GetValue(.IDType.ToString)
						End With
					Else
						aFra.iav_recnif = CStr(oAlvirioSeguro.DatosAgenciasViajes.Contraparte.Item)
						aFra.iav_ge1_re = SysTipos.GeoCountry.valEspana
					End If
				End If
				aFra.iav_recnom = oAlvirioSeguro.DatosAgenciasViajes.Contraparte.NombreRazon
			End If
			Return aFra

		End Function

#Region "Enviar Facturas Modificacion de Ventas OSSs"
		''' <summary>
		''' Submits all of aFras in one request, with TipoEnvio as the communication type.
		''' oDatosEnvio is replaced with a new object, so any data the caller had in it is
		''' discarded.
		''' </summary>
		Private Sub GipuzkoaEnviarAgenciaViajesAltaModif(ByRef oParams As EnviarAgenciaViajesParams,
									ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.AgenciaViajes), ByVal TipoEnvio As Byte)

			Dim oGipuzkoaOutput As alvirioGipuzkoaServiceOpTributarias.RespuestaLRAgenciasViajesType
			Dim oGipuzkoaInput As New alvirioGipuzkoaServiceOpTributarias.SuministroLRAgenciasViajes
			Dim nIfacId As Integer
			Dim nIndice As Integer

			oDatosEnvio = New DatosEnvio

			With oGipuzkoaInput
				.Cabecera = New alvirioGipuzkoaServiceOpTributarias.CabeceraAlvirio With {.IDVersionAlvirio = alvirioGipuzkoaServiceOpTributarias.VersionAlvirioType.Item11,
																				 .TipoComunicacion = TipoEnvio}

				.Cabecera.Titular = New alvirioGipuzkoaServiceOpTributarias.PersonaFisicaJuridicaESType With {.NIF = oParams.TitularNif,
																										  .NombreRazon = oParams.TitularNombre}


				' The array is sized to aFras.Count; VB array bounds are inclusive, so its upper
				' bound is Count - 1. It is filled in list order through nIndice.
				.RegistroLRAgenciasViajes = New alvirioGipuzkoaServiceOpTributarias.LRAgenciasViajesType(aFras.Count - 1) {}
				For Each oFra As Facturas.AgenciaViajes In aFras
					.RegistroLRAgenciasViajes.SetValue(GipuzkoaGetAgenciaViajes(oParams, oFra), nIndice)
					nIndice += 1
				Next
			End With

			' The request XML is captured before the call, so it is recorded even if the send
			' fails.
			oDatosEnvio.XmlRequest = Object2Xml(oGipuzkoaInput)

			Dim oGipuzkoaService As New alvirioGipuzkoaServiceOpTributarias.alvirioService With {.Timeout = P_alvirioTimeOut}
			oGipuzkoaService.ClientCertificates.Add(oParams.cert)
			Try
				oGipuzkoaOutput = oGipuzkoaService.SuministroLRAgenciasViajes(oGipuzkoaInput)

				' The CSV is stored as an empty string when the response has none.
				If Not oGipuzkoaOutput.CSV Is Nothing Then
					oDatosEnvio.Csv = oGipuzkoaOutput.CSV
				Else
					oDatosEnvio.Csv = String.Empty
				End If

				oDatosEnvio.XmlResponse = Object2Xml(oGipuzkoaOutput.RespuestaLinea)
				oDatosEnvio.errCode = String.Empty
				oDatosEnvio.errDescription = String.Empty

			Catch ex As Exception
				oGipuzkoaOutput = Nothing
				' On failure the error code and description come from the exception message. The
				' full exception text is stored as the response XML, and oGipuzkoaOutput is set to
				' Nothing so the per-line processing below is skipped.
				Call GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
				oDatosEnvio.Csv = String.Empty
				oDatosEnvio.XmlResponse = ex.ToString
			End Try
			' The send is registered whether the call succeeded or failed. Line results are
			' processed only when a positive id comes back and a response exists.
			nIfacId = GeneraNuevoEnvio(oParams.acy_id, 9, oDatosEnvio)
			If nIfacId > 0 AndAlso Not oGipuzkoaOutput Is Nothing Then
				Dim sbWork As New Text.StringBuilder
				Dim dFecha As Date

				' If the response has no presentation data or an unparsable timestamp, the current
				' time is used as the presentation date.
				If oGipuzkoaOutput.DatosPresentacion Is Nothing OrElse Date.TryParse(oGipuzkoaOutput.DatosPresentacion.TimestampPresentacion, dFecha) = False Then dFecha = Date.Now


#Region "Procesamos las respuestas"
				Dim oFraTmp As Facturas.AgenciaViajes
				' Every response line is matched against the year of the first record sent, so a
				' single send is expected to cover one year.
				Dim nEjercicio As Short = aFras(0).iav_year
				Dim sRecNif As String
				Dim nPaisRe As Integer
				Dim bWithError As Boolean
				For Each oFra As alvirioGipuzkoaServiceOpTributarias.RespuestaAgenciasViajesType In oGipuzkoaOutput.RespuestaLinea
					' The counterparty is decoded with the same rule as the mapping function: an
					' IDOtroType gives its ID and country, anything else is a Spanish NIF.
					If Not TypeOf oFra.Contraparte.Item Is alvirioGipuzkoaServiceOpTributarias.IDOtroType Then
						nPaisRe = SysTipos.GeoCountry.valEspana
						sRecNif = CStr(oFra.Contraparte.Item)
					Else
						With CType(oFra.Contraparte.Item, alvirioGipuzkoaServiceOpTributarias.IDOtroType)
							sRecNif = .ID
							nPaisRe = GipuzkoaAgenciaViajesGetPaisIso(.CodigoPais)
						End With
					End If

					' Lines are matched to oParams.lstAgenciaViajes, not to aFras, by recipient
					' NIF, country and year. A line with no match is skipped, and when there are
					' duplicates only the first match is updated.
					oFraTmp = oParams.lstAgenciaViajes.Find(Function(f) f.iav_recnif = sRecNif AndAlso f.iav_ge1_re = nPaisRe AndAlso f.iav_year = nEjercicio)
					If Not oFraTmp Is Nothing Then
						oFraTmp.aeatErrorCodigo = oFra.CodigoErrorRegistro
						oFraTmp.aeatErrorDescripcion = oFra.DescripcionErrorRegistro
						oFraTmp.aeatEstado = oFra.EstadoRegistro.ToString
						oFraTmp.aeatFechaPresentacion = dFecha

						' Each matched line adds its SQL, built from the send id, the numeric
						' state and "code description", to sbWork. For example, error code 1100
						' with description X adds "1100 X".
						sbWork.Append(oFraTmp.M_GetConsultaRegistroEnvio(nIfacId, CByte(oFra.EstadoRegistro), oFra.CodigoErrorRegistro & Space(1) & oFra.DescripcionErrorRegistro))
						' Once any line comes back Incorrecto, the flag stays set for the rest of
						' the loop.
						If bWithError = False Then
							If oFra.EstadoRegistro = alvirioGipuzkoaServiceOpTributarias.EstadoRegistroType.Incorrecto Then bWithError = True
						End If
					End If
				Next
				If bWithError Then
					' Only the description marks the partial failure; errCode stays empty from the
					' successful call.
					oDatosEnvio.errDescription = "Con errores"
				End If
				' All the collected SQL is written in a single M_DBSQLWrite call, and only when at
				' least one line matched.
				If sbWork.Length > 0 Then
					If P_Data.M_DBSQLWrite(sbWork.ToString, Nothing) = False Then
					End If
				End If
#End Region
			End If
		End Sub
#End Region

#End Region

	End Class

End Class
End Namespace
