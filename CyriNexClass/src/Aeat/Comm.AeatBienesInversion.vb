' Sends investment-goods records to a web service, cancels them and queries them back, using the
' generated client types in alvirioServiceBienesInversion. For a send or a cancellation, a request
' array is built from the caller's list, serialized to XML, posted with the caller's client
' certificate and logged through GeneraNuevoEnvio whatever the outcome. The status of each
' response line is then copied onto the matching BienInversion objects in
' oParams.lstBienesInversion, and their SQL updates are written in one batch. A query asks for one
' year page by page, converting each returned record with AeatBienInversion2BienInversion. The
' country helpers translate between service country enums and P_GeoCountry ids through the enum
' member name.
Imports System.Security.Cryptography.X509Certificates
Imports System.Text

Imports System.Xml.Serialization

Imports BrisaNex

Imports CyriNexClass.SysTipos
Imports CyriNexClass.Facturas


Namespace Aeat
Partial Public Class ETAeat
	Implements IDisposable

	Partial Private Class Comm

		' #Evento que se produce cuando hay algo que decir...#

#Region "Agencias de viajes"

		''' <summary>
		''' Gets the enum member's name as text and looks it up in P_GeoCountry, so this works only
		''' when the enum names match the codes P_GeoCountry knows.
		''' </summary>
		Private Function AeatAgenciaViajesGetPaisIso(ByVal alvirioPais As CyriNexClass.alvirioServiceOpTributarias.CountryType2) As Short
			Return P_GeoCountry.M_GetValue(System.Enum.GetName(GetType(alvirioServiceOpTributarias.CountryType2), alvirioPais))
		End Function

		''' <summary>
		''' This is the reverse of the lookup above: P_GeoCountry supplies the code text for ge1_id,
		''' and Enum.Parse turns it into a member of this service's enum. Enum.Parse throws
		''' ArgumentException if the text names no member.
		''' </summary>
		Private Function AeatAgenciaViajesGetPais(ByVal ge1_id As Short) As CyriNexClass.alvirioServiceOpTributarias.CountryType2
			Return DirectCast(System.Enum.Parse(GetType(alvirioServiceOpTributarias.CountryType2), P_GeoCountry.M_GetCode(ge1_id)), alvirioServiceOpTributarias.CountryType2)
		End Function

#End Region

#Region "Bienes de inversion"

		''' <summary>
		''' Handles new or modified records, with TipoEnvio going into the header's
		''' TipoComunicacion. Request records come from aFras, but response lines are matched
		''' against oParams.lstBienesInversion, so the list being updated is the one in oParams.
		''' </summary>
		Private Sub AeatEnviarBienesInversionAltaModif(ByRef oParams As EnviarBienesInversionParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of CyriNexClass.Facturas.BienInversion), ByVal TipoEnvio As Byte)


			Dim oEnvio As New alvirioServiceBienesInversion.SuministroLRBienesInversion
			' oDatosEnvio is ByRef, so the caller's reference is replaced by this new object and
			' any earlier contents are dropped.
			oDatosEnvio = New DatosEnvio

			With oEnvio
				.Cabecera = New alvirioServiceBienesInversion.CabeceraAlvirio
				.Cabecera.IDVersionAlvirio = alvirioServiceBienesInversion.VersionAlvirioType.Item11
				.Cabecera.TipoComunicacion = TipoEnvio
				.Cabecera.Titular = New alvirioServiceBienesInversion.PersonaFisicaJuridicaESType With {
					.NombreRazon = oParams.TitularNombre,
					.NIF = oParams.TitularNif
				}
				'#compongo las diferentes facturas...#
				.RegistroLRBienesInversion = New alvirioServiceBienesInversion.LRBienesInversionType(aFras.Count - 1) {}
				' nFra starts at 0 and indexes the array sized above with upper bound aFras.Count
				' - 1, which gives exactly one slot per item. An empty list gives a zero-length
				' array.
				Dim nFra As Integer
				For Each oFra As CyriNexClass.Facturas.BienInversion In aFras
					' Array order follows the iteration order of aFras; AeatGetBienInversion
					' builds each element.
					.RegistroLRBienesInversion.SetValue(AeatGetBienInversion(oParams, oFra), nFra)
					nFra += 1
				Next
			End With

			' #Resultado#
			oDatosEnvio.XmlRequest = Object2Xml(oEnvio)

			' #Configuro el servicio de envio...#
			Dim oSvc As New CyriNexClass.alvirioServiceBienesInversion.alvirioService With {
				.Timeout = P_alvirioTimeOut
			}
			' A non-empty URL in the settings overrides the proxy's endpoint; if it is empty, the
			' proxy keeps its built-in URL.
			If (Not String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl)) Then
				oSvc.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
			End If
			' The certificate must be on the client before the call, because it is used to
			' authenticate the connection.
			oSvc.ClientCertificates.Add(oParams.cert)

			' #Realizo el envio...#
			Dim oRespuesta As CyriNexClass.alvirioServiceBienesInversion.RespuestaLRBienesInversionType
			' Any exception, including a timeout, lands in the Catch. There GetRespuestaError
			' splits the message into errCode and errDescription, and the full exception text is
			' kept as XmlResponse so the send can still be logged.
			Try
				'#IMPORTANTE#
				'[NO UTILIZAR CON TIEMPOS DE RESPUESTA LARGOS]
				oRespuesta = oSvc.SuministroLRBienesInversion(oEnvio)

				' #Esta parte del resultado se almacena siempre#
				If (oRespuesta.CSV Is Nothing) Then
					' CSV is stored as an empty string when the response has none, so callers
					' never see Nothing here.
					oDatosEnvio.Csv = String.Empty
				Else
					oDatosEnvio.Csv = oRespuesta.CSV
				End If
				' Only the per-line results are serialized here, not the whole response object.
				oDatosEnvio.XmlResponse = Object2Xml(oRespuesta.RespuestaLinea)
				oDatosEnvio.errCode = String.Empty
				oDatosEnvio.errDescription = String.Empty

			Catch ex As Exception
				' Leaving oRespuesta as Nothing is what skips the record-update phase below; the
				' send itself is still logged.
				oRespuesta = Nothing
				' #Procesa la descripcion de la respuesta...#
				GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
				oDatosEnvio.Csv = String.Empty
				oDatosEnvio.XmlResponse = ex.ToString
			End Try

			' #Sea cual sea el resultado, si existe el envio lo registro...#
			Dim ID As Integer = GeneraNuevoEnvio(oParams.acy_id, 7, oDatosEnvio)

			' #Actualizo los registros...#
			If (ID > 0 AndAlso oRespuesta IsNot Nothing) Then
				' dFechaEnvio is shared by every matched record, FechaExp holds the parsed date of
				' the current line, and DesFra holds that line's issuer id.
				Dim dFechaEnvio As DateTime
				Dim FechaExp As DateTime
				Dim DesFra As String

				Dim sSql As New StringBuilder
				' The service's presentation timestamp is used when present and parseable;
				' otherwise the local time stands in as the presentation date.
				If (oRespuesta.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, dFechaEnvio)) Then
					dFechaEnvio = DateTime.Now
				End If
				Dim hasErrors As Boolean
				' Response lines carry no index back into the request, so each one is matched to
				' local records by issue date plus issuer id.
				For Each oItem As CyriNexClass.alvirioServiceBienesInversion.RespuestaBienType In oRespuesta.RespuestaLinea
					Dim n_ge1_id As Short
					Dim nIdType As Byte
					' If parsing fails, FechaExp becomes DateTime.MinValue, and the filter below
					' then matches only records with that date.
					Call DateTime.TryParse(oItem.IDFactura.FechaExpedicionFacturaEmisor, FechaExp)
					' #depende de si es Nif o no#
					If (oItem.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioServiceBienesInversion.IDOtroType)) Then
						With CType(oItem.IDFactura.IDEmisorFactura.Item, alvirioServiceBienesInversion.IDOtroType)
							DesFra = .ID
							n_ge1_id = AeatBienInversionGetPaisIso(.CodigoPais)
							' The request sends ibi_std_em - 1, so adding 1 restores the local
							' value. For example, a local 3 is sent as 2 and read back as 3.
							nIdType = .IDType + 1
						End With
					Else
						' For the plain-string case the country is taken as Spain, matching how
						' AeatGetBienInversion sends Spanish issuers.
						n_ge1_id = SysTipos.GeoCountry.valEspana
						DesFra = CStr(oItem.IDFactura.IDEmisorFactura.Item)
						nIdType = 1
					End If
					' Several local records can share the same date and issuer, for example
					' several goods on one invoice. All of them receive this line's status, and if
					' none match, nothing is updated.
					For Each iFra As CyriNexClass.Facturas.BienInversion In oParams.lstBienesInversion.FindAll(Function(f) f.ibi_facdat = FechaExp AndAlso f.ibi_eminif = DesFra)
						' #Grabo en la factura el codigo que aplica...#
						iFra.aeatErrorCodigo = oItem.CodigoErrorRegistro
						' The same values are kept on the in-memory objects so callers can show
						' them without reloading.
						iFra.aeatErrorDescripcion = oItem.DescripcionErrorRegistro
						iFra.aeatEstado = oItem.EstadoRegistro.ToString
						iFra.aeatFechaPresentacion = dFechaEnvio
						' #Genero el registro de actualizacion#
						sSql.Append(iFra.M_GetConsultaRegistroEnvio(ID, oItem.EstadoRegistro, oItem.CodigoErrorRegistro & Space(1) & oItem.DescripcionErrorRegistro))
						' hasErrors becomes True once any matched record is marked Incorrecto. A
						' response line that matches no local record does not count.
						If Not hasErrors AndAlso oItem.EstadoRegistro = alvirioServiceBienesInversion.EstadoRegistroType.Incorrecto Then hasErrors = True
					Next iFra
				Next
				' errDescription was cleared on the success path, so this marks a send that was
				' accepted but has rejected lines.
				If hasErrors Then
					oDatosEnvio.errDescription = "Con errores"
				End If
				'-escribo las facturas...
				If sSql.Length > 0 Then
					' The SQL for all matched records goes to the database in one write, and its
					' result is not copied into oDatosEnvio.
					If Not P_Data.M_DBSQLWrite(sSql.ToString, Nothing) Then
						'#Que hacemos...?#
					End If
				End If
			End If

		End Sub

		''' <summary>
		''' Cancels records, following the same flow as AeatEnviarBienesInversionAltaModif. The
		''' differences are that the header has no communication type and each record holds only the
		''' period and invoice identity.
		''' </summary>
		Private Sub AeatEnviarBienesInversionBaja(ByRef oParams As EnviarBienesInversionParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of CyriNexClass.Facturas.BienInversion))

			Dim oEnvio As New alvirioServiceBienesInversion.BajaLRBienesInversion
			oDatosEnvio = New DatosEnvio

			With oEnvio
				' The cancellation header type has no TipoComunicacion, so no TipoEnvio parameter
				' is taken.
				.Cabecera = New alvirioServiceBienesInversion.CabeceraAlvirioBaja
				.Cabecera.IDVersionAlvirio = alvirioServiceBienesInversion.VersionAlvirioType.Item11
				.Cabecera.Titular = New alvirioServiceBienesInversion.PersonaFisicaJuridicaESType With {
					.NombreRazon = oParams.TitularNombre,
					.NIF = oParams.TitularNif
				}
				'#compongo las diferentes facturas...#
				.RegistroLRBajaBienesInversion = New alvirioServiceBienesInversion.LRBajaBienesInversionType(aFras.Count - 1) {}
				Dim nFra As Integer
				For Each oFra As CyriNexClass.Facturas.BienInversion In aFras
					' Array positions follow the order of aFras; AeatGetBienInversionBaja builds
					' each element.
					oEnvio.RegistroLRBajaBienesInversion.SetValue(AeatGetBienInversionBaja(oParams, oFra), nFra)
					nFra += 1
				Next
			End With

			' #Resultado#
			oDatosEnvio.XmlRequest = Object2Xml(oEnvio)

			' #Configuro el servicio de envio...#
			Dim oSvc As New CyriNexClass.alvirioServiceBienesInversion.alvirioService With {
				.Timeout = P_alvirioTimeOut
			}
			If (Not String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl)) Then
				oSvc.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
			End If
			oSvc.ClientCertificates.Add(oParams.cert)

			' #Realizo el envio...#
			Dim oRespuesta As CyriNexClass.alvirioServiceBienesInversion.RespuestaLRBajaBienesInversionType
			' As when sending, any exception is turned into errCode and errDescription, and the
			' exception text replaces the response XML.
			Try
				'#IMPORTANTE#
				'[NO UTILIZAR CON TIEMPOS DE RESPUESTA LARGOS]
				oRespuesta = oSvc.AnulacionLRBienesInversion(oEnvio)

				' #Esta parte del resultado se almacena siempre#
				If (oRespuesta.CSV Is Nothing) Then
					oDatosEnvio.Csv = String.Empty
				Else
					oDatosEnvio.Csv = oRespuesta.CSV
				End If
				oDatosEnvio.XmlResponse = Object2Xml(oRespuesta.RespuestaLinea)
				oDatosEnvio.errCode = String.Empty
				oDatosEnvio.errDescription = String.Empty

			Catch ex As Exception
				oRespuesta = Nothing
				' #Procesa la descripcion de la respuesta...#
				GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
				oDatosEnvio.Csv = String.Empty
				oDatosEnvio.XmlResponse = ex.ToString
			End Try

			' #Sea cual sea el resultado, si existe el envio lo registro...#
			Dim ID As Integer = GeneraNuevoEnvio(oParams.acy_id, 7, oDatosEnvio)

			' #Actualizo los registros...#
			If (ID > 0 AndAlso oRespuesta IsNot Nothing) Then
				Dim dFechaEnvio As DateTime
				Dim FechaExp As DateTime
				Dim DesFra As String

				Dim sSql As New StringBuilder
				' The timestamp fallback is the same as when sending: the local time is used when
				' the service gives none or it cannot be parsed.
				If (oRespuesta.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, dFechaEnvio)) Then
					dFechaEnvio = DateTime.Now
				End If
				Dim hasErrors As Boolean
				' Lines are matched by issue date and issuer id only. nIdType is not rebuilt here,
				' because nothing in the cancellation path stores it.
				For Each oItem As CyriNexClass.alvirioServiceBienesInversion.RespuestaBienBajaType In oRespuesta.RespuestaLinea
					Dim n_ge1_id As Short
					Call DateTime.TryParse(oItem.IDFactura.FechaExpedicionFacturaEmisor, FechaExp)
					' #depende de si es Nif o no#
					If (oItem.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioServiceBienesInversion.IDOtroType)) Then
						With CType(oItem.IDFactura.IDEmisorFactura.Item, alvirioServiceBienesInversion.IDOtroType)
							DesFra = .ID
							n_ge1_id = AeatBienInversionGetPaisIso(.CodigoPais)
						End With
					Else
						n_ge1_id = SysTipos.GeoCountry.valEspana
						DesFra = CStr(oItem.IDFactura.IDEmisorFactura.Item)
					End If
					For Each iFra As CyriNexClass.Facturas.BienInversion In oParams.lstBienesInversion.FindAll(Function(f) f.ibi_facdat = FechaExp AndAlso f.ibi_eminif = DesFra)
						' #Grabo en la factura el codigo que aplica...#
						iFra.aeatErrorCodigo = oItem.CodigoErrorRegistro
						iFra.aeatErrorDescripcion = oItem.DescripcionErrorRegistro
						iFra.aeatEstado = oItem.EstadoRegistro.ToString
						iFra.aeatFechaPresentacion = dFechaEnvio
						' #Genero el registro de actualizacion#
						sSql.Append(iFra.M_GetConsultaRegistroEnvio(ID, oItem.EstadoRegistro, oItem.CodigoErrorRegistro & Space(1) & oItem.DescripcionErrorRegistro))
						' Marks the batch as having errors when any matched cancellation line
						' comes back Incorrecto.
						If Not hasErrors AndAlso oItem.EstadoRegistro = alvirioServiceBienesInversion.EstadoRegistroType.Incorrecto Then hasErrors = True
					Next iFra
				Next
				If hasErrors Then
					oDatosEnvio.errDescription = "Con errores"
				End If
				'-escribo las facturas...
				If sSql.Length > 0 Then
					If Not P_Data.M_DBSQLWrite(sSql.ToString, Nothing) Then
						'#Que hacemos...?#
					End If
				End If
			End If

		End Sub

		''' <summary>
		''' Devuelvo un primer resultado parcial#
		''' </summary>
		Private Function AeatGetBienInversionBaja(ByRef oParams As EnviarBienesInversionParams, ByRef oBienInversion As CyriNexClass.Facturas.BienInversion) As CyriNexClass.alvirioServiceBienesInversion.LRBajaBienesInversionType

			' Fills only the identifying fields: Ejercicio is the year of ibi_facdat as text, for
			' example an invoice dated in year N gives "N", and Periodo is Item0A. No amounts or
			' issuer name are sent.
			Dim oRegistro As New CyriNexClass.alvirioServiceBienesInversion.LRBajaBienesInversionType

			' #Uso la misma estructura en el PeriodoLiquidacion#
			oRegistro.PeriodoLiquidacion = New alvirioServiceBienesInversion.RegistroAlvirioPeriodoLiquidacion With {
				.Ejercicio = oBienInversion.ibi_facdat.Year.ToString,
				.Periodo = alvirioServiceBienesInversion.TipoPeriodoType.Item0A
			}
			' #Identificacion del registro#
			oRegistro.IDFactura = New alvirioServiceBienesInversion.IDFacturaComunitariaType
			' alvirioDateFormat fixes the date text that the service echoes back, and the send
			' methods parse that text again to match response lines.
			oRegistro.IDFactura.FechaExpedicionFacturaEmisor = oBienInversion.ibi_facdat.ToString(alvirioDateFormat)
			oRegistro.IDFactura.NumSerieFacturaEmisor = oBienInversion.ibi_eminum
			oRegistro.IDFactura.IDEmisorFactura = New alvirioServiceBienesInversion.IDFacturaComunitariaTypeIDEmisorFactura
			With oRegistro.IDFactura.IDEmisorFactura
				' A Spanish issuer is sent as a bare NIF string. Any other country is wrapped in
				' IDOtroType, with a country enum and an id type one below the local ibi_std_em.
				If (oBienInversion.ibi_ge1_em = SysTipos.GeoCountry.valEspana) Then
					.Item = oBienInversion.ibi_eminif
				Else
					.Item = New alvirioServiceBienesInversion.IDOtroType With {
						.CodigoPaisSpecified = True,
						.CodigoPais = AeatBienInversionGetPais(oBienInversion.ibi_ge1_em),
						.IDType = oBienInversion.ibi_std_em - 1,
						.ID = oBienInversion.ibi_eminif
					}
				End If
			End With

			' #Resultado#
			Return oRegistro
		End Function

		''' <summary>
		''' Devuelvo un primer resultado parcial#
		''' </summary>
		Private Function AeatGetBienInversion(ByRef oParams As EnviarBienesInversionParams, ByRef oBienInversion As CyriNexClass.Facturas.BienInversion) As CyriNexClass.alvirioServiceBienesInversion.LRBienesInversionType

			' Builds the full record for a new or modified good: the same identity fields as a
			' cancellation, plus the issuer name and the BienesInversion block with the amounts
			' and dates.
			Dim oRegistro As New CyriNexClass.alvirioServiceBienesInversion.LRBienesInversionType

			' #Uso la misma estructura en el PeriodoLiquidacion#
			oRegistro.PeriodoLiquidacion = New alvirioServiceBienesInversion.RegistroAlvirioPeriodoLiquidacion With {
				.Ejercicio = oBienInversion.ibi_facdat.Year.ToString,
				.Periodo = alvirioServiceBienesInversion.TipoPeriodoType.Item0A
			}
			' #Identificacion del registro#
			oRegistro.IDFactura = New alvirioServiceBienesInversion.IDFacturaComunitariaType
			' Uses the same date format as the cancellation builder, so both paths match response
			' lines the same way.
			oRegistro.IDFactura.FechaExpedicionFacturaEmisor = oBienInversion.ibi_facdat.ToString(alvirioDateFormat)
			oRegistro.IDFactura.NumSerieFacturaEmisor = oBienInversion.ibi_eminum
			oRegistro.IDFactura.IDEmisorFactura = New alvirioServiceBienesInversion.IDFacturaComunitariaTypeIDEmisorFactura
			With oRegistro.IDFactura.IDEmisorFactura
				' The issuer name is sent only in this full record, not in cancellations.
				.NombreRazon = oBienInversion.ibi_eminom
				If (oBienInversion.ibi_ge1_em = SysTipos.GeoCountry.valEspana) Then
					.Item = oBienInversion.ibi_eminif
				Else
					.Item = New alvirioServiceBienesInversion.IDOtroType With {
						.CodigoPaisSpecified = True,
						.CodigoPais = AeatBienInversionGetPais(oBienInversion.ibi_ge1_em),
						.IDType = oBienInversion.ibi_std_em - 1,
						.ID = oBienInversion.ibi_eminif
					}
				End If
			End With

			' Amounts go through alvirioImporte2String with False as the second argument, and the
			' start-of-use date uses the shared date format.
			oRegistro.BienesInversion = New alvirioServiceBienesInversion.BienDeInversionType With {
				.FechaInicioUtilizacion = oBienInversion.ibi_datini.ToString(alvirioDateFormat),
				.IdentificacionBien = oBienInversion.ibi_conbie,
				.IdentificacionEntrega = oBienInversion.ibi_conent,
				.ProrrataAnualDefinitiva = alvirioImporte2String(oBienInversion.ibi_imppro, False),
				.RegularizacionAnualDeduccion = alvirioImporte2String(oBienInversion.ibi_impanu, False),
				.RegularizacionDeduccionEfectuada = alvirioImporte2String(oBienInversion.ibi_impefe, False)
			}
			' EntidadSucedida is built only when a successor NIF exists; otherwise it stays
			' Nothing.
			If (Not String.IsNullOrEmpty(oBienInversion.ibi_sucnif)) Then
				oRegistro.BienesInversion.EntidadSucedida = New alvirioServiceBienesInversion.PersonaFisicaJuridicaUnicaESType With {
					.NIF = oBienInversion.ibi_sucnif,
					.NombreRazon = oBienInversion.ibi_sucnam
				}
			End If
			' Optional text fields are set only when non-empty, so empty values leave the
			' properties as Nothing.
			If (Not String.IsNullOrEmpty(oBienInversion.ibi_refext)) Then oRegistro.BienesInversion.RefExterna = oBienInversion.ibi_refext
			If (Not String.IsNullOrEmpty(oBienInversion.ibi_regfac)) Then oRegistro.BienesInversion.NumRegistroAcuerdoFacturacion = oBienInversion.ibi_regfac

			' #Resultado#
			Return oRegistro
		End Function

		''' <summary>
		''' Converts one query result back into a BienInversion, reversing AeatGetBienInversion and
		''' adding the service's status fields.
		''' </summary>
		Private Function AeatBienInversion2BienInversion(ByVal oAlvirioFactura As alvirioServiceBienesInversion.RegistroRespuestaConsultaBienesType, ByVal acy_id As Integer, ByVal nEjercicio As Short) As CyriNexClass.Facturas.BienInversion

			Dim oFra As New CyriNexClass.Facturas.BienInversion

			With oAlvirioFactura.DatosBienInversion
				oFra.ibi_conbie = .IdentificacionBien
				oFra.ibi_conent = .IdentificacionEntrega
				' alvirioGetValue turns the service's amount text back into local numbers.
				oFra.ibi_imppro = alvirioGetValue(.ProrrataAnualDefinitiva)
				oFra.ibi_impanu = alvirioGetValue(.RegularizacionAnualDeduccion)
				oFra.ibi_impefe = alvirioGetValue(.RegularizacionDeduccionEfectuada)
				' A failed parse sets ibi_datini to DateTime.MinValue.
				Call DateTime.TryParse(.FechaInicioUtilizacion, oFra.ibi_datini)
			End With

			' acy_id comes from the caller, because the service response does not carry it.
			oFra.ibi_acy_id = acy_id
			oFra.ibi_eminom = oAlvirioFactura.IDFactura.IDEmisorFactura.NombreRazon

			Dim n_ge1_id As Short
			Dim sIdentificacion As String
			Dim nIdType As Byte
			' #depende de si es Nif o no#
			If (oAlvirioFactura.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioServiceBienesInversion.IDOtroType)) Then
				With CType(oAlvirioFactura.IDFactura.IDEmisorFactura.Item, alvirioServiceBienesInversion.IDOtroType)
					sIdentificacion = .ID
					n_ge1_id = AeatBienInversionGetPaisIso(.CodigoPais)
					nIdType = .IDType + 1
				End With
			Else
				sIdentificacion = CStr(oAlvirioFactura.IDFactura.IDEmisorFactura.Item)
				n_ge1_id = SysTipos.GeoCountry.valEspana
				' A plain NIF string gives type 1 and the Spain country id.
				nIdType = 1
			End If
			With oAlvirioFactura.IDFactura
				' The issue date is parsed from the service text. On failure it becomes
				' DateTime.MinValue.
				Call DateTime.TryParse(.FechaExpedicionFacturaEmisor, oFra.ibi_facdat)
				oFra.ibi_ge1_em = n_ge1_id
				oFra.ibi_eminum = .NumSerieFacturaEmisor
				oFra.ibi_eminif = sIdentificacion
				oFra.ibi_std_em = nIdType

			End With

			' #Estos datos si que nos sirven#
			With oAlvirioFactura.DatosPresentacion
				' Stores when the record was presented to the service.
				DateTime.TryParse(.TimestampPresentacion, oFra.aeatFechaPresentacion)
			End With
			With oAlvirioFactura.EstadoFactura
				' The status fields reflect what the service last recorded for this good.
				DateTime.TryParse(.TimestampUltimaModificacion, oFra.aeatFechaUltimaModificacion)
				oFra.aeatErrorCodigo = .CodigoErrorRegistro
				oFra.aeatErrorDescripcion = .DescripcionErrorRegistro
				oFra.aeatEstado = .EstadoRegistro.ToString
			End With

			' #Resultado#
			Return oFra
		End Function

		''' <summary>
		''' Does the same name-based lookup as AeatAgenciaViajesGetPaisIso, but for this service's
		''' country enum.
		''' </summary>
		Private Function AeatBienInversionGetPaisIso(ByVal alvirioPais As CyriNexClass.alvirioServiceBienesInversion.CountryType2) As Short
			Return P_GeoCountry.M_GetValue(System.Enum.GetName(GetType(alvirioServiceBienesInversion.CountryType2), alvirioPais))
		End Function

		''' <summary>
		''' Asks for all goods of oParam.Ejercicio with period Item0A and pages through the results.
		''' Converted records accumulate in oParam.lstBienesInversion, and each page's XML is
		''' appended to oParam.XmlResponse.
		''' </summary>
		Private Sub AeatConsultarBienesInversion(ByRef oParam As ConsultarBienesInversionParams)

			' #Configuro el servicio de envio...#
			Dim oSvc As New CyriNexClass.alvirioServiceBienesInversion.alvirioService With {
				.Timeout = P_alvirioTimeOut
			}
			If (Not String.IsNullOrEmpty(My.MySettings.Default.CyriNexClass_alvirioServiceUrl)) Then
				oSvc.Url = My.MySettings.Default.CyriNexClass_alvirioServiceUrl
			End If
			' The same certificate is used for every page request in the loop below.
			oSvc.ClientCertificates.Add(oParam.cert)

			' #Compongo la interface de envio...#
			Dim oEnvio As New alvirioServiceBienesInversion.LRConsultaBienesInversionType
			With oEnvio
				' #Cabecera#
				.Cabecera = New alvirioServiceBienesInversion.CabeceraConsultaAlvirio With {
					.IDVersionAlvirio = alvirioServiceBienesInversion.VersionAlvirioType.Item11
				}
				.Cabecera.Titular = New alvirioServiceBienesInversion.PersonaFisicaJuridicaUnicaESType With {
					.NombreRazon = oParam.TitularNombre,
					.NIF = oParam.TitularNif
				}
				' ClavePaginacion is left unset for the first request, so the first page starts at
				' the beginning.
				.FiltroConsulta = New alvirioServiceBienesInversion.LRFiltroBienInversionType
				.FiltroConsulta.PeriodoLiquidacion = New alvirioServiceBienesInversion.RegistroAlvirioPeriodoLiquidacion With {
					.Ejercicio = oParam.Ejercicio.ToString,
					.Periodo = alvirioServiceBienesInversion.TipoPeriodoType.Item0A
				}
			End With

			' The loop runs again only when the latest page came back full. Every other outcome
			' leaves b_Continuar False.
			Dim b_Continuar As Boolean = True
			Dim nIteration As Integer

			' Cleared once, so that only the XML of this query's pages is concatenated below.
			oParam.XmlResponse = String.Empty

			While b_Continuar
				b_Continuar = False
				nIteration += 1
				' Reports progress to listeners through E_Message, with the page number formatted
				' as N0.
				RaiseEvent E_Message(String.Format(ConsultandoBienesInversions, nIteration.ToString("N0")), EventLogEntryType.Information)

				' #Llamada al web service...#
				Dim oRespuesta As CyriNexClass.alvirioServiceBienesInversion.RespuestaConsultaLRBienesInversionType
				' An exception records the error in oParam and leaves oRespuesta as Nothing, which
				' ends the loop after this pass.
				Try
					'#IMPORTANTE#
					'[NO UTILIZAR CON TIEMPOS DE RESPUESTA LARGOS]
					oRespuesta = oSvc.ConsultaLRBienesInversion(oEnvio)

				Catch ex As Exception
					oRespuesta = Nothing
					' #Procesa la descripcion de la respuesta...#
					GetRespuestaError(ex.Message, oParam.errCode, oParam.errDescription)

				End Try

				' When the call failed, nothing more is done and the loop ends.
				If (oRespuesta Is Nothing) Then

				Else
					' #Por lo que devolvamos tenemos que guardarlo!...#
					If (oRespuesta.ResultadoConsulta = alvirioServiceBienesInversion.ResultadoConsultaType.ConDatos) Then

						' #EN este caso debemos generar nosotros la informacion totasl#
						oParam.XmlResponse &= Object2Xml(oRespuesta)

						' A page holding exactly K_MaxFacturas records is taken to mean more may
						' follow. If the last page is exactly full, one more request is made, and
						' if it returns no data, the "Sin datos" branch sets errCode and
						' errDescription.
						b_Continuar = (oRespuesta.RegistroRespuestaConsultaLRBienesInversion.Count = K_MaxFacturas)

						' The list is replaced on the first page, so results from an earlier query
						' are dropped, and later pages add to it.
						If (nIteration = 1 OrElse oParam.lstBienesInversion Is Nothing) Then
							oParam.lstBienesInversion = New List(Of CyriNexClass.Facturas.BienInversion)
						End If
						' The Ejercicio text from the response is converted implicitly to Short
						' and passed to each conversion.
						Dim ejer As Short = oRespuesta.PeriodoLiquidacion.Ejercicio
						For Each oRegFra As alvirioServiceBienesInversion.RegistroRespuestaConsultaBienesType In oRespuesta.RegistroRespuestaConsultaLRBienesInversion
							oParam.lstBienesInversion.Add(AeatBienInversion2BienInversion(oRegFra, oParam.acy_id, ejer))
						Next
						' #Las facturas a las que nos proporciona periodos de liquidacion no vienen identificadas...#
						If (b_Continuar) Then
							' #Obtenemos la nueva clave de paginacion...#
							With oEnvio.FiltroConsulta
								' The next page is requested after the last record of this page,
								' identified by issuer id and name, invoice number, issue date and
								' asset identification.
								.ClavePaginacion = New alvirioServiceBienesInversion.ClavePaginacionBienType
								.ClavePaginacion.IDEmisorFactura = New alvirioServiceBienesInversion.ClavePaginacionBienTypeIDEmisorFactura
								.ClavePaginacion.IDEmisorFactura.Item = oRespuesta.RegistroRespuestaConsultaLRBienesInversion(oRespuesta.RegistroRespuestaConsultaLRBienesInversion.Count - 1).IDFactura.IDEmisorFactura.Item
								.ClavePaginacion.IDEmisorFactura.NombreRazon = oRespuesta.RegistroRespuestaConsultaLRBienesInversion(oRespuesta.RegistroRespuestaConsultaLRBienesInversion.Count - 1).IDFactura.IDEmisorFactura.NombreRazon
								.ClavePaginacion.NumSerieFacturaEmisor = oRespuesta.RegistroRespuestaConsultaLRBienesInversion(oRespuesta.RegistroRespuestaConsultaLRBienesInversion.Count - 1).IDFactura.NumSerieFacturaEmisor
								.ClavePaginacion.FechaExpedicionFacturaEmisor = oRespuesta.RegistroRespuestaConsultaLRBienesInversion(oRespuesta.RegistroRespuestaConsultaLRBienesInversion.Count - 1).IDFactura.FechaExpedicionFacturaEmisor
								.ClavePaginacion.IdentificacionBien = oRespuesta.RegistroRespuestaConsultaLRBienesInversion(oRespuesta.RegistroRespuestaConsultaLRBienesInversion.Count - 1).DatosBienInversion.IdentificacionBien
							End With
						End If
					Else
						'	#Antes que nada intento marcar el resultado...#
						oParam.errCode = "0"
						' Set when the service reports no data, including on a later page after
						' earlier pages returned records.
						oParam.errDescription = "Sin datos"
					End If
				End If
			End While

		End Sub

#End Region
	End Class

End Class
End Namespace
