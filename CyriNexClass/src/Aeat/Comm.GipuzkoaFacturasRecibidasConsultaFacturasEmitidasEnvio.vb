' Turns received-invoice records returned by the Gipuzkoa invoice web service into the program's
' Facturas.Recibida objects, and sends lists of issued invoices to that service either as
' registrations/modifications or as cancellations. The mapping function copies header, identity,
' status, counterpart-mismatch and VAT breakdown data, and uses small helpers that translate
' service enums through lookup objects. Each send routine builds the request array from the
' invoice list, keeps its XML, and calls the service with the caller's client certificate and
' timeout. It then records the exchange through GeneraNuevoEnvio and copies each response line's
' status onto the matching invoice in oParams.lstFacturas. The SQL for all lines is written in one
' batch.
Imports System.Data.SqlClient
Imports BrisaNex
Imports LumenWorks.Framework.IO.Csv
Imports System.Web.Services
Imports System.Xml
Imports System.Security
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography.X509Certificates
Imports System.Text

Namespace Aeat
    Partial Public Class ETAeat
        Implements IDisposable 'Hay que implementar una interface donde el motor de interpretación de vba reconoce los métodos múltiples. Preguntar porque.
        '

        Partial Private Class Comm 'Implementamos una clase anidada para ocultar los miembros de la IVirtualAeat...
            '
            '

            '
            'Este layer lo hacen siguiendo los ejemplos. Suministro facturas recibidas. Aunque les ha sobrado tiempo y han implementado
            'La consulta de facturas emitidas y recibidas.
            '
            Private Function GipuzkoaFactura2FacturaRecibida(ByVal oAlvirioFactura As alvirioGipuzkoaServiceFactRecibidas.RegistroRespuestaConsultaRecibidasType, acy_id As Integer, nEjercicio As Short, nPeriodo As Byte) As CyriNexClass.Facturas.Recibida
                '
                Dim oFacturaRecibida As New CyriNexClass.Facturas.Recibida
                '
                oFacturaRecibida.ifr_acy_id = acy_id
                '
                oFacturaRecibida.ifr_factot = alvirioGetValue(oAlvirioFactura.DatosFacturaRecibida.ImporteTotal)
                oFacturaRecibida.ifr_faccuo = alvirioGetValue(oAlvirioFactura.DatosFacturaRecibida.CuotaDeducible)
                '
                oFacturaRecibida.ifr_ejerci = nEjercicio
                oFacturaRecibida.ifr_period = nPeriodo
                '
                Date.TryParse(oAlvirioFactura.IDFactura.FechaExpedicionFacturaEmisor, oFacturaRecibida.ifr_facdex)
                '
                If Not String.IsNullOrEmpty(oAlvirioFactura.DatosFacturaRecibida.FechaOperacion) Then
                    ' A blank operation date falls back to the issue date parsed just above. A
                    ' non-blank but unparsable one leaves Date.MinValue.
                    Date.TryParse(oAlvirioFactura.DatosFacturaRecibida.FechaOperacion, oFacturaRecibida.ifr_facope)
                Else
                    oFacturaRecibida.ifr_facope = oFacturaRecibida.ifr_facdex
                End If
                '
                Date.TryParse(oAlvirioFactura.DatosFacturaRecibida.FechaRegContable, oFacturaRecibida.ifr_facdat)
                '
                oFacturaRecibida.ifr_eminum = oAlvirioFactura.IDFactura.NumSerieFacturaEmisor
                ' The issuer item is either an IDOtroType, which carries its own ID and ID type,
                ' or a plain value that is converted to text and given document type 1. GetType is
                ' called on Item directly, so Item must not be Nothing here.
                If oAlvirioFactura.IDFactura.IDEmisorFactura.Item.GetType Is GetType(alvirioGipuzkoaServiceFactRecibidas.IDOtroType) Then
                    Dim oIDOtroType As alvirioGipuzkoaServiceFactRecibidas.IDOtroType = CType(oAlvirioFactura.IDFactura.IDEmisorFactura.Item, alvirioGipuzkoaServiceFactRecibidas.IDOtroType)
                    oFacturaRecibida.ifr_eminif = oIDOtroType.ID
                    oFacturaRecibida.ifr_std_em = oIDOtroType.IDType
                Else
                    oFacturaRecibida.ifr_eminif = CStr(oAlvirioFactura.IDFactura.IDEmisorFactura.Item)
                    oFacturaRecibida.ifr_std_em = 1
                End If

                ' The recipient side is filled from the presenter's NIF, with the country fixed to
                ' the Spain value and document type 1, whatever the response holds for the
                ' recipient.
                oFacturaRecibida.ifr_recnif = oAlvirioFactura.DatosPresentacion.NIFPresentador
                oFacturaRecibida.ifr_ge1_re = SysTipos.GeoCountry.valEspana
                oFacturaRecibida.ifr_std_re = 1
                '
                Date.TryParse(oAlvirioFactura.DatosPresentacion.TimestampPresentacion, oFacturaRecibida.aeatFechaPresentacion)
                Date.TryParse(oAlvirioFactura.EstadoFactura.TimestampUltimaModificacion, oFacturaRecibida.aeatFechaUltimaModificacion)
                '
                oFacturaRecibida.aeatErrorCodigo = oAlvirioFactura.EstadoFactura.CodigoErrorRegistro
                oFacturaRecibida.aeatErrorDescripcion = oAlvirioFactura.EstadoFactura.DescripcionErrorRegistro
                ' The registration status is kept as the enum member's name, not its number.
                oFacturaRecibida.aeatEstado = oAlvirioFactura.EstadoFactura.EstadoRegistro.ToString
                '
                oFacturaRecibida.aeatContrasteEstado = GipuzkoaGetEstadoContrasteRecibida(oAlvirioFactura.EstadoFactura.EstadoCuadre)
                Date.TryParse(oAlvirioFactura.EstadoFactura.TimestampEstadoCuadre, oFacturaRecibida.aeatContrasteFecha)
                '
                oFacturaRecibida.aeatCSV = oAlvirioFactura.DatosPresentacion.CSV
                '
                If Not oAlvirioFactura.DatosDescuadreContraparte Is Nothing Then
                    oFacturaRecibida.aeatContrasteImporte = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.ImporteTotal)
                    oFacturaRecibida.aeatContrasteBase = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.SumBaseImponible)
                    oFacturaRecibida.aeatContrasteBaseIsp = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.SumBaseImponibleISP)
                    oFacturaRecibida.aeatContrasteCuota = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.SumCuota)
                    oFacturaRecibida.aeatContrasteCuotaRecargo = alvirioGetValue(oAlvirioFactura.DatosDescuadreContraparte.SumCuotaRecargoEquivalencia)
                End If
                '
                oFacturaRecibida.ifr_stc_id = oAlvirioFactura.DatosFacturaRecibida.TipoFactura + 1
                oFacturaRecibida.ifr_stp_1 = oAlvirioFactura.DatosFacturaRecibida.ClaveRegimenEspecialOTrascendencia + 1
                '
                oFacturaRecibida.ifr_faccon = oAlvirioFactura.DatosFacturaRecibida.DescripcionOperacion
                '
                Dim tmpFechaOpe As Date
                ' The operation date is parsed a second time but only assigned on success, so the
                ' issue-date fallback set earlier is kept when FechaOperacion is empty.
                If Date.TryParse(oAlvirioFactura.DatosFacturaRecibida.FechaOperacion, tmpFechaOpe) Then oFacturaRecibida.ifr_facope = tmpFechaOpe
                '
                If Not oAlvirioFactura.DatosFacturaRecibida.Contraparte Is Nothing Then
                    If Not oAlvirioFactura.DatosFacturaRecibida.Contraparte.Item Is Nothing Then
                        If oAlvirioFactura.DatosFacturaRecibida.Contraparte.Item.GetType = GetType(alvirioGipuzkoaServiceFactRecibidas.IDOtroType) Then
                            Dim oIDOtroType As alvirioGipuzkoaServiceFactRecibidas.IDOtroType = CType(oAlvirioFactura.DatosFacturaRecibida.Contraparte.Item, alvirioGipuzkoaServiceFactRecibidas.IDOtroType)
                            oFacturaRecibida.ifr_eminif = oIDOtroType.ID
                            oFacturaRecibida.ifr_ge1_em = GipuzkoaGetPaisIsoRecibidas(oIDOtroType.CodigoPais)
                            ' Here the document type goes through the P_SysTipoDoc lookup by enum
                            ' name, unlike the issuer branch above, which stores IDType directly.
                            oFacturaRecibida.ifr_std_em = P_SysTipoDoc.M_GetValue(oIDOtroType.IDType.ToString)
                            oIDOtroType = Nothing
                        Else
                            oFacturaRecibida.ifr_eminif = CStr(oAlvirioFactura.DatosFacturaRecibida.Contraparte.Item)
                            oFacturaRecibida.ifr_ge1_em = SysTipos.GeoCountry.valEspana
                        End If
                    End If
                    oFacturaRecibida.ifr_eminom = oAlvirioFactura.DatosFacturaRecibida.Contraparte.NombreRazon
                End If
                '
                oFacturaRecibida.P_Ivas = New List(Of CyriNexClass.Facturas.Recibida.RecibidaIva)
                '
                If Not oAlvirioFactura.DatosFacturaRecibida.DesgloseFactura.DesgloseIVA Is Nothing Then
                    For Each oDetalleIva As alvirioGipuzkoaServiceFactRecibidas.DetalleIVARecibidaType In oAlvirioFactura.DatosFacturaRecibida.DesgloseFactura.DesgloseIVA
                        oFacturaRecibida.P_Ivas.Add(Facturas.Recibida.GetNewIva(False, GetTipoIva(oDetalleIva.TipoImpositivo), alvirioGetValue(oDetalleIva.BaseImponible), alvirioGetValue(oDetalleIva.CuotaSoportada), GetTipoIvaRecargo(oDetalleIva.TipoRecargoEquivalencia), alvirioGetValue(oDetalleIva.CuotaRecargoEquivalencia), alvirioGetValue(oDetalleIva.PorcentCompensacionREAGYP), alvirioGetValue(oDetalleIva.ImporteCompensacionREAGYP)))
                    Next
                End If
                '
                If Not oAlvirioFactura.DatosFacturaRecibida.DesgloseFactura.InversionSujetoPasivo Is Nothing Then
                    For Each oDetalleIva As alvirioGipuzkoaServiceFactRecibidas.DetalleIVARecibida2Type In oAlvirioFactura.DatosFacturaRecibida.DesgloseFactura.InversionSujetoPasivo
                        oFacturaRecibida.P_Ivas.Add(Facturas.Recibida.GetNewIva(True, GetTipoIva(oDetalleIva.TipoImpositivo), alvirioGetValue(oDetalleIva.BaseImponible), alvirioGetValue(oDetalleIva.CuotaSoportada), GetTipoIvaRecargo(oDetalleIva.TipoRecargoEquivalencia), alvirioGetValue(oDetalleIva.CuotaRecargoEquivalencia), 0, 0))
                    Next
                End If
                '
                Return oFacturaRecibida
                '
            End Function

            ''' <summary>
            ''' The operation type is mapped through P_SysTipoOpRe using the member's name, and the
            ''' parameter comes from the alvirioServiceFactRecibidas types rather than the Gipuzkoa
            ''' ones.
            ''' </summary>
            Private Function GipuzkoaGetTipoOperacionRecibidas(ByVal TipoOperacion As alvirioServiceFactRecibidas.TipoOperacionSujetaNoExentaType) As Byte
                '
                Return P_SysTipoOpRe.M_GetValue(TipoOperacion.ToString)
                '
            End Function

            ''' <summary>
            ''' The cast to SysTipos.EstadoCuadre goes by underlying value, so both enums must keep
            ''' matching numbers for the description to be the right one.
            ''' </summary>
            Private Function GipuzkoaGetEstadoContrasteRecibida(ByVal EstadoContraste As alvirioGipuzkoaServiceFactRecibidas.EstadoCuadreType) As String
                '
                Return GetEnumDescription(CType(EstadoContraste, SysTipos.EstadoCuadre))
                '
            End Function

            ''' <summary>
            ''' The lookup key is the member name of the country enum, not its numeric value, so the
            ''' mapping depends on names and not on declaration order.
            ''' </summary>
            Private Function GipuzkoaGetPaisIsoRecibidas(ByVal GipuzkoaPais As alvirioGipuzkoaServiceFactRecibidas.CountryType2) As Short
                '
                Return P_GeoCountry.M_GetValue([Enum].GetName(GetType(alvirioGipuzkoaServiceFactRecibidas.CountryType2), GipuzkoaPais))
            End Function

            ''' <summary>
            ''' Builds and sends a registration or modification batch. TipoEnvio is cast by value to
            ''' the communication type, the caller's oDatosEnvio reference is replaced with a new
            ''' object, and progress is reported through E_Message.
            ''' </summary>
            Private Sub GipuzkoaEnviarFacturasEmitidasAltaModif(ByRef oParams As EnviarFacturasEmitidasParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of CyriNexClass.Facturas.Emitida), ByVal TipoEnvio As Byte)
                '
                Dim Request As New alvirioGipuzkoaServiceFactEmitidas.SuministroLRFacturasEmitidas
                Dim Response As alvirioGipuzkoaServiceFactEmitidas.RespuestaLRFEmitidasType
                '
                oDatosEnvio = New DatosEnvio
                '
                RaiseEvent E_Message("Preparando envio facturas emitidas...", EventLogEntryType.Information)
                ' An upper bound of Count - 1 gives exactly one slot per invoice, and an empty
                ' list gives a zero-length array. The counter i starts at 0 and follows the For
                ' Each order of aFras.
                With Request
                    .Cabecera = New alvirioGipuzkoaServiceFactEmitidas.CabeceraAlvirio
                    ' The schema version sent in the header is fixed to Item11.
                    .Cabecera.IDVersionAlvirio = alvirioGipuzkoaServiceFactEmitidas.VersionAlvirioType.Item11
                    .Cabecera.TipoComunicacion = CType(TipoEnvio, alvirioGipuzkoaServiceFactEmitidas.ClaveTipoComunicacionType)
                    .Cabecera.Titular = New alvirioGipuzkoaServiceFactEmitidas.PersonaFisicaJuridicaESType With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}
                    '
                    .RegistroLRFacturasEmitidas = New alvirioGipuzkoaServiceFactEmitidas.LRfacturasEmitidasType(aFras.Count - 1) {}
                    Dim i As Integer
                    For Each oFra As Facturas.Emitida In aFras
                        .RegistroLRFacturasEmitidas.SetValue(GipuzkoaGetFacturaEmitida(oParams, oFra), i)
                        i += 1
                    Next
                    '
                End With
                '
                RaiseEvent E_Message("Preparando Xml facturas emitidas...", EventLogEntryType.Information)
                ' The request XML is stored before the call, so it is kept even when sending
                ' fails.
                oDatosEnvio.XmlRequest = Object2Xml(Request)
                '
                RaiseEvent E_Message("Enviando facturas emitidas... ", EventLogEntryType.Information)
                Dim WebService As New alvirioGipuzkoaServiceFactEmitidas.alvirioService
                ' The client certificate from oParams is attached to the service proxy, together
                ' with the shared timeout.
                WebService.Timeout = P_alvirioTimeOut
                WebService.ClientCertificates.Add(oParams.cert)
                Try
                    Response = WebService.SuministroLRFacturasEmitidas(Request)
                    '
                    If Not Response.CSV Is Nothing Then
                        oDatosEnvio.Csv = Response.CSV
                    Else
                        oDatosEnvio.Csv = String.Empty
                    End If
                    ' On success the stored response is the service URL, a line break, and the
                    ' serialized per-line answers. The error fields are cleared.
                    oDatosEnvio.XmlResponse = WebService.Url & Environment.NewLine & Object2Xml(Response.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    ' Clearing Response on any exception makes the per-invoice update below skip
                    ' entirely. GetRespuestaError fills the error code and description from the
                    ' message through its ByRef arguments.
                    Response = Nothing
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = WebService.Url & Environment.NewLine & ex.ToString 'Guardamos la excepción por si hay que comprobar que ha pasado.
                Finally
                    ' The proxy is disposed on both the success and the failure path.
                    WebService.Dispose()
                End Try
                '
                'Esta parte generica:
                RaiseEvent E_Message("Guardando respuesta de facturas emitidas... ", EventLogEntryType.Information)
                'Comun con el WS de madrid.
                Dim RecordId As Integer = GeneraNuevoEnvio(oParams.acy_id, 1, oDatosEnvio)
                '
                If RecordId > 0 Then
                    If Not Response Is Nothing Then
                        Dim lErrores As Boolean
                        Dim sQry As New StringBuilder
                        Dim TimeStampPresentacion As Date
                        ' When the presentation block is missing or its timestamp doesn't parse,
                        ' the current local time is used instead. One value is applied to every
                        ' line in the response.
                        If Response.DatosPresentacion Is Nothing OrElse Not Date.TryParse(Response.DatosPresentacion.TimestampPresentacion, TimeStampPresentacion) Then
                            TimeStampPresentacion = Date.Now
                        End If
                        For Each oRespuesta In Response.RespuestaLinea
                            Dim tmpFechaExp As Date
                            Date.TryParse(oRespuesta.IDFactura.FechaExpedicionFacturaEmisor, tmpFechaExp)
                            ' Response lines are matched against oParams.lstFacturas, not aFras,
                            ' by series number and ife_facdat equal to the parsed issue date. A
                            ' line with no match is skipped and adds neither SQL nor to the error
                            ' flag.
                            Dim oFra As Facturas.Emitida = oParams.lstFacturas.Find(Function(oItem) oItem.ife_eminum = oRespuesta.IDFactura.NumSerieFacturaEmisor AndAlso oItem.ife_facdat = tmpFechaExp)
                            If Not oFra Is Nothing Then
                                oFra.aeatErrorCodigo = oRespuesta.CodigoErrorRegistro
                                oFra.aeatErrorDescripcion = oRespuesta.DescripcionErrorRegistro
                                oFra.aeatEstado = oRespuesta.EstadoRegistro.ToString
                                oFra.aeatFechaPresentacion = TimeStampPresentacion
                                '
                                sQry.Append(oFra.M_GetConsultaRegistroEnvio(RecordId, CType(oRespuesta.EstadoRegistro, Byte), oRespuesta.CodigoErrorRegistro & Space(1) & oRespuesta.DescripcionErrorRegistro))
                                ' The flag turns on at the first matched line marked Incorrecto
                                ' and stays on. The resulting "Con errores" text is set after
                                ' GeneraNuevoEnvio has already been called with oDatosEnvio.
                                If lErrores = False AndAlso oRespuesta.EstadoRegistro = alvirioGipuzkoaServiceFactEmitidas.EstadoRegistroType.Incorrecto Then lErrores = True
                            End If
                        Next
                        If lErrores Then
                            oDatosEnvio.errDescription = "Con errores"
                        End If
                        RaiseEvent E_Message("Escribiendo respuesta facturas emitidas... ", EventLogEntryType.Information)
                        ' All fragments go to the database in one M_DBSQLWrite call, and nothing
                        ' is written when no line matched.
                        If sQry.Length > 0 Then
                            If Not P_Data.M_DBSQLWrite(sQry.ToString) Then
                                'si no se ha actualizado la lista de facturas no actualizar nada.
                                ' EN facturas enviam tb el estado del registro. Al ser una nueva llamada estara en estado 1. Habria que enviar en el procedimiento de grabacion el numero de operacion para crear el objeto.
                            End If
                        End If
                    End If
                End If

            End Sub

            ''' <summary>
            ''' Builds and sends a cancellation batch through AnulacionLRFacturasEmitidas. It runs
            ''' the same flow as the registration routine, but sends no communication type, raises
            ''' no progress events, and stores the response XML without the service URL.
            ''' </summary>
            Private Sub GipuzkoaEnviarFacturasEmitidasBaja(ByRef oParams As EnviarFacturasEmitidasParams, ByRef oDatosEnvio As DatosEnvio, ByRef aFras As List(Of CyriNexClass.Facturas.Emitida))
                '
                Dim Request As New alvirioGipuzkoaServiceFactEmitidas.BajaLRFacturasEmitidas
                Dim Response As alvirioGipuzkoaServiceFactEmitidas.RespuestaLRBajaFEmitidasType
                oDatosEnvio = New DatosEnvio
                '
                With Request
                    .Cabecera = New alvirioGipuzkoaServiceFactEmitidas.CabeceraAlvirioBaja
                    .Cabecera.IDVersionAlvirio = alvirioGipuzkoaServiceFactEmitidas.VersionAlvirioType.Item11
                    .Cabecera.Titular = New alvirioGipuzkoaServiceFactEmitidas.PersonaFisicaJuridicaESType With {.NIF = oParams.TitularNif, .NombreRazon = oParams.TitularNombre}
                    '
                    .RegistroLRBajaExpedidas = New alvirioGipuzkoaServiceFactEmitidas.LRBajaExpedidasType(aFras.Count - 1) {}
                    Dim i As Integer
                    For Each oFra As Facturas.Emitida In aFras
                        .RegistroLRBajaExpedidas.SetValue(GipuzkoaGetFacturaEmitidaBaja(oParams, oFra), i)
                        i += 1
                    Next
                    '
                End With
                '
                oDatosEnvio.XmlRequest = Object2Xml(Request)
                '
                Dim WebService As New alvirioGipuzkoaServiceFactEmitidas.alvirioService
                WebService.Timeout = P_alvirioTimeOut
                WebService.ClientCertificates.Add(oParams.cert)
                Try
                    ' The cancellation result uses the same CSV, DatosPresentacion and per-line
                    ' fields that are read after the call.
                    Response = WebService.AnulacionLRFacturasEmitidas(Request)
                    '
                    If Not Response.CSV Is Nothing Then
                        oDatosEnvio.Csv = Response.CSV
                    Else
                        oDatosEnvio.Csv = String.Empty
                    End If
                    oDatosEnvio.XmlResponse = Object2Xml(Response.RespuestaLinea)
                    oDatosEnvio.errCode = String.Empty
                    oDatosEnvio.errDescription = String.Empty
                Catch ex As Exception
                    ' A failed call leaves Response as Nothing, which skips the per-invoice
                    ' update, and stores the full exception text as the response.
                    Response = Nothing
                    GetRespuestaError(ex.Message, oDatosEnvio.errCode, oDatosEnvio.errDescription)
                    oDatosEnvio.Csv = String.Empty
                    oDatosEnvio.XmlResponse = ex.ToString 'Guardamos la excepción por si hay que comprobar que ha pasado.
                Finally
                    WebService.Dispose()
                End Try
                'Esta parte generica:
                'Comun con el WS de madrid.
                Dim RecordId As Integer = GeneraNuevoEnvio(oParams.acy_id, 1, oDatosEnvio)
                '
                If RecordId > 0 Then
                    If Not Response Is Nothing Then
                        Dim lErrores As Boolean
                        Dim sQry As New StringBuilder
                        Dim TimeStampPresentacion As Date
                        ' Falls back to the current local time when the presentation timestamp is
                        ' missing or unparsable.
                        If Response.DatosPresentacion Is Nothing OrElse Not Date.TryParse(Response.DatosPresentacion.TimestampPresentacion, TimeStampPresentacion) Then
                            TimeStampPresentacion = Date.Now
                        End If
                        For Each oRespuesta In Response.RespuestaLinea
                            Dim tmpFechaExp As Date
                            Date.TryParse(oRespuesta.IDFactura.FechaExpedicionFacturaEmisor, tmpFechaExp)
                            'Buscamos la factura...
                            Dim oFra As Facturas.Emitida = oParams.lstFacturas.Find(Function(oItem) oItem.ife_eminum = oRespuesta.IDFactura.NumSerieFacturaEmisor AndAlso oItem.ife_facdat = tmpFechaExp)
                            If Not oFra Is Nothing Then
                                oFra.aeatErrorCodigo = oRespuesta.CodigoErrorRegistro
                                oFra.aeatErrorDescripcion = oRespuesta.DescripcionErrorRegistro
                                oFra.aeatEstado = oRespuesta.EstadoRegistro.ToString
                                oFra.aeatFechaPresentacion = TimeStampPresentacion
                                '
                                sQry.Append(oFra.M_GetConsultaRegistroEnvio(RecordId, CType(oRespuesta.EstadoRegistro, Byte), oRespuesta.CodigoErrorRegistro & Space(1) & oRespuesta.DescripcionErrorRegistro))
                                ' Any matched Incorrecto line turns on the error flag, which sets
                                ' the "Con errores" description after the loop.
                                If lErrores = False AndAlso oRespuesta.EstadoRegistro = alvirioGipuzkoaServiceFactEmitidas.EstadoRegistroType.Incorrecto Then lErrores = True
                            End If
                        Next
                        If lErrores Then
                            oDatosEnvio.errDescription = "Con errores"
                        End If
                        ' All matched lines are written in a single batch, and no write happens
                        ' when nothing matched.
                        If sQry.Length > 0 Then
                            If Not P_Data.M_DBSQLWrite(sQry.ToString) Then
                                'si no se ha actualizado la lista de facturas no actualizar nada.
                                ' EN facturas enviam tb el estado del registro. Al ser una nueva llamada estara en estado 1. Habria que enviar en el procedimiento de grabacion el numero de operacion para crear el objeto.
                            End If
                        End If
                    End If
                End If
                '
            End Sub

            'Propiedades necesarias para el envio de facturas emitidas.
            Private Function GipuzkoaGetFacturaEmitidaPeriodoLiquidacion(Ejercicio As Integer, Periodo As Integer, lEsAnual As Boolean) As alvirioGipuzkoaServiceFactEmitidas.RegistroAlvirioPeriodoLiquidacion
                '
                Dim oPeriodo As New alvirioGipuzkoaServiceFactEmitidas.TipoPeriodoType
                ' Periodo minus 1 is cast by underlying value, so Periodo 3 becomes the member
                ' with value 2. In an annual declaration Periodo is ignored and Item0A is sent.
                If lEsAnual = False Then
                    oPeriodo = CType(Periodo - 1, alvirioGipuzkoaServiceFactEmitidas.TipoPeriodoType)
                Else
                    oPeriodo = alvirioGipuzkoaServiceFactEmitidas.TipoPeriodoType.Item0A
                End If
                ' The year is sent as text.
                Return New alvirioGipuzkoaServiceFactEmitidas.RegistroAlvirioPeriodoLiquidacion With {.Ejercicio = Ejercicio.ToString, .Periodo = oPeriodo}
                '
            End Function

            Private Function GipuzkoaGetFacturaEmitidaBaja(ByRef oParams As EnviarFacturasEmitidasParams, ByRef oFacturaEmitida As Facturas.Emitida) As alvirioGipuzkoaServiceFactEmitidas.LRBajaExpedidasType
                '
                Dim oFactura As New alvirioGipuzkoaServiceFactEmitidas.LRBajaExpedidasType
                ' The issue date is formatted with alvirioDateFormat, and this same field is later
                ' compared against the parsed response date to find the invoice.
                oFactura.IDFactura = New alvirioGipuzkoaServiceFactEmitidas.IDFacturaExpedidaBCType With {.NumSerieFacturaEmisor = oFacturaEmitida.ife_eminum, .FechaExpedicionFacturaEmisor = oFacturaEmitida.ife_facdat.ToString(alvirioDateFormat)}
                ' The stored year and period are used only when both are nonzero. Otherwise they
                ' come from the operation date, so an operation date in month 5 gives Periodo 5,
                ' which the helper turns into underlying value 4 unless the declaration is annual.
                If Not oFacturaEmitida.ife_period.Equals(CByte(0)) AndAlso Not oFacturaEmitida.ife_ejerci.Equals(CShort(0)) Then
                    oFactura.PeriodoLiquidacion = GipuzkoaGetFacturaEmitidaPeriodoLiquidacion(oFacturaEmitida.ife_ejerci, oFacturaEmitida.ife_period, oParams.DeclaracionAnual)
                Else
                    oFactura.PeriodoLiquidacion = GipuzkoaGetFacturaEmitidaPeriodoLiquidacion(oFacturaEmitida.ife_facope.Year, oFacturaEmitida.ife_facope.Month, oParams.DeclaracionAnual)
                End If
                ' The issuer is identified only by the invoice's ife_eminif. It is set after
                ' IDFactura exists because it hangs off that object.
                oFactura.IDFactura.IDEmisorFactura = New alvirioGipuzkoaServiceFactEmitidas.IDFacturaExpedidaBCTypeIDEmisorFactura With {.NIF = oFacturaEmitida.ife_eminif}
                Return oFactura
                '
            End Function

        End Class

    End Class
End Namespace
