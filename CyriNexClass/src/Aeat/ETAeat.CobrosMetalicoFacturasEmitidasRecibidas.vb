' Loads pending cash collections, issued invoices and received invoices from the database, counts
' them by status, sends them through oAeatComm, and runs queries against the same channel. Each
' Carga method takes the acy_id, runs a select that returns one id per row, and builds a full
' object per id with M_Load. It then sets the Altas/Modif/Baja counters, but only for operations
' enabled in P_PreparaDatos. Each Enviar method reads the list a Carga method left in the shared
' list property, so it returns Nothing until that list exists. Enviar and Consulta methods first
' get the holder's NIF, name and certificate from GetDatosTitular and stop if it returns False.
Imports BrisaNex
Imports ET_System
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography
Imports LumenWorks.Framework.IO.Csv
Imports BrisaNex.ET_PermCode

Namespace Aeat
    Partial Public Class ETAeat
        Implements IDisposable

#Region "Varios"

#End Region


#Region "Cobros Emitidas"

        ''' <summary>
        ''' Set only when a send was actually attempted, which needs a non-empty list. Otherwise it
        ''' keeps the value from the previous call.
        ''' </summary>
        Public Property P_ParamsCobrosEmitidas As EnviarCobrosEmitidasParams

        ''' <summary>
        ''' Returns Nothing if the list is Nothing, no operation is enabled, GetDatosTitular fails
        ''' or no certificate comes back. With an empty list it returns the filled params without
        ''' sending anything.
        ''' </summary>
        Public Function M_EnviarCobrosEmitidas(acy_id As Integer) As EnviarCobrosEmitidasParams
            Dim oParams As EnviarCobrosEmitidasParams = Nothing

            If Not P_lstCobrosEmitidas Is Nothing Then
                ' Any one of the three enabled operations is enough to go on. The counts per
                ' status are not consulted here.
                If P_PreparaDatos.CobrosFacturasEmitidasAlta = True OrElse P_PreparaDatos.CobrosFacturasEmitidasModif OrElse P_PreparaDatos.CobrosFacturasEmitidasBaja Then
                    Dim cert As X509Certificates.X509Certificate2 = Nothing
                    Dim TitularNif As String = String.Empty
                    Dim TitularNombre As String = String.Empty

                    If GetDatosTitular(acy_id, TitularNif, TitularNombre, cert) = True Then
                        ' Of the Enviar methods, only this one also refuses to build params when
                        ' the certificate is Nothing.
                        If Not cert Is Nothing Then
                            oParams = New EnviarCobrosEmitidasParams() With {.TitularNif = TitularNif, .TitularNombre = TitularNombre, .lstCobrosEmitidas = P_lstCobrosEmitidas, .acy_id = acy_id, .cert = cert}
                            ' An empty list skips the send, so P_ParamsCobrosEmitidas is not
                            ' updated.
                            If P_lstCobrosEmitidas.Count > 0 Then
                                Try
                                    oAeatComm.M_EnviarCobrosEmitida(oParams)
                                Catch ex As Exception
                                    ' A relative file name resolves against the process's current
                                    ' directory, and AppendAllText creates the file if it is
                                    ' missing. The exception is logged and raised as an event, not
                                    ' rethrown, so the caller only sees it through E_Message.
                                    File.AppendAllText("alvirioCobrosEmitidas.log", DateTime.Now.ToString & Space(1) & ex.ToString & Environment.NewLine)
                                    RaiseEvent E_Message(ex.ToString, EventLogEntryType.Error)
                                End Try
                                ' Assigned after the Try block, so a send that threw still
                                ' replaces the stored params.
                                P_ParamsCobrosEmitidas = oParams
                            End If
                        End If
                    End If
                End If
            End If


            Return oParams
        End Function
#End Region

#Region "Cobros Metalico"
        ''' <summary>
        ''' Filled by CargaCobrosMetalicoPendientes and read by M_EnviarCobrosMetalico.
        ''' </summary>
        Public Property P_lstCobrosMetalico As List(Of Facturas.CobroMetalico)
        ''' <summary>
        ''' The three counters are recomputed on each load. A counter stays 0 when its operation is
        ''' disabled in P_PreparaDatos.
        ''' </summary>
        Public Property P_CobrosMetalicoAltas As Integer
        Public Property P_CobrosMetalicoModif As Integer
        Public Property P_CobrosMetalicoBaja As Integer

        ''' <summary>
        ''' The counters are zeroed first so that disabled operations report 0. If no operation is
        ''' enabled, the list is left untouched and keeps whatever an earlier call loaded.
        ''' </summary>
        Public Sub CargaCobrosMetalicoPendientes(acy_id As Integer)
            P_CobrosMetalicoAltas = 0
            P_CobrosMetalicoModif = 0
            P_CobrosMetalicoBaja = 0

            If P_PreparaDatos.CobrosMetalicoAlta = True OrElse P_PreparaDatos.CobrosMetalicoModif OrElse P_PreparaDatos.CobrosMetalicoBaja Then
                ' SqlParameter binds by name, so "loacyid" has to match the name the select text
                ' uses.
                Dim pMET(0) As SqlClient.SqlParameter
                pMET(0) = New SqlClient.SqlParameter("loacyid", SqlDbType.Int)
                pMET(0).Value = acy_id

                Dim dtSql As DataTable = P_Data.M_DBSQLExec(SqlSelectCobrosMetalicoPendientes, "TMP_PENDIENTES", False, False, pMET)

                ' A new list replaces the previous one on each load, so objects from an earlier
                ' run are dropped.
                P_lstCobrosMetalico = New List(Of Facturas.CobroMetalico)
                For Each drSql As DataRow In dtSql.Rows
                    ' Column 0 is the id from the select. CInt throws if it is DBNull.
                    Dim o As New Facturas.CobroMetalico(P_Data) With {.icm_id = CInt(drSql(0))}
                    ' M_Load fills the object from its id. No error from P_Data is checked here,
                    ' unlike the issued-invoice load.
                    o.M_Load()
                    P_lstCobrosMetalico.Add(o)
                Next
                ' The list holds every row the select returned, and each counter counts only one
                ' status. For example, with 5 loaded items, 3 PendienteAlta and 2 PendienteBaja,
                ' and Baja disabled, the counters end as Altas 3, Modif 0, Baja 0.
                If P_PreparaDatos.CobrosMetalicoAlta Then
                    P_CobrosMetalicoAltas = P_lstCobrosMetalico.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteAlta).Count
                End If
                If P_PreparaDatos.CobrosMetalicoModif Then
                    P_CobrosMetalicoModif = P_lstCobrosMetalico.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteModif).Count
                End If
                If P_PreparaDatos.CobrosMetalicoBaja Then
                    P_CobrosMetalicoBaja = P_lstCobrosMetalico.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteBaja).Count
                End If
            End If
        End Sub

        ''' <summary>
        ''' Does not use the loaded list. It returns Nothing when GetDatosTitular fails, and
        ''' otherwise returns the same params object that was passed to M_ConsultarCobrosMetalico.
        ''' There is no Try here, so an exception from the call reaches the caller.
        ''' </summary>
        Public Function M_ConsultaCobrosMetalico(acy_id As Integer, Ejercicio As Integer) As ConsultarCobrosMetalicoParams
            Dim oParams As ConsultarCobrosMetalicoParams = Nothing
            Dim cert As X509Certificates.X509Certificate2 = Nothing
            Dim TitularNif As String = String.Empty
            Dim TitularNombre As String = String.Empty

            If GetDatosTitular(acy_id, TitularNif, TitularNombre, cert) = True Then
                oParams = New ConsultarCobrosMetalicoParams
                oParams.cert = cert
                oParams.acy_id = acy_id
                oParams.TitularNif = TitularNif
                oParams.TitularNombre = TitularNombre
                oParams.Ejercicio = Ejercicio

                oAeatComm.M_ConsultarCobrosMetalico(oParams)
            End If

            Return oParams
        End Function

        ''' <summary>
        ''' Same rule as P_ParamsCobrosEmitidas: updated only when the list was non-empty and a send
        ''' was attempted.
        ''' </summary>
        Public Property P_ParamsCobrosMetalico As EnviarCobrosMetalicoParams

        ''' <summary>
        ''' Same flow as M_EnviarCobrosEmitidas, but without the certificate check. The params also
        ''' carry P_PreparaDatos, so the comm layer receives the enabled-operation flags along with
        ''' the whole list.
        ''' </summary>
        Public Function M_EnviarCobrosMetalico(acy_id As Integer) As EnviarCobrosMetalicoParams
            Dim oParams As EnviarCobrosMetalicoParams = Nothing

            If Not P_lstCobrosMetalico Is Nothing Then
                If P_PreparaDatos.CobrosMetalicoAlta = True OrElse P_PreparaDatos.CobrosMetalicoModif OrElse P_PreparaDatos.CobrosMetalicoBaja Then
                    Dim cert As X509Certificates.X509Certificate2 = Nothing
                    Dim TitularNif As String = String.Empty
                    Dim TitularNombre As String = String.Empty

                    If GetDatosTitular(acy_id, TitularNif, TitularNombre, cert) = True Then
                        oParams = New EnviarCobrosMetalicoParams With {.TitularNif = TitularNif, .TitularNombre = TitularNombre, .lstCobrosMetalico = P_lstCobrosMetalico, .acy_id = acy_id, .cert = cert, .P_PreparaDatos = P_PreparaDatos}
                        ' An empty list returns params without sending and leaves
                        ' P_ParamsCobrosMetalico unchanged.
                        If P_lstCobrosMetalico.Count > 0 Then
                            Try
                                oAeatComm.M_EnviarCobrosMetalico(oParams)
                            Catch ex As Exception
                                ' Errors are written to a separate log file per kind of send and
                                ' reported through E_Message, not rethrown.
                                File.AppendAllText("alvirioCobrosMetalicos.log", DateTime.Now.ToString() & Space(1) & ex.ToString() & Environment.NewLine)
                                RaiseEvent E_Message(ex.ToString(), EventLogEntryType.Error)
                            End Try
                            P_ParamsCobrosMetalico = oParams
                        End If
                    End If
                End If
            End If

            Return oParams
        End Function
