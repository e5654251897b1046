' Builds and sends deregistration requests for insurance operations to the Gipuzkoa service, and
' routes sends and queries for properties, intra-community operations and received payments to the
' right routine for the configured tax agency. For a deregistration, every record is turned into a
' request entry, the request is serialized and sent with the caller's client certificate, and the
' outcome or the error is stored in a new DatosEnvio. The send is then logged through
' GeneraNuevoEnvio. Only when that returns a positive sequence and a response exists are the
' response lines matched back to the pending operations, which get their status fields set and one
' batched database write. The routing methods first load records that have no P_IfmId, then split
' them by P_StatusComm into alta, modification and deregistration lists, and send each non-empty
' list in that order.
Imports System.Security
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports BrisaNex
Imports ET_System
Imports CyriNexClass.SysTipos
Imports CyriNexClass.Facturas
Imports System.Text
Imports LumenWorks.Framework.IO.Csv
Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable
    Partial Private Class Comm
#Region " Propiedades "

#End Region
#Region " Gipuzkoa "
        ''' <summary>
        ''' Fills oDatosEnvio for the caller. The request holds the records in aFras, but the
        ''' response lines are matched against oParams.lstOpSeguro, so the operations to update must
        ''' be in that list.
        ''' </summary>
        Private Sub GipuzkoaEnviarOpSeguroBaja(ByRef oParams As EnviarOpSeguroParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of OpSeguro))
            Dim i As Integer
            Dim oReq As New CyriNexClass.alvirioGipuzkoaServiceOpTributarias.BajaLROperacionesSeguros
            Dim oRespuesta As CyriNexClass.alvirioGipuzkoaServiceOpTributarias.RespuestaLRBajaOperacionesSegurosType
            Dim oSvr As CyriNexClass.alvirioGipuzkoaServiceOpTributarias.alvirioService
            Dim oOpSeguro As CyriNexClass.Facturas.OpSeguro
            ' Replaces whatever object the caller passed by reference, so earlier contents of the
            ' argument are discarded.
            oDatosEnvio = New DatosEnvio
            With oReq
                .Cabecera = New CyriNexClass.alvirioGipuzkoaServiceOpTributarias.CabeceraAlvirioBaja
                .Cabecera.IDVersionAlvirio = CyriNexClass.alvirioGipuzkoaServiceOpTributarias.VersionAlvirioType.Item11
                .Cabecera.Titular = New CyriNexClass.alvirioGipuzkoaServiceOpTributarias.PersonaFisicaJuridicaESType With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}
                ' Sized to aFras.Count. An empty aFras gives a zero-length array, so a request
                ' with no records is still sent.
                ReDim .RegistroLRBajaOperacionesSeguros(aFras.Count - 1)
                i = 0
                For Each oOpSeguro In aFras
                    ' Writing at index i keeps the request entries in the same order as aFras.
                    .RegistroLRBajaOperacionesSeguros.SetValue(GipuzkoaGetOpSeguroBaja(oParams, oOpSeguro), i)
                    i += 1
                Next
            End With
            ' The request XML is captured before the call, so it is logged even when the send
            ' fails.
            oDatosEnvio.XmlRequest = Object2Xml(oReq)
            oSvr = New CyriNexClass.alvirioGipuzkoaServiceOpTributarias.alvirioService With {
                .Timeout = P_alvirioTimeOut
            }
            ' The certificate in oParams.cert is sent as the client certificate of the HTTPS call.
            oSvr.ClientCertificates.Add(oParams.cert)
            Try
                ' Any failure of the call, such as a timeout, transport error or service fault,
                ' goes to the Catch below.
                oRespuesta = oSvr.AnulacionLROperacionesSeguros(oReq)
                If oRespuesta.CSV IsNot Nothing Then
                    oDatosEnvio.Csv = oRespuesta.CSV
                Else
                    oDatosEnvio.Csv = String.Empty
                End If
                ' Only the response lines are serialized as XmlResponse, not the presentation data
                ' around them.
                oDatosEnvio.XmlResponse = Object2Xml(oRespuesta.RespuestaLinea)
                oDatosEnvio.errCode = String.Empty
                oDatosEnvio.errDescription = String.Empty
            Catch ex As Exception
                ' Clearing the response makes the result block after GeneraNuevoEnvio skip
                ' updates, while the failed send is still logged.
                oRespuesta = Nothing
                ' GetRespuestaError gets the exception message together with the two error fields
                ' of oDatosEnvio.
                GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                oDatosEnvio.Csv = String.Empty
                ' The full exception text, including the stack trace, is stored in place of a
                ' response.
                oDatosEnvio.XmlResponse = ex.ToString
            End Try
            ' Runs on both the success and the error path, with the fixed value 8. A returned
            ' sequence of zero or less means no per-record updates are done.
            Dim iNewSeq As Integer = GeneraNuevoEnvio(oParams.acy_id, 8, oDatosEnvio)
            If iNewSeq > 0 AndAlso oRespuesta IsNot Nothing Then
                Dim FchReception As Date
                Dim sqlB As New StringBuilder
                Dim ejer As Short
                Dim ifm_nif As String
                Dim ifm_pai As Short
                Dim bErr As Boolean
                ' Falls back to the local current time when the service gives no presentation data
                ' or an unparseable timestamp. Every matched operation then gets this same date.
                If oRespuesta.DatosPresentacion Is Nothing OrElse Not Date.TryParse(oRespuesta.DatosPresentacion.TimestampPresentacion, FchReception) Then
                    FchReception = Date.Now
                End If
                For Each oLinea In oRespuesta.RespuestaLinea
                    Short.TryParse(oLinea.PeriodoLiquidacion.Ejercicio, ejer)
                    If oLinea.Contraparte.GetType Is GetType(alvirioGipuzkoaServiceOpTributarias.IDOtroType) Then
                        Dim ido As alvirioGipuzkoaServiceOpTributarias.IDOtroType
                        ido = DirectCast(oLinea.Contraparte.Item, alvirioGipuzkoaServiceOpTributarias.IDOtroType)
                        ifm_nif = ido.ID
                        ifm_pai = GipuzkoaOpSeguroGetPaisIso(ido.CodigoPais)
                        ido = Nothing
                    Else
                        ' Defaults to Spain. The country changes only when the counterpart's item
                        ' turns out to be an IDOtroType carrying its own country code.
                        ifm_pai = SysTipos.GeoCountry.valEspana
                        If oLinea.Contraparte.Item.GetType Is GetType(alvirioGipuzkoaServiceOpTributarias.PersonaFisicaJuridicaType) Then
                            Dim pfj As alvirioGipuzkoaServiceOpTributarias.PersonaFisicaJuridicaType
                            pfj = DirectCast(oLinea.Contraparte.Item, alvirioGipuzkoaServiceOpTributarias.PersonaFisicaJuridicaType)
                            ' For a Spanish person or entity, the NIF is the string form of the
                            ' counterpart's inner item.
                            ifm_nif = pfj.Item.ToString
                            pfj = Nothing
                        ElseIf oLinea.Contraparte.Item.GetType Is GetType(alvirioGipuzkoaServiceOpTributarias.IDOtroType) Then
                            Dim idOtro As alvirioGipuzkoaServiceOpTributarias.IDOtroType
                            idOtro = DirectCast(oLinea.Contraparte.Item, alvirioGipuzkoaServiceOpTributarias.IDOtroType)
                            ifm_nif = idOtro.ID
                            ifm_pai = GipuzkoaOpSeguroGetPaisIso(idOtro.CodigoPais)
                            idOtro = Nothing
                        Else
                            ' For any other item type, its ToString value is used as the
                            ' identifier for matching.
                            ifm_nif = oLinea.Contraparte.Item.ToString
                        End If
                    End If
                    '
                    oOpSeguro = oParams.lstOpSeguro.Find(Function(x) x.ifm_nif = ifm_nif And x.ifm_pai = ifm_pai)
                    ' A line updates an operation only if an operation with the same NIF and
                    ' country exists. Find returns the first match, so with duplicate NIF and
                    ' country pairs each line updates the first one. Unmatched lines are ignored.
                    If oOpSeguro IsNot Nothing Then
                        oOpSeguro.aeatErrorCodigo = oLinea.CodigoErrorRegistro
                        oOpSeguro.aeatErrorDescripcion = oLinea.DescripcionErrorRegistro
                        ' The status is kept as the enum member's name, while the logged record
                        ' below uses its numeric value.
                        oOpSeguro.aeatEstado = oLinea.EstadoRegistro.ToString
                        oOpSeguro.aeatFechaPresentacion = FchReception
                        '
                        sqlB.Append(oOpSeguro.M_GetConsultaRegistroEnvio(iNewSeq, CByte(oLinea.EstadoRegistro), oLinea.CodigoErrorRegistro + Space(1) + oLinea.DescripcionErrorRegistro))
                        ' The SQL for each matched line is collected into one batch and written
                        ' once after the loop. bErr latches true at the first Incorrecto line and
                        ' never resets.
                        If Not bErr Then
                            If oLinea.EstadoRegistro = alvirioGipuzkoaServiceOpTributarias.EstadoRegistroType.Incorrecto Then
                                bErr = True
                            End If
                        End If
                    End If
                Next
                ' Only errDescription is set, and errCode is left as it was. For example, three
                ' matched lines with one Incorrecto give "Con errores".
                If bErr Then
                    oDatosEnvio.errDescription = "Con errores"
                End If
                ' Writes only when at least one line matched. A failed write overwrites the
                ' description, so a batch that had an Incorrecto line and then fails to save
                ' reports "Error al actualizar los datos".
                If sqlB.Length > 0 AndAlso Not P_Data.M_DBSQLWrite(sqlB.ToString, Nothing) Then
                    ' error al actualizar los datos
                    oDatosEnvio.errDescription = "Error al actualizar los datos"
                End If
            End If
        End Sub

        ''' <summary>
        ''' Reuses the full record builder and keeps only the three identifying fields, so the total
        ''' amount it computes is dropped and the deregistration carries no amount.
        ''' </summary>
        Private Function GipuzkoaGetOpSeguroBaja(ByRef oParams As EnviarOpSeguroParams, ByRef oOpSeguro As OpSeguro) As alvirioGipuzkoaServiceOpTributarias.LRBajaRegistroLROperacionesSegurosType
            ' The record is identified as in GipuzkoaGetOpSeguro: period, key and counterpart.
            Dim oAlta = GipuzkoaGetOpSeguro(oParams, oOpSeguro)
            Return New alvirioGipuzkoaServiceOpTributarias.LRBajaRegistroLROperacionesSegurosType With {.PeriodoLiquidacion = oAlta.PeriodoLiquidacion, .ClaveOperacion = oAlta.ClaveOperacion, .Contraparte = oAlta.Contraparte}
        End Function
        ''' <summary>
        ''' The settlement period is always the annual Item0A, with the exercise taken from
        ''' ios_year. The amount is formatted through alvirioImporte2String with False.
        ''' </summary>
        Private Function GipuzkoaGetOpSeguro(ByRef oParams As EnviarOpSeguroParams, ByRef oOpSeguro As OpSeguro) As CyriNexClass.alvirioGipuzkoaServiceOpTributarias.LROperacionesSegurosType
            Dim oLROperacionesSeguros As New CyriNexClass.alvirioGipuzkoaServiceOpTributarias.LROperacionesSegurosType
            With oLROperacionesSeguros
                .PeriodoLiquidacion = New CyriNexClass.alvirioGipuzkoaServiceOpTributarias.RegistroAlvirioPeriodoLiquidacion
                .PeriodoLiquidacion.Ejercicio = oOpSeguro.ios_year.ToString
                .PeriodoLiquidacion.Periodo = CyriNexClass.alvirioGipuzkoaServiceOpTributarias.TipoPeriodoType.Item0A
                .ImporteTotal = alvirioImporte2String(oOpSeguro.ios_factot, False)
                ' A value of 2 in ios_stu_id selects key B, and any other value selects A. For
                ' example, 1 gives A.
                If oOpSeguro.ios_stu_id.Equals(CByte(2)) Then
                    .ClaveOperacion = CyriNexClass.alvirioGipuzkoaServiceOpTributarias.ClaveOperacionType.B
                Else
                    .ClaveOperacion = CyriNexClass.alvirioGipuzkoaServiceOpTributarias.ClaveOperacionType.A
                End If
                Dim oCn As New alvirioGipuzkoaServiceOpTributarias.PersonaFisicaJuridicaType With {
                    .NombreRazon = oOpSeguro.ios_recnom
                }
                ' The representative NIF is set only when present, so an empty value leaves the
                ' field unset rather than sending an empty string.
                If Not String.IsNullOrEmpty(oOpSeguro.ios_nifrep) Then
                    oCn.NIFRepresentante = oOpSeguro.ios_nifrep
                End If
                ' A Spanish counterpart carries its NIF as a plain string in Item. Any other
                ' country gets an IDOtroType, which the response matching above reads back to
                ' recover the country.
                If oOpSeguro.ios_ge1_re = SysTipos.GeoCountry.valEspana Then
                    oCn.Item = oOpSeguro.ios_recnif
                Else
                    ' IDType is ios_std_re minus one, cast to the enum, so a stored 1 becomes the
                    ' enum value 0. Setting CodigoPaisSpecified makes the country code get
                    ' serialized.
                    oCn.Item = New alvirioGipuzkoaServiceOpTributarias.IDOtroType With {
                        .CodigoPaisSpecified = True,
                        .CodigoPais = GipuzkoaOpSeguroGetPais(oOpSeguro.ios_ge1_re),
                        .IDType = CType(oOpSeguro.ios_std_re - 1, alvirioGipuzkoaServiceOpTributarias.PersonaFisicaJuridicaIDTypeType),
                        .ID = oOpSeguro.ios_recnif
                    }
                End If
                .Contraparte = oCn
            End With
            Return oLROperacionesSeguros
        End Function
        ''' <summary>
        ''' Turns a service country value back into the internal country id by passing the enum
        ''' member's name to P_GeoCountry.M_GetValue as the country code.
        ''' </summary>
        Private Function GipuzkoaOpSeguroGetPaisIso(alvirioPais As CyriNexClass.alvirioGipuzkoaServiceOpTributarias.CountryType2) As Short
            Return P_GeoCountry.M_GetValue([Enum].GetName(GetType(alvirioGipuzkoaServiceOpTributarias.CountryType2), alvirioPais))
        End Function

        ''' <summary>
        ''' Reverse of the lookup above: the internal id's code is parsed as a CountryType2 member
        ''' name. Enum.Parse throws when the code matches no member, and that exception escapes
        ''' while the request is still being built.
        ''' </summary>
        Private Function GipuzkoaOpSeguroGetPais(ge1_id As Short) As alvirioGipuzkoaServiceOpTributarias.CountryType2
            Return DirectCast([Enum].Parse(GetType(alvirioGipuzkoaServiceOpTributarias.CountryType2), P_GeoCountry.M_GetCode(ge1_id)), alvirioGipuzkoaServiceOpTributarias.CountryType2)
        End Function
