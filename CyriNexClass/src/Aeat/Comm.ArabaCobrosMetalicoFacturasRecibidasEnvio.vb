' Sends batches to the Araba web services, covering deletions of cash-collection records and
' registrations, changes and deletions of received invoices, and writes the per-record outcome
' back to the database. Each send method fills a header with the holder's NIF and name and builds
' one record per input item through a helper. It then serializes the request into oDatosEnvio,
' calls the service with the configured timeout and client certificate, and captures either the
' response or the exception text. GeneraNuevoEnvio then registers the attempt. When that gives a
' positive id and a response exists, each response line is matched back to an item in oParams by
' NIF, country and year or issue date, the item's state fields are updated, and one SQL batch is
' written through P_Data.
Imports BrisaNex
Imports ET_System
Imports System.Data.SqlClient
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography

Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable

#Region "   Clase privada COMM -- Envio de datos via Internet a la AEAT"


    Partial Private Class Comm

#Region "   Servicio Web con Araba"

        ''' <summary>
        ''' Deletes cash-collection records, one per item of aFras, and records the result of each
        ''' returned line on the matching item of oParams.lstCobrosMetalico.
        ''' </summary>
        Private Sub ArabaEnviarCobrosMetalicoBaja(ByRef oParams As ETAeat.EnviarCobrosMetalicoParams, ByRef oDatosEnvio As ETAeat.DatosEnvio, ByRef aFras As List(Of Facturas.CobroMetalico))

            Dim oSuministroLRCM As New alvirioArabaServiceOpTributarias.BajaLRCobrosMetalico
            ' oDatosEnvio is ByRef, so the caller always gets this new instance and any object it
            ' passed in is replaced.
            oDatosEnvio = New ETAeat.DatosEnvio

            With oSuministroLRCM

                .Cabecera = New alvirioArabaServiceOpTributarias.CabeceraAlvirioBaja
                .Cabecera.IDVersionAlvirio = alvirioArabaServiceOpTributarias.VersionAlvirioType.Item11

                ' The holder comes from oParams, not from the records, so a batch can carry only
                ' one holder.
                .Cabecera.Titular = New alvirioArabaServiceOpTributarias.PersonaFisicaJuridicaESType
                With .Cabecera.Titular
                    .NIF = oParams.TitularNif
                    .NombreRazon = oParams.TitularNombre
                End With
                ' Hay que enviar aFras

                ReDim .RegistroLRBajaCobrosMetalico(0 To aFras.Count - 1)
                ' i starts at 0 and rises in step with the For Each, so array slot i holds the
                ' record built from the i-th item of aFras. An empty aFras gives an empty array.
                Dim i As Integer
                For Each ofactura In aFras
                    .RegistroLRBajaCobrosMetalico.SetValue(ArabaGetCobroMetalicoBaja(oParams, ofactura), i)
                    i += 1
                Next

            End With

            ' The request is serialized before the call, so XmlRequest is filled even when the
            ' service call throws.
            oDatosEnvio.XmlRequest = Object2Xml(oSuministroLRCM)

            Dim oService As New alvirioArabaServiceOpTributarias.alvirioService With {
                .Timeout = P_alvirioTimeOut
            }
            ' The certificate in oParams is presented to the service as the client certificate for
            ' the HTTPS connection.
            oService.ClientCertificates.Add(oParams.cert)

            Dim oRespuesta As alvirioArabaServiceOpTributarias.RespuestaLRBajaIMetalicoType
            Try
                oRespuesta = oService.AnulacionLRCobrosMetalico(oSuministroLRCM)

                ' A missing CSV is stored as an empty string, so callers never get Nothing in Csv.
                If Not oRespuesta.CSV Is Nothing Then
                    oDatosEnvio.Csv = oRespuesta.CSV
                Else
                    oDatosEnvio.Csv = String.Empty
                End If

                ' Only the response lines are serialized here. The response header is not part of
                ' XmlResponse.
                oDatosEnvio.XmlResponse = Object2Xml(oRespuesta.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception  ' Error en la web
                ' Setting the response to Nothing is what makes the later write-back block skip a
                ' failed call.
                oRespuesta = Nothing
                Call GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                ' On failure, XmlResponse holds the full exception text, including its stack
                ' trace, instead of XML.
                oDatosEnvio.XmlResponse = ex.ToString
            End Try


            ' The send is registered whether the call worked or failed, so failed attempts are
            ' also recorded. The 6 is the kind code passed for this send.
            Dim ajl_id As Integer = GeneraNuevoEnvio(oParams.acy_id, 6, oDatosEnvio)

            ' Write-back needs both a positive id to link the rows to and a real response. A
            ' failed call or a failed registration leaves the items untouched.
            If ajl_id > 0 AndAlso Not oRespuesta Is Nothing Then

                Dim dtPresentacion As Date
                ' A missing block or an unparsable timestamp falls back to the local clock.
                If oRespuesta.DatosPresentacion Is Nothing OrElse Not Date.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, dtPresentacion) Then _
                    dtPresentacion = Date.Now      ' Lo hago asi en lugar de hacer oRespuesta.DatosPresentacion.TimestampPresentacion.ToString porque me da una fecha en TZ distinta a Espaoña

                ' One statement is appended per matched response line, and all of them go to the
                ' database in a single write at the end.
                Dim sSqlUpdCobrosM As New StringBuilder

                ' Matching uses only the first item's year, so the code relies on every item in
                ' aFras sharing one year.
                Dim strEjercicio = aFras(0).icm_year

                Dim osiiCobroMetalico As Facturas.CobroMetalico
                Dim strAlvirioNif As String
                Dim shPais As Short
                ' bErrors starts False and only ever moves to True.
                Dim bErrors As Boolean           ' Errores. Para marcar las facturas enviadas 

                For Each oRespCobroMetalico In oRespuesta.RespuestaLinea

                    ' The counterpart's Item is either an IDOtroType for a foreign party or a
                    ' plain NIF string for a domestic one, mirroring how ArabaGetCobroMetalicoBaja
                    ' filled it.
                    If oRespCobroMetalico.Contraparte.Item.GetType Is GetType(alvirioArabaServiceOpTributarias.IDOtroType) Then
                        Dim oIDOtro As alvirioArabaServiceOpTributarias.IDOtroType = oRespCobroMetalico.Contraparte.Item
                        strAlvirioNif = oIDOtro.ID
                        ' The service's country enum is turned back into the local country id so
                        ' it can be compared with aeatCodPaisContraparte.
                        shPais = ArabaCobroMetalicoGetPaisIso(oIDOtro.CodigoPais)
                        oIDOtro = Nothing
                    Else
                        strAlvirioNif = oRespCobroMetalico.Contraparte.Item
                        ' A plain NIF always means Spain, the same rule the builder uses in the
                        ' other direction.
                        shPais = SysTipos.GeoCountry.valEspana
                    End If
                    ' Buscamos el registro de factura arreglado para editar los errores.
                    osiiCobroMetalico = oParams.lstCobrosMetalico.Find(Function(x) x.aeatNifContraparte = strAlvirioNif And x.aeatCodPaisContraparte = shPais And x.icm_year = strEjercicio)

                    ' Find returns the first item whose NIF, country and year all match. A line
                    ' with no match is skipped, and items sharing that key all map to that first
                    ' item.
                    If Not osiiCobroMetalico Is Nothing Then

                        ' The in-memory item gets the line's error code, description, state and
                        ' presentation time. These stay set even if the database write later
                        ' fails.
                        osiiCobroMetalico.aeatErrorCodigo = oRespCobroMetalico.CodigoErrorRegistro
                        osiiCobroMetalico.aeatErrorDescripcion = oRespCobroMetalico.DescripcionErrorRegistro
                        osiiCobroMetalico.aeatEstado = oRespCobroMetalico.EstadoRegistro.ToString
                        osiiCobroMetalico.aeatFechaPresentacion = dtPresentacion
                        ' The stored message joins code and description with one space. For
                        ' example, code C and description D give "C D".
                        sSqlUpdCobrosM.Append(osiiCobroMetalico.M_GetConsultaRegistroEnvio(ajl_id, oRespCobroMetalico.EstadoRegistro, oRespCobroMetalico.CodigoErrorRegistro & Space(1) & oRespCobroMetalico.DescripcionErrorRegistro))
                        ' A single line in state Incorrecto is enough to flag the whole send.
                        If Not bErrors AndAlso oRespCobroMetalico.EstadoRegistro = alvirioArabaServiceOpTributarias.EstadoRegistroType.Incorrecto Then bErrors = True

                    End If


                Next

                ' This is set after GeneraNuevoEnvio has run, so it reaches the caller through
                ' oDatosEnvio.
                If bErrors Then oDatosEnvio.errDescription = "Con errores"

                ' With no matched lines, no database call is made.
                If sSqlUpdCobrosM.Length > 0 Then

                    If Not P_Data.M_DBSQLWrite(sSqlUpdCobrosM.ToString, Nothing) Then

                        ' A failed write ends the method. Because this is the last step, the
                        ' effect is the same as falling through.
                        Exit Sub

                    End If

                End If

            End If

        End Sub

        ''' <summary>
        ''' Builds one deletion record, identified by year and counterpart. oParams is not read.
        ''' </summary>
        Private Function ArabaGetCobroMetalicoBaja(ByRef oParams As ETAeat.EnviarCobrosMetalicoParams, ByRef oCobroMetalico As Facturas.CobroMetalico) As alvirioArabaServiceOpTributarias.LRBajaCobrosMetalicoType

            Dim oLRBajaMetalicoType As New alvirioArabaServiceOpTributarias.LRBajaCobrosMetalicoType

            With oLRBajaMetalicoType

                ' The period is always Item0A, and the exercise is the item's year as text.
                .PeriodoLiquidacion = New alvirioArabaServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion With {
                    .Ejercicio = oCobroMetalico.icm_year.ToString,
                    .Periodo = alvirioArabaServiceOpTributarias.TipoPeriodoType.Item0A
                }

                .Contraparte = New alvirioArabaServiceOpTributarias.PersonaFisicaJuridicaType
                With .Contraparte
                    .NombreRazon = oCobroMetalico.icm_recnom
                    ' The representative NIF is sent only when it is non-empty, so an empty value
                    ' leaves the element unset.
                    If Not String.IsNullOrEmpty(oCobroMetalico.icm_nifrep) Then .NIFRepresentante = oCobroMetalico.icm_nifrep
                    ' A Spanish counterpart is sent as a bare NIF string. Any other country goes
                    ' in an IDOtroType.
                    If oCobroMetalico.icm_ge1_re = SysTipos.GeoCountry.valEspana Then
                        .Item = oCobroMetalico.icm_recnif

                    Else    ' Cliente extranjero
                        ' CodigoPaisSpecified must be True for the serializer to emit CodigoPais.
                        ' IDType is the stored code minus one, so a stored 3 becomes the enum
                        ' member with value 2.
                        .Item = New alvirioArabaServiceOpTributarias.IDOtroType With {
                            .CodigoPaisSpecified = True,
                            .CodigoPais = ArabaCobroMetalicoGetPais(oCobroMetalico.icm_ge1_re),
                            .IDType = oCobroMetalico.icm_std_re - 1,
                        .ID = oCobroMetalico.icm_recnif
                        }
                    End If
                End With

            End With

            Return oLRBajaMetalicoType
        End Function

        ''' <summary>
        ''' Builds a full cash-collection registration record. It has the same period and
        ''' counterpart rules as the deletion record, plus the total amount.
        ''' </summary>
        Private Function ArabaGetCobroMetalico(ByRef oParams As ETAeat.EnviarCobrosMetalicoParams, ByRef oCobroMetalico As Facturas.CobroMetalico) As alvirioArabaServiceOpTributarias.LRCobrosMetalicoType
            ' De la clase de obligaciones Tributarias no de la clase de Recepcion gastos

            Dim oCobroMetalicoType As New alvirioArabaServiceOpTributarias.LRCobrosMetalicoType

            With oCobroMetalicoType

                .PeriodoLiquidacion = New alvirioArabaServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion With {
                    .Ejercicio = oCobroMetalico.icm_year.ToString,
                    .Periodo = alvirioArabaServiceOpTributarias.TipoPeriodoType.Item0A
                }
                ' The total goes through alvirioImporte2String with False as the second argument,
                ' giving the service a text amount rather than a number.
                .ImporteTotal = alvirioImporte2String(oCobroMetalico.icm_factot, False)

                ' The counterpart is built in a local variable and assigned at the end, instead of
                ' being filled inside the With block as in the deletion builder.
                Dim oContraparte As New alvirioArabaServiceOpTributarias.PersonaFisicaJuridicaType With {
                    .NombreRazon = oCobroMetalico.icm_recnom
                }
                If Not String.IsNullOrEmpty(oCobroMetalico.icm_nifrep) Then oContraparte.NIFRepresentante = oCobroMetalico.icm_nifrep
                If oCobroMetalico.icm_ge1_re = SysTipos.GeoCountry.valEspana Then
                    oContraparte.Item = oCobroMetalico.icm_recnif
                Else    ' Cliente extranjero
                    oContraparte.Item = New alvirioArabaServiceOpTributarias.IDOtroType With {
                            .CodigoPaisSpecified = True,
                            .CodigoPais = ArabaCobroMetalicoGetPais(oCobroMetalico.icm_ge1_re),
                            .IDType = oCobroMetalico.icm_std_re - 1,
                        .ID = oCobroMetalico.icm_recnif
                    }

                End If
                .Contraparte = oContraparte

            End With

            Return oCobroMetalicoType
        End Function

        ''' <summary>
        ''' Uses the enum member's name as the code to look up in P_GeoCountry. This relies on the
        ''' member names matching the codes P_GeoCountry holds.
        ''' </summary>
        Private Function ArabaCobroMetalicoGetPaisIso(alvirioPais As alvirioArabaServiceOpTributarias.CountryType2) As Short
            Return P_GeoCountry.M_GetValue([Enum].GetName(GetType(alvirioArabaServiceOpTributarias.CountryType2), alvirioPais))
        End Function

        ''' <summary>
        ''' The reverse of ArabaCobroMetalicoGetPaisIso. Enum.Parse throws if the local code is not
        ''' a member name of CountryType2.
        ''' </summary>
        Private Function ArabaCobroMetalicoGetPais(ge1_id As Short) As alvirioArabaServiceOpTributarias.CountryType2
            Return [Enum].Parse(GetType(alvirioArabaServiceOpTributarias.CountryType2), P_GeoCountry.M_GetCode(ge1_id))
        End Function

#End Region


#Region "   Facturas recibidas con Araba"

        ''' <summary>
        ''' El envio de rectificativas no es desccrito. Hay que procesarlas directamente com Alta
        ''' </summary>
        ''' <param name="oParams"></param>
        ''' <param name="oDatosEnvio"></param>
        ''' <param name="aFras"></param>
        ''' <param name="TipoEnvio"></param>
        Private Sub ArabaEnviarFacturasRecibidasAltaModif(ByRef oParams As ETAeat.EnviarFacturasRecibidasParams, ByRef oDatosEnvio As ETAeat.DatosEnvio, ByRef aFras As List(Of Facturas.Recibida), TipoEnvio As Byte)

            ' Registers or changes received invoices in one batch, following the same build, send,
            ' register and write-back sequence as the deletion methods, with progress reported
            ' through E_Message.
            Dim oSuministroFRecibidas As New alvirioArabaServiceFactRecibidas.SuministroLRFacturasRecibidas

            oDatosEnvio = New ETAeat.DatosEnvio

            ' Progress events are raised before each stage, so a listener can tell which step was
            ' running when a failure happened.
            RaiseEvent E_Message("Preparando envio facturas recibidas...", EventLogEntryType.Information)

            With oSuministroFRecibidas

                .Cabecera = New alvirioArabaServiceFactRecibidas.CabeceraAlvirio
                .Cabecera.IDVersionAlvirio = alvirioArabaServiceFactRecibidas.VersionAlvirioType.Item11
                ' TipoEnvio is passed straight through as the communication type, which is what
                ' separates a registration from a change in this one method.
                .Cabecera.TipoComunicacion = TipoEnvio

                .Cabecera.Titular = New alvirioArabaServiceFactRecibidas.PersonaFisicaJuridicaESType
                With .Cabecera.Titular
                    .NIF = oParams.TitularNif
                    .NombreRazon = oParams.TitularNombre
                End With

                ReDim .RegistroLRFacturasRecibidas(0 To aFras.Count - 1)
                ' Array slot i follows the order of aFras, as in the cash-collection deletion.
                Dim i As Integer
                For Each ofactura In aFras
                    .RegistroLRFacturasRecibidas.SetValue(ArabaGetFacturaRecibida(oParams, ofactura), i)
                    i += 1
                Next

            End With

            RaiseEvent E_Message("Preparando Xml facturas recibidas...", EventLogEntryType.Information)
            ' Serialized before sending, so the request is kept even when the call fails.
            oDatosEnvio.XmlRequest = Object2Xml(oSuministroFRecibidas)

            RaiseEvent E_Message("Enviando facturas recibidas... ", EventLogEntryType.Information)
            Dim oService As New alvirioArabaServiceFactRecibidas.alvirioService
            oService.Timeout = P_alvirioTimeOut
            ' The same certificate from oParams authenticates this call.
            oService.ClientCertificates.Add(oParams.cert)

            Dim oRespuesta As alvirioArabaServiceFactRecibidas.RespuestaLRFRecibidasType
            Try
                oRespuesta = oService.SuministroLRFacturasRecibidas(oSuministroFRecibidas)

                ' A missing CSV becomes an empty string.
                If Not oRespuesta.CSV Is Nothing Then
                    oDatosEnvio.Csv = oRespuesta.CSV
                Else
                    oDatosEnvio.Csv = String.Empty
                End If
                oDatosEnvio.XmlResponse = Object2Xml(oRespuesta.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception  ' Error en la web
                ' Nothing here makes the write-back below skip.
                oRespuesta = Nothing
                Call GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString
            End Try

            RaiseEvent E_Message("Guardando respuesta de facturas recibidas... ", EventLogEntryType.Information)
            ' The kind code passed here is 2, and the deletion of received invoices below uses the
            ' same code.
            Dim ajl_id As Integer = GeneraNuevoEnvio(oParams.acy_id, 2, oDatosEnvio)

            ' Rows are written only when the registration gave a positive id and the call returned
            ' a response.
            If ajl_id > 0 AndAlso Not oRespuesta Is Nothing Then

                Dim bErrors As Boolean
                Dim dtPresentacion As Date
                Dim sSqlUpdFactRecibidas As New StringBuilder

                With (oRespuesta)

                    ' Unparsable or missing timestamps fall back to the local clock.
                    If .DatosPresentacion Is Nothing OrElse Not Date.TryParse(.DatosPresentacion.TimestampPresentacion, dtPresentacion) Then
                        ' Lo hago asi en lugar de hacer alvirioRespuesta.DatosPresentacion.TimestampPresentacion.ToString porque me da una fecha en TZ distinta a Espaoña
                        dtPresentacion = System.DateTime.Now
                    End If

                    For Each oFactRecibidaRpta In .RespuestaLinea

                        ' These locals are declared inside the loop but are assigned on every pass
                        ' before being read.
                        Dim dtFechaExp As Date
                        Dim strAlvirioNif As String
                        Dim shPais As Short

                        ' When the issue date does not parse, TryParse leaves Date.MinValue, so
                        ' the line can only match an item whose issue date is also MinValue.
                        Call Date.TryParse(oFactRecibidaRpta.IDFactura.FechaExpedicionFacturaEmisor, dtFechaExp)

                        ' An IDOtroType issuer is foreign and is mapped back to a local country
                        ' id. A plain string is a Spanish NIF.
                        If oFactRecibidaRpta.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioArabaServiceFactRecibidas.IDOtroType) Then
                            Dim oIDOtro As alvirioArabaServiceFactRecibidas.IDOtroType = oFactRecibidaRpta.IDFactura.IDEmisorFactura.Item
                            strAlvirioNif = oIDOtro.ID
                            shPais = ArabaGetPaisIsoRecibidas(oIDOtro.CodigoPais)
                            oIDOtro = Nothing
                        Else
                            strAlvirioNif = oFactRecibidaRpta.IDFactura.IDEmisorFactura.Item
                            shPais = SysTipos.GeoCountry.valEspana
                        End If

                        ' The match uses the trimmed NIF, the issuer country and the issue date.
                        ' The first item found is updated, and lines with no match are ignored.
                        Dim oFactRecibida As Facturas.Recibida = oParams.lstFacturas.Find(Function(x) x.Trimmed_aeatCodigoNif = strAlvirioNif And
                                                                                              x.aeatCodigoPaisEmisor = shPais And
                                                                                              x.M_GetFechaExpedicion = dtFechaExp)
                        If Not oFactRecibida Is Nothing Then

                            oFactRecibida.aeatErrorCodigo = oFactRecibidaRpta.CodigoErrorRegistro
                            oFactRecibida.aeatErrorDescripcion = oFactRecibidaRpta.DescripcionErrorRegistro
                            oFactRecibida.aeatEstado = oFactRecibidaRpta.EstadoRegistro.ToString
                            oFactRecibida.aeatFechaPresentacion = dtPresentacion
                            ' Each matched line appends its own statement, using the code and
                            ' description joined by a space as the message.
                            sSqlUpdFactRecibidas.Append(oFactRecibida.M_GetConsultaRegistroEnvio(ajl_id, oFactRecibidaRpta.EstadoRegistro, oFactRecibidaRpta.CodigoErrorRegistro & Space(1) & oFactRecibidaRpta.DescripcionErrorRegistro))

                            ' Any Incorrecto line marks the whole send as having errors.
                            If Not bErrors AndAlso oFactRecibidaRpta.EstadoRegistro = alvirioArabaServiceFactRecibidas.EstadoRegistroType.Incorrecto Then bErrors = True

                        End If

                    Next

                End With

                ' This is applied after registration, so it only reaches the caller's copy of
                ' oDatosEnvio.
                If bErrors Then oDatosEnvio.errDescription = "Con errores"

                RaiseEvent E_Message("Escribiendo respuesta facturas recibidas... ", EventLogEntryType.Information)
                ' The write is skipped when nothing matched, and a failed write simply ends the
                ' method.
                If sSqlUpdFactRecibidas.Length > 0 Then
                    If Not P_Data.M_DBSQLWrite(sSqlUpdFactRecibidas.ToString, Nothing) Then
                        Exit Sub
                    End If

                End If

            End If

        End Sub

        ''' <summary>
        ''' Deletes received invoices, with the same request, response and write-back flow as the
        ''' registration, but using deletion records and no communication type.
        ''' </summary>
        Private Sub ArabaEnviarFacturasRecibidasBaja(ByRef oParams As ETAeat.EnviarFacturasRecibidasParams, ByRef oDatosEnvio As ETAeat.DatosEnvio, ByRef aFras As List(Of Facturas.Recibida))

            Dim oSuministroFRecibidas As New alvirioArabaServiceFactRecibidas.BajaLRFacturasRecibidas
            oDatosEnvio = New ETAeat.DatosEnvio

            With oSuministroFRecibidas

                .Cabecera = New alvirioArabaServiceFactRecibidas.CabeceraAlvirioBaja
                .Cabecera.IDVersionAlvirio = alvirioArabaServiceFactRecibidas.VersionAlvirioType.Item11

                .Cabecera.Titular = New alvirioArabaServiceFactRecibidas.PersonaFisicaJuridicaESType
                With .Cabecera.Titular
                    .NIF = oParams.TitularNif
                    .NombreRazon = oParams.TitularNombre
                End With

                ' Hay que enviar aFras

                ReDim .RegistroLRBajaRecibidas(0 To aFras.Count - 1)
                ' Slot i follows the order of aFras.
                Dim i As Integer
                For Each ofactura In aFras
                    .RegistroLRBajaRecibidas.SetValue(ArabaGetFacturaRecibidaBaja(oParams, ofactura), i)
                    i += 1
                Next

            End With

            ' The request XML is captured before sending.
            oDatosEnvio.XmlRequest = Object2Xml(oSuministroFRecibidas)

            Dim oService As New alvirioArabaServiceFactRecibidas.alvirioService
            oService.Timeout = P_alvirioTimeOut
            oService.ClientCertificates.Add(oParams.cert)

            Dim oRespuesta As alvirioArabaServiceFactRecibidas.RespuestaLRBajaFRecibidasType
            Try
                ' An exception here leaves the response Nothing, so the records are not updated.
                oRespuesta = oService.AnulacionLRFacturasRecibidas(oSuministroFRecibidas)

                If Not oRespuesta.CSV Is Nothing Then
                    oDatosEnvio.Csv = oRespuesta.CSV
                Else
                    oDatosEnvio.Csv = String.Empty
                End If
                oDatosEnvio.XmlResponse = Object2Xml(oRespuesta.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception  ' Error en la web
                oRespuesta = Nothing
                Call GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                oDatosEnvio.XmlResponse = ex.ToString
            End Try

            ' Uses the same kind code 2 as the registration of received invoices.
            Dim ajl_id As Integer = GeneraNuevoEnvio(oParams.acy_id, 2, oDatosEnvio)

            ' Write-back requires both a positive id and a response.
            If ajl_id > 0 AndAlso Not oRespuesta Is Nothing Then

                Dim bErrors As Boolean
                Dim sSqlUpdFactRecibidas As New StringBuilder

                With (oRespuesta)

                    Dim dtPresentacion As Date
                    ' The local clock is used when no usable presentation timestamp came back.
                    If .DatosPresentacion Is Nothing OrElse Not Date.TryParse(.DatosPresentacion.TimestampPresentacion, dtPresentacion) Then
                        ' Lo hago asi en lugar de hacer alvirioRespuesta.DatosPresentacion.TimestampPresentacion.ToString porque me da una fecha en TZ distinta a Espaoña
                        dtPresentacion = System.DateTime.Now
                    End If

                    For Each oFactRecibidaRpta In .RespuestaLinea

                        Dim strAlvirioNif As String
                        Dim shPais As Short

                        Dim dtFechaExp As Date
                        ' A failed parse yields Date.MinValue, which then takes part in the match.
                        Call Date.TryParse(oFactRecibidaRpta.IDFactura.FechaExpedicionFacturaEmisor, dtFechaExp)

                        If oFactRecibidaRpta.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioArabaServiceFactRecibidas.IDOtroType) Then
                            Dim oIDOtro As alvirioArabaServiceFactRecibidas.IDOtroType = oFactRecibidaRpta.IDFactura.IDEmisorFactura.Item
                            strAlvirioNif = oIDOtro.ID
                            shPais = ArabaGetPaisIsoRecibidas(oIDOtro.CodigoPais)
                            oIDOtro = Nothing
                        Else
                            strAlvirioNif = oFactRecibidaRpta.IDFactura.IDEmisorFactura.Item
                            shPais = SysTipos.GeoCountry.valEspana
                        End If

                        ' Items are matched by trimmed NIF, issuer country and issue date, and the
                        ' first match wins.
                        Dim oFactRecibida As Facturas.Recibida = oParams.lstFacturas.Find(Function(x) x.Trimmed_aeatCodigoNif = strAlvirioNif And
                                                                                              x.aeatCodigoPaisEmisor = shPais And
                                                                                              x.M_GetFechaExpedicion = dtFechaExp)
                        If Not oFactRecibida Is Nothing Then

                            oFactRecibida.aeatErrorCodigo = oFactRecibidaRpta.CodigoErrorRegistro
                            oFactRecibida.aeatErrorDescripcion = oFactRecibidaRpta.DescripcionErrorRegistro
                            oFactRecibida.aeatEstado = oFactRecibidaRpta.EstadoRegistro.ToString
                            oFactRecibida.aeatFechaPresentacion = dtPresentacion
                            ' Appends the statement for this item, tied to the registered send id.
                            sSqlUpdFactRecibidas.Append(oFactRecibida.M_GetConsultaRegistroEnvio(ajl_id, oFactRecibidaRpta.EstadoRegistro, oFactRecibidaRpta.CodigoErrorRegistro & Space(1) & oFactRecibidaRpta.DescripcionErrorRegistro))
                            If Not bErrors AndAlso oFactRecibidaRpta.EstadoRegistro = alvirioArabaServiceFactRecibidas.EstadoRegistroType.Incorrecto Then bErrors = True

                        End If

                    Next

                End With

                ' The flag is set when any line came back Incorrecto.
                If bErrors Then oDatosEnvio.errDescription = "Con errores"

                If sSqlUpdFactRecibidas.Length > 0 Then

                    ' A single write sends all the collected statements together. On failure the
                    ' method ends with the in-memory updates kept.
                    If Not P_Data.M_DBSQLWrite(sSqlUpdFactRecibidas.ToString, Nothing) Then

                        Exit Sub

                    End If

                End If

            End If

        End Sub


#End Region


    End Class

#End Region


End Class

End Namespace
