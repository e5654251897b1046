' Builds, sends and reconciles submissions to the alvirio Gipuzkoa web services for cash
' collections (CobroMetalico) and received invoices (Recibida). Each send routine converts a list
' of local records into one request through the per-record builder functions, stores the request
' XML in a fresh DatosEnvio, and calls the service with the caller's client certificate. The
' routine keeps either the reply or the exception text, then registers the send through
' GeneraNuevoEnvio. Only when that yields a positive id and a reply exists does it match each
' reply line back to the caller's in-memory list, update its status fields and write all
' per-record SQL in one batch. Country values move between local numeric ids and the service enum
' through the GetPais helpers, using the enum member name as the bridge.
Imports System.CodeDom
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization
Imports LumenWorks.Framework.IO.Csv
Imports CyriNexClass.Facturas
Imports alvirioTicketBAIOps = CyriNexClass.alvirioGipuzkoaServiceOpTributarias
Imports alvirioTicketBAI = CyriNexClass.alvirioGipuzkoaService
Imports alvirioTicketBAIFactEmit = CyriNexClass.alvirioGipuzkoaServiceFactEmitidas
Imports alvirioTicketBAIFactRecib = CyriNexClass.alvirioGipuzkoaServiceFactRecibidas
Imports siiaa = CyriNexClass.alvirioGipuzkoaServiceFactEmitidas
Imports System.Linq

