' Sends insurance-operation records (OpSeguro) to the alvirio tax web service as additions,
' modifications or cancellations, records each attempt, and routes travel-agency (AgenciaViajes)
' records to the sender for the configured tax agency. The two send methods each turn every
' OpSeguro into a request entry through AeatGetOpSeguro or AeatGetOpSeguroBaja, serialize the
' request, call the service with the caller's client certificate, and register the send through
' GeneraNuevoEnvio. Each response line is then matched back to oParams.lstOpSeguro by year,
' counterparty country, counterparty NIF and operation key. Matched records get the returned
' status, and one batched SQL write stores the results. AeatOpSeguroGetPais and
' AeatOpSeguroGetPaisIso convert between the internal country id and the service's CountryType2
' enum, and AeatOpSeguro2OpSeguro maps a query-response record back into an OpSeguro.
Imports System.Data.SqlClient
Imports BrisaNex
Imports ET_System
Imports System.Web.Services
Imports System.Security
Imports System.Security.Cryptography.X509Certificates

Imports System.Text


Imports CyriNexClass.Facturas
Imports CyriNexClass.SysTipos
Imports LumenWorks.Framework.IO

Namespace Aeat

    Partial Public Class ETAeat
        Implements IDisposable


        Partial Private Class Comm

#Region "Op Seguro"

            ''' <summary>
            ''' Builds a new OpSeguro from one record of a service query response, tagged with the
            ''' given acy_id and year. It copies the presenter, the service status, the error, the
            ''' CSV and the counterparty. The emitter country is always set to Spain, whatever the
            ''' response holds.
            ''' </summary>
            Private Function AeatOpSeguro2OpSeguro(oAlvirioSeguro As CyriNexClass.alvirioServiceOpTributarias.RegistroRespuestaConsultaOperacionesSegurosType, acy_id As Integer, nEjercicio As Short) As OpSeguro
                Dim nRet As New OpSeguro

                With nRet
                    .ios_acy_id = acy_id
                    .ios_factot = alvirioGetValue(oAlvirioSeguro.DatosOperacionesSeguros.ImporteTotal)
                    .ios_year = nEjercicio

                    .ios_eminif = oAlvirioSeguro.DatosPresentacion.NIFPresentador
                    .ios_ge1_em = SysTipos.GeoCountry.valEspana 'ES

                    ' TryParse does not throw on bad or missing text; it leaves DateTime.MinValue
                    ' in the target field instead.
                    DateTime.TryParse(oAlvirioSeguro.DatosPresentacion.TimestampPresentacion, .aeatFechaPresentacion)
                    DateTime.TryParse(oAlvirioSeguro.EstadoOperacionesSeguros.TimestampUltimaModificacion, .aeatFechaUltimaModificacion)
                    .aeatErrorCodigo = oAlvirioSeguro.EstadoOperacionesSeguros.CodigoErrorRegistro
                    .aeatErrorDescripcion = oAlvirioSeguro.EstadoOperacionesSeguros.DescripcionErrorRegistro
                    ' The status is stored as the enum member's name text, not as its numeric
                    ' value.
                    .aeatEstado = oAlvirioSeguro.EstadoOperacionesSeguros.EstadoRegistro.ToString
                    .aeatCSV = oAlvirioSeguro.DatosPresentacion.CSV

                    ' Contraparte and its Item are checked separately. A counterparty with a name
                    ' but no Item still gets ios_recnom set, while its NIF and country stay at
                    ' their defaults.
                    If Not oAlvirioSeguro.DatosOperacionesSeguros.Contraparte Is Nothing Then
                        If Not oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.Item Is Nothing Then
                            If oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.Item.GetType Is GetType(CyriNexClass.alvirioServiceOpTributarias.IDOtroType) Then
                                ' Inside this inner With the dot refers to the IDOtroType, so the
                                ' OpSeguro fields must be reached through nRet explicitly.
                                With CType(oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.Item, CyriNexClass.alvirioServiceOpTributarias.IDOtroType)
                                    nRet.ios_recnif = .ID
                                    ' A foreign identifier carries its own country code, converted
                                    ' to the internal country id. The document type is looked up
                                    ' by the name of the IDType enum member.
                                    nRet.ios_ge1_re = Me.AeatOpSeguroGetPaisIso(.CodigoPais)
                                    nRet.ios_std_re = Me.P_SysTipoDoc.M_GetValue(.IDType.ToString)
                                End With
                            Else
                                ' Any Item that is not an IDOtroType is treated as a plain NIF
                                ' string of a Spanish counterparty.
                                .ios_recnif = CType(oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.Item, String)
                                .ios_ge1_re = SysTipos.GeoCountry.valEspana
                            End If
                        End If

                        .ios_recnom = oAlvirioSeguro.DatosOperacionesSeguros.Contraparte.NombreRazon
                    End If
                End With

                Return nRet
            End Function

            ''' <summary>
            ''' Sends a batch of OpSeguro records as additions or modifications and records the
            ''' outcome in oDatosEnvio, which is replaced with a fresh object that the caller
            ''' receives through ByRef. A failed call is still registered as a send, with the error
            ''' text, but no per-record status is updated. On success, each response line updates
            ''' its matching record in oParams.lstOpSeguro, and the results are written to the
            ''' database in one batch.
            ''' </summary>
            Private Sub AeatEnviarOpSeguroAltaModif(ByRef oParams As EnviarOpSeguroParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of OpSeguro), TipoEnvio As Byte)
                Dim oAlvirioRequest As New CyriNexClass.alvirioServiceOpTributarias.SuministroLROperacionesSeguros
                Dim oAlvirioService As CyriNexClass.alvirioServiceOpTributarias.alvirioService

                oDatosEnvio = New DatosEnvio

                With oAlvirioRequest
                    .Cabecera = New CyriNexClass.alvirioServiceOpTributarias.CabeceraAlvirio
                    .Cabecera.IDVersionAlvirio = CyriNexClass.alvirioServiceOpTributarias.VersionAlvirioType.Item11
                    ' The numeric TipoEnvio becomes the ClaveTipoComunicacionType member with that
                    ' underlying value, so the caller's number selects the kind of communication.
                    .Cabecera.TipoComunicacion = CType(TipoEnvio, CyriNexClass.alvirioServiceOpTributarias.ClaveTipoComunicacionType)

                    .Cabecera.Titular = New CyriNexClass.alvirioServiceOpTributarias.PersonaFisicaJuridicaESType With {
                        .NIF = oParams.TitularNif,
                        .NombreRazon = oParams.TitularNombre
                    }


                    ' The array is sized from the list count. An empty list gives ReDim with upper
                    ' bound -1, which is a zero-length array, so an empty request is still sent.
                    ReDim .RegistroLROperacionesSeguros(aFras.Count - 1)

                    Dim cont As Integer
                    For Each oFact As OpSeguro In aFras
                        ' cont keeps the request entries in the same order as aFras.
                        .RegistroLROperacionesSeguros.SetValue(Me.AeatGetOpSeguro(oParams, oFact), cont)
                        cont += 1
                    Next
                End With

                ' The request is serialized before the call, so the XML is kept for the send
                ' record even when the call throws.
                oDatosEnvio.XmlRequest = Object2Xml(oAlvirioRequest)

                oAlvirioService = New CyriNexClass.alvirioServiceOpTributarias.alvirioService With {
                    .Timeout = Me.P_alvirioTimeOut
                }

                ' The endpoint from settings replaces the proxy's default URL only when the
                ' setting is not empty.
                If Not String.IsNullOrEmpty(My.Settings.CyriNexClass_alvirioServiceUrl) Then
                    oAlvirioService.Url = My.Settings.CyriNexClass_alvirioServiceUrl
                End If

                ' The caller's certificate is attached as the TLS client certificate for the call.
                oAlvirioService.ClientCertificates.Add(oParams.cert)


                Dim oAlvirioResponse As CyriNexClass.alvirioServiceOpTributarias.RespuestaLROperacionesSegurosType

                Try
                    oAlvirioResponse = oAlvirioService.SuministroLROperacionesSeguros(oAlvirioRequest)

                    ' A missing CSV is stored as an empty string, so later code never sees Nothing
                    ' here.
                    If Not oAlvirioResponse.CSV Is Nothing Then
                        oDatosEnvio.Csv = oAlvirioResponse.CSV
                    Else
                        oDatosEnvio.Csv = String.Empty
                    End If

                    ' Only the per-line responses are kept as the response XML, not the whole
                    ' response object.
                    oDatosEnvio.XmlResponse = Object2Xml(oAlvirioResponse.RespuestaLinea)

                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    oAlvirioResponse = Nothing

                    ' The error code and description are taken from the exception message, and the
                    ' full exception text is kept as the response XML.
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)

                    oDatosEnvio.Csv = String.Empty

                    oDatosEnvio.XmlResponse = ex.ToString
                End Try


                ' The send is registered for both success and failure. Per-record updates happen
                ' only when this returns a positive id, because the SQL references that id.
                Dim id_envio As Integer = GeneraNuevoEnvio(oParams.acy_id, 8, oDatosEnvio)

                Dim bConErrores As Boolean

                If id_envio > 0 AndAlso oAlvirioResponse IsNot Nothing Then

                    Dim fch As New DateTime

                    Dim sql As New System.Text.StringBuilder

                    ' The presentation time comes from the response when it parses, otherwise from
                    ' the local clock. Every matched record gets this same time.
                    If oAlvirioResponse.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oAlvirioResponse.DatosPresentacion.TimestampPresentacion, fch) Then
                        fch = DateTime.Now
                    End If

                    For Each oRespuesta As CyriNexClass.alvirioServiceOpTributarias.RespuestaOperacionesSegurosType In oAlvirioResponse.RespuestaLinea
                        Dim ioEjercicio As Short
                        Dim ios_ge1_re As Short
                        Dim ioNif As String

                        ' An unparseable Ejercicio leaves ioEjercicio at 0, so that line can only
                        ' match records whose ios_year is 0.
                        Short.TryParse(oRespuesta.PeriodoLiquidacion.Ejercicio, ioEjercicio)

                        'contraparte
                        If oRespuesta.Contraparte.GetType IsNot GetType(CyriNexClass.alvirioServiceOpTributarias.IDOtroType) Then
                            ios_ge1_re = SysTipos.GeoCountry.valEspana
                            If oRespuesta.Contraparte.Item.GetType Is GetType(CyriNexClass.alvirioServiceOpTributarias.PersonaFisicaJuridicaType) Then
                                With CType(oRespuesta.Contraparte.Item, CyriNexClass.alvirioServiceOpTributarias.PersonaFisicaJuridicaType)
                                    ioNif = .Item.ToString
                                End With
                            Else
                                If oRespuesta.Contraparte.Item.GetType Is GetType(CyriNexClass.alvirioServiceOpTributarias.IDOtroType) Then
                                    With CType(oRespuesta.Contraparte.Item, CyriNexClass.alvirioServiceOpTributarias.IDOtroType)
                                        ioNif = .ID
                                        ios_ge1_re = Me.AeatOpSeguroGetPaisIso(.CodigoPais)
                                    End With
                                Else
                                    ioNif = oRespuesta.Contraparte.Item.ToString
                                End If
                            End If
                        Else
                            With CType(oRespuesta.Contraparte.Item, CyriNexClass.alvirioServiceOpTributarias.IDOtroType)
                                ioNif = .ID
                                ios_ge1_re = Me.AeatOpSeguroGetPaisIso(.CodigoPais)
                            End With
                        End If

                        Dim ioClave As Byte

                        ' This mirrors AeatGetOpSeguro: records with ios_stu_id 2 were sent with
                        ' key B, so a B line is matched back to ios_stu_id 2, and any other key to
                        ' 1.
                        If oRespuesta.ClaveOperacion = CyriNexClass.alvirioServiceOpTributarias.ClaveOperacionType.B Then
                            ioClave = 2 'Anulacion
                        Else
                            ioClave = 1 'Alta
                        End If

                        ' Find returns only the first record that matches all four keys. Duplicate
                        ' records therefore get one update, and a line with no match is skipped
                        ' without any note.
                        Dim oRegistro As OpSeguro = oParams.lstOpSeguro.Find(Function(x As OpSeguro)
                                                                                 Return (x.ios_year = ioEjercicio AndAlso x.ios_ge1_re = ios_ge1_re AndAlso x.ios_recnif = ioNif AndAlso x.ios_stu_id = ioClave)
                                                                             End Function)

                        If oRegistro IsNot Nothing Then
                            oRegistro.aeatErrorCodigo = oRespuesta.CodigoErrorRegistro
                            oRegistro.aeatErrorDescripcion = oRespuesta.DescripcionErrorRegistro
                            oRegistro.aeatEstado = oRespuesta.EstadoRegistro.ToString
                            oRegistro.aeatFechaPresentacion = fch
                            ' Each matched line adds its own SQL for this send id, carrying the
                            ' numeric status and the error code and description joined by a space.
                            sql.Append(oRegistro.M_GetConsultaRegistroEnvio(id_envio, CByte(oRespuesta.EstadoRegistro), String.Concat(oRespuesta.CodigoErrorRegistro, Space(1), oRespuesta.DescripcionErrorRegistro)))
                            ' One line with status Incorrecto is enough to flag the whole send.
                            If Not bConErrores AndAlso oRespuesta.EstadoRegistro = CyriNexClass.alvirioServiceOpTributarias.EstadoRegistroType.Incorrecto Then
                                bConErrores = True
                            End If
                        End If

                    Next

                    ' This overwrites the empty description set after the call, so the send is
                    ' marked as having errors after it has already been registered.
                    If bConErrores Then
                        oDatosEnvio.errDescription = "Con errores"
                    End If

                    ' All per-record statements go to the database in a single write, and only
                    ' when at least one line matched.
                    If sql.Length > 0 Then
                        If Not Me.P_Data.M_DBSQLWrite(sql.ToString, Nothing) Then
                        End If
                    End If

                End If
            End Sub

            ''' <summary>
            ''' Same flow as AeatEnviarOpSeguroAltaModif, but it builds a cancellation request,
            ''' whose header has no communication type, and calls AnulacionLROperacionesSeguros.
            ''' Response lines are matched to oParams.lstOpSeguro by the same four keys and stored
            ''' the same way.
            ''' </summary>
            Private Sub AeatEnviarOpSeguroBaja(ByRef oParams As EnviarOpSeguroParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of OpSeguro))
                Dim oAlvirioRequest As New CyriNexClass.alvirioServiceOpTributarias.BajaLROperacionesSeguros
                Dim oAlvirioService As CyriNexClass.alvirioServiceOpTributarias.alvirioService

                oDatosEnvio = New DatosEnvio

                With oAlvirioRequest
                    .Cabecera = New CyriNexClass.alvirioServiceOpTributarias.CabeceraAlvirioBaja
                    .Cabecera.IDVersionAlvirio = CyriNexClass.alvirioServiceOpTributarias.VersionAlvirioType.Item11
                    .Cabecera.Titular = New CyriNexClass.alvirioServiceOpTributarias.PersonaFisicaJuridicaESType With {
                        .NIF = oParams.TitularNif,
                        .NombreRazon = oParams.TitularNombre
                    }

                    ' As in the alta path, an empty list yields a zero-length array rather than an
                    ' error.
                    ReDim .RegistroLRBajaOperacionesSeguros(aFras.Count - 1)

                    Dim cont As Integer
                    For Each oFact As OpSeguro In aFras
                        oAlvirioRequest.RegistroLRBajaOperacionesSeguros.SetValue(Me.AeatGetOpSeguroBaja(oParams, oFact), cont)
                        cont += 1
                    Next
                End With

                oDatosEnvio.XmlRequest = Object2Xml(oAlvirioRequest)

                oAlvirioService = New CyriNexClass.alvirioServiceOpTributarias.alvirioService With {
                    .Timeout = Me.P_alvirioTimeOut
                }

                If Not String.IsNullOrEmpty(My.Settings.CyriNexClass_alvirioServiceUrl) Then
                    oAlvirioService.Url = My.Settings.CyriNexClass_alvirioServiceUrl
                End If

                oAlvirioService.ClientCertificates.Add(oParams.cert)

                Dim oAlvirioResponse As CyriNexClass.alvirioServiceOpTributarias.RespuestaLRBajaOperacionesSegurosType

                Try
                    oAlvirioResponse = oAlvirioService.AnulacionLROperacionesSeguros(oAlvirioRequest)

                    If Not oAlvirioResponse.CSV Is Nothing Then
                        oDatosEnvio.Csv = oAlvirioResponse.CSV
                    Else
                        oDatosEnvio.Csv = String.Empty
                    End If

                    oDatosEnvio.XmlResponse = Object2Xml(oAlvirioResponse.RespuestaLinea)

                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    oAlvirioResponse = Nothing

                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)

                    oDatosEnvio.Csv = String.Empty

                    oDatosEnvio.XmlResponse = ex.ToString
                End Try


                ' The same send type number is used as for additions and modifications.
                Dim id_envio As Integer = GeneraNuevoEnvio(oParams.acy_id, 8, oDatosEnvio)

                Dim bConErrores As Boolean

                If id_envio > 0 AndAlso oAlvirioResponse IsNot Nothing Then

                    Dim fch As New DateTime

                    Dim sql As New System.Text.StringBuilder

                    If oAlvirioResponse.DatosPresentacion Is Nothing OrElse Not DateTime.TryParse(oAlvirioResponse.DatosPresentacion.TimestampPresentacion, fch) Then
                        fch = DateTime.Now
                    End If

                    ' The lines here are of the cancellation response type, but each one is read
                    ' field by field exactly as in the alta/modif loop.
                    For Each oRespuesta As CyriNexClass.alvirioServiceOpTributarias.RespuestaOperacionesSegurosBajaType In oAlvirioResponse.RespuestaLinea
                        Dim ioEjercicio As Short
                        Dim ios_ge1_re As Short
                        Dim ioNif As String

                        Short.TryParse(oRespuesta.PeriodoLiquidacion.Ejercicio, ioEjercicio)

                        'contraparte
                        If oRespuesta.Contraparte.GetType IsNot GetType(CyriNexClass.alvirioServiceOpTributarias.IDOtroType) Then
                            ios_ge1_re = SysTipos.GeoCountry.valEspana
                            If oRespuesta.Contraparte.Item.GetType Is GetType(CyriNexClass.alvirioServiceOpTributarias.PersonaFisicaJuridicaType) Then
                                With CType(oRespuesta.Contraparte.Item, CyriNexClass.alvirioServiceOpTributarias.PersonaFisicaJuridicaType)
                                    ioNif = .Item.ToString
                                End With
                            Else
                                If oRespuesta.Contraparte.Item.GetType Is GetType(CyriNexClass.alvirioServiceOpTributarias.IDOtroType) Then
                                    With CType(oRespuesta.Contraparte.Item, CyriNexClass.alvirioServiceOpTributarias.IDOtroType)
                                        ioNif = .ID
                                        ios_ge1_re = Me.AeatOpSeguroGetPaisIso(.CodigoPais)
                                    End With
                                Else
                                    ioNif = oRespuesta.Contraparte.Item.ToString
                                End If
                            End If
                        Else
                            With CType(oRespuesta.Contraparte.Item, CyriNexClass.alvirioServiceOpTributarias.IDOtroType)
                                ioNif = .ID
                                ios_ge1_re = Me.AeatOpSeguroGetPaisIso(.CodigoPais)
                            End With
                        End If

                        Dim ioClave As Byte

                        If oRespuesta.ClaveOperacion = CyriNexClass.alvirioServiceOpTributarias.ClaveOperacionType.B Then
                            ioClave = 2 'Anulacion
                        Else
                            ioClave = 1 'Alta
                        End If

                        ' Matching uses year, country, NIF and key as in the alta path, so only
                        ' the first matching record is updated.
                        Dim oRegistro As OpSeguro = oParams.lstOpSeguro.Find(Function(x As OpSeguro)
                                                                                 Return (x.ios_year = ioEjercicio AndAlso x.ios_ge1_re = ios_ge1_re AndAlso x.ios_recnif = ioNif AndAlso x.ios_stu_id = ioClave)
                                                                             End Function)

                        If oRegistro IsNot Nothing Then
                            oRegistro.aeatErrorCodigo = oRespuesta.CodigoErrorRegistro
                            oRegistro.aeatErrorDescripcion = oRespuesta.DescripcionErrorRegistro
                            oRegistro.aeatEstado = oRespuesta.EstadoRegistro.ToString
                            oRegistro.aeatFechaPresentacion = fch
                            sql.Append(oRegistro.M_GetConsultaRegistroEnvio(id_envio, CByte(oRespuesta.EstadoRegistro), String.Concat(oRespuesta.CodigoErrorRegistro, Space(1), oRespuesta.DescripcionErrorRegistro)))
                            If Not bConErrores AndAlso oRespuesta.EstadoRegistro = CyriNexClass.alvirioServiceOpTributarias.EstadoRegistroType.Incorrecto Then
                                bConErrores = True
                            End If
                        End If

                    Next

                    If bConErrores Then
                        oDatosEnvio.errDescription = "Con errores"
                    End If

                    If sql.Length > 0 Then
                        If Not Me.P_Data.M_DBSQLWrite(sql.ToString, Nothing) Then
                        End If
                    End If

                End If
            End Sub

            ''' <summary>
            ''' Builds one cancellation entry: the annual period for the record's year, the
            ''' operation key and the counterparty. Unlike AeatGetOpSeguro, it sends no amount.
            ''' </summary>
            Private Function AeatGetOpSeguroBaja(ByRef oParams As EnviarOpSeguroParams, ByRef oOpSeguro As OpSeguro) As CyriNexClass.alvirioServiceOpTributarias.LRBajaRegistroLROperacionesSegurosType
                Dim oRet As New CyriNexClass.alvirioServiceOpTributarias.LRBajaRegistroLROperacionesSegurosType

                With oRet
                    ' The year is sent as text and the period is always the annual one.
                    .PeriodoLiquidacion = New CyriNexClass.alvirioServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion With {
                        .Ejercicio = oOpSeguro.ios_year.ToString,
                        .Periodo = CyriNexClass.alvirioServiceOpTributarias.TipoPeriodoType.Item0A 'Anualmente
                    }

                    ' ios_stu_id 2 selects key B, and every other value selects key A.
                    If oOpSeguro.ios_stu_id.Equals(CType(2, Byte)) Then
                        .ClaveOperacion = CyriNexClass.alvirioServiceOpTributarias.ClaveOperacionType.B
                    Else
                        .ClaveOperacion = CyriNexClass.alvirioServiceOpTributarias.ClaveOperacionType.A
                    End If

                    Dim oTipoReceptor As New CyriNexClass.alvirioServiceOpTributarias.PersonaFisicaJuridicaType
                    oTipoReceptor.NombreRazon = oOpSeguro.ios_recnom

                    ' The representative's NIF is set only when present, so an empty one is left
                    ' out of the request.
                    If Not String.IsNullOrEmpty(oOpSeguro.ios_nifrep) Then
                        oTipoReceptor.NIFRepresentante = oOpSeguro.ios_nifrep
                    End If

                    ' A Spanish counterparty is identified by the bare NIF string. Any other
                    ' country goes in an IDOtroType with a country code and an identifier type.
                    If oOpSeguro.ios_ge1_re = SysTipos.GeoCountry.valEspana Then '(ES)
                        oTipoReceptor.Item = oOpSeguro.ios_recnif
                    Else
                        With oTipoReceptor
                            ' IDType is ios_std_re minus one, cast to the enum. For example, an
                            ' ios_std_re of 3 becomes the member whose underlying value is 2.
                            ' AeatOpSeguroGetPais is evaluated here and throws if the country has
                            ' no matching code.
                            .Item = New CyriNexClass.alvirioServiceOpTributarias.IDOtroType With {
                                .CodigoPaisSpecified = True,
                                .CodigoPais = Me.AeatOpSeguroGetPais(oOpSeguro.ios_ge1_re),
                                .IDType = CType(oOpSeguro.ios_std_re - 1, CyriNexClass.alvirioServiceOpTributarias.PersonaFisicaJuridicaIDTypeType),
                                .ID = oOpSeguro.ios_recnif
                            }
                        End With
                    End If

                    .Contraparte = oTipoReceptor
                End With

                Return oRet
            End Function

            ''' <summary>
            ''' Builds one addition or modification entry from an OpSeguro: the annual period, the
            ''' total amount as text, key A or B from ios_stu_id, and the counterparty. Spanish
            ''' counterparties use the plain NIF string and others use an IDOtroType with the same
            ''' ios_std_re minus one mapping as AeatGetOpSeguroBaja.
            ''' </summary>
            Private Function AeatGetOpSeguro(ByRef oParams As EnviarOpSeguroParams, ByRef oOpSeguro As OpSeguro) As CyriNexClass.alvirioServiceOpTributarias.LROperacionesSegurosType
                Dim oRet As New CyriNexClass.alvirioServiceOpTributarias.LROperacionesSegurosType

                With oRet
                    .PeriodoLiquidacion = New CyriNexClass.alvirioServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion() With {
                        .Ejercicio = oOpSeguro.ios_year.ToString,
                        .Periodo = CyriNexClass.alvirioServiceOpTributarias.TipoPeriodoType.Item0A 'Anualmente
                    }
                    ' The amount is formatted by alvirioImporte2String before it goes into the
                    ' request.
                    .ImporteTotal = Me.alvirioImporte2String(oOpSeguro.ios_factot, False)

                    If oOpSeguro.ios_stu_id.Equals(CType(2, Byte)) Then
                        .ClaveOperacion = CyriNexClass.alvirioServiceOpTributarias.ClaveOperacionType.B
                    Else
                        .ClaveOperacion = CyriNexClass.alvirioServiceOpTributarias.ClaveOperacionType.A
                    End If

                    Dim oTipoReceptor As New CyriNexClass.alvirioServiceOpTributarias.PersonaFisicaJuridicaType
                    oTipoReceptor.NombreRazon = oOpSeguro.ios_recnom

                    If Not String.IsNullOrEmpty(oOpSeguro.ios_nifrep) Then
                        oTipoReceptor.NIFRepresentante = oOpSeguro.ios_nifrep
                    End If

                    If oOpSeguro.ios_ge1_re = SysTipos.GeoCountry.valEspana Then '(ES)
                        oTipoReceptor.Item = oOpSeguro.ios_recnif
                    Else
                        With oTipoReceptor
                            .Item = New CyriNexClass.alvirioServiceOpTributarias.IDOtroType() With {
                                .CodigoPaisSpecified = True,
                                .CodigoPais = Me.AeatOpSeguroGetPais(oOpSeguro.ios_ge1_re),
                                .IDType = CType(oOpSeguro.ios_std_re - 1, CyriNexClass.alvirioServiceOpTributarias.PersonaFisicaJuridicaIDTypeType),
                                .ID = oOpSeguro.ios_recnif
                            }
                        End With
                    End If

                    .Contraparte = oTipoReceptor


                End With

                Return oRet
            End Function

            ''' <summary>
            ''' Converts a service country enum into the internal country id by passing the enum
            ''' member's name to P_GeoCountry.M_GetValue.
            ''' </summary>
            Private Function AeatOpSeguroGetPaisIso(alvirioPais As CyriNexClass.alvirioServiceOpTributarias.CountryType2) As Short
                Return Me.P_GeoCountry.M_GetValue([Enum].GetName(GetType(CyriNexClass.alvirioServiceOpTributarias.CountryType2), alvirioPais))
            End Function

            ''' <summary>
            ''' Reverse of AeatOpSeguroGetPaisIso: the internal id's code is parsed as a
            ''' CountryType2 member name. Enum.Parse throws ArgumentException when the code names no
            ''' member, and that exception ends the request build.
            ''' </summary>
            Private Function AeatOpSeguroGetPais(ge1_id As Short) As CyriNexClass.alvirioServiceOpTributarias.CountryType2
                Return CType([Enum].Parse(GetType(CyriNexClass.alvirioServiceOpTributarias.CountryType2), Me.P_GeoCountry.M_GetCode(ge1_id)), CyriNexClass.alvirioServiceOpTributarias.CountryType2)
            End Function

#End Region

            ''' <summary>
            ''' Sends pending travel-agency records. It loads records that have not been loaded yet,
            ''' splits them by pending status, and calls the addition, modification and cancellation
            ''' senders of the configured tax agency, in that order. Each sender fills its own
            ''' DatosEnvio slot in oParam.
            ''' </summary>
            Public Sub M_EnviarAgenciaViajes(ByRef oParam As EnviarAgenciaViajesParams)


                ' An ifm id of 0 means the record has not been loaded, so it is loaded first,
                ' making P_StatusComm reliable for the filtering below.
                For Each x As CyriNexClass.Facturas.AgenciaViajes In oParam.lstAgenciaViajes
                    If x.P_IfmId = 0 Then
                        x.M_Load()
                    End If
                Next

                ' Records whose status is none of the three pending values fall into no list and
                ' are not sent.
                Dim elesAlta As List(Of CyriNexClass.Facturas.AgenciaViajes) = oParam.lstAgenciaViajes.FindAll(Function(ByVal x As CyriNexClass.Facturas.AgenciaViajes)
                                                                                                                   Return (x.P_StatusComm = InvRegistro.valPendienteAlta)
                                                                                                               End Function)

                Dim elesModif As List(Of CyriNexClass.Facturas.AgenciaViajes) = oParam.lstAgenciaViajes.FindAll(Function(ByVal x As CyriNexClass.Facturas.AgenciaViajes)
                                                                                                                    Return (x.P_StatusComm = InvRegistro.valPendienteModif)
                                                                                                                End Function)

                Dim elesBaja As List(Of CyriNexClass.Facturas.AgenciaViajes) = oParam.lstAgenciaViajes.FindAll(Function(ByVal x As CyriNexClass.Facturas.AgenciaViajes)
                                                                                                                   Return (x.P_StatusComm = InvRegistro.valPendienteBaja)
                                                                                                               End Function)

                ' Aeat and Navarra share the same senders. Each of the other three agencies has
                ' its own, and any agency value not listed here sends nothing.
                Select Case P_AgenciaTributaria
                    Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra
                        ' Each send needs both a non-empty list and the matching P_PreparaDatos
                        ' flag. Additions pass 0 and modifications pass 1 as the send type.
                        If elesAlta.Count > 0 AndAlso oParam.P_PreparaDatos.ViajesAlta Then
                            Me.AeatEnviarAgenciaViajesAltaModif(oParam, oParam.DatosEnvioAlta, elesAlta, 0)
                        End If

                        If elesModif.Count > 0 AndAlso oParam.P_PreparaDatos.ViajesModif Then
                            Me.AeatEnviarAgenciaViajesAltaModif(oParam, oParam.DatosEnvioModif, elesModif, 1)
                        End If

                        If elesBaja.Count > 0 AndAlso oParam.P_PreparaDatos.ViajesBaja Then
                            Me.AeatEnviarAgenciaViajesBaja(oParam, oParam.DatosEnvioBaja, elesBaja)
                        End If

                    ' Same three gated sends as above, using the Gipuzkoa senders.
                    Case AgenciaTributaria.Gipuzkoa

                        If elesAlta.Count > 0 AndAlso oParam.P_PreparaDatos.ViajesAlta Then
                            Me.GipuzkoaEnviarAgenciaViajesAltaModif(oParam, oParam.DatosEnvioAlta, elesAlta, 0)
                        End If

                        If elesModif.Count > 0 AndAlso oParam.P_PreparaDatos.ViajesModif Then
                            Me.GipuzkoaEnviarAgenciaViajesAltaModif(oParam, oParam.DatosEnvioModif, elesModif, 1)
                        End If

                        If elesBaja.Count > 0 AndAlso oParam.P_PreparaDatos.ViajesBaja Then
                            Me.GipuzkoaEnviarAgenciaViajesBaja(oParam, oParam.DatosEnvioBaja, elesBaja)
                        End If

                    ' Same three gated sends, using the Bizkaia senders.
                    Case AgenciaTributaria.Bizkaia

                        If elesAlta.Count > 0 AndAlso oParam.P_PreparaDatos.ViajesAlta Then
                            Me.BizkaiaEnviarAgenciaViajesAltaModif(oParam, oParam.DatosEnvioAlta, elesAlta, 0)
                        End If

                        If elesModif.Count > 0 AndAlso oParam.P_PreparaDatos.ViajesModif Then
                            Me.BizkaiaEnviarAgenciaViajesAltaModif(oParam, oParam.DatosEnvioModif, elesModif, 1)
                        End If

                        If elesBaja.Count > 0 AndAlso oParam.P_PreparaDatos.ViajesBaja Then
                            Me.BizkaiaEnviarAgenciaViajesBaja(oParam, oParam.DatosEnvioBaja, elesBaja)
                        End If

                    ' Same three gated sends, using the Araba senders.
                    Case AgenciaTributaria.Araba

                        If elesAlta.Count > 0 AndAlso oParam.P_PreparaDatos.ViajesAlta Then
                            Me.ArabaEnviarAgenciaViajesAltaModif(oParam, oParam.DatosEnvioAlta, elesAlta, 0)
                        End If

                        If elesModif.Count > 0 AndAlso oParam.P_PreparaDatos.ViajesModif Then
                            Me.ArabaEnviarAgenciaViajesAltaModif(oParam, oParam.DatosEnvioModif, elesModif, 1)
                        End If

                        If elesBaja.Count > 0 AndAlso oParam.P_PreparaDatos.ViajesBaja Then
                            Me.ArabaEnviarAgenciaViajesBaja(oParam, oParam.DatosEnvioBaja, elesBaja)
                        End If

                End Select

            End Sub


        End Class
    End Class

End Namespace
