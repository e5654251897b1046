' Reads a company's communication setup, endpoint addresses and certificate from SQL tables, and
' uses them to query or send travel-agency, capital-goods and issued-invoice collection records
' through oAeatComm. Each query or send first calls GetDatosTitular, which calls CargaEndPoints,
' which in turn calls GetModoEnvioComunicaciones. That chain sets oAeatComm's tax agency, rewrites
' the endpoint entries in My.Settings and returns the holder NIF, name and certificate. A send
' needs the matching Carga...Pendientes call first, because that call builds the pending list the
' send hands over and fills the per-status counts. P_PreparaDatos flags gate both loading and
' sending, and messages from oAeatComm are re-raised through this class's E_Message event.
Imports System.Text
Imports System.Security.Cryptography.X509Certificates
Imports System.Data.SqlClient

Namespace Aeat
    Partial Public Class ETAeat
        Implements IDisposable

        ''' <summary>
        ''' Returns 255 when no Sys_CommCfg data is found for the company or scc_mode is neither 1
        ''' nor 2. Otherwise it maps scc_mode 1 to 0 and 2 to 1, so scc_mode 2 gives 1. It also sets
        ''' oAeatComm.P_AgenciaTributaria as a side effect, so it must run before any oAeatComm call
        ''' that depends on the agency.
        ''' </summary>
        Private Function GetModoEnvioComunicaciones(acy_id As Integer) As Byte
            Dim ModoEnvio As Byte = 255
            Dim Params(0) As SqlParameter
            Params(0) = New SqlParameter("loacyid", SqlDbType.Int)
            Params(0).Value = acy_id
            ' The two values are read by position in the order of the select: entry 0 is scc_mode
            ' and entry 1 is scc_agenci. Reordering the selected columns swaps their meaning
            ' below.
            Dim dts As List(Of Object) = P_Data.M_DBSQLExecReader("select scc_mode, scc_agenci from Sys_CommCfg where scc_acy_id = @loacyid", Params)
            ' Both entries must be present. With fewer, the agency is left as it was and 255 is
            ' returned.
            If dts IsNot Nothing AndAlso dts.Count > 1 Then
                ' scc_agenci values 2 to 5 each pick a regional agency. Any other value, such as 0
                ' or 1, falls back to AgenciaTributaria.Aeat.
                Select Case CInt(dts(1))
                    Case 2
                        oAeatComm.P_AgenciaTributaria = AgenciaTributaria.Navarra
                    Case 3
                        oAeatComm.P_AgenciaTributaria = AgenciaTributaria.Araba
                    Case 4
                        oAeatComm.P_AgenciaTributaria = AgenciaTributaria.Bizkaia
                    Case 5
                        oAeatComm.P_AgenciaTributaria = AgenciaTributaria.Gipuzkoa
                    Case Else
                        oAeatComm.P_AgenciaTributaria = AgenciaTributaria.Aeat
                End Select
                If dts.Count > 0 Then
                    ' Only modes 1 and 2 are recognized. Any other scc_mode keeps ModoEnvio at
                    ' 255, which CargaEndPoints reports as missing configuration.
                    Select Case CInt(dts.Item(0))
                        Case 1
                            ModoEnvio = 0
                        Case 2
                            ModoEnvio = 1
                    End Select
                End If
            End If
            Return ModoEnvio
        End Function

        ''' <summary>
        ''' Returns False only when the mode is 255, and in that case no setting is touched. For
        ''' mode 0 or 1 it reloads every endpoint entry in My.Settings from Sys_EndPoint for this
        ''' company.
        ''' </summary>
        Private Function CargaEndPoints(acy_id As Integer) As Boolean
            Dim ModoEnvio As Byte = GetModoEnvioComunicaciones(acy_id)
            If ModoEnvio = 255 Then
                ' After raising the message, execution still reaches the mode check below, which
                ' skips the endpoint load for 255.
                RaiseEvent E_Message("Debe configurar las comuniacaciones antes de poder enviar/consultar", EventLogEntryType.Error)
                CargaEndPoints = False
            Else
                CargaEndPoints = True
            End If
            ' All eight entries are cleared before the rows are applied. A type with no row for
            ' this company and mode therefore ends up empty instead of keeping an address loaded
            ' earlier for another company.
            If ModoEnvio = 0 Or ModoEnvio = 1 Then
                My.Settings.Item("CyriNexClass_alvirioServiceFactEmitidas_alvirioService") = String.Empty
                My.Settings.Item("CyriNexClass_alvirioServiceFactRecibidas_alvirioService") = String.Empty
                My.Settings.Item("CyriNexClass_alvirioServiceCobroEmitidas_alvirioService") = String.Empty
                My.Settings.Item("CyriNexClass_alvirioServicePagoRecibidas_alvirioService") = String.Empty
                My.Settings.Item("CyriNexClass_alvirioServiceOpIntracomunitarias_alvirioService") = String.Empty
                My.Settings.Item("CyriNexClass_alvirioServiceOpTributarias_alvirioService") = String.Empty
                My.Settings.Item("CyriNexClass_alvirioServiceBienesInversion_alvirioService") = String.Empty
                My.Settings.Item("CyriNexClass_alvirioServiceUrl") = String.Empty
                ' ModoEnvio is matched against sep_demo, so the mode chosen above picks which set
                ' of endpoint rows applies. For example, scc_mode 2 gives ModoEnvio 1, and only
                ' rows with sep_demo = 1 are read.
                Dim Params(1) As SqlParameter
                Params(0) = New SqlParameter("lodemo", SqlDbType.TinyInt)
                Params(0).Value = ModoEnvio
                Params(1) = New SqlParameter("loacyid", SqlDbType.Int)
                Params(1).Value = acy_id
                ' These assignments change only the in-memory settings values, since nothing here
                ' saves them. The first column is read as a Byte, so it must hold a tinyint. The
                ' address is trimmed of trailing spaces, so it is expected to be non-null for the
                ' types that are mapped.
                For Each row As DataRow In P_Data.M_DBSQLExec("select sep_002001, sep_endpoi from Sys_EndPoint Inner join Sys_CommCfg on sep_scc_id = scc_id where sep_demo = @lodemo and scc_acy_id = @loacyid", "TMP_ENDPOINTS", False, False, Params).Rows
                    ' Each endpoint type number maps to one settings entry. Types 8 and 9 are
                    ' matched but change nothing, 100 fills the general URL entry, and unlisted
                    ' numbers are ignored. If two rows share a type, the later row wins.
                    Select Case row.Field(Of Byte)(0)
                        Case 1
                            My.Settings.Item("CyriNexClass_alvirioServiceFactEmitidas_alvirioService") = row.Field(Of String)(1).TrimEnd
                        Case 2
                            My.Settings.Item("CyriNexClass_alvirioServiceFactRecibidas_alvirioService") = row.Field(Of String)(1).TrimEnd
                        Case 3
                            My.Settings.Item("CyriNexClass_alvirioServiceCobroEmitidas_alvirioService") = row.Field(Of String)(1).TrimEnd
                        Case 4
                            My.Settings.Item("CyriNexClass_alvirioServicePagoRecibidas_alvirioService") = row.Field(Of String)(1).TrimEnd
                        Case 5
                            My.Settings.Item("CyriNexClass_alvirioServiceOpIntracomunitarias_alvirioService") = row.Field(Of String)(1).TrimEnd
                        Case 6
                            My.Settings.Item("CyriNexClass_alvirioServiceOpTributarias_alvirioService") = row.Field(Of String)(1).TrimEnd
                        Case 7
                            My.Settings.Item("CyriNexClass_alvirioServiceBienesInversion_alvirioService") = row.Field(Of String)(1).TrimEnd
                        Case 8
                        Case 9
                        Case 100
                            My.Settings.Item("CyriNexClass_alvirioServiceUrl") = row.Field(Of String)(1).TrimEnd
                    End Select
                Next
            End If

        End Function

        ''' <summary>
        ''' Fills the holder NIF, name and certificate for the company, and returns True only when a
        ''' certificate was obtained. The endpoint load runs first, so a missing communication setup
        ''' stops here before the company row is read.
        ''' </summary>
        Private Function GetDatosTitular(acy_id As Integer, ByRef cTitularNif As String, ByRef cTitularNombre As String, ByRef cert As X509Certificate2) As Boolean
            Dim Params(0) As SqlParameter
            Params(0) = New SqlParameter("loacyid", SqlDbType.Int)
            Params(0).Value = acy_id
            If CargaEndPoints(acy_id) = False Then Return False
            Dim CertType As Byte
            Dim cerfil As String = String.Empty
            Dim cerpas As String = String.Empty
            Dim cerdig As String = String.Empty
            ' Column positions below follow this select order: code used as NIF, name, certificate
            ' type, certificate file, the value passed to the lookup by name, and the file
            ' password.
            Dim loTable As DataTable = P_Data.M_DBSQLExec("select acy_code, acy_name, acy_certyp, acy_cerfil, acy_cerdig, acy_cerpas from Acc_Company where acy_id = @loacyid", "TMP_TITULAR", False, False, Params)
            ' With no company row, the outputs keep what the caller passed in. Callers in this
            ' class pass String.Empty, so the NIF check below then fails.
            If loTable IsNot Nothing AndAlso loTable.Rows.Count > 0 Then
                Dim loRow As DataRow = loTable.Rows(0)
                cTitularNif = CStr(loRow(0)).TrimEnd
                cTitularNombre = CStr(loRow(1)).TrimEnd
                CertType = CByte(loRow(2))
                cerfil = CStr(loRow(3))
                cerdig = CStr(loRow(4))
                cerpas = CStr(loRow(5))
            End If
            If String.IsNullOrEmpty(cTitularNif) Then
                RaiseEvent E_Message("Debe indicar el Nif en la ficha de la empresa", EventLogEntryType.Error)
                Return False
            End If

            ' CertType 2 looks the certificate up by name, CertType 1 loads it from the file with
            ' the stored password, and any other value skips both. Failures here only raise
            ' warnings, because the interactive selection below gets a second chance.
            If CertType = 2 Then
                If Not String.IsNullOrEmpty(cerdig) Then
                    cert = CYRINEXClass_GetCertificateFromName(cerdig)
                    If cert Is Nothing Then
                        RaiseEvent E_Message("No se pudo encontrar el certificado indicado en la ficha de la empresa", EventLogEntryType.Warning)
                    End If
                Else
                    RaiseEvent E_Message("No se ha indicado el certificado en la ficha de la empresa", EventLogEntryType.Warning)
                End If
            ElseIf CertType = 1 Then
                If Not String.IsNullOrEmpty(cerfil) Then
                    Dim strError As String = String.Empty
                    ' The error text returned through strError is appended to the warning, so the
                    ' reason the file could not be used reaches E_Message listeners.
                    cert = CYRINEXClass_GetCertificateFromFile(cerfil, cerpas, True, strError)
                    If cert Is Nothing Then
                        RaiseEvent E_Message("No se pudo generar el certificado con el fichero indicado en la ficha de la empresa. " & strError, EventLogEntryType.Warning)
                    End If
                Else
                    RaiseEvent E_Message("No se ha indicado el fichero del certificado en la ficha de la empresa", EventLogEntryType.Warning)
                End If
            End If
            ' Reached whenever neither stored option produced a certificate. The user is asked to
            ' choose one, with WndPtr passed to the selection call. If nothing is chosen, the
            ' method returns False.
            If cert Is Nothing Then
                cert = CYRINEXClass_SelectCertificate(WndPtr)
            End If
            Return (cert IsNot Nothing)
        End Function

        ''' <summary>
        ''' Re-raises each message from oAeatComm unchanged, so listeners of this class also see
        ''' messages produced during queries and sends.
        ''' </summary>
        Private Sub oAeatComm_E_Message(cMessage As String, MessageType As EventLogEntryType) Handles oAeatComm.E_Message
            RaiseEvent E_Message(cMessage, MessageType)
        End Sub

