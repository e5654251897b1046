' Converts between the application's invoice objects and the Araba web-service types for received
' and issued invoices, and sends issued invoices to that service. ArabaFactura2FacturaRecibida
' turns one record from a received-invoice query into a Facturas.Recibida, using small helpers for
' match status and country. For issued invoices, ArabaEnviarFacturasEmitidasAltaModif and
' ArabaEnviarFacturasEmitidasBaja build the request, serialize it to XML, call the service with
' the client certificate, and record the submission through GeneraNuevoEnvio. They then copy each
' response line's status back onto the matching invoice in oParams.lstFacturas and write all
' generated SQL to the database in a single call.
Imports CyriNexClass.Facturas
Imports CyriNexClass.SysTipos

Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
Imports System.Web.Services
Imports System.Xml.Serialization
Imports System.Math
Imports System.Threading
Imports System.Data.SqlClient
Imports System.Text

Namespace Aeat
''' <summary>
''' Clase que gestiona las transaciones con la AEAT
''' la llamada mas simple seria
''' aeat = new ETAeat()
''' iRes = aeat.Hello()
''' </summary>
Partial Public Class ETAeat
    Implements IDisposable


    Partial Private Class Comm

#Region "Araba Notificaciones Recibidas"


        ''' <summary>
        ''' Builds a new Recibida from one query record; acy_id, year and period come from the
        ''' caller, not from the record. Dates use Date.TryParse, so a missing or unreadable value
        ''' leaves that date at Date.MinValue instead of throwing.
        ''' </summary>
        Private Function ArabaFactura2FacturaRecibida(ByVal oAlvirioFactura As alvirioArabaServiceFactRecibidas.RegistroRespuestaConsultaRecibidasType, ByVal acy_id As Integer, ByVal nEjercicio As Short, ByVal nPeriodo As Byte) As Facturas.Recibida
            Dim oFldrec As New Facturas.Recibida()

            oFldrec.ifr_acy_id = acy_id
            ' alvirioGetValue converts the service's text amounts into the numeric fields; total
            ' and deductible quota are the only header amounts taken from DatosFacturaRecibida.
            oFldrec.ifr_factot = alvirioGetValue(oAlvirioFactura.DatosFacturaRecibida.ImporteTotal)
            oFldrec.ifr_faccuo = alvirioGetValue(oAlvirioFactura.DatosFacturaRecibida.CuotaDeducible)

            oFldrec.ifr_ejerci = nEjercicio
            oFldrec.ifr_period = nPeriodo

            ' The expedition date is parsed first because the operation date below falls back to
            ' it.
            Date.TryParse(oAlvirioFactura.IDFactura.FechaExpedicionFacturaEmisor, oFldrec.ifr_facdex)

            ' An empty or missing FechaOperacion makes the operation date equal to the expedition
            ' date.
            If Not String.IsNullOrEmpty(oAlvirioFactura.DatosFacturaRecibida.FechaOperacion) Then
                Date.TryParse(oAlvirioFactura.DatosFacturaRecibida.FechaOperacion, oFldrec.ifr_facope)
            Else
                oFldrec.ifr_facope = oFldrec.ifr_facdex
            End If

            ' FechaRegContable becomes ifr_facdat, the accounting registration date, separate from
            ' the expedition date.
            Date.TryParse(oAlvirioFactura.DatosFacturaRecibida.FechaRegContable, oFldrec.ifr_facdat)

            oFldrec.ifr_eminum = oAlvirioFactura.IDFactura.NumSerieFacturaEmisor

            ' The issuer identifier is either an IDOtroType, carrying an ID and a document type,
            ' or a plain value converted to String and given document type 1.
            If oAlvirioFactura.IDFactura.IDEmisorFactura.Item.GetType() Is GetType(alvirioArabaServiceFactRecibidas.IDOtroType) Then

                Dim oAlvirioIDOtroType As alvirioArabaServiceFactRecibidas.IDOtroType = DirectCast(oAlvirioFactura.IDFactura.IDEmisorFactura.Item, alvirioArabaServiceFactRecibidas.IDOtroType)
                oFldrec.ifr_eminif = oAlvirioIDOtroType.ID
                ' The IDType enum ordinal is shifted by one to get the local document type, so
                ' ordinal 0 is stored as 2.
                oFldrec.ifr_std_em = oAlvirioIDOtroType.IDType + 1

            Else

                oFldrec.ifr_eminif = CType(oAlvirioFactura.IDFactura.IDEmisorFactura.Item, String)
                oFldrec.ifr_std_em = 1
            End If

            ' The receiver is taken from the presenter's NIF and is always given Spain as country
            ' and document type 1.
            oFldrec.ifr_recnif = oAlvirioFactura.DatosPresentacion.NIFPresentador
            oFldrec.ifr_ge1_re = SysTipos.GeoCountry.valEspana
            oFldrec.ifr_std_re = 1

            ' Presentation and last-modification timestamps go into the aeat fields that record
            ' the service-side state.
            Date.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion, oFldrec.aeatFechaPresentacion)
            Date.TryParse(oAlvirioFactura.EstadoFactura.TimestampUltimaModificacion, oFldrec.aeatFechaUltimaModificacion)

            oFldrec.aeatErrorCodigo = oAlvirioFactura.EstadoFactura.CodigoErrorRegistro
            oFldrec.aeatErrorDescripcion = oAlvirioFactura.EstadoFactura.DescripcionErrorRegistro
            ' EstadoRegistro is stored by its enum member name, while the match status goes
            ' through ArabaGetEstadoContrasteRecibida to get a description.
            oFldrec.aeatEstado = oAlvirioFactura.EstadoFactura.EstadoRegistro.ToString()
            oFldrec.aeatContrasteEstado = ArabaGetEstadoContrasteRecibida(oAlvirioFactura.EstadoFactura.EstadoCuadre)
            Date.TryParse(oAlvirioFactura.EstadoFactura.TimestampEstadoCuadre, oFldrec.aeatContrasteFecha)
            oFldrec.aeatCSV = oAlvirioFactura.DatosPresentacion.CSV

            ' Counterparty mismatch amounts exist only when the service reports a mismatch;
            ' otherwise the aeatContraste amount fields keep their defaults.
            If (Not oAlvirioFactura.DatosDescuadreContraparte Is Nothing) Then
                ' Parsing uses the invariant culture, so "1234.56" becomes 1234.56; a value that
                ' fails to parse sets the field to 0.
                Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.ImporteTotal, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, oFldrec.aeatContrasteImporte)
                Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.SumBaseImponible, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, oFldrec.aeatContrasteBase)
                Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.SumBaseImponibleISP, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, oFldrec.aeatContrasteBaseIsp)
                Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.SumCuota, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, oFldrec.aeatContrasteCuota)
                Decimal.TryParse(oAlvirioFactura.DatosDescuadreContraparte.SumCuotaRecargoEquivalencia, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, oFldrec.aeatContrasteCuotaRecargo)
            End If

            'Tipos de factura recibida
            oFldrec.ifr_stc_id = oAlvirioFactura.DatosFacturaRecibida.TipoFactura + 1

            ' Like the invoice type, the special-regime key enum ordinal is shifted by one to get
            ' the local code.
            oFldrec.ifr_stp_1 = oAlvirioFactura.DatosFacturaRecibida.ClaveRegimenEspecialOTrascendencia + 1
            oFldrec.ifr_faccon = oAlvirioFactura.DatosFacturaRecibida.DescripcionOperacion
            If Not String.IsNullOrEmpty(oAlvirioFactura.DatosFacturaRecibida.FechaOperacion) Then Date.TryParse(oAlvirioFactura.DatosFacturaRecibida.FechaOperacion, oFldrec.ifr_facope)

            ' When Contraparte is present, its identifier replaces the issuer NIF set earlier from
            ' IDEmisorFactura, and it also sets the issuer country and name.
            If (Not oAlvirioFactura.DatosFacturaRecibida.Contraparte Is Nothing) Then
                If (Not oAlvirioFactura.DatosFacturaRecibida.Contraparte.Item Is Nothing) Then
                    If (oAlvirioFactura.DatosFacturaRecibida.Contraparte.Item.GetType() Is GetType(alvirioArabaServiceFactRecibidas.IDOtroType)) Then
                        Dim oAlvirioIDOtroType As alvirioArabaServiceFactRecibidas.IDOtroType = DirectCast(oAlvirioFactura.DatosFacturaRecibida.Contraparte.Item, alvirioArabaServiceFactRecibidas.IDOtroType)

                        oFldrec.ifr_eminif = oAlvirioIDOtroType.ID
                        ' The country comes from the CountryType2 member name, looked up through
                        ' ArabaGetPaisIsoRecibidas.
                        oFldrec.ifr_ge1_em = ArabaGetPaisIsoRecibidas(oAlvirioIDOtroType.CodigoPais)
                        ' The document type is resolved here by the enum member name through
                        ' P_SysTipoDoc. Above, the IDType gets the +1 offset.
                        oFldrec.ifr_std_em = P_SysTipoDoc.M_GetValue(oAlvirioIDOtroType.IDType.ToString())
                        ' Clearing the local has no effect on oFldrec; the values were already
                        ' copied.
                        oAlvirioIDOtroType = Nothing
                    Else
                        ' A non-IDOtroType counterparty is treated as a Spanish NIF; ifr_std_em
                        ' keeps the value set in the issuer block above.
                        oFldrec.ifr_eminif = CType(oAlvirioFactura.DatosFacturaRecibida.Contraparte.Item, String)
                        oFldrec.ifr_ge1_em = SysTipos.GeoCountry.valEspana
                    End If
                End If
                ' The name is read whenever Contraparte exists, even if its Item is Nothing and no
                ' NIF was taken from it.
                oFldrec.ifr_eminom = oAlvirioFactura.DatosFacturaRecibida.Contraparte.NombreRazon

            End If

            ' P_Ivas is always a new list, so an invoice with no breakdown comes back with an
            ' empty list, not Nothing.
            oFldrec.P_Ivas = New List(Of Facturas.Recibida.RecibidaIva)
            If (Not oAlvirioFactura.DatosFacturaRecibida.DesgloseFactura.DesgloseIVA Is Nothing) Then
                ' Ordinary VAT lines are added with the first GetNewIva argument False, which
                ' separates them from the reverse-charge lines added below with True.
                For Each oAlvirioDesglose As alvirioArabaServiceFactRecibidas.DetalleIVARecibidaType In oAlvirioFactura.DatosFacturaRecibida.DesgloseFactura.DesgloseIVA
                    oFldrec.P_Ivas.Add(Facturas.Recibida.GetNewIva(
                        False,
                        GetTipoIva(oAlvirioDesglose.TipoImpositivo),
                        alvirioGetValue(oAlvirioDesglose.BaseImponible),
                        alvirioGetValue(oAlvirioDesglose.CuotaSoportada),
                        GetTipoIvaRecargo(oAlvirioDesglose.TipoRecargoEquivalencia),
                        alvirioGetValue(oAlvirioDesglose.CuotaRecargoEquivalencia),
                        alvirioGetValue(oAlvirioDesglose.PorcentCompensacionREAGYP),
                        alvirioGetValue(oAlvirioDesglose.ImporteCompensacionREAGYP)
                     ))
                Next
            End If
            ' Reverse-charge lines have no REAGYP compensation data, so both compensation
            ' arguments are passed as 0.
            If (Not oAlvirioFactura.DatosFacturaRecibida.DesgloseFactura.InversionSujetoPasivo Is Nothing) Then
                For Each oAlvirioDesglose As alvirioArabaServiceFactRecibidas.DetalleIVARecibida2Type In oAlvirioFactura.DatosFacturaRecibida.DesgloseFactura.InversionSujetoPasivo
                    oFldrec.P_Ivas.Add(Facturas.Recibida.GetNewIva(
                        True,
                        GetTipoIva(oAlvirioDesglose.TipoImpositivo),
                        alvirioGetValue(oAlvirioDesglose.BaseImponible),
                        alvirioGetValue(oAlvirioDesglose.CuotaSoportada),
                        GetTipoIvaRecargo(oAlvirioDesglose.TipoRecargoEquivalencia),
                        alvirioGetValue(oAlvirioDesglose.CuotaRecargoEquivalencia),
                        0,
                        0))

                Next
            End If
            ' Return value is a new object not yet stored anywhere; saving it is up to the caller.
            Return oFldrec
        End Function

        ''' <summary>
        ''' The service enum is cast by numeric value to the local EstadoCuadre, so both enums must
        ''' keep matching ordinals for the description to be correct.
        ''' </summary>
        Private Function ArabaGetEstadoContrasteRecibida(ByVal EstadoContraste As alvirioArabaServiceFactRecibidas.EstadoCuadreType) As String
            Return GetEnumDescription(CType(EstadoContraste, EstadoCuadre))
        End Function

        ''' <summary>
        ''' The service enum value is turned into its member name, and that name is looked up in
        ''' P_GeoCountry, so the local table must use the same codes as the CountryType2 member
        ''' names.
        ''' </summary>
        Private Function ArabaGetPaisIsoRecibidas(ByVal ArabaPais As alvirioArabaServiceFactRecibidas.CountryType2) As Short
            Return P_GeoCountry.M_GetValue(System.Enum.GetName(GetType(alvirioArabaServiceFactRecibidas.CountryType2), ArabaPais))
        End Function