#End Region

#Region "Facturas Emitidas"

        Public Property P_lstFacturasEmitidas As List(Of Facturas.Emitida)
        Public Property P_FacturasEmitidasAltas As Integer
        Public Property P_FacturasEmitidasModif As Integer
        Public Property P_FacturasEmitidasBaja As Integer

        ''' <summary>
        ''' The list is recreated before the query runs. A failed query therefore leaves an empty
        ''' list, not stale data, and the counters then stay at 0.
        ''' </summary>
        Public Sub CargaFacturasEmitidasPendientes(acy_id As Integer)
            P_FacturasEmitidasAltas = 0
            P_FacturasEmitidasModif = 0
            P_FacturasEmitidasBaja = 0

            If P_PreparaDatos.FacturasEmitidasAlta = True OrElse P_PreparaDatos.FacturasEmitidasModif OrElse P_PreparaDatos.FacturasEmitidasBaja Then
                RaiseEvent E_Message("Buscando facturas emitidas...", EventLogEntryType.Information)
                P_lstFacturasEmitidas = New List(Of Facturas.Emitida)

                '----------------------------------------------------------------------------------------------------------
                ' En la select sólo traemos el id (lo más ligero posible, por si hubiese muchos registros)
                '----------------------------------------------------------------------------------------------------------
                Dim pENS(0) As SqlParameter
                pENS(0) = New SqlParameter("loacyid", SqlDbType.Int)
                pENS(0).Value = acy_id

                ' Only ids are selected. Each invoice is loaded in full later by its own M_Load.
                Dim dt As DataTable = P_Data.M_DBSQLExec(SqlSelectFacturasEmitidasPendientes, "TMP_PENDIENTE", False, False, pENS)

                If Not dt Is Nothing Then
                    RaiseEvent E_Message("Cargando fras emitidas...", EventLogEntryType.Information)
                    For Each dr As DataRow In dt.Rows
                        ' Field(Of Integer) throws if column 0 is DBNull.
                        Dim oEmitida As New Facturas.Emitida(P_Data) With {.ife_id = dr.Field(Of Integer)(0)}
                        oEmitida.M_Load()
                        ' A load error is detected through P_Data's shared error text, not through
                        ' an exception. The first non-empty text stops the loop, and invoices
                        ' loaded before it stay in the list.
                        If String.IsNullOrEmpty(P_Data.P_ErrorDescription) Then
                            RaiseEvent E_Message("Cargando fra emitida " & oEmitida.ife_eminum, EventLogEntryType.Information)
                            P_lstFacturasEmitidas.Add(oEmitida)
                        Else
                            RaiseEvent E_Message(P_Data.P_ErrorDescription, EventLogEntryType.Error)
                            Exit For
                        End If
                    Next
                Else
                    ' A Nothing table means the query failed. The error text from P_Data is
                    ' reported, and the list stays empty.
                    RaiseEvent E_Message(P_Data.P_ErrorDescription, EventLogEntryType.Error)
                End If
                RaiseEvent E_Message("Contando fras emitidas...", EventLogEntryType.Information)

                ' Counting also runs after a stopped loop, so the counters reflect only the
                ' invoices loaded before the error.
                If P_PreparaDatos.FacturasEmitidasAlta Then
                    P_FacturasEmitidasAltas = P_lstFacturasEmitidas.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteAlta).Count
                End If
                If P_PreparaDatos.FacturasEmitidasModif Then
                    P_FacturasEmitidasModif = P_lstFacturasEmitidas.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteModif).Count
                End If
                If P_PreparaDatos.FacturasEmitidasBaja Then
                    P_FacturasEmitidasBaja = P_lstFacturasEmitidas.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteBaja).Count
                End If
            End If
        End Sub

        ''' <summary>
        ''' Like M_ConsultaCobrosMetalico, but it also passes a period byte. It returns Nothing when
        ''' GetDatosTitular fails.
        ''' </summary>
        Public Function M_ConsultaFacturasEmitidas(acy_id As Integer, Ejercicio As Integer, Periodo As Byte) As ConsultarFacturasEmitidasParams
            Dim oParams As ConsultarFacturasEmitidasParams = Nothing
            Dim cert As X509Certificates.X509Certificate2 = Nothing
            Dim TitularNif As String = String.Empty
            Dim TitularNombre As String = String.Empty

            If GetDatosTitular(acy_id, TitularNif, TitularNombre, cert) = True Then
                oParams = New ConsultarFacturasEmitidasParams
                oParams.cert = cert
                oParams.acy_id = acy_id
                oParams.TitularNif = TitularNif
                oParams.TitularNombre = TitularNombre
                oParams.Ejercicio = Ejercicio
                oParams.Periodo = Periodo

                oAeatComm.M_ConsultarFacturasEmitidas(oParams)
            End If

            Return oParams
        End Function

        ''' <summary>
        ''' Updated only when the issued-invoice list was non-empty and a send was attempted.
        ''' </summary>
        Public Property P_ParamsEmitidas As EnviarFacturasEmitidasParams

        ''' <summary>
        ''' Follows the cash-collection send: no certificate check, P_PreparaDatos is passed on, and
        ''' an empty list returns params without sending.
        ''' </summary>
        Public Function M_EnviarFacturasEmitidas(acy_id As Integer) As EnviarFacturasEmitidasParams
            Dim oParams As EnviarFacturasEmitidasParams = Nothing

            If Not P_lstFacturasEmitidas Is Nothing Then
                If P_PreparaDatos.FacturasEmitidasAlta = True OrElse P_PreparaDatos.FacturasEmitidasModif OrElse P_PreparaDatos.FacturasEmitidasBaja Then
                    Dim cert As X509Certificates.X509Certificate2 = Nothing
                    Dim TitularNif As String = String.Empty
                    Dim TitularNombre As String = String.Empty

                    If GetDatosTitular(acy_id, TitularNif, TitularNombre, cert) = True Then
                        oParams = New EnviarFacturasEmitidasParams With {.TitularNif = TitularNif, .TitularNombre = TitularNombre, .lstFacturas = P_lstFacturasEmitidas, .acy_id = acy_id, .cert = cert, .P_PreparaDatos = P_PreparaDatos}
                        If P_lstFacturasEmitidas.Count > 0 Then
                            Try
                                oAeatComm.M_EnviarFacturasEmitidas(oParams)
                            Catch ex As Exception
                                ' Logged and raised as an event, not rethrown. P_ParamsEmitidas is
                                ' still assigned below.
                                File.AppendAllText("alvirioFacturasEmitidas.log", DateTime.Now.ToString() & Space(1) & ex.ToString() & Environment.NewLine)
                                RaiseEvent E_Message(ex.ToString(), EventLogEntryType.Error)
                            End Try
                            P_ParamsEmitidas = oParams

                        End If
                    End If
                End If
            End If

            Return oParams
        End Function

#End Region

#Region "Facturas Recibidas"
        Public Property P_lstFacturasRecibidas As List(Of Facturas.Recibida)
        Public Property P_FacturasRecibidasAltas As Integer
        Public Property P_FacturasRecibidasModif As Integer
        Public Property P_FacturasRecibidasBaja As Integer

        ''' <summary>
        ''' The counters are reset before anything else, so a failed query or disabled operations
        ''' report 0.
        ''' </summary>
        Public Sub CargaFacturasRecibidasPendientes(acy_id As Integer)
            P_FacturasRecibidasAltas = 0
            P_FacturasRecibidasModif = 0
            P_FacturasRecibidasBaja = 0
            If P_PreparaDatos.FacturasRecibidasAlta = True OrElse P_PreparaDatos.FacturasRecibidasModif OrElse P_PreparaDatos.FacturasRecibidasBaja Then
                RaiseEvent E_Message("Buscando facturas recibidas...", EventLogEntryType.Information)
                Dim pENS(0) As SqlParameter
                pENS(0) = New SqlParameter("loacyid", SqlDbType.Int)
                pENS(0).Value = acy_id

                Dim dtSql As DataTable = P_Data.M_DBSQLExec(SqlSelectFacturasRecibidasPendientes, "TMP_PENDIENTES", False, False, pENS)
                ' When the query fails, the list is not reassigned and keeps whatever an earlier
                ' call left in it (or Nothing), while the counters stay at zero.
                If Not dtSql Is Nothing Then
                    ' Created only after the query succeeds. This is why a failed query leaves the
                    ' earlier list in place, as noted below.
                    P_lstFacturasRecibidas = New List(Of Facturas.Recibida)

                    RaiseEvent E_Message("Cargando fras recibidas...", EventLogEntryType.Information)
                    For Each drSql As DataRow In dtSql.Rows
                        ' CInt throws if column 0 is DBNull, and this line sits outside the Try,
                        ' so that exception leaves the method.
                        Dim oRecibida = New Facturas.Recibida(P_Data) With {.ifr_id = CInt(drSql(0))}
                        ' An exception from M_Load ends the loop. The failing invoice is not
                        ' added and earlier ones are kept.
                        Try
                            oRecibida.M_Load()
                        Catch ex As Exception
                            RaiseEvent E_Message(ex.ToString, EventLogEntryType.Error)
                            Exit For
                        End Try
                        ' Reached only when M_Load did not throw, so only invoices that loaded
                        ' fully are added.
                        RaiseEvent E_Message("Cargando fra recibida " & oRecibida.ifr_eminum, EventLogEntryType.Information)
                        P_lstFacturasRecibidas.Add(oRecibida)
                    Next
                    RaiseEvent E_Message("Contando fras recibidas...", EventLogEntryType.Information)
                    ' As with issued invoices, the counters cover only what was loaded before any
                    ' exception stopped the loop.
                    If P_PreparaDatos.FacturasRecibidasAlta Then
                        P_FacturasRecibidasAltas = P_lstFacturasRecibidas.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteAlta).Count
                    End If
                    If P_PreparaDatos.FacturasRecibidasModif Then
                        P_FacturasRecibidasModif = P_lstFacturasRecibidas.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteModif).Count
                    End If
                    If P_PreparaDatos.FacturasRecibidasBaja Then
                        P_FacturasRecibidasBaja = P_lstFacturasRecibidas.FindAll(Function(x) x.P_StatusComm = Facturas.InvRegistro.valPendienteBaja).Count
                    End If
                Else
                    ' The message blames the connection, but any Nothing result from M_DBSQLExec
                    ' lands here.
                    RaiseEvent E_Message("Error conectando a BBDD " & P_Data.P_ErrorDescription, EventLogEntryType.Error)
                End If
            End If
        End Sub


        ''' <summary>
        ''' Unlike the other Consulta methods, it returns an empty, non-Nothing params object when
        ''' GetDatosTitular fails. Callers cannot tell failure apart by checking for Nothing.
        ''' </summary>
        Public Function M_ConsultaFacturasRecibidas(acy_id As Integer, Ejercicio As Integer, Periodo As Byte) As ConsultarFacturasRecibidasParams
            Dim oParams As ConsultarFacturasRecibidasParams = New ConsultarFacturasRecibidasParams
            Dim cert As X509Certificates.X509Certificate2 = Nothing
            Dim TitularNif As String = String.Empty
            Dim TitularNombre As String = String.Empty

            If GetDatosTitular(acy_id, TitularNif, TitularNombre, cert) = True Then
                ' A second object replaces the one created above, so a successful call always
                ' works on a fresh instance.
                oParams = New ConsultarFacturasRecibidasParams
                oParams.cert = cert
                oParams.acy_id = acy_id
                oParams.TitularNif = TitularNif
                oParams.TitularNombre = TitularNombre
                oParams.Ejercicio = Ejercicio
                oParams.Periodo = Periodo

                oAeatComm.M_ConsultarFacturasRecibidas(oParams)
            End If

            Return oParams
        End Function

        ''' <summary>
        ''' Updated only when the received-invoice list was non-empty and a send was attempted.
        ''' </summary>
        Public Property P_ParamsRecibidas As EnviarFacturasRecibidasParams

        ''' <summary>
        ''' Has no access modifier, and in a VB class a method without one is Public. It follows the
        ''' same flow as M_EnviarFacturasEmitidas.
        ''' </summary>
        Function M_EnviarFacturasRecibidas(acy_id As Integer) As EnviarFacturasRecibidasParams
            Dim oParams As EnviarFacturasRecibidasParams = Nothing

            If Not P_lstFacturasRecibidas Is Nothing Then
                If P_PreparaDatos.FacturasRecibidasAlta = True OrElse P_PreparaDatos.FacturasRecibidasModif OrElse P_PreparaDatos.FacturasRecibidasBaja Then
                    Dim cert As X509Certificates.X509Certificate2 = Nothing
                    Dim TitularNif As String = String.Empty
                    Dim TitularNombre As String = String.Empty

                    If GetDatosTitular(acy_id, TitularNif, TitularNombre, cert) = True Then
                        oParams = New EnviarFacturasRecibidasParams With {.TitularNif = TitularNif, .TitularNombre = TitularNombre, .lstFacturas = P_lstFacturasRecibidas, .acy_id = acy_id, .cert = cert, .P_PreparaDatos = P_PreparaDatos}
                        ' An empty list skips the send and leaves P_ParamsRecibidas unchanged, but
                        ' the params are still returned.
                        If P_lstFacturasRecibidas.Count > 0 Then
                            Try
                                oAeatComm.M_EnviarFacturasRecibidas(oParams)
                            Catch ex As Exception
                                File.AppendAllText("alvirioFacturasRecibidas.log", DateTime.Now.ToString() & Space(1) & ex.ToString() & Environment.NewLine)
                                RaiseEvent E_Message(ex.ToString(), EventLogEntryType.Error)
                            End Try
                            ' Assigned even when the send threw, because the exception was only
                            ' logged and raised as an event.
                            P_ParamsRecibidas = oParams
                        End If
                    End If
                End If
            End If

            Return oParams
        End Function

#End Region

#Region "Inmuebles"
#End Region

    End Class

End Namespace