#End Region
#Region " Inmuebles "
        ''' <summary>
        ''' Does nothing when the parameters or their list are Nothing, and only acts for the Aeat
        ''' and Navarra agencies.
        ''' </summary>
        Public Sub M_EnviarInmuebles(ByRef oParam As EnviarInmueblesParams)
            If Not (oParam Is Nothing OrElse oParam.lstFacturas Is Nothing) Then
                For Each ofra In oParam.lstFacturas
                    ' Records not yet loaded (P_IfmId = 0) are loaded first, so that P_StatusComm
                    ' is current before the records are split into lists.
                    If ofra.P_IfmId = 0 Then
                        ofra.M_Load()
                    End If
                Next

                ' Each record falls into at most one of the three lists by its pending status.
                ' Records in any other status are not sent.
                Dim lstAlta As List(Of Inmueble) = oParam.lstFacturas.FindAll(Function(x) x.P_StatusComm = InvRegistro.valPendienteAlta)
                Dim lstModif As List(Of Inmueble) = oParam.lstFacturas.FindAll(Function(x) x.P_StatusComm = InvRegistro.valPendienteModif)
                Dim lstBaja As List(Of Inmueble) = oParam.lstFacturas.FindAll(Function(x) x.P_StatusComm = InvRegistro.valPendienteBaja)

                Select Case P_AgenciaTributaria
                    Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra
                        If lstAlta.Count > 0 AndAlso oParam.P_PreparaDatos.InmueblesAlta Then
                            ' Alta and modification share one routine. They differ only in the
                            ' DatosEnvio they fill and the last argument, 0 for alta and 1 for
                            ' modification.
                            AeatEnviarInmueblesAltaModif(oParam, oParam.DatosEnvioAlta, lstAlta, 0)
                        End If
                        If lstModif.Count > 0 AndAlso oParam.P_PreparaDatos.InmueblesModif Then
                            AeatEnviarInmueblesAltaModif(oParam, oParam.DatosEnvioModif, lstModif, 1)
                        End If
                        If lstBaja.Count > 0 AndAlso oParam.P_PreparaDatos.InmueblesBaja Then
                        End If
                End Select
            End If

        End Sub
        ''' <summary>
        ''' Only the Aeat and Navarra agencies get a query. For any other agency the call returns
        ''' without doing anything.
        ''' </summary>
        Public Sub M_ConsultarInmuebles(ByRef oParam As ConsultarInmueblesParams)
            Select Case P_AgenciaTributaria
                Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra
                    AeatConsultarInmuebles(oParam)
            End Select
        End Sub