Namespace Aeat

    Partial Public Class ETAeat
        Implements IDisposable


        Partial Private Class Comm

            ''' <summary>
            ''' Maps one record returned by a cash-collection consultation into a new local
            ''' CobroMetalico, tagged with the caller's acy_id and year; the presenter's NIF becomes
            ''' the issuer NIF with valEspana as its country.
            ''' </summary>
            Private Function GipuzkoaCobroMetalico2CobroMetalico(ByVal oAlvirioFactura As alvirioTicketBAIOps.RegistroRespuestaConsultaCobrosMetalicoType, ByVal acy_id As Integer, ByVal nEjercicio As Short) As CobroMetalico
                Dim oCobroMetalico As New CobroMetalico
                oCobroMetalico.icm_acy_id = acy_id
                ' The amount arrives as service text and is converted by alvirioGetValue.
                oCobroMetalico.icm_factot = alvirioGetValue(oAlvirioFactura.DatosCobroMetalico.ImporteTotal)
                oCobroMetalico.icm_year = nEjercicio
                oCobroMetalico.icm_eminif = oAlvirioFactura.DatosPresentacion.NIFPresentador
                oCobroMetalico.icm_ge1_em = SysTipos.GeoCountry.valEspana

                ' TryParse writes through the property argument; a missing or unparsable timestamp
                ' leaves Date.MinValue instead of throwing.
                Date.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion, oCobroMetalico.aeatFechaPresentacion)
                Date.TryParse(oAlvirioFactura.EstadoCobroMetalico.TimestampUltimaModificacion, oCobroMetalico.aeatFechaUltimaModificacion)
                oCobroMetalico.aeatErrorCodigo = oAlvirioFactura.EstadoCobroMetalico.CodigoErrorRegistro
                oCobroMetalico.aeatErrorDescripcion = oAlvirioFactura.EstadoCobroMetalico.DescripcionErrorRegistro
                oCobroMetalico.aeatEstado = oAlvirioFactura.EstadoCobroMetalico.EstadoRegistro.ToString

                ' The counterpart is optional: without Contraparte, the receiver NIF, country and
                ' name keep their defaults, and with Contraparte but no Item only the name is
                ' copied.
                If Not oAlvirioFactura.DatosCobroMetalico.Contraparte Is Nothing Then
                    If Not oAlvirioFactura.DatosCobroMetalico.Contraparte.Item Is Nothing Then
                        ' Exact type comparison: an IDOtroType item carries an ID with a country
                        ' and document type, while any other item is taken as a plain NIF. The
                        ' reply loops further down use TypeOf, which also accepts derived types.
                        If oAlvirioFactura.DatosCobroMetalico.Contraparte.Item.GetType = GetType(alvirioTicketBAIOps.IDOtroType) Then
                            Dim oIdOtro As alvirioTicketBAIOps.IDOtroType = oAlvirioFactura.DatosCobroMetalico.Contraparte.Item
                            oCobroMetalico.icm_recnif = oIdOtro.ID
                            oCobroMetalico.icm_ge1_re = Me.GipuzkoaCobroMetalicoGetPaisIso(oIdOtro.CodigoPais)
                            ' The local document type is resolved from the enum member's name text
                            ' through P_SysTipoDoc.
                            oCobroMetalico.icm_std_re = Me.P_SysTipoDoc.M_GetValue(oIdOtro.IDType.ToString)
                            oIdOtro = Nothing
                        Else
                            ' The Object item is assigned to the string field through VB's
                            ' implicit conversion.
                            oCobroMetalico.icm_recnif = oAlvirioFactura.DatosCobroMetalico.Contraparte.Item
                            oCobroMetalico.icm_ge1_re = SysTipos.GeoCountry.valEspana
                        End If
                    End If
                    oCobroMetalico.icm_recnom = oAlvirioFactura.DatosCobroMetalico.Contraparte.NombreRazon
                End If
                Return oCobroMetalico
            End Function

            ''' <summary>
            ''' Sends an alta/modification batch: TipoEnvio becomes the header's TipoComunicacion,
            ''' and every item of aFras is converted by GipuzkoaGetCobroMetalico. Reply lines are
            ''' matched against oParams.lstCobrosMetalico, not against aFras, so records missing
            ''' from that list get no status update. oDatosEnvio is replaced by a new instance,
            ''' which the caller sees through ByRef.
            ''' </summary>
            Private Sub GipuzkoaEnviarCobrosMetalicoAltaModif(ByRef oParams As EnviarCobrosMetalicoParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.CobroMetalico), ByVal TipoEnvio As Byte)
                Dim oEnvio As New alvirioTicketBAIOps.SuministroLRCobrosMetalico
                oDatosEnvio = New DatosEnvio
                With oEnvio
                    .Cabecera = New alvirioTicketBAIOps.CabeceraAlvirio
                    ' Fixed version value Item11, also used by the baja and received-invoice
                    ' requests.
                    .Cabecera.IDVersionAlvirio = alvirioTicketBAIOps.VersionAlvirioType.Item11
                    .Cabecera.TipoComunicacion = TipoEnvio
                    .Cabecera.Titular = New alvirioTicketBAIOps.PersonaFisicaJuridicaESType With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}

                    ' Count - 1 is the upper bound: 3 items give indexes 0 to 2, and an empty list
                    ' gives a zero-length array.
                    .RegistroLRCobrosMetalico = New alvirioTicketBAIOps.LRCobrosMetalicoType(aFras.Count - 1) {}
                    Dim i As Integer
                    ' i starts at 0 and advances once per item, so array order matches list order.
                    For Each oCobroMetalico As CobroMetalico In aFras
                        .RegistroLRCobrosMetalico.SetValue(Me.GipuzkoaGetCobroMetalico(oParams, oCobroMetalico), i)
                        i += 1
                    Next
                End With
                ' The request XML is captured before the call, so it is stored even when the call
                ' fails.
                oDatosEnvio.XmlRequest = Object2Xml(oEnvio)
                Dim oAlvirio As New alvirioTicketBAIOps.alvirioService With {.Timeout = P_alvirioTimeOut}
                oAlvirio.ClientCertificates.Add(oParams.cert)
                Dim Respuesta As alvirioTicketBAIOps.RespuestaLRIMetalicoType
                Try
                    Respuesta = oAlvirio.SuministroLRCobrosMetalico(oEnvio)
                    ' A missing CSV is stored as an empty string, so DatosEnvio never carries
                    ' Nothing there after a reply.
                    If Not Respuesta.CSV Is Nothing Then
                        oDatosEnvio.Csv = Respuesta.CSV
                    Else
                        oDatosEnvio.Csv = String.Empty
                    End If
                    oDatosEnvio.XmlResponse = Object2Xml(Respuesta.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    Respuesta = Nothing
                    Me.GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString
                End Try


                ' The send is registered on failure too, so failed attempts are recorded as well.
                ' Type 6 is passed by both cash-collection routines, and the returned id is
                ' embedded in each record's SQL.
                Dim Envio_id As Integer = GeneraNuevoEnvio(oParams.acy_id, 6, oDatosEnvio)
                Dim ErroresFound As Boolean
                ' Reconciliation needs both a registered send (an id above zero) and a reply
                ' object.
                If Envio_id > 0 AndAlso Not Respuesta Is Nothing Then

                    Dim sNif As String
                    Dim nPais As Short
                    Dim Fechapresentacion As Date
                    Dim oSQLwrite As New System.Text.StringBuilder
                    ' One presentation date is applied to every matched record; when the reply has
                    ' no DatosPresentacion or its timestamp does not parse, the local current time
                    ' is used.
                    If Respuesta.DatosPresentacion Is Nothing OrElse Not Date.TryParse(Respuesta.DatosPresentacion.TimestampPresentacion, Fechapresentacion) Then
                        Fechapresentacion = Date.Now
                    End If
                    ' Only the first item's year is used to match every reply line, so all items
                    ' in aFras are expected to share one year; aFras must hold at least one item
                    ' here.
                    Dim nYear = aFras.Item(0).icm_year

                    With Respuesta

                        ' Each reply line covers one submitted record and carries its counterpart,
                        ' state and error code and description.
                        For Each RespuestaFras As alvirioTicketBAIOps.RespuestaMetalicoType In .RespuestaLinea
                            Dim oCobroMetalico As CobroMetalico
                            ' A reply line identifies its record only by counterpart: a plain item
                            ' is a NIF with country valEspana, while an IDOtroType gives the ID
                            ' and a country mapped back to a local id.
                            If Not TypeOf RespuestaFras.Contraparte.Item Is alvirioTicketBAIOps.IDOtroType Then
                                nPais = SysTipos.GeoCountry.valEspana
                                sNif = RespuestaFras.Contraparte.Item
                            Else
                                Dim oIdOtro As alvirioTicketBAIOps.IDOtroType = RespuestaFras.Contraparte.Item
                                sNif = oIdOtro.ID
                                nPais = Me.GipuzkoaCobroMetalicoGetPaisIso(oIdOtro.CodigoPais)
                                oIdOtro = Nothing
                            End If
                            ' Key is year, receiver NIF and receiver country. Find returns the
                            ' first match, so when two records share all three values only the
                            ' first is updated. For example, a line with NIF "X" and valEspana
                            ' updates the first record with that year, NIF "X" and valEspana.
                            ' Lines with no match are skipped.
                            oCobroMetalico = oParams.lstCobrosMetalico.Find(Function(oCM As CobroMetalico) oCM.icm_year = nYear AndAlso oCM.icm_recnif = sNif AndAlso oCM.icm_ge1_re = nPais)
                            If Not oCobroMetalico Is Nothing Then
                                oCobroMetalico.aeatErrorCodigo = RespuestaFras.CodigoErrorRegistro
                                oCobroMetalico.aeatErrorDescripcion = RespuestaFras.DescripcionErrorRegistro
                                oCobroMetalico.aeatEstado = RespuestaFras.EstadoRegistro.ToString
                                oCobroMetalico.aeatFechaPresentacion = Fechapresentacion
                                ' Each matched record contributes its own SQL for this send id,
                                ' with the state and the error code and description joined by one
                                ' space. All fragments go to the database in a single write after
                                ' the loop.
                                oSQLwrite.Append(oCobroMetalico.M_GetConsultaRegistroEnvio(Envio_id, RespuestaFras.EstadoRegistro, RespuestaFras.CodigoErrorRegistro & Space(1) & RespuestaFras.DescripcionErrorRegistro))
                                ' The flag only moves from False to True; one Incorrecto line is
                                ' enough to mark the batch.
                                If Not ErroresFound Then
                                    If RespuestaFras.EstadoRegistro = alvirioTicketBAIOps.EstadoRegistroType.Incorrecto Then ErroresFound = True
                                End If
                            End If

                        Next
                        ' Replaces the empty errDescription set after the successful call, so a
                        ' reply with any rejected line reads "Con errores" while errCode stays
                        ' empty.
                        If ErroresFound Then
                            oDatosEnvio.errDescription = "Con errores"
                        End If
                        ' No database call is made when no reply line matched a record.
                        If oSQLwrite.Length > 0 Then
                            If Not Me.P_Data.M_DBSQLWrite(oSQLwrite.ToString, Nothing) Then

                            End If
                        End If
                    End With

                End If
            End Sub

            ''' <summary>
            ''' Cancels cash collections (baja). The flow matches the alta/modif routine, with three
            ''' differences: the baja header carries no TipoComunicacion, records come from
            ''' GipuzkoaGetCobroMetalicoBaja without an amount, and the AnulacionLRCobrosMetalico
            ''' operation is called. Reply lines are matched to oParams.lstCobrosMetalico by year,
            ''' NIF and country, exactly as for altas.
            ''' </summary>
            Private Sub GipuzkoaEnviarCobrosMetalicoBaja(ByRef oParams As EnviarCobrosMetalicoParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Facturas.CobroMetalico))
                Dim oEnvio As New alvirioTicketBAIOps.BajaLRCobrosMetalico
                oDatosEnvio = New DatosEnvio
                With oEnvio
                    .Cabecera = New alvirioTicketBAIOps.CabeceraAlvirioBaja
                    .Cabecera.IDVersionAlvirio = alvirioTicketBAIOps.VersionAlvirioType.Item11
                    .Cabecera.Titular = New alvirioTicketBAIOps.PersonaFisicaJuridicaESType With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}

                    ' Same sizing rule as the alta array: Count - 1 is the upper bound.
                    .RegistroLRBajaCobrosMetalico = New alvirioTicketBAIOps.LRBajaCobrosMetalicoType(aFras.Count - 1) {}
                    Dim i As Integer
                    For Each oCobroMetalico As CobroMetalico In aFras
                        oEnvio.RegistroLRBajaCobrosMetalico.SetValue(Me.GipuzkoaGetCobroMetalicoBaja(oParams, oCobroMetalico), i)
                        i += 1
                    Next
                End With
                oDatosEnvio.XmlRequest = Me.Object2Xml(oEnvio)
                Dim oAlvirio As New alvirioTicketBAIOps.alvirioService With {.Timeout = Me.P_alvirioTimeOut}
                oAlvirio.ClientCertificates.Add(oParams.cert)
                Dim oRespuesta As alvirioTicketBAIOps.RespuestaLRBajaIMetalicoType
                Try
                    ' As in the alta routine, any exception leaves oRespuesta as Nothing and skips
                    ' the per-record updates, while the send is still registered.
                    oRespuesta = oAlvirio.AnulacionLRCobrosMetalico(oEnvio)
                    If Not oRespuesta.CSV Is Nothing Then
                        oDatosEnvio.Csv = oRespuesta.CSV
                    Else
                        oDatosEnvio.Csv = String.Empty
                    End If
                    oDatosEnvio.XmlResponse = Me.Object2Xml(oRespuesta.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty


                Catch ex As Exception
                    oRespuesta = Nothing
                    Me.GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString
                End Try
                ' Registered under the same send type 6 that the alta/modif routine uses.
                Dim Envio_id As Integer = GeneraNuevoEnvio(oParams.acy_id, 6, oDatosEnvio)
                Dim ErroresFound As Boolean
                If Envio_id > 0 AndAlso Not oRespuesta Is Nothing Then
                    Dim sNif As String
                    Dim nPais As Short
                    Dim Fechapresentacion As Date
                    Dim oSQLwrite As New System.Text.StringBuilder
                    If oRespuesta.DatosPresentacion Is Nothing OrElse Not Date.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, Fechapresentacion) Then
                        Fechapresentacion = Date.Now
                    End If
                    With oRespuesta
                        ' Same single-year rule as for altas: the first item's year is used for
                        ' every reply line.
                        Dim nYear = aFras.Item(0).icm_year
                        For Each RespuestaFras As alvirioTicketBAIOps.RespuestaMetalicoBajaType In .RespuestaLinea
                            Dim oCobroMetalico As CobroMetalico
                            If Not TypeOf RespuestaFras.Contraparte.Item Is alvirioTicketBAIOps.IDOtroType Then
                                nPais = SysTipos.GeoCountry.valEspana
                                sNif = RespuestaFras.Contraparte.Item
                            Else
                                Dim oIdOtro As alvirioTicketBAIOps.IDOtroType = RespuestaFras.Contraparte.Item
                                sNif = oIdOtro.ID
                                nPais = Me.GipuzkoaCobroMetalicoGetPaisIso(oIdOtro.CodigoPais)
                                oIdOtro = Nothing
                            End If
                            ' Same three-part key and first-match behaviour as in the alta
                            ' routine; unmatched reply lines change nothing.
                            oCobroMetalico = oParams.lstCobrosMetalico.Find(Function(oCM As CobroMetalico) oCM.icm_year = nYear AndAlso oCM.icm_recnif = sNif AndAlso oCM.icm_ge1_re = nPais)

                            If Not oCobroMetalico Is Nothing Then
                                oCobroMetalico.aeatErrorCodigo = RespuestaFras.CodigoErrorRegistro
                                oCobroMetalico.aeatErrorDescripcion = RespuestaFras.DescripcionErrorRegistro
                                oCobroMetalico.aeatEstado = RespuestaFras.EstadoRegistro.ToString
                                oCobroMetalico.aeatFechaPresentacion = Fechapresentacion
                                oSQLwrite.Append(oCobroMetalico.M_GetConsultaRegistroEnvio(Envio_id, RespuestaFras.EstadoRegistro, RespuestaFras.CodigoErrorRegistro & Space(1) & RespuestaFras.DescripcionErrorRegistro))
                                If Not ErroresFound Then
                                    If RespuestaFras.EstadoRegistro = alvirioTicketBAIOps.EstadoRegistroType.Incorrecto Then ErroresFound = True
                                End If
                            End If

                        Next
                        If ErroresFound Then
                            oDatosEnvio.errDescription = "Con errores"
                        End If
                        If oSQLwrite.Length > 0 Then
                            If Not Me.P_Data.M_DBSQLWrite(oSQLwrite.ToString, Nothing) Then

                            End If
                        End If
                    End With
                End If
            End Sub


            ''' <summary>
            ''' Builds one baja record from the settlement period, the counterpart name, an optional
            ''' representative NIF and the counterpart identity. The identity is a plain NIF for
            ''' valEspana and an IDOtroType for any other country. No amount is sent for a
            ''' cancellation.
            ''' </summary>
            Private Function GipuzkoaGetCobroMetalicoBaja(ByRef oParams As EnviarCobrosMetalicoParams, ByRef oCobroMetalico As CobroMetalico) As alvirioTicketBAIOps.LRBajaCobrosMetalicoType
                Dim oMetalico As New alvirioTicketBAIOps.LRBajaCobrosMetalicoType
                With oMetalico

                    ' Ejercicio is the year as text and Periodo is the fixed Item0A, the same pair
                    ' the alta builder uses.
                    .PeriodoLiquidacion = New alvirioTicketBAIOps.RegistroAlvirioPeriodoLiquidacion With {.Ejercicio = oCobroMetalico.icm_year.ToString, .Periodo = alvirioTicketBAIOps.TipoPeriodoType.Item0A}
                    .Contraparte = New alvirioTicketBAIOps.PersonaFisicaJuridicaType With {.NombreRazon = oCobroMetalico.icm_recnom}
                    ' An empty or Nothing representative NIF leaves the property unset instead of
                    ' assigning an empty value.
                    If Not String.IsNullOrEmpty(oCobroMetalico.icm_nifrep) Then .Contraparte.NIFRepresentante = oCobroMetalico.icm_nifrep
                    ' The country decides the identity form, and the reply loops read it back the
                    ' same way to rebuild the match key.
                    If oCobroMetalico.icm_ge1_re = SysTipos.GeoCountry.valEspana Then
                        .Contraparte.Item = oCobroMetalico.icm_recnif
                    Else
                        With .Contraparte
                            Dim oIdOtro As New alvirioTicketBAIOps.IDOtroType
                            oIdOtro.CodigoPaisSpecified = True
                            ' CodigoPaisSpecified must be True, or the XML serializer omits
                            ' CodigoPais. The country is converted from the local id by
                            ' GipuzkoaCobroMetalicoGetPais.
                            oIdOtro.CodigoPais = Me.GipuzkoaCobroMetalicoGetPais(oCobroMetalico.icm_ge1_re)
                            ' The local document type is shifted down by one to get the enum
                            ' value: icm_std_re = 2 gives enum ordinal 1.
                            oIdOtro.IDType = oCobroMetalico.icm_std_re - 1
                            oIdOtro.ID = oCobroMetalico.icm_recnif
                            .Item = oIdOtro
                        End With
                    End If

                End With
                Return oMetalico
            End Function
            ''' <summary>
            ''' Builds one alta/modif record. It matches the baja builder, except that it adds
            ''' ImporteTotal and builds the counterpart in a local before assigning it.
            ''' </summary>
            Private Function GipuzkoaGetCobroMetalico(ByRef oParams As EnviarCobrosMetalicoParams, ByRef oCobroMetalico As CobroMetalico) As alvirioTicketBAIOps.LRCobrosMetalicoType
                Dim oMetalico As New alvirioTicketBAIOps.LRCobrosMetalicoType

                With oMetalico

                    .PeriodoLiquidacion = New alvirioTicketBAIOps.RegistroAlvirioPeriodoLiquidacion With {.Ejercicio = oCobroMetalico.icm_year.ToString, .Periodo = alvirioTicketBAIOps.TipoPeriodoType.Item0A}
                    ' The local amount is formatted into service text by alvirioImporte2String.
                    .ImporteTotal = alvirioImporte2String(oCobroMetalico.icm_factot, False)
                    Dim oCParte As New alvirioTicketBAIOps.PersonaFisicaJuridicaType With {.NombreRazon = oCobroMetalico.icm_recnom}
                    If Not String.IsNullOrEmpty(oCobroMetalico.icm_nifrep) Then oCParte.NIFRepresentante = oCobroMetalico.icm_nifrep
                    If oCobroMetalico.icm_ge1_re = SysTipos.GeoCountry.valEspana Then
                        oCParte.Item = oCobroMetalico.icm_recnif
                    Else
                        With oCParte
                            Dim oIdOtro As New alvirioTicketBAIOps.IDOtroType
                            oIdOtro.CodigoPaisSpecified = True
                            oIdOtro.CodigoPais = Me.GipuzkoaCobroMetalicoGetPais(oCobroMetalico.icm_ge1_re)
                            oIdOtro.IDType = oCobroMetalico.icm_std_re - 1
                            oIdOtro.ID = oCobroMetalico.icm_recnif
                            .Item = oIdOtro
                        End With
                    End If
                    .Contraparte = oCParte
                End With
                Return oMetalico
            End Function
            ''' <summary>
            ''' Converts a service country enum into a local country id by member name: Enum.GetName
            ''' gives the text, and P_GeoCountry.M_GetValue resolves it. This is the reverse of
            ''' GipuzkoaCobroMetalicoGetPais.
            ''' </summary>
            Private Function GipuzkoaCobroMetalicoGetPaisIso(ByVal alvirioPais As alvirioTicketBAIOps.CountryType2) As Short
                Return Me.P_GeoCountry.M_GetValue([Enum].GetName(GetType(alvirioTicketBAIOps.CountryType2), alvirioPais))
            End Function
            ''' <summary>
            ''' P_GeoCountry.M_GetCode gives the code text for the local id, and Enum.Parse turns it
            ''' into the member. Parsing is case-sensitive and throws when the code is Nothing or
            ''' not a member name.
            ''' </summary>
            Private Function GipuzkoaCobroMetalicoGetPais(ByVal ge1_id As Short) As alvirioTicketBAIOps.CountryType2
                Return [Enum].Parse(GetType(alvirioTicketBAIOps.CountryType2), Me.P_GeoCountry.M_GetCode(ge1_id))
            End Function
            ''' <summary>
            ''' Sends received invoices for alta/modification and reports progress through
            ''' E_Message. The flow mirrors the cash-collection routine, but it registers the send
            ''' as type 2. It matches reply lines to oParams.lstFacturas by issuer NIF, issue date,
            ''' issuer country and invoice number.
            ''' </summary>
            Private Sub GipuzkoaEnviarFacturasRecibidasAltaModif(ByRef oParams As EnviarFacturasRecibidasParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of Recibida), ByVal TipoEnvio As Byte)
                Dim oEnvio As New alvirioTicketBAIFactRecib.SuministroLRFacturasRecibidas
                oDatosEnvio = New DatosEnvio
                RaiseEvent E_Message("Preparando envio facturas recibidas...", EventLogEntryType.Information)
                With oEnvio
                    .Cabecera = New alvirioTicketBAIFactRecib.CabeceraAlvirio
                    .Cabecera.IDVersionAlvirio = alvirioTicketBAIFactRecib.VersionAlvirioType.Item11
                    .Cabecera.TipoComunicacion = TipoEnvio
                    .Cabecera.Titular = New alvirioTicketBAIFactRecib.PersonaFisicaJuridicaESType With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}

                    ' Same sizing rule as the other requests: Count - 1 is the upper bound, and an
                    ' empty list gives an empty array.
                    .RegistroLRFacturasRecibidas = New alvirioTicketBAIFactRecib.LRFacturasRecibidasType(aFras.Count - 1) {}
                    Dim i As Integer
                    For Each oRecibida As Recibida In aFras
                        ' Each Recibida is converted by GipuzkoaGetFacturaRecibida in list order.
                        .RegistroLRFacturasRecibidas.SetValue(Me.GipuzkoaGetFacturaRecibida(oParams, oRecibida), i)
                        i += 1
                    Next
                End With
                RaiseEvent E_Message("Preparando Xml facturas recibidas...", EventLogEntryType.Information)
                ' Serialized before the call, so the request is kept even if the service call
                ' fails.
                oDatosEnvio.XmlRequest = Object2Xml(oEnvio)
                RaiseEvent E_Message("Enviando facturas recibidas... ", EventLogEntryType.Information)
                Dim oAlvirio As New alvirioTicketBAIFactRecib.alvirioService
                oAlvirio.Timeout = P_alvirioTimeOut
                oAlvirio.ClientCertificates.Add(oParams.cert)
                Dim oRespuesta As alvirioTicketBAIFactRecib.RespuestaLRFRecibidasType
                Try
                    ' On any exception, the catch block below sets oRespuesta to Nothing and
                    ' stores the split error and full exception text.
                    oRespuesta = oAlvirio.SuministroLRFacturasRecibidas(oEnvio)
                    If Not oRespuesta.CSV Is Nothing Then
                        oDatosEnvio.Csv = oRespuesta.CSV
                    Else
                        oDatosEnvio.Csv = String.Empty
                    End If
                    oDatosEnvio.XmlResponse = Object2Xml(oRespuesta.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    oRespuesta = Nothing
                    Me.GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString
                End Try
                RaiseEvent E_Message("Guardando respuesta de facturas recibidas... ", EventLogEntryType.Information)

                ' Type 2 separates received-invoice sends from the type 6 used for cash
                ' collections.
                Dim Envio_id As Integer = GeneraNuevoEnvio(oParams.acy_id, 2, oDatosEnvio)

                ' Per-invoice updates run only with a registered send id above zero and a reply.
                If Envio_id > 0 AndAlso Not oRespuesta Is Nothing Then

                    Dim ErroresFound As Boolean

                    Dim Fechapresentacion As Date
                    Dim oSQLwrite As New System.Text.StringBuilder
                    ' One presentation date for all invoices; the local current time is used when
                    ' the reply's timestamp is missing or does not parse.
                    If oRespuesta.DatosPresentacion Is Nothing OrElse Not Date.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, Fechapresentacion) Then
                        Fechapresentacion = Date.Now
                    End If

                    Dim lstRespuestas = oRespuesta.RespuestaLinea


                    For Each RespuestaFras As alvirioTicketBAIFactRecib.RespuestaRecibidaType In lstRespuestas
                        Dim sNif As String
                        Dim dFechaExpedicion As Date
                        Dim nPais As Short
                        ' A failed parse leaves Date.MinValue, and the exact date comparison in
                        ' the lookup below then only matches a record holding that same value.
                        Date.TryParse(RespuestaFras.IDFactura.FechaExpedicionFacturaEmisor, dFechaExpedicion)

                        ' Issuer identity: a plain item is a NIF with valEspana, and an IDOtroType
                        ' gives the ID and a country mapped by GipuzkoaGetPaisIsoRecibidas.
                        If Not RespuestaFras.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioTicketBAIFactRecib.IDOtroType) Then
                            nPais = SysTipos.GeoCountry.valEspana
                            sNif = RespuestaFras.IDFactura.IDEmisorFactura.Item
                        Else
                            Dim oIdOtro As alvirioTicketBAIFactRecib.IDOtroType = RespuestaFras.IDFactura.IDEmisorFactura.Item
                            sNif = oIdOtro.ID
                            nPais = GipuzkoaGetPaisIsoRecibidas(oIdOtro.CodigoPais)
                            oIdOtro = Nothing


                        End If
                        ' Four-part key with no year condition. For example, a line with issuer
                        ' NIF "B1", valEspana, number "F-7" and a parsed date matches the first
                        ' invoice with those four values. icc_fecE must equal the parsed value
                        ' exactly, including any time part. Lines with no match are skipped.
                        Dim oFactura As Recibida = oParams.lstFacturas.Find(Function(oFra As Recibida) oFra.icc_emicif = sNif AndAlso oFra.icc_fecE = dFechaExpedicion AndAlso oFra.icc_emicidiso = nPais AndAlso oFra.icc_numE = RespuestaFras.IDFactura.NumSerieFacturaEmisor)
                        If Not oFactura Is Nothing Then
                            oFactura.aeatErrorCodigo = RespuestaFras.CodigoErrorRegistro
                            oFactura.aeatErrorDescripcion = RespuestaFras.DescripcionErrorRegistro
                            oFactura.aeatEstado = RespuestaFras.EstadoRegistro.ToString
                            oFactura.aeatFechaPresentacion = Fechapresentacion
                            ' Fragments accumulate and are written in one M_DBSQLWrite call after
                            ' the loop, each carrying the send id, state, and code plus
                            ' description.
                            oSQLwrite.Append(oFactura.M_GetConsultaRegistroEnvio(Envio_id, RespuestaFras.EstadoRegistro, RespuestaFras.CodigoErrorRegistro & Space(1) & RespuestaFras.DescripcionErrorRegistro))
                            If Not ErroresFound Then
                                If RespuestaFras.EstadoRegistro = alvirioTicketBAIFactRecib.EstadoRegistroType.Incorrecto Then ErroresFound = True
                            End If
                        End If


                    Next
                    ' Any Incorrecto line marks the whole send as "Con errores", overriding the
                    ' empty description set on success.
                    If ErroresFound Then
                        oDatosEnvio.errDescription = "Con errores"
                    End If
                    RaiseEvent E_Message("Escribiendo respuesta facturas recibidas... ", EventLogEntryType.Information)
                    If oSQLwrite.Length > 0 Then
                        If Not Me.P_Data.M_DBSQLWrite(oSQLwrite.ToString, Nothing) Then

                        End If
                    End If
                End If
            End Sub


        End Class

    End Class
End Namespace