#End Region

#Region "Envio Facturas Emitidas"
        ''' <summary>
        ''' Sends issued invoices for registration or modification; TipoEnvio is cast by value to
        ''' ClaveTipoComunicacionType, which selects the kind of communication. oDatosEnvio is
        ''' replaced with a new object, so the caller gets its result through the ByRef argument.
        ''' </summary>
        Private Sub ArabaEnviarFacturasEmitidasAltaModif(ByRef oParams As EnviarFacturasEmitidasParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.Emitida), ByVal TipoEnvio As Byte)
            Dim oFacturasEmitidasRG As New alvirioArabaServiceFactEmitidas.SuministroLRFacturasEmitidas
            oDatosEnvio = New DatosEnvio() 'inicializamos el resultado
            RaiseEvent E_Message("Preparando envio facturas emitidas...", EventLogEntryType.Information)
            'creamos la cabecera
            With oFacturasEmitidasRG
                .Cabecera = New alvirioArabaServiceFactEmitidas.CabeceraAlvirio()
                ' The header version is fixed to the Item11 member for every request built here.
                .Cabecera.IDVersionAlvirio = alvirioArabaServiceFactEmitidas.VersionAlvirioType.Item11
                .Cabecera.TipoComunicacion = CType(TipoEnvio, alvirioArabaServiceFactEmitidas.ClaveTipoComunicacionType)
                .Cabecera.Titular = New alvirioArabaServiceFactEmitidas.PersonaFisicaJuridicaESType() With {
                    .NIF = oParams.TitularNif,
                    .NombreRazon = oParams.TitularNombre
                }
                ' The upper bound is Count - 1, giving exactly one slot per invoice; an empty list
                ' gives an empty array.
                .RegistroLRFacturasEmitidas = New alvirioArabaServiceFactEmitidas.LRfacturasEmitidasType(aFras.Count - 1) {}

                ' i starts at 0 and follows the For Each order, so records keep the order of
                ' aFras.
                Dim i As Integer
                For Each oFra As Facturas.Emitida In aFras
                    .RegistroLRFacturasEmitidas.SetValue(ArabaGetFacturaEmitida(oParams, oFra), i)
                    i = i + 1
                Next
            End With
            RaiseEvent E_Message("Preparando Xml facturas emitidas...", EventLogEntryType.Information)
            ' The request XML is kept before sending, so it is available even when the call fails.
            oDatosEnvio.XmlRequest = Object2Xml(oFacturasEmitidasRG)
            RaiseEvent E_Message("Enviando facturas emitidas... ", EventLogEntryType.Information)
            Dim oService As New alvirioArabaServiceFactEmitidas.alvirioService()
            ' The timeout and client certificate must be set before the call; the certificate
            ' authenticates the client on the TLS connection.
            oService.Timeout = P_alvirioTimeOut
            oService.ClientCertificates.Add(oParams.cert)
            Dim response As alvirioArabaServiceFactEmitidas.RespuestaLRFEmitidasType
            Try
                ' A successful call clears both error fields; CSV falls back to an empty string
                ' when the service returns none.
                response = oService.SuministroLRFacturasEmitidas(oFacturasEmitidasRG)
                oDatosEnvio.Csv = If(response.CSV IsNot Nothing, response.CSV, String.Empty)
                oDatosEnvio.XmlResponse = Object2Xml(response.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception
                response = Nothing
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString()
            End Try

            RaiseEvent E_Message("Guardando respuesta de facturas emitidas... ", EventLogEntryType.Information)
            'Guardamos el resultado
            Dim eviId As Integer = GeneraNuevoEnvio(oParams.acy_id, 1, oDatosEnvio)
            If eviId > 0 AndAlso Not response Is Nothing Then
                Dim bErrores As Boolean
                Dim sSql As New StringBuilder()
                Dim Fecha As Date
                ' If the presentation timestamp parses, Fecha keeps the parsed value; if
                ' DatosPresentacion is missing or the text does not parse, the current time is
                ' used. AndAlso stops evaluation before a null DatosPresentacion is dereferenced.
                If Not response.DatosPresentacion Is Nothing AndAlso Date.TryParse(response.DatosPresentacion.TimestampPresentacion, Fecha) Then
                Else
                    Fecha = Date.Now
                End If

                ' Each response line is matched to an invoice in oParams.lstFacturas, not aFras,
                ' by number and by ife_facdat equal to the returned expedition date. Lines with no
                ' match are skipped without error.
                For Each oResp In response.RespuestaLinea
                    Dim dFechaExpedicion As Date
                    ' A date that fails to parse becomes Date.MinValue, so that line only matches
                    ' an invoice whose ife_facdat is also Date.MinValue.
                    Date.TryParse(oResp.IDFactura.FechaExpedicionFacturaEmisor, dFechaExpedicion)
                    Dim oFacturaEmitida As Facturas.Emitida = oParams.lstFacturas.Find(Function(oFra As Facturas.Emitida) oFra.ife_eminum = oResp.IDFactura.NumSerieFacturaEmisor AndAlso oFra.ife_facdat = dFechaExpedicion)
                    If Not oFacturaEmitida Is Nothing Then
                        oFacturaEmitida.aeatErrorCodigo = oResp.CodigoErrorRegistro
                        oFacturaEmitida.aeatErrorDescripcion = oResp.DescripcionErrorRegistro
                        oFacturaEmitida.aeatEstado = oResp.EstadoRegistro.ToString
                        oFacturaEmitida.aeatFechaPresentacion = Fecha
                        ' SQL from every matched line builds up in one StringBuilder and is
                        ' written in a single database call after the loop; the code and
                        ' description are joined with one space.
                        sSql.Append(oFacturaEmitida.M_GetConsultaRegistroEnvio(eviId, oResp.EstadoRegistro, oResp.CodigoErrorRegistro & Space(1) & oResp.DescripcionErrorRegistro))
                        ' One Incorrecto line is enough to set the flag; later lines do not change
                        ' it.
                        If Not bErrores AndAlso oResp.EstadoRegistro = alvirioArabaServiceFactEmitidas.EstadoRegistroType.Incorrecto Then
                            bErrores = True
                        End If
                    End If
                Next
                ' The call itself succeeded, so errCode stays empty. errDescription signals that
                ' at least one line came back Incorrecto, or that the statuses were not saved.
                If bErrores Then
                    oDatosEnvio.errDescription = "Con errores"
                End If
                RaiseEvent E_Message("Escribiendo respuesta facturas emitidas... ", EventLogEntryType.Information)
                ' No SQL means no matched lines, so the database is not touched and errDescription
                ' keeps whatever the loop left.
                If sSql.Length > 0 Then
                    If Not P_Data.M_DBSQLWrite(sSql.ToString(), Nothing) Then
                        ' A failed write replaces "Con errores", so errDescription shows the write
                        ' failure even if some lines were also rejected.
                        oDatosEnvio.errDescription = "Error al actualizar los datos"
                    End If
                End If
            End If
        End Sub
        ''' <summary>
        ''' Sends cancellations for issued invoices, following the same steps as the registration
        ''' path but without progress events and without a communication type in the header.
        ''' </summary>
        Private Sub ArabaEnviarFacturasEmitidasBaja(ByRef oParams As EnviarFacturasEmitidasParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.Emitida))
            Dim oFacturasEmitidasRG As New alvirioArabaServiceFactEmitidas.BajaLRFacturasEmitidas
            oDatosEnvio = New DatosEnvio() 'inicializamos el resultado
            'creamos la cabecera
            With oFacturasEmitidasRG
                .Cabecera = New alvirioArabaServiceFactEmitidas.CabeceraAlvirioBaja()
                .Cabecera.IDVersionAlvirio = alvirioArabaServiceFactEmitidas.VersionAlvirioType.Item11
                .Cabecera.Titular = New alvirioArabaServiceFactEmitidas.PersonaFisicaJuridicaESType() With {
                    .NIF = oParams.TitularNif,
                    .NombreRazon = oParams.TitularNombre
                }
                ' One cancellation record per invoice, in aFras order; an empty list gives an
                ' empty array.
                .RegistroLRBajaExpedidas = New alvirioArabaServiceFactEmitidas.LRBajaExpedidasType(aFras.Count - 1) {}

                Dim i As Integer
                For Each oFra As Facturas.Emitida In aFras
                    .RegistroLRBajaExpedidas.SetValue(ArabaGetFacturaEmitidaBaja(oParams, oFra), i)
                    i = i + 1
                Next
            End With
            oDatosEnvio.XmlRequest = Object2Xml(oFacturasEmitidasRG)
            Dim oService As New alvirioArabaServiceFactEmitidas.alvirioService()
            oService.Timeout = P_alvirioTimeOut
            oService.ClientCertificates.Add(oParams.cert)
            Dim response As alvirioArabaServiceFactEmitidas.RespuestaLRBajaFEmitidasType
            Try
                ' Success and failure fill oDatosEnvio the same way as in the registration path,
                ' and a caught exception leaves response as Nothing.
                response = oService.AnulacionLRFacturasEmitidas(oFacturasEmitidasRG)
                oDatosEnvio.Csv = If(response.CSV IsNot Nothing, response.CSV, String.Empty)
                oDatosEnvio.XmlResponse = Object2Xml(response.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception
                response = Nothing
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString()
            End Try
            'Guardamos el resultado
            Dim eviId As Integer = GeneraNuevoEnvio(oParams.acy_id, 1, oDatosEnvio)
            If eviId > 0 AndAlso Not response Is Nothing Then
                Dim bErrores As Boolean
                Dim sSql As New System.Text.StringBuilder()
                Dim Fecha As Date
                If Not response.DatosPresentacion Is Nothing AndAlso Date.TryParse(response.DatosPresentacion.TimestampPresentacion, Fecha) Then
                Else
                    Fecha = Date.Now
                End If

                For Each oResp In response.RespuestaLinea
                    Dim dFechaExpedicion As Date
                    Date.TryParse(oResp.IDFactura.FechaExpedicionFacturaEmisor, dFechaExpedicion)
                    ' Cancellation responses are matched to oParams.lstFacturas by number and
                    ' expedition date, and unmatched lines are ignored.
                    Dim oFacturaEmitida As Facturas.Emitida = oParams.lstFacturas.Find(Function(oFra As Facturas.Emitida) oFra.ife_eminum = oResp.IDFactura.NumSerieFacturaEmisor AndAlso oFra.ife_facdat = dFechaExpedicion)
                    If Not oFacturaEmitida Is Nothing Then
                        oFacturaEmitida.aeatErrorCodigo = oResp.CodigoErrorRegistro
                        oFacturaEmitida.aeatErrorDescripcion = oResp.DescripcionErrorRegistro
                        oFacturaEmitida.aeatEstado = oResp.EstadoRegistro.ToString
                        oFacturaEmitida.aeatFechaPresentacion = Fecha
                        sSql.Append(oFacturaEmitida.M_GetConsultaRegistroEnvio(eviId, oResp.EstadoRegistro, oResp.CodigoErrorRegistro & Space(1) & oResp.DescripcionErrorRegistro))
                        If Not bErrores AndAlso oResp.EstadoRegistro = alvirioArabaServiceFactEmitidas.EstadoRegistroType.Incorrecto Then
                            bErrores = True
                        End If
                    End If
                Next
                If bErrores Then
                    oDatosEnvio.errDescription = "Con errores"
                End If
                If sSql.Length > 0 Then
                    ' As in the registration path, a failed database write replaces any "Con
                    ' errores" message.
                    If Not P_Data.M_DBSQLWrite(sSql.ToString(), Nothing) Then
                        oDatosEnvio.errDescription = "Error al actualizar los datos"
                    End If
                End If
            End If
        End Sub
        ''' <summary>
        ''' For monthly or quarterly filing, the service period is the enum value at Periodo - 1, so
        ''' Periodo 3 becomes ordinal 2. For annual filing, Item0A is used and Periodo is ignored.
        ''' </summary>
        Private Function ArabaGetFacturaEmitidaPeriodoLiquidacion(ByVal Ejercicio As Integer, ByVal Periodo As Integer, ByVal lEsAnual As Boolean) As alvirioArabaServiceFactEmitidas.RegistroAlvirioPeriodoLiquidacion
            Dim oPeriodo As alvirioArabaServiceFactEmitidas.TipoPeriodoType = Nothing
            If Not lEsAnual Then
                oPeriodo = CType(Periodo - 1, alvirioArabaServiceFactEmitidas.TipoPeriodoType)
            Else
                oPeriodo = alvirioArabaServiceFactEmitidas.TipoPeriodoType.Item0A
            End If
            ' The year is sent as text through Integer.ToString.
            Return New alvirioArabaServiceFactEmitidas.RegistroAlvirioPeriodoLiquidacion() With {
                .Ejercicio = Ejercicio.ToString(),
                .Periodo = oPeriodo
            }
        End Function

        ''' <summary>
        ''' Builds the cancellation record for one invoice from its number, the expedition date
        ''' formatted with alvirioDateFormat, the settlement period and the issuer NIF. Neither
        ''' ByRef argument is reassigned.
        ''' </summary>
        Private Function ArabaGetFacturaEmitidaBaja(ByRef oParams As EnviarFacturasEmitidasParams, ByRef oFacturaEmitida As Facturas.Emitida) As alvirioArabaServiceFactEmitidas.LRBajaExpedidasType
            Dim oFactura As New alvirioArabaServiceFactEmitidas.LRBajaExpedidasType()

            oFactura.IDFactura = New alvirioArabaServiceFactEmitidas.IDFacturaExpedidaBCType() With {
                .NumSerieFacturaEmisor = oFacturaEmitida.ife_eminum,
                .FechaExpedicionFacturaEmisor = oFacturaEmitida.ife_facdat.ToString(alvirioDateFormat)
            }
            ' The stored year and period are used only when both are non-zero. Otherwise the
            ' period comes from the operation date: an operation in month 5 gives Periodo 5 and
            ' ordinal 4.
            If Not oFacturaEmitida.ife_period.Equals(CType(0, Byte)) AndAlso
                    Not oFacturaEmitida.ife_ejerci.Equals(CType(0, Short)) Then
                oFactura.PeriodoLiquidacion = ArabaGetFacturaEmitidaPeriodoLiquidacion(oFacturaEmitida.ife_ejerci, oFacturaEmitida.ife_period, oParams.DeclaracionAnual)
            Else
                oFactura.PeriodoLiquidacion = ArabaGetFacturaEmitidaPeriodoLiquidacion(oFacturaEmitida.ife_facope.Year, CInt(oFacturaEmitida.ife_facope.Month), oParams.DeclaracionAnual)
            End If
            ' Must come after IDFactura is created above, because it sets a member of that object.
            oFactura.IDFactura.IDEmisorFactura = New alvirioArabaServiceFactEmitidas.IDFacturaExpedidaBCTypeIDEmisorFactura() With {
                .NIF = oFacturaEmitida.ife_eminif
            }
            Return oFactura
        End Function


#End Region

    End Class    ' Fin class Comm
End Class       ' End class ETAeat
End Namespace