#End Region
#Region " Op. Intracom. "
        ''' <summary>
        ''' Has no Nothing check, so oParam and lstOpIntracom must both be set or a
        ''' NullReferenceException is thrown.
        ''' </summary>
        Public Sub M_EnviarOpIntracom(ByRef oParam As EnviarOpIntracomParams)
            For Each ofra In oParam.lstOpIntracom
                If ofra.P_IfmId = 0 Then
                    ofra.M_Load()
                End If
            Next

            Dim lstAlta As List(Of OpIntracomunitaria) = oParam.lstOpIntracom.FindAll(Function(x) x.P_StatusComm = InvRegistro.valPendienteAlta)
            Dim lstModif As List(Of OpIntracomunitaria) = oParam.lstOpIntracom.FindAll(Function(x) x.P_StatusComm = InvRegistro.valPendienteModif)
            Dim lstBaja As List(Of OpIntracomunitaria) = oParam.lstOpIntracom.FindAll(Function(x) x.P_StatusComm = InvRegistro.valPendienteBaja)

            ' Each agency runs alta, then modification, then deregistration. Each list is sent
            ' only when it is non-empty and its P_PreparaDatos flag is set, and each result goes
            ' into its own DatosEnvio.
            Select Case P_AgenciaTributaria
                Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra
                    If lstAlta.Count > 0 AndAlso oParam.P_PreparaDatos.OpIntracomAlta Then
                        AeatEnviarOpIntracomAltaModif(oParam, oParam.DatosEnvioAlta, lstAlta, 0)
                    End If
                    If lstModif.Count > 0 AndAlso oParam.P_PreparaDatos.OpIntracomModif Then
                        AeatEnviarOpIntracomAltaModif(oParam, oParam.DatosEnvioModif, lstModif, 1)
                    End If
                    If lstBaja.Count > 0 AndAlso oParam.P_PreparaDatos.OpIntracomBaja Then
                        AeatEnviarOpIntracomBaja(oParam, oParam.DatosEnvioBaja, lstBaja)
                    End If
                ' Same pattern as above, using the Gipuzkoa routines.
                Case AgenciaTributaria.Gipuzkoa
                    If lstAlta.Count > 0 AndAlso oParam.P_PreparaDatos.OpIntracomAlta Then
                        GipuzkoaEnviarOpIntracomAltaModif(oParam, oParam.DatosEnvioAlta, lstAlta, 0)
                    End If
                    If lstModif.Count > 0 AndAlso oParam.P_PreparaDatos.OpIntracomModif Then
                        GipuzkoaEnviarOpIntracomAltaModif(oParam, oParam.DatosEnvioModif, lstModif, 1)
                    End If
                    If lstBaja.Count > 0 AndAlso oParam.P_PreparaDatos.OpIntracomBaja Then
                        GipuzkoaEnviarOpIntracomBaja(oParam, oParam.DatosEnvioBaja, lstBaja)
                    End If
                ' Same pattern as above, using the Bizkaia routines.
                Case AgenciaTributaria.Bizkaia
                    If lstAlta.Count > 0 AndAlso oParam.P_PreparaDatos.OpIntracomAlta Then
                        BizkaiaEnviarOpIntracomAltaModif(oParam, oParam.DatosEnvioAlta, lstAlta, 0)
                    End If
                    If lstModif.Count > 0 AndAlso oParam.P_PreparaDatos.OpIntracomModif Then
                        BizkaiaEnviarOpIntracomAltaModif(oParam, oParam.DatosEnvioModif, lstModif, 1)
                    End If
                    If lstBaja.Count > 0 AndAlso oParam.P_PreparaDatos.OpIntracomBaja Then
                        BizkaiaEnviarOpIntracomBaja(oParam, oParam.DatosEnvioBaja, lstBaja)
                    End If
                ' Same pattern as above, using the Araba routines.
                Case AgenciaTributaria.Araba
                    If lstAlta.Count > 0 AndAlso oParam.P_PreparaDatos.OpIntracomAlta Then
                        ArabaEnviarOpIntracomAltaModif(oParam, oParam.DatosEnvioAlta, lstAlta, 0)
                    End If
                    If lstModif.Count > 0 AndAlso oParam.P_PreparaDatos.OpIntracomModif Then
                        ArabaEnviarOpIntracomAltaModif(oParam, oParam.DatosEnvioModif, lstModif, 1)
                    End If
                    If lstBaja.Count > 0 AndAlso oParam.P_PreparaDatos.OpIntracomBaja Then
                        ArabaEnviarOpIntracomBaja(oParam, oParam.DatosEnvioBaja, lstBaja)
                    End If
            End Select
        End Sub
        ''' <summary>
        ''' Routes the query to the routine for the configured agency. Aeat and Navarra share the
        ''' same routine.
        ''' </summary>
        Public Sub M_ConsultarOpIntracom(ByRef oParam As ConsultarOpIntracomParams)
            Select Case P_AgenciaTributaria
                Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra
                    AeatConsultarOpIntracom(oParam)
                Case AgenciaTributaria.Gipuzkoa
                    GipuzkoaConsultarOpIntracom(oParam)
                Case AgenciaTributaria.Bizkaia
                    BizkaiaConsultarOpIntracom(oParam)
                Case AgenciaTributaria.Araba
                    ArabaConsultarOpIntracom(oParam)
            End Select
        End Sub