#Region "IDisposable Support"

        ' Visual Basic agrega este código para implementar correctamente el modelo descartable.
        Protected Overridable Sub Dispose(disposing As Boolean)
            ' The disposedValue flag makes cleanup run only on the first call; later calls only
            ' set the flag again.
            If Not Me.disposedValue Then
                If disposing Then
                    ' The cache is unloaded before the reference is dropped. After disposal
                    ' oAeatComm is Nothing, so this instance must not be used for further queries
                    ' or sends.
                    oAeatComm.M_DescargaCache()
                    oAeatComm = Nothing
                    ' P_Data is the same object passed to every entity created by the loaders, and
                    ' it is disposed here together with this instance.
                    P_Data.Dispose()
                End If

            End If
            Me.disposedValue = True
        End Sub

        ' Visual Basic agrega este código para implementar correctamente el modelo descartable.
        Public Sub Dispose() Implements IDisposable.Dispose
            ' No cambie este código. Ponga el código de limpieza en el anterior Dispose(disposing As Boolean).
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region


#Region "Agencia de Viajes"
        ''' <summary>
        ''' Pending travel-agency records loaded by CargaAgenciaViajesPendientes, plus counts of
        ''' them per pending status. A count stays zero whenever its P_PreparaDatos flag is off.
        ''' </summary>
        Public Property P_lstAgenciaViajes As List(Of Facturas.AgenciaViajes)
        Public Property P_AgenciaViajesAltas As Integer
        Public Property P_AgenciaViajesModif As Integer
        Public Property P_AgenciaViajesBaja As Integer

        ''' <summary>
        ''' Resets the three counts. If at least one of the ViajesAlta, ViajesModif or ViajesBaja
        ''' flags is on, it rebuilds the list from SqlSelectAgenciaViajesPendientes. When every flag
        ''' is off, it exits with zero counts and leaves P_lstAgenciaViajes as it was.
        ''' </summary>
        Public Sub CargaAgenciaViajesPendientes(acy_id As Integer)
            P_AgenciaViajesAltas = 0
            P_AgenciaViajesModif = 0
            P_AgenciaViajesBaja = 0
            If Not P_PreparaDatos.ViajesAlta AndAlso Not P_PreparaDatos.ViajesModif AndAlso Not P_PreparaDatos.ViajesBaja Then Exit Sub

            Dim Params(0) As SqlParameter
            Params(0) = New SqlParameter("loacyid", SqlDbType.Int)
            Params(0).Value = acy_id

            Dim loTabla As DataTable = P_Data.M_DBSQLExec(SqlSelectAgenciaViajesPendientes, "TMP_PENDIENTES", False, False, Params)
            P_lstAgenciaViajes = New List(Of Facturas.AgenciaViajes)
            ' The first column of each row is taken as the record id, and each record is then
            ' loaded on its own through M_Load.
            For Each loRow As DataRow In loTabla.Rows
                Dim AgenciaViajes As New Facturas.AgenciaViajes(P_Data) With {.iav_id = CInt(loRow(0))}
                AgenciaViajes.M_Load()
                P_lstAgenciaViajes.Add(AgenciaViajes)
            Next

            ' Counts cover only enabled flags, yet the list keeps every loaded row. For example, 3
            ' rows pending alta and 2 pending modif, with only ViajesAlta on, give Altas 3 and
            ' Modif 0, with all 5 still in the list.
            If P_PreparaDatos.ViajesAlta Then
                P_AgenciaViajesAltas = P_lstAgenciaViajes.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteAlta).Count
            End If
            If P_PreparaDatos.ViajesModif Then
                P_AgenciaViajesModif = P_lstAgenciaViajes.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteModif).Count
            End If
            If P_PreparaDatos.ViajesBaja Then
                P_AgenciaViajesBaja = P_lstAgenciaViajes.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteBaja).Count
            End If
        End Sub

        ''' <summary>
        ''' Returns Nothing when GetDatosTitular fails. Otherwise the same object handed to
        ''' oAeatComm is returned, so whatever that call records on it reaches the caller.
        ''' Exceptions from the query are not caught here.
        ''' </summary>
        Public Function M_ConsultaAgenciaViajes(acy_id As Integer, Ejercicio As Integer) As ConsultarAgenciaViajesParams
            Dim Cp As ConsultarAgenciaViajesParams = Nothing 'Es la clase que se usará para comunicar con Aeat
            Dim Certificado As X509Certificate2 = Nothing
            Dim TitularNif As String = String.Empty
            Dim TitularNombre As String = String.Empty
            If GetDatosTitular(acy_id, TitularNif, TitularNombre, Certificado) Then
                Cp = New ConsultarAgenciaViajesParams() With {.cert = Certificado,
                                                              .acy_id = acy_id,
                                                              .TitularNif = TitularNif,
                                                              .TitularNombre = TitularNombre,
                                                              .Ejercicio = Ejercicio
                                                                }
                oAeatComm.M_ConsultarAgenciaViajes(Cp)
            End If
            Return Cp
        End Function

        ''' <summary>
        ''' Holds the parameters of the last send that had at least one record. It is set even when
        ''' that send threw.
        ''' </summary>
        Public Property P_ParamsAgenciaViajes As EnviarAgenciaViajesParams
        ''' <summary>
        ''' Requires CargaAgenciaViajesPendientes to have run, since it sends P_lstAgenciaViajes
        ''' itself. It returns Nothing when the list was never loaded, when no flag is on, or when
        ''' GetDatosTitular fails.
        ''' </summary>
        Public Function M_EnviarAgenciaViajes(acy_id As Integer) As EnviarAgenciaViajesParams
            Dim Cp As EnviarAgenciaViajesParams = Nothing
            If P_lstAgenciaViajes Is Nothing Then Return Cp
            If Not P_PreparaDatos.ViajesAlta AndAlso Not P_PreparaDatos.ViajesModif AndAlso Not P_PreparaDatos.ViajesBaja Then Return Cp
            Dim Certificado As X509Certificate2 = Nothing
            Dim TitularNif As String = String.Empty
            Dim TitularNombre As String = String.Empty
            If GetDatosTitular(acy_id, TitularNif, TitularNombre, Certificado) Then
                ' The list instance itself is handed over, not a copy, together with
                ' P_PreparaDatos. Any change the send makes to those records is therefore seen
                ' through P_lstAgenciaViajes.
                Cp = New EnviarAgenciaViajesParams() With {.TitularNif = TitularNif, .TitularNombre = TitularNombre, .lstAgenciaViajes = P_lstAgenciaViajes, .acy_id = acy_id, .cert = Certificado, .P_PreparaDatos = P_PreparaDatos}
                ' An empty list returns Cp without contacting oAeatComm and without updating
                ' P_ParamsAgenciaViajes.
                If P_lstAgenciaViajes.Count > 0 Then
                    Try
                        oAeatComm.M_EnviarAgenciaViajes(Cp)
                    Catch ex As Exception
                        ' The error is appended to a log file named relative to the current
                        ' directory and also raised as E_Message. The method then carries on,
                        ' stores Cp and returns it.
                        IO.File.AppendAllText("alvirioAgenciaViajes.log", Date.Now.ToString & Space(1) & ex.ToString & Environment.NewLine)
                        RaiseEvent E_Message(ex.ToString, EventLogEntryType.Error)
                    End Try
                    P_ParamsAgenciaViajes = Cp
                End If
            End If
            Return Cp
        End Function
#End Region

#Region "Bienes de Inversion"
        ''' <summary>
        ''' Pending capital-goods records and their per-status counts, filled by
        ''' CargaBienesInversionPendientes under the BienesInversion flags.
        ''' </summary>
        Public Property P_lstBienesInversion As List(Of Facturas.BienInversion)
        Public Property P_BienesInversionAltas As Integer
        Public Property P_BienesInversionModif As Integer
        Public Property P_BienesInversionBaja As Integer

        ''' <summary>
        ''' Follows the same flow as CargaAgenciaViajesPendientes, gated by the BienesInversion
        ''' flags and filling P_lstBienesInversion from SqlSelectBienesInversionPendientes. With
        ''' every flag off, the previous list is kept.
        ''' </summary>
        Public Sub CargaBienesInversionPendientes(acy_id As Integer)
            P_BienesInversionAltas = 0
            P_BienesInversionModif = 0
            P_BienesInversionBaja = 0
            If Not P_PreparaDatos.BienesInversionAlta AndAlso Not P_PreparaDatos.BienesInversionModif AndAlso Not P_PreparaDatos.BienesInversionBaja Then Exit Sub

            Dim Params(0) As SqlParameter
            Params(0) = New SqlParameter("loacyid", SqlDbType.Int)
            Params(0).Value = acy_id

            Dim loTabla As DataTable = P_Data.M_DBSQLExec(SqlSelectBienesInversionPendientes, "TMP_PENDIENTES", False, False, Params)
            P_lstBienesInversion = New List(Of Facturas.BienInversion)
            For Each loRow As DataRow In loTabla.Rows
                Dim BienInversion As New Facturas.BienInversion(P_Data) With {.ibi_id = CInt(loRow(0))}
                BienInversion.M_Load()
                P_lstBienesInversion.Add(BienInversion)
            Next

            ' As with travel agencies, items whose flag is off stay in the list but are not
            ' counted.
            If P_PreparaDatos.BienesInversionAlta Then
                P_BienesInversionAltas = P_lstBienesInversion.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteAlta).Count
            End If
            If P_PreparaDatos.BienesInversionModif Then
                P_BienesInversionModif = P_lstBienesInversion.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteModif).Count
            End If
            If P_PreparaDatos.BienesInversionBaja Then
                P_BienesInversionBaja = P_lstBienesInversion.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteBaja).Count
            End If
        End Sub

        ''' <summary>
        ''' Same pattern as M_ConsultaAgenciaViajes. It returns Nothing when the holder data or
        ''' certificate cannot be obtained, and exceptions from oAeatComm propagate to the caller.
        ''' </summary>
        Public Function M_ConsultaBienesInversion(acy_id As Integer, Ejercicio As Integer) As ConsultarBienesInversionParams
            Dim Cp As ConsultarBienesInversionParams = Nothing 'Es la clase que se usará para comunicar con Aeat
            Dim Certificado As X509Certificate2 = Nothing
            Dim TitularNif As String = String.Empty
            Dim TitularNombre As String = String.Empty
            If GetDatosTitular(acy_id, TitularNif, TitularNombre, Certificado) Then
                Cp = New ConsultarBienesInversionParams() With {.cert = Certificado,
                                                                .acy_id = acy_id,
                                                                .TitularNif = TitularNif,
                                                                .TitularNombre = TitularNombre,
                                                                .Ejercicio = Ejercicio
                                                                }
                oAeatComm.M_ConsultarBienesInversion(Cp)
            End If
            Return Cp
        End Function

        Public Property P_ParamsBienesInversion As EnviarBienesInversionParams
        ''' <summary>
        ''' Has the same preconditions as M_EnviarAgenciaViajes: the pending list must already be
        ''' loaded and a BienesInversion flag must be on. Errors are written to a separate log file.
        ''' </summary>
        Public Function M_EnviarBienesInversion(acy_id As Integer) As EnviarBienesInversionParams
            Dim Cp As EnviarBienesInversionParams = Nothing
            If P_lstBienesInversion Is Nothing Then Return Cp
            If Not P_PreparaDatos.BienesInversionAlta AndAlso Not P_PreparaDatos.BienesInversionModif AndAlso Not P_PreparaDatos.BienesInversionBaja Then Return Cp
            Dim Certificado As X509Certificate2 = Nothing
            Dim TitularNif As String = String.Empty
            Dim TitularNombre As String = String.Empty
            If GetDatosTitular(acy_id, TitularNif, TitularNombre, Certificado) Then
                If Certificado Is Nothing Then Return Cp
                Cp = New EnviarBienesInversionParams() With {.TitularNif = TitularNif, .TitularNombre = TitularNombre, .lstBienesInversion = P_lstBienesInversion, .acy_id = acy_id, .cert = Certificado, .P_PreparaDatos = P_PreparaDatos}
                If P_lstBienesInversion.Count > 0 Then
                    Try
                        oAeatComm.M_EnviarBienesInversion(Cp)
                    Catch ex As Exception
                        IO.File.AppendAllText("alvirioBienesInversions.log", Date.Now.ToString & Space(1) & ex.ToString & Environment.NewLine)
                        RaiseEvent E_Message(ex.ToString, EventLogEntryType.Error)
                    End Try
                    ' Set after the Try block, so it is updated whether or not the send threw, but
                    ' only when the list had records.
                    P_ParamsBienesInversion = Cp
                End If
            End If
            Return Cp
        End Function
