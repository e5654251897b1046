' Sends batches of travel agency records and investment goods records to the alvirio web services,
' either as submissions (alta or modification) or as cancellations (baja), and records the
' outcome. Every sender follows the same path: it maps each item of aFras into a request array
' through a Get helper, serializes the request into oDatosEnvio.XmlRequest, calls the service with
' the caller's certificate, and then fills either the response fields or, on any exception, the
' error fields. GeneraNuevoEnvio then stores the send. Only when that returns a positive id and a
' response exists are the response lines matched back to items in oParams' lists, those items
' updated in memory, and one batched SQL write issued. The two travel agency country helpers
' convert between the internal country id and the service's country enumeration by enumeration
' member name.
Imports LumenWorks.Framework.IO.Csv
Imports System.Security.Cryptography.X509Certificates
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports System.Text
Imports System.Security.Cryptography
Imports System.Net.Mail


Namespace Aeat

	Partial Public Class ETAeat
		Implements IDisposable


		Private Partial Class Comm

			''' <summary>
			''' TipoEnvio is copied into the header's TipoComunicacion, so one routine serves both
			''' alta and modification. oDatosEnvio is replaced by a fresh instance, so whatever the
			''' caller passed in is discarded and the result comes back only through the ByRef
			''' parameter.
			''' </summary>
			Private Sub BizkaiaEnviarAgenciaViajesAltaModif(ByRef oParams As EnviarAgenciaViajesParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.AgenciaViajes), ByVal TipoEnvio As Byte)
				Dim I As Integer
				Dim a As New alvirioBizkaiaServiceOpTributarias.SuministroLRAgenciasViajes
				Dim oCli As alvirioBizkaiaServiceOpTributarias.alvirioService
				Dim oRespuesta As alvirioBizkaiaServiceOpTributarias.RespuestaLRAgenciasViajesType
				Dim id_alvirio_envio As Integer

				oDatosEnvio = New DatosEnvio

				With a
					.Cabecera = New alvirioBizkaiaServiceOpTributarias.CabeceraAlvirio
					.Cabecera.IDVersionAlvirio = alvirioBizkaiaServiceOpTributarias.VersionAlvirioType.Item11
					.Cabecera.TipoComunicacion = TipoEnvio
					.Cabecera.Titular = New alvirioBizkaiaServiceOpTributarias.PersonaFisicaJuridicaESType With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}

					' The array is sized to aFras.Count and filled by position, so the request
					' lines keep the order of aFras.
					.RegistroLRAgenciasViajes = Array.CreateInstance(GetType(alvirioBizkaiaServiceOpTributarias.LRAgenciasViajesType), aFras.Count)

					I = 0
					For Each oAgenciaViajes In aFras
						.RegistroLRAgenciasViajes.SetValue(BizkaiaGetAgenciaViajes(oParams, oAgenciaViajes), I)
						I += 1
					Next

				End With
				' The request XML is captured before the call, so it is stored with the send even
				' when the call throws.
				oDatosEnvio.XmlRequest = Object2Xml(a)

				oCli = New alvirioBizkaiaServiceOpTributarias.alvirioService With {.Timeout = P_alvirioTimeOut}
				' oParams.cert is attached as the client certificate for the HTTPS connection to
				' the service.
				oCli.ClientCertificates.Add(oParams.cert)
				Try
					oRespuesta = oCli.SuministroLRAgenciasViajes(a)
					' A missing CSV is stored as an empty string, so after a successful call Csv
					' is never Nothing.
					If oRespuesta.CSV IsNot Nothing Then
						oDatosEnvio.Csv = oRespuesta.CSV
					Else
						oDatosEnvio.Csv = String.Empty
					End If
					oDatosEnvio.XmlResponse = Object2Xml(oRespuesta.RespuestaLinea)
					oDatosEnvio.errCode = String.Empty
					oDatosEnvio.errDescription = String.Empty

				Catch ex As Exception
					' Clearing oRespuesta is what skips the per-line processing further down. The
					' send is still recorded, with the code and description that GetRespuestaError
					' derives from the message, and with the full exception text as the response.
					oRespuesta = Nothing
					GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
					oDatosEnvio.Csv = String.Empty
					oDatosEnvio.XmlResponse = ex.ToString
				End Try

				' The send is recorded whether or not the call succeeded. Both travel agency
				' senders pass 9 as the second argument.
				id_alvirio_envio = GeneraNuevoEnvio(oParams.acy_id, 9, oDatosEnvio)

				' Per-line results are applied only when the send got an id above zero and the
				' service answered.
				If id_alvirio_envio > 0 AndAlso oRespuesta IsNot Nothing Then

					Dim oRespuestaLn As alvirioBizkaiaServiceOpTributarias.RespuestaAgenciasViajesType
					Dim nif As String
					Dim paisIso As Short
					Dim ejercicio As Integer

					Dim strBuild As New Text.StringBuilder
					Dim fechaPresentacion As DateTime
					Dim bConErrores As Boolean

					' Falls back to the local clock when there is no presentation data or its
					' timestamp does not parse, so every matched item gets a date.
					If oRespuesta.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, fechaPresentacion) Then
						fechaPresentacion = Date.Now
					End If

					' The year comes from the first item only. Matching therefore assumes all
					' items in aFras share iav_year, and aFras must hold at least one item here.
					ejercicio = aFras(0).iav_year

					For Each oRespuestaLn In oRespuesta.RespuestaLinea

						Dim op As CyriNexClass.Facturas.AgenciaViajes

						' This reverses how BizkaiaGetAgenciaViajes built the counterpart. An Item
						' that is not an IDOtroType is a Spanish NIF string. Otherwise the foreign
						' ID is used and its country is mapped back to the internal id.
						If Not TypeOf oRespuestaLn.Contraparte.Item Is alvirioBizkaiaServiceOpTributarias.IDOtroType Then
							paisIso = SysTipos.GeoCountry.valEspana
							nif = oRespuestaLn.Contraparte.Item
						Else
							Dim IDOtro As alvirioBizkaiaServiceOpTributarias.IDOtroType = oRespuestaLn.Contraparte.Item
							nif = IDOtro.ID
							paisIso = BizkaiaAgenciaViajesGetPaisIso(IDOtro.CodigoPais)
							IDOtro = Nothing
						End If

						' Matching is done against oParams.lstAgenciaViajes rather than aFras, on
						' year, country and NIF. Find returns the first hit only, so if two items
						' share those three values only the first one is updated. Lines with no
						' match are skipped.
						op = oParams.lstAgenciaViajes.Find(Function(oAgencia As CyriNexClass.Facturas.AgenciaViajes) oAgencia.iav_year = ejercicio AndAlso oAgencia.iav_ge1_re = paisIso AndAlso oAgencia.iav_recnif = nif)

						If Not op Is Nothing Then
							op.aeatErrorCodigo = oRespuestaLn.CodigoErrorRegistro
							op.aeatErrorDescripcion = oRespuestaLn.DescripcionErrorRegistro
							op.aeatEstado = oRespuestaLn.EstadoRegistro.ToString
							op.aeatFechaPresentacion = fechaPresentacion

							' Each matched item adds its own SQL text, built from the send id, the
							' line state, and the code and description joined by one space. All of
							' it is written in a single call at the end.
							strBuild.Append(op.M_GetConsultaRegistroEnvio(id_alvirio_envio, oRespuestaLn.EstadoRegistro, oRespuestaLn.CodigoErrorRegistro & Space(1) & oRespuestaLn.DescripcionErrorRegistro))
							' One line in state Incorrecto is enough to flag the whole send.
							If Not bConErrores AndAlso oRespuestaLn.EstadoRegistro = alvirioBizkaiaServiceOpTributarias.EstadoRegistroType.Incorrecto Then bConErrores = True

						End If
					Next
					If bConErrores Then
						' Only the description changes; errCode stays empty from the successful
						' call.
						oDatosEnvio.errDescription = "Con errores"
					End If

					' Nothing is written when no response line matched an item.
					If strBuild.Length > 0 Then
						If Not P_Data.M_DBSQLWrite(strBuild.ToString, Nothing) Then
						End If
					End If
				End If
			End Sub

			''' <summary>
			''' Follows the same flow as BizkaiaEnviarAgenciaViajesAltaModif with three differences:
			''' the header carries no TipoComunicacion, each item is reduced to period and
			''' counterpart, and the service's cancellation operation is called.
			''' </summary>
			Private Sub BizkaiaEnviarAgenciaViajesBaja(ByRef oParams As EnviarAgenciaViajesParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.AgenciaViajes))
				Dim I As Integer

				Dim a As New alvirioBizkaiaServiceOpTributarias.BajaLRAgenciasViajes
				Dim oCli As alvirioBizkaiaServiceOpTributarias.alvirioService
				Dim oRespuesta As alvirioBizkaiaServiceOpTributarias.RespuestaLRBajaAgenciasViajesType
				Dim id_alvirio_envio As Integer

				oDatosEnvio = New DatosEnvio

				With a
					.Cabecera = New alvirioBizkaiaServiceOpTributarias.CabeceraAlvirioBaja
					.Cabecera.IDVersionAlvirio = alvirioBizkaiaServiceOpTributarias.VersionAlvirioType.Item11
					.Cabecera.Titular = New alvirioBizkaiaServiceOpTributarias.PersonaFisicaJuridicaESType With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}

					.RegistroLRBajaAgenciasViajes = Array.CreateInstance(GetType(alvirioBizkaiaServiceOpTributarias.LRBajaAgenciasViajesType), aFras.Count)

					I = 0
					For Each oAgenciaViajes In aFras
						a.RegistroLRBajaAgenciasViajes.SetValue(BizkaiaGetAgenciaViajesBaja(oParams, oAgenciaViajes), I)
						I += 1
					Next
				End With
				oDatosEnvio.XmlRequest = Object2Xml(a)

				oCli = New alvirioBizkaiaServiceOpTributarias.alvirioService With {.Timeout = P_alvirioTimeOut}
				oCli.ClientCertificates.Add(oParams.cert)
				Try
					oRespuesta = oCli.AnulacionLRAgenciasViajes(a)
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

				' Cancellations are recorded with the same code, 9, as travel agency submissions.
				id_alvirio_envio = GeneraNuevoEnvio(oParams.acy_id, 9, oDatosEnvio)

				If id_alvirio_envio > 0 AndAlso oRespuesta IsNot Nothing Then

					Dim oRespuestaLn As alvirioBizkaiaServiceOpTributarias.RespuestaAgenciasViajesBajaType
					Dim nif As String
					Dim paisIso As Short
					Dim ejercicio As Integer

					Dim strBuild As New Text.StringBuilder
					Dim fechaPresentacion As DateTime
					Dim bConErrores As Boolean

					If oRespuesta.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, fechaPresentacion) Then
						fechaPresentacion = Date.Now
					End If

					ejercicio = aFras(0).iav_year

					' Response lines are matched exactly as in the alta routine, on year from the
					' first item, country and NIF, so the same one-match-per-line rule holds.
					For Each oRespuestaLn In oRespuesta.RespuestaLinea

						Dim op As CyriNexClass.Facturas.AgenciaViajes

						If Not TypeOf oRespuestaLn.Contraparte.Item Is alvirioBizkaiaServiceOpTributarias.IDOtroType Then
							paisIso = SysTipos.GeoCountry.valEspana
							nif = oRespuestaLn.Contraparte.Item
						Else
							Dim IDOtro As alvirioBizkaiaServiceOpTributarias.IDOtroType = oRespuestaLn.Contraparte.Item
							nif = IDOtro.ID
							paisIso = BizkaiaAgenciaViajesGetPaisIso(IDOtro.CodigoPais)
							IDOtro = Nothing
						End If

						op = oParams.lstAgenciaViajes.Find(Function(oAgencia As CyriNexClass.Facturas.AgenciaViajes) oAgencia.iav_year = ejercicio AndAlso oAgencia.iav_ge1_re = paisIso AndAlso oAgencia.iav_recnif = nif)

						If Not op Is Nothing Then
							op.aeatErrorCodigo = oRespuestaLn.CodigoErrorRegistro
							op.aeatErrorDescripcion = oRespuestaLn.DescripcionErrorRegistro
							op.aeatEstado = oRespuestaLn.EstadoRegistro.ToString
							op.aeatFechaPresentacion = fechaPresentacion

							strBuild.Append(op.M_GetConsultaRegistroEnvio(id_alvirio_envio, oRespuestaLn.EstadoRegistro, oRespuestaLn.CodigoErrorRegistro & Space(1) & oRespuestaLn.DescripcionErrorRegistro))
							If Not bConErrores AndAlso oRespuestaLn.EstadoRegistro = alvirioBizkaiaServiceOpTributarias.EstadoRegistroType.Incorrecto Then bConErrores = True

						End If
					Next
					If bConErrores Then
						oDatosEnvio.errDescription = "Con errores"
					End If

					If strBuild.Length > 0 Then
						If Not P_Data.M_DBSQLWrite(strBuild.ToString, Nothing) Then
						End If
					End If
				End If
			End Sub

			''' <summary>
			''' Builds the full alta record and then keeps only its identifying fields; ImporteTotal
			''' is dropped.
			''' </summary>
			Private Function BizkaiaGetAgenciaViajesBaja(ByRef oParams As EnviarAgenciaViajesParams, ByRef oAgenciaViajes As Facturas.AgenciaViajes) _
			 As alvirioBizkaiaServiceOpTributarias.LRBajaAgenciasViajesType

				' The record is identified as in BizkaiaGetAgenciaViajes: period and counterpart.
				Dim oAlta = BizkaiaGetAgenciaViajes(oParams, oAgenciaViajes)
				Return New alvirioBizkaiaServiceOpTributarias.LRBajaAgenciasViajesType With {.PeriodoLiquidacion = oAlta.PeriodoLiquidacion, .Contraparte = oAlta.Contraparte}
			End Function


			''' <summary>
			''' Maps one item to a record for period Item0A of iav_year, with the total iav_factot
			''' formatted by alvirioImporte2String.
			''' </summary>
			Private Function BizkaiaGetAgenciaViajes(ByRef oParams As EnviarAgenciaViajesParams, ByRef oAgenciaViajes As Facturas.AgenciaViajes) _
			 As alvirioBizkaiaServiceOpTributarias.LRAgenciasViajesType

				Dim oBien As New alvirioBizkaiaServiceOpTributarias.LRAgenciasViajesType

				With oBien
					.PeriodoLiquidacion = New alvirioBizkaiaServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion With {.Ejercicio = oAgenciaViajes.iav_year.ToString, .Periodo = alvirioBizkaiaServiceOpTributarias.TipoPeriodoType.Item0A}
					.ImporteTotal = alvirioImporte2String(oAgenciaViajes.iav_factot, False)

					Dim oIFJ As New alvirioBizkaiaServiceOpTributarias.PersonaFisicaJuridicaType With {.NombreRazon = oAgenciaViajes.iav_recnom}
					' The representative NIF is left Nothing when empty instead of being set to an
					' empty string.
					If Not String.IsNullOrEmpty(oAgenciaViajes.iav_nifrep) Then oIFJ.NIFRepresentante = oAgenciaViajes.iav_nifrep

					' A Spanish counterpart goes into Item as a plain NIF string. Any other
					' country gets an IDOtroType carrying the country code and ID type, with
					' CodigoPaisSpecified set so the code is serialized.
					If oAgenciaViajes.iav_ge1_re = SysTipos.GeoCountry.valEspana Then
						oIFJ.Item = oAgenciaViajes.iav_recnif
					Else
						' iav_std_re is one above the IDType enumeration value; for example, a
						' stored 2 is sent as 1.
						oIFJ.Item = New alvirioBizkaiaServiceOpTributarias.IDOtroType With {
						 .CodigoPaisSpecified = True, .CodigoPais = BizkaiaAgenciaViajesGetPais(oAgenciaViajes.iav_ge1_re),
						 .IDType = oAgenciaViajes.iav_std_re - 1, .ID = oAgenciaViajes.iav_recnif}
					End If
					.Contraparte = oIFJ
				End With

				Return oBien
			End Function


			''' <summary>
			''' The enumeration member's name is passed as the code to P_GeoCountry.M_GetValue,
			''' which returns the internal country id.
			''' </summary>
			Private Function BizkaiaAgenciaViajesGetPaisIso(ByVal alvirioPais As alvirioBizkaiaServiceOpTributarias.CountryType2) As Short
				Return P_GeoCountry.M_GetValue([Enum].GetName(GetType(alvirioBizkaiaServiceOpTributarias.CountryType2), alvirioPais))
			End Function

			Private Function BizkaiaAgenciaViajesGetPais(ByVal ge1_id As Short) As alvirioBizkaiaServiceOpTributarias.CountryType2
				' This is the inverse of BizkaiaAgenciaViajesGetPaisIso. The code from
				' P_GeoCountry.M_GetCode must equal a CountryType2 member name, otherwise
				' Enum.Parse throws.
				Return [Enum].Parse(GetType(alvirioBizkaiaServiceOpTributarias.CountryType2), P_GeoCountry.M_GetCode(ge1_id))
			End Function

			''' <summary>
			''' Uses the same flow for investment goods, with the separate service, code 7, and
			''' response lines matched by invoice identity instead of counterpart.
			''' </summary>
			Private Sub BizkaiaEnviarBienesInversionAltaModif(ByRef oParams As EnviarBienesInversionParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.BienInversion), ByVal TipoEnvio As Byte)
				Dim I As Integer
				Dim a As New alvirioBizkaiaServiceBienesInversion.SuministroLRBienesInversion
				Dim oCli As alvirioBizkaiaServiceBienesInversion.alvirioService
				Dim oRespuesta As alvirioBizkaiaServiceBienesInversion.RespuestaLRBienesInversionType
				Dim id_alvirio_envio As Integer

				oDatosEnvio = New DatosEnvio

				With a
					.Cabecera = New alvirioBizkaiaServiceBienesInversion.CabeceraAlvirio
					.Cabecera.IDVersionAlvirio = alvirioBizkaiaServiceBienesInversion.VersionAlvirioType.Item11
					.Cabecera.TipoComunicacion = TipoEnvio

					.Cabecera.Titular = New alvirioBizkaiaServiceBienesInversion.PersonaFisicaJuridicaESType With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}

					.RegistroLRBienesInversion = Array.CreateInstance(GetType(alvirioBizkaiaServiceBienesInversion.LRBienesInversionType), aFras.Count)

					I = 0
					For Each oBienInversion In aFras
						.RegistroLRBienesInversion.SetValue(BizkaiaGetBienInversion(oParams, oBienInversion), I)
						I += 1
					Next

				End With
				oDatosEnvio.XmlRequest = Object2Xml(a)

				oCli = New alvirioBizkaiaServiceBienesInversion.alvirioService With {.Timeout = P_alvirioTimeOut}
				oCli.ClientCertificates.Add(oParams.cert)
				Try
					oRespuesta = oCli.SuministroLRBienesInversion(a)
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

				' The send is recorded whether or not the call succeeded. Both investment goods
				' senders pass 7 as the second argument.
				id_alvirio_envio = GeneraNuevoEnvio(oParams.acy_id, 7, oDatosEnvio)

				If id_alvirio_envio > 0 AndAlso oRespuesta IsNot Nothing Then

					Dim strBuild As New Text.StringBuilder
					Dim paisIso As Short
					Dim std As Byte
					Dim nif As String
					Dim fechaExpedicion As DateTime
					Dim fechaPresentacion As DateTime
					Dim bConErrores As Boolean

					' As in the travel agency senders, the local clock stands in for a missing or
					' unparseable presentation timestamp.
					If oRespuesta.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, fechaPresentacion) Then
						fechaPresentacion = Date.Now
					End If

					For Each oRespuestaLn As alvirioBizkaiaServiceBienesInversion.RespuestaBienType In oRespuesta.RespuestaLinea
						' When the date does not parse, fechaExpedicion becomes DateTime.MinValue,
						' so that line matches no item carrying a real invoice date.
						DateTime.TryParse(oRespuestaLn.IDFactura.FechaExpedicionFacturaEmisor, fechaExpedicion)

						' The comparison is on the exact runtime type of Item. A plain string is
						' taken as a Spanish issuer NIF; an IDOtroType supplies the foreign ID
						' instead.
						If oRespuestaLn.IDFactura.IDEmisorFactura.Item.GetType IsNot GetType(alvirioBizkaiaServiceBienesInversion.IDOtroType) Then
							paisIso = SysTipos.GeoCountry.valEspana
							nif = oRespuestaLn.IDFactura.IDEmisorFactura.Item
							std = 1
						Else
							Dim IDOtro As alvirioBizkaiaServiceBienesInversion.IDOtroType = oRespuestaLn.IDFactura.IDEmisorFactura.Item
							nif = IDOtro.ID
							paisIso = BizkaiaBienInversionGetPaisIso(IDOtro.CodigoPais)
							' This adds back the 1 that BizkaiaGetAgenciaViajes subtracts when it
							' builds IDType, so for example a returned IDType of 1 gives std 2.
							std = IDOtro.IDType + 1
							IDOtro = Nothing
						End If

						' Unlike the travel agency Find, FindAll applies the line to every item in
						' oParams.lstBienesInversion that has the same issuer NIF, invoice date
						' and invoice number.
						For Each op In oParams.lstBienesInversion.FindAll(Function(oBien As Facturas.BienInversion) oBien.ibi_nifemi = nif AndAlso oBien.ibi_fecfac = fechaExpedicion AndAlso oBien.ibi_numfac = oRespuestaLn.IDFactura.NumSerieFacturaEmisor)

							op.aeatErrorCodigo = oRespuestaLn.CodigoErrorRegistro
							op.aeatErrorDescripcion = oRespuestaLn.DescripcionErrorRegistro
							op.aeatEstado = oRespuestaLn.EstadoRegistro.ToString
							op.aeatFechaPresentacion = fechaPresentacion

							strBuild.Append(op.M_GetConsultaRegistroEnvio(id_alvirio_envio, oRespuestaLn.EstadoRegistro, oRespuestaLn.CodigoErrorRegistro & Space(1) & oRespuestaLn.DescripcionErrorRegistro))
							' One Incorrecto line flags the whole send. errDescription then reads
							' "Con errores" while errCode stays empty.
							If Not bConErrores AndAlso oRespuestaLn.EstadoRegistro = alvirioBizkaiaServiceBienesInversion.EstadoRegistroType.Incorrecto Then bConErrores = True

						Next
					Next
					If bConErrores Then
						oDatosEnvio.errDescription = "Con errores"
					End If

					If strBuild.Length > 0 Then
						If Not P_Data.M_DBSQLWrite(strBuild.ToString, Nothing) Then
						End If
					End If
				End If
			End Sub

			''' <summary>
			''' Cancellation counterpart of BizkaiaEnviarBienesInversionAltaModif. It has no
			''' TipoComunicacion in the header, and each item is mapped through
			''' BizkaiaGetBienInversionBaja.
			''' </summary>
			Private Sub BizkaiaEnviarBienesInversionBaja(ByRef oParams As EnviarBienesInversionParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.BienInversion))
				Dim I As Integer

				Dim a As New alvirioBizkaiaServiceBienesInversion.BajaLRBienesInversion
				Dim oCli As alvirioBizkaiaServiceBienesInversion.alvirioService
				Dim oRespuesta As alvirioBizkaiaServiceBienesInversion.RespuestaLRBajaBienesInversionType
				Dim id_alvirio_envio As Integer

				oDatosEnvio = New DatosEnvio

				With a
					.Cabecera = New alvirioBizkaiaServiceBienesInversion.CabeceraAlvirioBaja
					.Cabecera.IDVersionAlvirio = alvirioBizkaiaServiceBienesInversion.VersionAlvirioType.Item11
					.Cabecera.Titular = New alvirioBizkaiaServiceBienesInversion.PersonaFisicaJuridicaESType With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}

					.RegistroLRBajaBienesInversion = Array.CreateInstance(GetType(alvirioBizkaiaServiceBienesInversion.LRBajaBienesInversionType), aFras.Count)

					I = 0
					For Each oBienInversion In aFras
						a.RegistroLRBajaBienesInversion.SetValue(BizkaiaGetBienInversionBaja(oParams, oBienInversion), I)
						I += 1
					Next

				End With
				oDatosEnvio.XmlRequest = Object2Xml(a)

				oCli = New alvirioBizkaiaServiceBienesInversion.alvirioService With {.Timeout = P_alvirioTimeOut}
				oCli.ClientCertificates.Add(oParams.cert)
				Try
					' When this call throws, oRespuesta is cleared in the handler, so only the
					' send itself is recorded and no item is updated.
					oRespuesta = oCli.AnulacionLRBienesInversion(a)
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

				' Cancellations are recorded with the same code, 7, as investment goods
				' submissions.
				id_alvirio_envio = GeneraNuevoEnvio(oParams.acy_id, 7, oDatosEnvio)

				If id_alvirio_envio > 0 AndAlso oRespuesta IsNot Nothing Then

					Dim strBuild As New Text.StringBuilder
					Dim paisIso As Short
					Dim nif As String
					Dim fechaExpedicion As DateTime
					Dim fechaPresentacion As DateTime
					Dim bConErrores As Boolean

					If oRespuesta.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, fechaPresentacion) Then
						fechaPresentacion = Date.Now
					End If

					For Each oRespuestaLn As alvirioBizkaiaServiceBienesInversion.RespuestaBienBajaType In oRespuesta.RespuestaLinea
						' Same date rule as the alta routine: an unparseable date becomes
						' DateTime.MinValue and matches no dated item.
						DateTime.TryParse(oRespuestaLn.IDFactura.FechaExpedicionFacturaEmisor, fechaExpedicion)

						' The issuer NIF comes either from the plain string or from the foreign
						' ID, chosen by the exact runtime type of Item.
						If oRespuestaLn.IDFactura.IDEmisorFactura.Item.GetType IsNot GetType(alvirioBizkaiaServiceBienesInversion.IDOtroType) Then
							paisIso = SysTipos.GeoCountry.valEspana
							nif = oRespuestaLn.IDFactura.IDEmisorFactura.Item
						Else
							Dim IDOtro As alvirioBizkaiaServiceBienesInversion.IDOtroType = oRespuestaLn.IDFactura.IDEmisorFactura.Item
							nif = IDOtro.ID
							paisIso = BizkaiaBienInversionGetPaisIso(IDOtro.CodigoPais)
							IDOtro = Nothing
						End If

						' Every item with the same issuer NIF, invoice date and invoice number
						' receives this line's state, error and presentation date, and adds its
						' own SQL text to the batch.
						For Each op In oParams.lstBienesInversion.FindAll(Function(oBien As Facturas.BienInversion) oBien.ibi_nifemi = nif AndAlso oBien.ibi_fecfac = fechaExpedicion AndAlso oBien.ibi_numfac = oRespuestaLn.IDFactura.NumSerieFacturaEmisor)

							op.aeatErrorCodigo = oRespuestaLn.CodigoErrorRegistro
							op.aeatErrorDescripcion = oRespuestaLn.DescripcionErrorRegistro
							op.aeatEstado = oRespuestaLn.EstadoRegistro.ToString
							op.aeatFechaPresentacion = fechaPresentacion

							strBuild.Append(op.M_GetConsultaRegistroEnvio(id_alvirio_envio, oRespuestaLn.EstadoRegistro, oRespuestaLn.CodigoErrorRegistro & Space(1) & oRespuestaLn.DescripcionErrorRegistro))
							If Not bConErrores AndAlso oRespuestaLn.EstadoRegistro = alvirioBizkaiaServiceBienesInversion.EstadoRegistroType.Incorrecto Then bConErrores = True

						Next
					Next
					If bConErrores Then
						oDatosEnvio.errDescription = "Con errores"
					End If

					' The batched SQL runs in one call, and only when at least one response line
					' matched an item.
					If strBuild.Length > 0 Then
						If Not P_Data.M_DBSQLWrite(strBuild.ToString, Nothing) Then
						End If
					End If
				End If
			End Sub

		End Class


	End Class

End Namespace
