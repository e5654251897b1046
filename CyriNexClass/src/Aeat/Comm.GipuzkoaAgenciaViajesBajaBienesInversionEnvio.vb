' Sends batches of travel-agency cancellations and of capital-goods registrations, modifications
' or cancellations to a remote service, then writes each record's outcome back. Every send method
' builds one request from a record list through a per-record builder and stores the request XML in
' the DatosEnvio it returns by reference. It then calls the service with the client certificate
' and timeout and passes the filled DatosEnvio to GeneraNuevoEnvio. With the id that returns, it
' matches each response line to records in the params list, sets their aeat fields and writes all
' status SQL in one batch. Country ids are translated to and from the service's country enum by
' member name.
Imports System.Text
Imports CyriNexClass.alvirioPROServiceFacRec
Imports CyriNexClass.SysTipos

Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable

    Partial Private Class Comm

        ''' <summary>
        ''' Used by the two travel-agency country helpers to turn an internal Int16 country id into
        ''' a code string and back; it must be set before any non-Spanish counterpart is built or
        ''' read, or those helpers throw NullReferenceException.
        ''' </summary>
        Private P_GeoCountry As GeoCountry

        ''' <summary>
        ''' Results reach the caller two ways: through the DatosEnvio that replaces oDatosEnvio, and
        ''' through the aeat fields set on matching records of oParams.lstAgenciaViajes. aFras only
        ''' shapes the request.
        ''' </summary>
        Private Sub GipuzkoaEnviarAgenciaViajesBaja(ByRef oParams As EnviarAgenciaViajesParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.AgenciaViajes))
            Dim Req As New alvirioGipuzkoaServiceOpTributarias.BajaLRAgenciasViajes
            Dim intItem As Integer
            ' The caller's DatosEnvio is replaced, not reused, so values from an earlier send
            ' never leak into this one.
            oDatosEnvio = New DatosEnvio
            ' Building the request runs outside the Try, so an exception from a record builder
            ' (such as an unknown country code) leaves the method before any network call or
            ' GeneraNuevoEnvio.
            With Req
                .Cabecera = New alvirioGipuzkoaServiceOpTributarias.CabeceraAlvirioBaja
                .Cabecera.IDVersionAlvirio = alvirioGipuzkoaServiceOpTributarias.VersionAlvirioType.Item11
                .Cabecera.Titular = New alvirioGipuzkoaServiceOpTributarias.PersonaFisicaJuridicaESType With {
                    .NIF = oParams.TitularNif,
                    .NombreRazon = oParams.TitularNombre
                }
                ' The VB bound is the last index, so Count - 1 gives exactly Count slots. For
                ' example, three records give indices 0 to 2, and an empty list gives a
                ' zero-length array.
                .RegistroLRBajaAgenciasViajes = New alvirioGipuzkoaServiceOpTributarias.LRBajaAgenciasViajesType((aFras.Count - 1)) {}
                intItem = 0
                For Each oFra As Facturas.AgenciaViajes In aFras
                    ' intItem advances with the For Each, so request records keep the order of
                    ' aFras.
                    .RegistroLRBajaAgenciasViajes.SetValue(GipuzkoaGetAgenciaViajesBaja(oParams, oFra), intItem)
                    intItem += 1
                Next
            End With
            oDatosEnvio.XmlRequest = Object2Xml(Req)
            Dim svc As New alvirioGipuzkoaServiceOpTributarias.alvirioService With {
                .Timeout = P_alvirioTimeOut
            }
            ' A new service instance is made on every send, so the certificate and timeout apply
            ' to this call only.
            svc.ClientCertificates.Add(oParams.cert)
            Dim oResp As alvirioGipuzkoaServiceOpTributarias.RespuestaLRBajaAgenciasViajesType
            Try
                oResp = svc.AnulacionLRAgenciasViajes(Req)
                ' A missing CSV becomes an empty string, so DatosEnvio.Csv is never Nothing after
                ' either branch.
                If Not oResp.CSV Is Nothing Then
                    oDatosEnvio.Csv = oResp.CSV
                Else
                    oDatosEnvio.Csv = String.Empty
                End If
                ' Only the response lines are serialized. The CSV and presentation data are kept
                ' elsewhere or dropped, not stored in XmlResponse.
                oDatosEnvio.XmlResponse = Object2Xml(oResp.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception
                oResp = Nothing
                ' On failure oResp is Nothing, so the per-record update below is skipped and
                ' records keep their earlier aeat values. The full exception text is kept as the
                ' response XML.
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString
            End Try

            ' Runs on both the success and the failure path, after DatosEnvio is complete. Type 9
            ' is used here, while both capital-goods senders use 7.
            Dim intId As Integer = GeneraNuevoEnvio(oParams.acy_id, 9, oDatosEnvio)
            ' Records are updated only when the envio got a positive id and the service answered;
            ' the id is embedded in every generated SQL statement.
            If intId > 0 AndAlso Not oResp Is Nothing Then
                Dim blnErrors As Boolean
                Dim datPresentacion As DateTime
                Dim sb As New StringBuilder
                Dim strNif As String
                Dim intPais As Int16
                ' A missing or unparsable timestamp falls back to the local current time, so every
                ' updated record gets a presentation date.
                If oResp.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oResp.DatosPresentacion.TimestampPresentacion, datPresentacion) Then
                    datPresentacion = DateTime.Now
                End If
                ' Every response line is matched with the year of the first record, so all records
                ' in one batch are expected to share iav_year.
                Dim intYear As Integer = aFras(0).iav_year
                For Each oRespLin As alvirioGipuzkoaServiceOpTributarias.RespuestaAgenciasViajesBajaType In oResp.RespuestaLinea
                    ' This mirrors how GipuzkoaGetAgenciaViajes builds the counterpart: an
                    ' IDOtroType for a foreign party, a plain NIF string for a Spanish one. TypeOf
                    ' is False for Nothing, which falls to the string branch.
                    If TypeOf oRespLin.Contraparte.Item Is alvirioGipuzkoaServiceOpTributarias.IDOtroType Then
                        Dim oCont As alvirioGipuzkoaServiceOpTributarias.IDOtroType = CType(oRespLin.Contraparte.Item, alvirioGipuzkoaServiceOpTributarias.IDOtroType)
                        strNif = oCont.ID
                        intPais = GipuzkoaAgenciaViajesGetPaisIso(oCont.CodigoPais)
                    Else
                        intPais = SysTipos.GeoCountry.valEspana
                        strNif = CType(oRespLin.Contraparte.Item, String)
                    End If
                    ' The key is year, country id and NIF. Find returns only the first match, so a
                    ' duplicate record with the same key is left untouched. A line with no match
                    ' is skipped and does not count toward errors.
                    Dim oFra As Facturas.AgenciaViajes = oParams.lstAgenciaViajes.Find(Function(oItem) oItem.iav_year = intYear AndAlso oItem.iav_ge1_re = intPais AndAlso oItem.iav_recnif = strNif)
                    If Not oFra Is Nothing Then
                        oFra.aeatErrorCodigo = oRespLin.CodigoErrorRegistro
                        oFra.aeatErrorDescripcion = oRespLin.DescripcionErrorRegistro
                        oFra.aeatEstado = oRespLin.EstadoRegistro.ToString
                        oFra.aeatFechaPresentacion = datPresentacion
                        ' Statements collect in sb and are written together at the end. Code and
                        ' description are joined by one space, so code "E1" with description
                        ' "text" gives "E1 text", and two empty values give a single space.
                        sb.Append(oFra.M_GetConsultaRegistroEnvio(intId, oRespLin.EstadoRegistro, oRespLin.CodigoErrorRegistro & Space(1) & oRespLin.DescripcionErrorRegistro))
                        ' The flag only ever goes from False to True, on the first matched line
                        ' whose state is Incorrecto.
                        If Not blnErrors AndAlso (oRespLin.EstadoRegistro) = alvirioGipuzkoaServiceOpTributarias.EstadoRegistroType.Incorrecto Then
                            blnErrors = True
                        End If
                    End If
                Next
                ' Only errDescription is marked; errCode stays the empty string set on the success
                ' path.
                If blnErrors Then
                    oDatosEnvio.errDescription = "Con errores"
                End If
                ' The database is touched only when at least one response line matched a record.
                If sb.Length > 0 Then
                    If Not P_Data.M_DBSQLWrite(sb.ToString) Then
                    End If
                End If
            End If


        End Sub

        Private Function GipuzkoaGetAgenciaViajesBaja(ByRef oParams As EnviarAgenciaViajesParams, ByRef oAgenciaViajes As Facturas.AgenciaViajes) As alvirioGipuzkoaServiceOpTributarias.LRBajaAgenciasViajesType
            ' The record is identified as in GipuzkoaGetAgenciaViajes: period and counterpart.
            Dim oAlta = GipuzkoaGetAgenciaViajes(oParams, oAgenciaViajes)
            ' The cancellation record takes period and counterpart from a full registration
            ' record, so the counterpart still carries the name and representative NIF set there.
            ' ImporteTotal is left out.
            Return New alvirioGipuzkoaServiceOpTributarias.LRBajaAgenciasViajesType With {.PeriodoLiquidacion = oAlta.PeriodoLiquidacion, .Contraparte = oAlta.Contraparte}
        End Function

        ''' <summary>
        ''' Builds the full registration-style record for one travel-agency entry; here it is used
        ''' only through GipuzkoaGetAgenciaViajesBaja.
        ''' </summary>
        Private Function GipuzkoaGetAgenciaViajes(ByRef oParams As EnviarAgenciaViajesParams, ByRef oAgenciaViajes As Facturas.AgenciaViajes) As alvirioGipuzkoaServiceOpTributarias.LRAgenciasViajesType
            Dim Req As New alvirioGipuzkoaServiceOpTributarias.LRAgenciasViajesType

            With Req

                ' The fiscal year comes from the stored iav_year as text, and the period is fixed
                ' to Item0A for every record.
                .PeriodoLiquidacion = New alvirioGipuzkoaServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion() With {
                    .Ejercicio = oAgenciaViajes.iav_year.ToString,
                    .Periodo = alvirioGipuzkoaServiceOpTributarias.TipoPeriodoType.Item0A
                }

                ' The amount goes through alvirioImporte2String, the same formatter used for the
                ' capital-goods amounts.
                .ImporteTotal = alvirioImporte2String(oAgenciaViajes.iav_factot)

                Dim oCont As New alvirioGipuzkoaServiceOpTributarias.PersonaFisicaJuridicaType With {
                    .NombreRazon = oAgenciaViajes.iav_recnom
                }
                ' The representative NIF is set only when it has text, so a null or empty value
                ' leaves the property unset rather than empty.
                If Not String.IsNullOrEmpty(oAgenciaViajes.iav_nifrep) Then
                    oCont.NIFRepresentante = oAgenciaViajes.iav_nifrep
                End If
                ' Only the Spanish country id gives a bare NIF string; any other id gives an
                ' IDOtroType. The response loop relies on this shape to tell the two apart.
                If oAgenciaViajes.iav_ge1_re = SysTipos.GeoCountry.valEspana Then
                    oCont.Item = oAgenciaViajes.iav_recnif
                Else
                    ' CodigoPaisSpecified makes the country code serialize. IDType is the stored
                    ' type minus one, so iav_std_re 3 becomes enum value 2; the capital-goods
                    ' response path adds the one back.
                    oCont.Item = New alvirioGipuzkoaServiceOpTributarias.IDOtroType With {
                        .CodigoPaisSpecified = True,
                        .CodigoPais = GipuzkoaAgenciaViajesGetPais(oAgenciaViajes.iav_ge1_re),
                        .IDType = CType(oAgenciaViajes.iav_std_re - 1, alvirioGipuzkoaServiceOpTributarias.PersonaFisicaJuridicaIDTypeType),
                        .ID = oAgenciaViajes.iav_recnif
                    }
                End If
                .Contraparte = oCont

            End With

            Return Req
        End Function

        ''' <summary>
        ''' Inverse of GipuzkoaAgenciaViajesGetPais: the enum value gives its member name, and
        ''' M_GetValue maps that name to the internal id. Enum.GetName yields Nothing for a value
        ''' with no member.
        ''' </summary>
        Private Function GipuzkoaAgenciaViajesGetPaisIso(ByVal alvirioPais As alvirioGipuzkoaServiceOpTributarias.CountryType2) As Int16
            Dim strPais As String = System.Enum.GetName(GetType(alvirioGipuzkoaServiceOpTributarias.CountryType2), alvirioPais)
            Return P_GeoCountry.M_GetValue(strPais)
        End Function

        ''' <summary>
        ''' The internal id gives a code string that must spell an enum member exactly. Enum.Parse
        ''' throws ArgumentException for an unknown name, which escapes the send method because
        ''' records are built before the Try.
        ''' </summary>
        Private Function GipuzkoaAgenciaViajesGetPais(ByVal ge1_id As Int16) As alvirioGipuzkoaServiceOpTributarias.CountryType2
            Dim strPais As String = P_GeoCountry.M_GetCode(ge1_id)
            Return CType([Enum].Parse(GetType(alvirioGipuzkoaServiceOpTributarias.CountryType2), strPais), alvirioGipuzkoaServiceOpTributarias.CountryType2)
        End Function


        ''' <summary>
        ''' TipoEnvio is cast by numeric value to the communication-type enum, so the caller's byte
        ''' chooses the request's communication type.
        ''' </summary>
        Private Sub GipuzkoaEnviarBienesInversionAltaModif(ByRef oParams As EnviarBienesInversionParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.BienInversion), ByVal TipoEnvio As Byte)
            Dim Req As New alvirioGipuzkoaServiceBienesInversion.SuministroLRBienesInversion
            Dim intItem As Integer
            oDatosEnvio = New DatosEnvio
            With Req
                .Cabecera = New alvirioGipuzkoaServiceBienesInversion.CabeceraAlvirio
                .Cabecera.IDVersionAlvirio = alvirioGipuzkoaServiceBienesInversion.VersionAlvirioType.Item11
                .Cabecera.TipoComunicacion = CType(TipoEnvio, alvirioGipuzkoaServiceBienesInversion.ClaveTipoComunicacionType)
                .Cabecera.Titular = New alvirioGipuzkoaServiceBienesInversion.PersonaFisicaJuridicaESType With {
                    .NIF = oParams.TitularNif,
                    .NombreRazon = oParams.TitularNombre
                }
                ' Sized and filled the same way as the travel-agency array, one slot per record in
                ' list order.
                .RegistroLRBienesInversion = New alvirioGipuzkoaServiceBienesInversion.LRBienesInversionType((aFras.Count - 1)) {}
                intItem = 0
                For Each oFra As Facturas.BienInversion In aFras
                    .RegistroLRBienesInversion.SetValue(GipuzkoaGetBienInversion(oParams, oFra), intItem)
                    intItem += 1
                Next
            End With
            oDatosEnvio.XmlRequest = Object2Xml(Req)
            Dim svc As New alvirioGipuzkoaServiceBienesInversion.alvirioService With {
                .Timeout = P_alvirioTimeOut
            }
            svc.ClientCertificates.Add(oParams.cert)
            Dim oResp As alvirioGipuzkoaServiceBienesInversion.RespuestaLRBienesInversionType
            Try
                ' Failure handling matches the travel-agency path: no response object means no
                ' record updates, but GeneraNuevoEnvio still runs.
                oResp = svc.SuministroLRBienesInversion(Req)
                If Not oResp.CSV Is Nothing Then
                    oDatosEnvio.Csv = oResp.CSV
                Else
                    oDatosEnvio.Csv = String.Empty
                End If
                oDatosEnvio.XmlResponse = Object2Xml(oResp.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception
                oResp = Nothing
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString
            End Try

            ' Uses envio type 7, the same value the capital-goods cancellation path passes.
            Dim intId As Integer = GeneraNuevoEnvio(oParams.acy_id, 7, oDatosEnvio)
            If intId > 0 AndAlso Not oResp Is Nothing Then
                Dim blnErrors As Boolean
                Dim datPresentacion As DateTime
                Dim sb As New StringBuilder
                Dim strIDEm As String
                Dim datFecha As DateTime
                If oResp.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oResp.DatosPresentacion.TimestampPresentacion, datPresentacion) Then
                    datPresentacion = DateTime.Now
                End If
                For Each oRespLin As alvirioGipuzkoaServiceBienesInversion.RespuestaBienType In oResp.RespuestaLinea
                    ' A failed parse sets datFecha to DateTime.MinValue, which matches no record.
                    ' A successful one yields midnight, so matching needs ibi_facdat to hold no
                    ' time part.
                    DateTime.TryParse(oRespLin.IDFactura.FechaExpedicionFacturaEmisor, datFecha)
                    Dim intIDEm As Int16
                    Dim bytTipEm As Byte
                    ' GetType Is demands the exact type, unlike the TypeOf test in the
                    ' travel-agency loop; a Nothing Item throws here instead of falling through.
                    If oRespLin.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioGipuzkoaServiceBienesInversion.IDOtroType) Then
                        Dim oCont As alvirioGipuzkoaServiceBienesInversion.IDOtroType = CType(oRespLin.IDFactura.IDEmisorFactura.Item, alvirioGipuzkoaServiceBienesInversion.IDOtroType)
                        strIDEm = oCont.ID
                        intIDEm = GipuzkoaBienInversionGetPaisIso(oCont.CodigoPais)
                        ' Adds back the one subtracted when the request was built, so IDType 1
                        ' gives type 2. A Spanish emitter is type 1.
                        bytTipEm = oCont.IDType + 1
                    Else
                        intIDEm = SysTipos.GeoCountry.valEspana 'España
                        strIDEm = CType(oRespLin.IDFactura.IDEmisorFactura.Item, String)
                        bytTipEm = 1
                    End If
                    ' FindAll updates every record sharing emitter NIF, invoice date and invoice
                    ' number, and country is not part of the key. The lambda reads this
                    ' iteration's strIDEm and datFecha, and FindAll runs at once.
                    For Each oFra As Facturas.BienInversion In oParams.lstBienesInversion.FindAll(Function(oItem) oItem.ibi_eminif = strIDEm AndAlso oItem.ibi_facdat = datFecha AndAlso oItem.ibi_eminum = oRespLin.IDFactura.NumSerieFacturaEmisor)
                        oFra.aeatErrorCodigo = oRespLin.CodigoErrorRegistro
                        oFra.aeatErrorDescripcion = oRespLin.DescripcionErrorRegistro
                        oFra.aeatEstado = oRespLin.EstadoRegistro.ToString
                        oFra.aeatFechaPresentacion = datPresentacion
                        sb.Append(oFra.M_GetConsultaRegistroEnvio(intId, oRespLin.EstadoRegistro, oRespLin.CodigoErrorRegistro & Space(1) & oRespLin.DescripcionErrorRegistro))
                        If Not blnErrors AndAlso (oRespLin.EstadoRegistro) = alvirioGipuzkoaServiceBienesInversion.EstadoRegistroType.Incorrecto Then
                            blnErrors = True
                        End If
                    Next
                Next
                If blnErrors Then
                    oDatosEnvio.errDescription = "Con errores"
                End If
                If sb.Length > 0 Then
                    If Not P_Data.M_DBSQLWrite(sb.ToString) Then
                    End If
                End If
            End If


        End Sub

        ''' <summary>
        ''' Same flow as GipuzkoaEnviarBienesInversionAltaModif, but with cancellation records, the
        ''' AnulacionLRBienesInversion call and no communication type in the header.
        ''' </summary>
        Private Sub GipuzkoaEnviarBienesInversionBaja(ByRef oParams As EnviarBienesInversionParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.BienInversion))
            Dim Req As New alvirioGipuzkoaServiceBienesInversion.BajaLRBienesInversion
            Dim intItem As Integer
            oDatosEnvio = New DatosEnvio
            With Req
                .Cabecera = New alvirioGipuzkoaServiceBienesInversion.CabeceraAlvirioBaja
                .Cabecera.IDVersionAlvirio = alvirioGipuzkoaServiceBienesInversion.VersionAlvirioType.Item11
                .Cabecera.Titular = New alvirioGipuzkoaServiceBienesInversion.PersonaFisicaJuridicaESType With {
                    .NIF = oParams.TitularNif,
                    .NombreRazon = oParams.TitularNombre
                }
                .RegistroLRBajaBienesInversion = New alvirioGipuzkoaServiceBienesInversion.LRBajaBienesInversionType((aFras.Count - 1)) {}
                intItem = 0
                For Each oFra As Facturas.BienInversion In aFras
                    .RegistroLRBajaBienesInversion.SetValue(GipuzkoaGetBienInversionBaja(oParams, oFra), intItem)
                    intItem += 1
                Next
            End With
            oDatosEnvio.XmlRequest = Object2Xml(Req)
            Dim svc As New alvirioGipuzkoaServiceBienesInversion.alvirioService With {
                .Timeout = P_alvirioTimeOut
            }
            svc.ClientCertificates.Add(oParams.cert)
            Dim oResp As alvirioGipuzkoaServiceBienesInversion.RespuestaLRBajaBienesInversionType
            Try
                ' Only the operation and its response type differ from the registration path; the
                ' CSV and error handling are the same.
                oResp = svc.AnulacionLRBienesInversion(Req)
                If Not oResp.CSV Is Nothing Then
                    oDatosEnvio.Csv = oResp.CSV
                Else
                    oDatosEnvio.Csv = String.Empty
                End If
                oDatosEnvio.XmlResponse = Object2Xml(oResp.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception
                oResp = Nothing
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString
            End Try

            Dim intId As Integer = GeneraNuevoEnvio(oParams.acy_id, 7, oDatosEnvio)
            If intId > 0 AndAlso Not oResp Is Nothing Then
                Dim blnErrors As Boolean
                Dim datPresentacion As DateTime
                Dim sb As New StringBuilder
                Dim strIDEm As String
                Dim datFecha As DateTime
                If oResp.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oResp.DatosPresentacion.TimestampPresentacion, datPresentacion) Then
                    datPresentacion = DateTime.Now
                End If
                ' Cancellation response lines carry no ID type, so only NIF, country and invoice
                ' keys are read.
                For Each oRespLin As alvirioGipuzkoaServiceBienesInversion.RespuestaBienBajaType In oResp.RespuestaLinea
                    DateTime.TryParse(oRespLin.IDFactura.FechaExpedicionFacturaEmisor, datFecha)
                    Dim intIDEm As Int16
                    If oRespLin.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioGipuzkoaServiceBienesInversion.IDOtroType) Then
                        Dim oCont As alvirioGipuzkoaServiceBienesInversion.IDOtroType = CType(oRespLin.IDFactura.IDEmisorFactura.Item, alvirioGipuzkoaServiceBienesInversion.IDOtroType)
                        strIDEm = oCont.ID
                        intIDEm = GipuzkoaBienInversionGetPaisIso(oCont.CodigoPais)
                    Else
                        intIDEm = SysTipos.GeoCountry.valEspana
                        strIDEm = CType(oRespLin.IDFactura.IDEmisorFactura.Item, String)
                    End If
                    ' Same key and FindAll behavior as the registration path, so each record with
                    ' that NIF, date and number is marked with this line's outcome.
                    For Each oFra As Facturas.BienInversion In oParams.lstBienesInversion.FindAll(Function(oItem) oItem.ibi_eminif = strIDEm AndAlso oItem.ibi_facdat = datFecha AndAlso oItem.ibi_eminum = oRespLin.IDFactura.NumSerieFacturaEmisor)
                        oFra.aeatErrorCodigo = oRespLin.CodigoErrorRegistro
                        oFra.aeatErrorDescripcion = oRespLin.DescripcionErrorRegistro
                        oFra.aeatEstado = oRespLin.EstadoRegistro.ToString
                        oFra.aeatFechaPresentacion = datPresentacion
                        sb.Append(oFra.M_GetConsultaRegistroEnvio(intId, oRespLin.EstadoRegistro, oRespLin.CodigoErrorRegistro & Space(1) & oRespLin.DescripcionErrorRegistro))
                        If Not blnErrors AndAlso (oRespLin.EstadoRegistro) = alvirioGipuzkoaServiceBienesInversion.EstadoRegistroType.Incorrecto Then
                            blnErrors = True
                        End If
                    Next
                Next
                If blnErrors Then
                    oDatosEnvio.errDescription = "Con errores"
                End If
                If sb.Length > 0 Then
                    If Not P_Data.M_DBSQLWrite(sb.ToString) Then
                    End If
                End If
            End If


        End Sub

        ''' <summary>
        ''' A cancellation record carries only the data that identifies the invoice: period, issue
        ''' date, number and emitter id. It has no emitter name and no asset details.
        ''' </summary>
        Private Function GipuzkoaGetBienInversionBaja(ByRef oParams As EnviarBienesInversionParams, ByRef oBienInversion As Facturas.BienInversion) As alvirioGipuzkoaServiceBienesInversion.LRBajaBienesInversionType
            Dim Req As New alvirioGipuzkoaServiceBienesInversion.LRBajaBienesInversionType

            With Req

                ' The fiscal year comes from the invoice date's year, whereas travel-agency
                ' records use their stored year field.
                .PeriodoLiquidacion = New alvirioGipuzkoaServiceBienesInversion.RegistroAlvirioPeriodoLiquidacion() With {
                    .Ejercicio = oBienInversion.ibi_facdat.Year.ToString,
                    .Periodo = alvirioGipuzkoaServiceBienesInversion.TipoPeriodoType.Item0A
                }

                .IDFactura = New alvirioGipuzkoaServiceBienesInversion.IDFacturaComunitariaType
                ' alvirioDateFormat uses literal hyphens, so the day-month-year text has the same
                ' shape under any culture's date separator.
                .IDFactura.FechaExpedicionFacturaEmisor = oBienInversion.ibi_facdat.ToString(alvirioDateFormat)
                .IDFactura.NumSerieFacturaEmisor = oBienInversion.ibi_eminum

                ' The emitter here gets no NombreRazon, unlike the registration record.
                .IDFactura.IDEmisorFactura = New alvirioGipuzkoaServiceBienesInversion.IDFacturaComunitariaTypeIDEmisorFactura()
                If oBienInversion.ibi_ge1_em = SysTipos.GeoCountry.valEspana Then
                    .IDFactura.IDEmisorFactura.Item = oBienInversion.ibi_eminif
                Else
                    ' Same emitter encoding as the registration record: IDType is the stored type
                    ' minus one, and the country is translated by enum member name.
                    .IDFactura.IDEmisorFactura.Item = New alvirioGipuzkoaServiceBienesInversion.IDOtroType With {
                        .CodigoPaisSpecified = True,
                        .CodigoPais = GipuzkoaBienInversionGetPais(oBienInversion.ibi_ge1_em),
                        .IDType = oBienInversion.ibi_std_em - 1,
                        .ID = oBienInversion.ibi_eminif
                    }
                End If

            End With


            Return Req
        End Function

        ''' <summary>
        ''' Builds one registration or modification record: the same invoice identification as the
        ''' cancellation record, plus the emitter name and the asset block.
        ''' </summary>
        Private Function GipuzkoaGetBienInversion(ByRef oParams As EnviarBienesInversionParams, ByRef oBienInversion As Facturas.BienInversion) As alvirioGipuzkoaServiceBienesInversion.LRBienesInversionType
            Dim Req As New alvirioGipuzkoaServiceBienesInversion.LRBienesInversionType

            With Req

                .PeriodoLiquidacion = New alvirioGipuzkoaServiceBienesInversion.RegistroAlvirioPeriodoLiquidacion() With {
                    .Ejercicio = oBienInversion.ibi_facdat.Year.ToString,
                    .Periodo = alvirioGipuzkoaServiceBienesInversion.TipoPeriodoType.Item0A
                }

                .IDFactura = New alvirioGipuzkoaServiceBienesInversion.IDFacturaComunitariaType
                .IDFactura.FechaExpedicionFacturaEmisor = oBienInversion.ibi_facdat.ToString(alvirioDateFormat)
                .IDFactura.NumSerieFacturaEmisor = oBienInversion.ibi_eminum

                ' The name is set first, then Item is chosen by country, so both Spanish and
                ' foreign emitters carry NombreRazon.
                .IDFactura.IDEmisorFactura = New alvirioGipuzkoaServiceBienesInversion.IDFacturaComunitariaTypeIDEmisorFactura() With {
                    .NombreRazon = oBienInversion.ibi_eminom
                }
                If oBienInversion.ibi_ge1_em = SysTipos.GeoCountry.valEspana Then
                    .IDFactura.IDEmisorFactura.Item = oBienInversion.ibi_eminif
                Else
                    .IDFactura.IDEmisorFactura.Item = New alvirioGipuzkoaServiceBienesInversion.IDOtroType With {
                        .CodigoPaisSpecified = True,
                        .CodigoPais = GipuzkoaBienInversionGetPais(oBienInversion.ibi_ge1_em),
                        .IDType = oBienInversion.ibi_std_em - 1,
                        .ID = oBienInversion.ibi_eminif
                    }
                End If

                ' Dates use the same dd-MM-yyyy format as the invoice date. Amounts go through
                ' alvirioImporte2String like ImporteTotal.
                .BienesInversion = New alvirioGipuzkoaServiceBienesInversion.BienDeInversionType With {
                    .FechaInicioUtilizacion = oBienInversion.ibi_datini.ToString(alvirioDateFormat),
                    .IdentificacionBien = oBienInversion.ibi_conbie,
                    .IdentificacionEntrega = oBienInversion.ibi_conent,
                    .ProrrataAnualDefinitiva = alvirioImporte2String(oBienInversion.ibi_imppro),
                    .RegularizacionAnualDeduccion = alvirioImporte2String(oBienInversion.ibi_impanu),
                    .RegularizacionDeduccionEfectuada = alvirioImporte2String(oBienInversion.ibi_impefe)
                }

            End With


            Return Req
        End Function

    End Class

End Class
End Namespace