#End Region

#Region "Cobros Facturas Emitidas"
        ''' <summary>
        ''' Pending collections of issued invoices and their per-status counts, filled by
        ''' CargaCobrosFacturasEmitidasPendientes.
        ''' </summary>
        Public Property P_lstCobrosEmitidas As List(Of Facturas.CobroEmitida)
        Public Property P_CobrosEmitidasAltas As Integer
        Public Property P_CobrosEmitidasModif As Integer
        Public Property P_CobrosEmitidasBaja As Integer

        ''' <summary>
        ''' Same flow as the other loaders, gated by the CobrosFacturasEmitidas flags and building
        ''' P_lstCobrosEmitidas from SqlSelectCobrosFacturasEmitidasPendientes.
        ''' </summary>
        Public Sub CargaCobrosFacturasEmitidasPendientes(acy_id As Integer)
            P_CobrosEmitidasAltas = 0
            P_CobrosEmitidasModif = 0
            P_CobrosEmitidasBaja = 0
            If Not P_PreparaDatos.CobrosFacturasEmitidasAlta AndAlso Not P_PreparaDatos.CobrosFacturasEmitidasModif AndAlso Not P_PreparaDatos.CobrosFacturasEmitidasBaja Then Exit Sub

            Dim Params(0) As SqlParameter
            Params(0) = New SqlParameter("loacyid", SqlDbType.Int)
            Params(0).Value = acy_id

            Dim loTabla As DataTable = P_Data.M_DBSQLExec(SqlSelectCobrosFacturasEmitidasPendientes, "TMP_PENDIENTES", False, False, Params)
            P_lstCobrosEmitidas = New List(Of Facturas.CobroEmitida)
            For Each loRow As DataRow In loTabla.Rows
                ' ice_id comes from the first column, and M_Load then reads the rest of the record
                ' through the shared P_Data.
                Dim CobroEmitida As New Facturas.CobroEmitida(P_Data) With {.ice_id = CInt(loRow(0))}
                CobroEmitida.M_Load()
                P_lstCobrosEmitidas.Add(CobroEmitida)
            Next

            ' Only statuses whose flag is enabled are counted, so a disabled status reports zero
            ' even if such rows were loaded.
            If P_PreparaDatos.CobrosFacturasEmitidasAlta Then
                P_CobrosEmitidasAltas = P_lstCobrosEmitidas.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteAlta).Count
            End If
            If P_PreparaDatos.CobrosFacturasEmitidasModif Then
                P_CobrosEmitidasModif = P_lstCobrosEmitidas.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteModif).Count
            End If
            If P_PreparaDatos.CobrosFacturasEmitidasBaja Then
                P_CobrosEmitidasBaja = P_lstCobrosEmitidas.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteBaja).Count
            End If
        End Sub

        ''' <summary>
        ''' Unlike the other two queries, this one also passes Periodo along with Ejercicio,
        ''' unchecked. As with the others, it returns Nothing when GetDatosTitular fails.
        ''' </summary>
        Public Function M_ConsultaCobrosEmitidas(acy_id As Integer, Ejercicio As Integer, Periodo As Byte) As ConsultarCobrosEmitidasParams
            Dim Cp As ConsultarCobrosEmitidasParams = Nothing 'Es la clase que se usará para comunicar con Aeat
            Dim Certificado As X509Certificate2 = Nothing
            Dim TitularNif As String = String.Empty
            Dim TitularNombre As String = String.Empty
            If GetDatosTitular(acy_id, TitularNif, TitularNombre, Certificado) Then
                Cp = New ConsultarCobrosEmitidasParams() With {.cert = Certificado,
                                                               .acy_id = acy_id,
                                                               .TitularNif = TitularNif,
                                                               .TitularNombre = TitularNombre,
                                                               .Ejercicio = Ejercicio,
                                                               .Periodo = Periodo
                                                                }
                oAeatComm.M_ConsultarCobrosEmitidas(Cp)
            End If
            Return Cp
        End Function
#End Region

    End Class

End Namespace