#End Region
#Region " Pagos recibidas "
        ''' <summary>
        ''' Only the alta list is sent for any agency, and no P_PreparaDatos flag is checked, so any
        ''' non-empty pending-alta list is sent.
        ''' </summary>
        Public Sub M_EnviarPagosRecibida(ByRef oParam As EnviarPagosRecibidasParams)
            For Each ofra In oParam.lstPagosRecibidas
                If ofra.P_IfmId = 0 Then
                    ofra.M_Load()
                End If
            Next

            Dim lstAlta As List(Of PagoRecibida) = oParam.lstPagosRecibidas.FindAll(Function(x) x.P_StatusComm = InvRegistro.valPendienteAlta)
            Dim lstModif As List(Of PagoRecibida) = oParam.lstPagosRecibidas.FindAll(Function(x) x.P_StatusComm = InvRegistro.valPendienteModif)
            Dim lstBaja As List(Of PagoRecibida) = oParam.lstPagosRecibidas.FindAll(Function(x) x.P_StatusComm = InvRegistro.valPendienteBaja)

            Select Case P_AgenciaTributaria
                Case AgenciaTributaria.Aeat, AgenciaTributaria.Navarra
                    If lstAlta.Count > 0 Then
                        AeatEnviarPagosRecibidaAltaModif(oParam, oParam.DatosEnvioAlta, lstAlta, 0)
                    End If
                Case AgenciaTributaria.Gipuzkoa
                    If lstAlta.Count > 0 Then
                        GipuzkoaEnviarPagosRecibidaAltaModif(oParam, oParam.DatosEnvioAlta, lstAlta, 0)
                    End If
                Case AgenciaTributaria.Bizkaia
                    If lstAlta.Count > 0 Then
                        BizkaiaEnviarPagosRecibidaAltaModif(oParam, oParam.DatosEnvioAlta, lstAlta, 0)
                    End If
                Case AgenciaTributaria.Araba
                    If lstAlta.Count > 0 Then
                        ArabaEnviarPagosRecibidaAltaModif(oParam, oParam.DatosEnvioAlta, lstAlta, 0)
                    End If
            End Select
        End Sub

        ''' <summary>
        ''' Navarra is routed to the same routine as Aeat. Agencies not listed here get no query.
        ''' </summary>
        Public Sub M_ConsultarPagosRecibidas(ByRef oParam As ConsultarPagosRecibidasParams)
            Select Case P_AgenciaTributaria
                Case AgenciaTributaria.Aeat
                    AeatConsultarPagosRecibidas(oParam)
                Case AgenciaTributaria.Navarra
                    AeatConsultarPagosRecibidas(oParam)
                Case AgenciaTributaria.Gipuzkoa
                    GipuzkoaConsultarPagosRecibidas(oParam)
                Case AgenciaTributaria.Bizkaia
                    BizkaiaConsultarPagosRecibidas(oParam)
                Case AgenciaTributaria.Araba
                    ArabaConsultarPagosRecibidas(oParam)
            End Select
        End Sub

#End Region
    End Class
End Class
End Namespace
