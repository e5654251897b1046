' Sends insurance operation records to the Bizkaia tax service, either as additions and changes or
' as cancellations, and writes each record's result back onto its operation. It also routes cash
' and issued-invoice collection sends and queries to the handler for the configured tax agency.
' For a send, BizkaiaGetOpSeguro turns each OpSeguro into a service record, and the cancellation
' record reuses its period, key and counterpart. The request is serialised to XML and posted with
' the caller's client certificate, and request, response, CSV and error text are stored in a fresh
' DatosEnvio that GeneraNuevoEnvio then records. Response lines are matched back to
' oParams.lstOpSeguro by country and receiver NIF only when that record gets a positive id and the
' service answered. The matches end in one batched SQL write. Country values cross between the
' application's numeric ids and the service's CountryType2 enum through P_GeoCountry, keyed by
' enum member name.
Imports System.Linq.Expressions
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Xml.Serialization
Imports BrisaNex
Imports ESFacturaScheme = CyriNexClass.SysTipos.ESFacturaScheme
Imports LumenWorks.Framework.IO.Csv
Imports CyriNexClass.Facturas
Imports CyriNexClass.alvirioBizkaiaServiceOpTributarias

Namespace Aeat
    Partial Public Class ETAeat
        Implements IDisposable

        Private Partial Class Comm

            ''' <summary>
            ''' oDatosEnvio is replaced with a new instance, so whatever the caller passed in is
            ''' discarded and the caller's variable receives this send's results through ByRef.
            ''' </summary>
            Private Sub BizkaiaEnviarOpSeguroAltaModif(ByRef oParams As EnviarOpSeguroParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of OpSeguro), ByVal TipoEnvio As Byte)
                Dim alvirioObj As New SuministroLROperacionesSeguros()
                oDatosEnvio = New DatosEnvio
                With alvirioObj
                    .Cabecera = New CabeceraAlvirio()
                    .Cabecera.IDVersionAlvirio = VersionAlvirioType.Item11
                    ' TipoEnvio is cast straight to the enum, so its numeric value must equal the
                    ' underlying value of the wanted communication type.
                    .Cabecera.TipoComunicacion = CType(TipoEnvio, ClaveTipoComunicacionType)
                    .Cabecera.Titular = New PersonaFisicaJuridicaESType() With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}

                    ' One slot per operation, filled in list order; an empty list gives the range
                    ' 0 To -1, which is a zero-length array.
                    ReDim .RegistroLROperacionesSeguros(0 To aFras.Count() - 1)
                    Dim i As Integer = 0
                    For Each o As OpSeguro In aFras
                        .RegistroLROperacionesSeguros.SetValue(BizkaiaGetOpSeguro(oParams, o), i)
                        i += 1
                    Next
                End With
                ' The request XML is captured before the call so it is stored even when the send
                ' throws.
                oDatosEnvio.XmlRequest = Object2Xml(alvirioObj)
                Dim oService As New alvirioService With {.Timeout = P_alvirioTimeOut}
                ' The certificate from the params is presented as the TLS client certificate for
                ' this connection.
                oService.ClientCertificates.Add(oParams.cert)
                Dim oRespuesta As RespuestaLROperacionesSegurosType
                Try
                    oRespuesta = oService.SuministroLROperacionesSeguros(alvirioObj)
                    ' A missing CSV is stored as an empty string, so the stored value is never
                    ' Nothing.
                    If oRespuesta.CSV IsNot Nothing Then
                        oDatosEnvio.Csv = oRespuesta.CSV
                    Else
                        oDatosEnvio.Csv = String.Empty
                    End If
                    ' Only the per-line results are serialised into XmlResponse, not the whole
                    ' response object.
                    oDatosEnvio.XmlResponse = Object2Xml(oRespuesta.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    oRespuesta = Nothing
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString
                End Try
                ' The send is recorded whether the call succeeded or failed; per-line results are
                ' only written when this returns a positive id.
                Dim idEnvio As Integer = GeneraNuevoEnvio(oParams.acy_id, 8, oDatosEnvio)

                If idEnvio > 0 AndAlso oRespuesta IsNot Nothing Then
                    'comprobar los errores individuales
                    Dim sqlCmd As New StringBuilder
                    Dim fechaPresentacion As Date
                    ' The service timestamp is parsed with the current culture; when it is missing
                    ' or cannot be parsed, the local current time is used for every line.
                    If oRespuesta.DatosPresentacion Is Nothing OrElse Date.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, fechaPresentacion) = False Then
                        fechaPresentacion = Date.Now
                    End If

                    Dim lea_year As Short = aFras(0).ios_year
                    Dim anyError As Boolean
                    For Each rErr As RespuestaOperacionesSegurosType In oRespuesta.RespuestaLinea
                        Dim pais As Short
                        Dim id As String
                        ' This mirrors how BizkaiaGetOpSeguro builds the counterpart. A foreign
                        ' party is an IDOtroType carrying its own ID and country code, and
                        ' anything else is taken as the plain NIF with Spain as country.
                        If TypeOf rErr.Contraparte.Item Is IDOtroType Then
                            Dim o As IDOtroType = DirectCast(rErr.Contraparte.Item, IDOtroType)
                            id = o.ID
                            pais = BizkaiaOpSeguroGetPaisIso(o.CodigoPais)
                            o = Nothing
                        Else
                            id = CStr(rErr.Contraparte.Item)
                            pais = SysTipos.GeoCountry.valEspana
                        End If
                        'buscar el error con estos parámetros
                        Dim oOpSeguro As OpSeguro = oParams.lstOpSeguro.Find(
                        Function(x)
                            ' The match uses only country and receiver NIF, over
                            ' oParams.lstOpSeguro rather than aFras. Find returns the first hit,
                            ' so when two operations share a counterpart, every response line for
                            ' that counterpart updates the first one.
                            Return x.P_PaisIso = pais AndAlso x.P_ReceptorNif = id
                        End Function)
                        ' Response lines with no matching operation are ignored and produce no
                        ' SQL.
                        If oOpSeguro IsNot Nothing Then
                            oOpSeguro.aeatErrorCodigo = rErr.CodigoErrorRegistro
                            oOpSeguro.aeatErrorDescripcion = rErr.DescripcionErrorRegistro
                            oOpSeguro.aeatEstado = rErr.EstadoRegistro.ToString
                            oOpSeguro.aeatFechaPresentacion = fechaPresentacion
                            ' The operation builds its own SQL for this send id and state. Error
                            ' code and description are joined with a single space, so a line
                            ' without errors still passes one space.
                            sqlCmd.Append(oOpSeguro.M_GetConsultaRegistroEnvio(idEnvio, rErr.EstadoRegistro, rErr.CodigoErrorRegistro & Space(1) & rErr.DescripcionErrorRegistro))
                            ' The flag only ever goes from False to True, so a single Incorrecto
                            ' line marks the whole send.
                            If anyError = False AndAlso rErr.EstadoRegistro = EstadoRegistroType.Incorrecto Then
                                anyError = True
                            End If
                        End If
                    Next
                    If anyError Then
                        ' This overwrites the empty description set after a successful call, so
                        ' callers can see partial rejection; errCode stays empty.
                        oDatosEnvio.errDescription = "Con errores"
                    End If
                    If sqlCmd.Length > 0 Then
                        ' All per-line statements run in one write.
                        If P_Data.M_DBSQLWrite(sqlCmd.ToString, Nothing) = False Then
                        End If
                    End If
                End If
            End Sub

            ''' <summary>
            ''' Mirrors the addition flow, but the header has no communication type and the call
            ''' goes to the cancellation operation.
            ''' </summary>
            Private Sub BizkaiaEnviarOpSeguroBaja(ByRef oParams As EnviarOpSeguroParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of OpSeguro))
                Dim alvirioObj As New BajaLROperacionesSeguros()
                oDatosEnvio = New DatosEnvio

                With alvirioObj
                    .Cabecera = New CabeceraAlvirioBaja()
                    .Cabecera.IDVersionAlvirio = VersionAlvirioType.Item11
                    .Cabecera.Titular = New PersonaFisicaJuridicaESType() With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}

                    ReDim .RegistroLRBajaOperacionesSeguros(0 To aFras.Count() - 1)
                    Dim i As Integer = 0
                    For Each o As OpSeguro In aFras
                        alvirioObj.RegistroLRBajaOperacionesSeguros.SetValue(BizkaiaGetOpSeguroBaja(oParams, o), i)
                        i += 1
                    Next
                End With
                oDatosEnvio.XmlRequest = Object2Xml(alvirioObj)
                Dim oService As New alvirioService With {.Timeout = P_alvirioTimeOut}
                oService.ClientCertificates.Add(oParams.cert)
                Dim oRespuesta As RespuestaLRBajaOperacionesSegurosType
                Try
                    ' Catch, logging and per-line matching behave as in
                    ' BizkaiaEnviarOpSeguroAltaModif.
                    oRespuesta = oService.AnulacionLROperacionesSeguros(alvirioObj)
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
                Dim idEnvio As Integer = GeneraNuevoEnvio(oParams.acy_id, 8, oDatosEnvio)

                If idEnvio > 0 AndAlso oRespuesta IsNot Nothing Then
                    'comprobar los errores individuales
                    Dim sqlCmd As New StringBuilder
                    Dim fechaPresentacion As Date
                    If oRespuesta.DatosPresentacion Is Nothing OrElse Date.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, fechaPresentacion) = False Then
                        fechaPresentacion = Date.Now
                    End If

                    Dim anyError As Boolean
                    For Each rErr As RespuestaOperacionesSegurosBajaType In oRespuesta.RespuestaLinea
                        Dim lea_year As Short
                        ' The year is parsed from each response line; a value that does not parse
                        ' leaves 0.
                        Short.TryParse(rErr.PeriodoLiquidacion.Ejercicio, lea_year)

                        Dim pais As Short
                        Dim id As String
                        ' Three checks run in turn. First the counterpart object's own runtime
                        ' type is tested, then its Item for PersonaFisicaJuridicaType, then its
                        ' Item for IDOtroType. Any other Item is converted with ToString and
                        ' treated as a Spanish NIF.
                        If rErr.Contraparte.GetType Is GetType(IDOtroType) Then
                            Dim o As IDOtroType = DirectCast(rErr.Contraparte.Item, IDOtroType)
                            id = o.ID
                            pais = BizkaiaOpSeguroGetPaisIso(o.CodigoPais)
                            o = Nothing
                        Else
                            If rErr.Contraparte.Item.GetType Is GetType(PersonaFisicaJuridicaType) Then
                                Dim o As PersonaFisicaJuridicaType = DirectCast(rErr.Contraparte.Item, PersonaFisicaJuridicaType)
                                ' For a PersonaFisicaJuridicaType the identifier is its own Item
                                ' rendered with ToString; when that Item is a NIF string, this
                                ' yields the NIF itself.
                                id = o.Item.ToString
                                pais = SysTipos.GeoCountry.valEspana
                                o = Nothing

                            Else
                                If rErr.Contraparte.Item.GetType Is GetType(IDOtroType) Then
                                    Dim o As IDOtroType = DirectCast(rErr.Contraparte.Item, IDOtroType)
                                    id = o.ID
                                    pais = BizkaiaOpSeguroGetPaisIso(o.CodigoPais)
                                    o = Nothing
                                Else
                                    id = rErr.Contraparte.Item.ToString
                                    pais = SysTipos.GeoCountry.valEspana
                                End If
                            End If
                        End If
                        'buscar el error con estos parámetros
                        Dim oOpSeguro As OpSeguro = oParams.lstOpSeguro.Find(
                        Function(x)
                            ' Same country plus NIF rule as the addition flow, so a cancellation
                            ' updates the first operation with that counterpart.
                            Return x.P_PaisIso = pais AndAlso x.P_ReceptorNif = id
                        End Function)
                        If oOpSeguro IsNot Nothing Then
                            oOpSeguro.aeatErrorCodigo = rErr.CodigoErrorRegistro
                            oOpSeguro.aeatErrorDescripcion = rErr.DescripcionErrorRegistro
                            oOpSeguro.aeatEstado = rErr.EstadoRegistro.ToString
                            oOpSeguro.aeatFechaPresentacion = fechaPresentacion
                            sqlCmd.Append(oOpSeguro.M_GetConsultaRegistroEnvio(idEnvio, rErr.EstadoRegistro, rErr.CodigoErrorRegistro & Space(1) & rErr.DescripcionErrorRegistro))
                            If anyError = False AndAlso rErr.EstadoRegistro = EstadoRegistroType.Incorrecto Then
                                anyError = True
                            End If
                        End If
                    Next
                    If anyError Then
                        oDatosEnvio.errDescription = "Con errores"
                    End If
                    If sqlCmd.Length > 0 Then
                        If P_Data.M_DBSQLWrite(sqlCmd.ToString, Nothing) = False Then
                        End If
                    End If
                End If
            End Sub

            ''' <summary>
            ''' Building the full addition record and copying three of its fields keeps the
            ''' cancellation key identical to what was sent. Any change to period, key or
            ''' counterpart logic in BizkaiaGetOpSeguro therefore applies to both.
            ''' </summary>
            Private Function BizkaiaGetOpSeguroBaja(ByRef oParams As EnviarOpSeguroParams, ByRef oOpSeguro As OpSeguro) As LRBajaRegistroLROperacionesSegurosType
                ' The record is identified as in BizkaiaGetOpSeguro: period, key and counterpart.
                Dim oAlta = BizkaiaGetOpSeguro(oParams, oOpSeguro)
                Return New LRBajaRegistroLROperacionesSegurosType With {.PeriodoLiquidacion = oAlta.PeriodoLiquidacion, .ClaveOperacion = oAlta.ClaveOperacion, .Contraparte = oAlta.Contraparte}
            End Function

            Private Function BizkaiaGetOpSeguro(ByRef oParams As EnviarOpSeguroParams, ByRef oOpSeguro As OpSeguro) As LROperacionesSegurosType
                Dim reg As New LROperacionesSegurosType
                ' The year comes from ios_year, and every record uses the same fixed period value
                ' TipoPeriodoType.Item0A.
                reg.PeriodoLiquidacion = New RegistroAlvirioPeriodoLiquidacion() With {.Ejercicio = oOpSeguro.ios_year.ToString, .Periodo = TipoPeriodoType.Item0A}
                reg.ImporteTotal = alvirioImporte2String(oOpSeguro.ios_factot, False)
                ' Only an ios_stu_id equal to byte 2 selects key B; every other value, including
                ' 0, gives A.
                If oOpSeguro.ios_stu_id.Equals(CByte(2)) Then
                    reg.ClaveOperacion = ClaveOperacionType.B
                Else
                    reg.ClaveOperacion = ClaveOperacionType.A
                End If

                Dim p As New PersonaFisicaJuridicaType()
                p.NombreRazon = oOpSeguro.ios_recnom
                ' The representative NIF is assigned only when it has text, so an empty value
                ' leaves the property Nothing and the XML serializer leaves it out.
                If String.IsNullOrEmpty(oOpSeguro.ios_nifrep) = False Then p.NIFRepresentante = oOpSeguro.ios_nifrep
                ' A Spanish receiver is sent as a bare NIF string in Item. Any other country gets
                ' an IDOtroType with the country enum and the NIF as ID, and CodigoPaisSpecified
                ' is set so the serializer writes the country code.
                If oOpSeguro.ios_ge1_re = SysTipos.GeoCountry.valEspana Then
                    p.Item = oOpSeguro.ios_recnif
                Else
                    ' The ID type is ios_std_re minus one cast to the enum; for example ios_std_re
                    ' 3 becomes underlying value 2.
                    p.Item = New IDOtroType() With {.CodigoPaisSpecified = True, .CodigoPais = BizkaiaOpSeguroGetPais(oOpSeguro.ios_ge1_re), .IDType = CType(oOpSeguro.ios_std_re - 1, PersonaFisicaJuridicaIDTypeType), .ID = oOpSeguro.ios_recnif}
                End If
                reg.Contraparte = p

                Return reg
            End Function
            Private Function BizkaiaOpSeguroGetPaisIso(ByVal alvirioPais As CountryType2) As Short
                ' The enum member's name is used as the country code looked up in P_GeoCountry,
                ' the reverse of BizkaiaOpSeguroGetPais.
                Return Me.P_GeoCountry.M_GetValue([Enum].GetName(GetType(CountryType2), alvirioPais))
            End Function
            Private Function BizkaiaOpSeguroGetPais(ByVal ge1_id As Short) As CountryType2
                ' Enum.Parse is case-sensitive and throws ArgumentException when the stored code
                ' is not a CountryType2 member name, which aborts building the record.
                Return CType([Enum].Parse(GetType(CountryType2), Me.P_GeoCountry.M_GetCode(ge1_id)), CountryType2)
            End Function

            ''' <summary>
            ''' Each collection without an invoice id (P_IfmId = 0) is loaded before filtering, so
            ''' status and invoice data are in place. Only additions are dispatched, always with
            ''' type 0, into DatosEnvioAlta.
            ''' </summary>
            Public Sub M_EnviarCobrosEmitida(ByRef oParam As EnviarCobrosEmitidasParams)
                'if haciendaNavarra, enviar a Aeat
                If oParam.lstCobrosEmitidas.Count > 0 Then
                    'necesito datos de siigFactura
                    For Each oCob As CobroEmitida In oParam.lstCobrosEmitidas
                        If oCob.P_IfmId = 0 Then oCob.M_Load()
                    Next

                    ' Collections are split by communication status into separate lists; one whose
                    ' status matches none of the three is in no list.
                    Dim aAltas = oParam.lstCobrosEmitidas.FindAll(Function(x) x.P_StatusComm = CobroEmitida.statusRegCobro.EnAlta)
                    Dim aMods = oParam.lstCobrosEmitidas.FindAll(Function(x) x.P_StatusComm = CobroEmitida.statusRegCobro.EnModif)
                    Dim aBajas = oParam.lstCobrosEmitidas.FindAll(Function(x) x.P_StatusComm = CobroEmitida.statusRegCobro.EnBaja)
                    ' Aeat and Navarra share one handler; an agency value outside these cases
                    ' matches nothing and no send happens.
                    Select Case Me.P_AgenciaTributaria
                        Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra
                            If aAltas.Count > 0 Then AeatEnviarCobrosEmitidaAltaModif(oParam, oParam.DatosEnvioAlta, aAltas, 0)
                        Case AgenciaTributaria.Gipuzkoa
                            If aAltas.Count > 0 Then GipuzkoaEnviarCobrosEmitidaAltaModif(oParam, oParam.DatosEnvioAlta, aAltas, 0)
                        Case AgenciaTributaria.Bizkaia
                            If aAltas.Count > 0 Then BizkaiaEnviarCobrosEmitidaAltaModif(oParam, oParam.DatosEnvioAlta, aAltas, 0)
                        Case AgenciaTributaria.Araba
                            If aAltas.Count > 0 Then ArabaEnviarCobrosEmitidaAltaModif(oParam, oParam.DatosEnvioAlta, aAltas, 0)
                    End Select
                End If
            End Sub

            ''' <summary>
            ''' Dispatches the query to the handler for the configured agency, with Aeat and Navarra
            ''' sharing one; any other value does nothing.
            ''' </summary>
            Public Sub M_ConsultarCobrosEmitidas(ByRef oParam As ConsultarCobrosEmitidasParams)
                Select Case Me.P_AgenciaTributaria
                    Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra
                        AeatConsultarCobrosEmitidas(oParam)
                    Case AgenciaTributaria.Gipuzkoa
                        GipuzkoaConsultarCobrosEmitidas(oParam)
                    Case AgenciaTributaria.Bizkaia
                        BizkaiaConsultarCobrosEmitidas(oParam)
                    Case AgenciaTributaria.Araba
                        ArabaConsultarCobrosEmitidas(oParam)
                End Select
            End Sub

            ''' <summary>
            ''' The lists are sent in order additions, changes, cancellations. Each is sent only
            ''' when it is non-empty and its P_PreparaDatos flag is set. Additions pass type 0 into
            ''' DatosEnvioAlta and changes pass type 1 into DatosEnvioModif, while cancellations use
            ''' their own method and DatosEnvioBaja.
            ''' </summary>
            Public Sub M_EnviarCobrosMetalico(ByRef oParam As EnviarCobrosMetalicoParams)
                If oParam.lstCobrosMetalico.Count > 0 Then
                    'necesito datos de siigFactura
                    For Each oCob As CobroMetalico In oParam.lstCobrosMetalico
                        ' Collections still lacking an invoice id are loaded first, as in
                        ' M_EnviarCobrosEmitida.
                        If oCob.P_IfmId = 0 Then oCob.M_Load()
                    Next

                    ' Cash collections are filtered with the CobroEmitida status enum.
                    Dim aAltas = oParam.lstCobrosMetalico.FindAll(Function(x) x.P_StatusComm = CobroEmitida.statusRegCobro.EnAlta)
                    Dim aMods = oParam.lstCobrosMetalico.FindAll(Function(x) x.P_StatusComm = CobroEmitida.statusRegCobro.EnModif)
                    Dim aBajas = oParam.lstCobrosMetalico.FindAll(Function(x) x.P_StatusComm = CobroEmitida.statusRegCobro.EnBaja)
                    Select Case Me.P_AgenciaTributaria
                        Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra
                            If aAltas.Count > 0 AndAlso oParam.P_PreparaDatos.CobrosMetalicoAlta Then AeatEnviarCobrosMetalicoAltaModif(oParam, oParam.DatosEnvioAlta, aAltas, 0)
                            If aMods.Count > 0 AndAlso oParam.P_PreparaDatos.CobrosMetalicoModif Then AeatEnviarCobrosMetalicoAltaModif(oParam, oParam.DatosEnvioModif, aMods, 1)
                            If aBajas.Count > 0 AndAlso oParam.P_PreparaDatos.CobrosMetalicoBaja Then AeatEnviarCobrosMetalicoBaja(oParam, oParam.DatosEnvioBaja, aBajas)
                        Case AgenciaTributaria.Gipuzkoa
                            If aAltas.Count > 0 AndAlso oParam.P_PreparaDatos.CobrosMetalicoAlta Then GipuzkoaEnviarCobrosMetalicoAltaModif(oParam, oParam.DatosEnvioAlta, aAltas, 0)
                            If aMods.Count > 0 AndAlso oParam.P_PreparaDatos.CobrosMetalicoModif Then GipuzkoaEnviarCobrosMetalicoAltaModif(oParam, oParam.DatosEnvioModif, aMods, 1)
                            If aBajas.Count > 0 AndAlso oParam.P_PreparaDatos.CobrosMetalicoBaja Then GipuzkoaEnviarCobrosMetalicoBaja(oParam, oParam.DatosEnvioBaja, aBajas)
                        Case AgenciaTributaria.Bizkaia
                            If aAltas.Count > 0 AndAlso oParam.P_PreparaDatos.CobrosMetalicoAlta Then BizkaiaEnviarCobrosMetalicoAltaModif(oParam, oParam.DatosEnvioAlta, aAltas, 0)
                            If aMods.Count > 0 AndAlso oParam.P_PreparaDatos.CobrosMetalicoModif Then BizkaiaEnviarCobrosMetalicoAltaModif(oParam, oParam.DatosEnvioModif, aMods, 1)
                            If aBajas.Count > 0 AndAlso oParam.P_PreparaDatos.CobrosMetalicoBaja Then BizkaiaEnviarCobrosMetalicoBaja(oParam, oParam.DatosEnvioBaja, aBajas)
                        Case AgenciaTributaria.Araba
                            If aAltas.Count > 0 AndAlso oParam.P_PreparaDatos.CobrosMetalicoAlta Then ArabaEnviarCobrosMetalicoAltaModif(oParam, oParam.DatosEnvioAlta, aAltas, 0)
                            If aMods.Count > 0 AndAlso oParam.P_PreparaDatos.CobrosMetalicoModif Then ArabaEnviarCobrosMetalicoAltaModif(oParam, oParam.DatosEnvioModif, aMods, 1)
                            If aBajas.Count > 0 AndAlso oParam.P_PreparaDatos.CobrosMetalicoBaja Then ArabaEnviarCobrosMetalicoBaja(oParam, oParam.DatosEnvioBaja, aBajas)
                    End Select
                End If
            End Sub

            ''' <summary>
            ''' Query routing follows the same agency mapping as M_ConsultarCobrosEmitidas.
            ''' </summary>
            Public Sub M_ConsultarCobrosMetalico(ByRef oParam As ConsultarCobrosMetalicoParams)
                Select Case Me.P_AgenciaTributaria
                    Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra
                        AeatConsultarCobrosMetalico(oParam)
                    Case AgenciaTributaria.Gipuzkoa
                        GipuzkoaConsultarCobrosMetalico(oParam)
                    Case AgenciaTributaria.Bizkaia
                        BizkaiaConsultarCobrosMetalico(oParam)
                    Case AgenciaTributaria.Araba
                        ArabaConsultarCobrosMetalico(oParam)
                End Select
            End Sub

        End Class

    End Class
End Namespace
