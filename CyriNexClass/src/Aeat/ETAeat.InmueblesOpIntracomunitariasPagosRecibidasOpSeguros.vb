' Loads, counts, queries and sends four kinds of pending records for one account id: Inmueble,
' OpIntracomunitaria, PagoRecibida and OpSeguro. Each kind follows the same pattern. A
' Carga…Pendientes method runs an SQL query with the parameter loacyid, builds one object per
' returned row via M_Load, keeps the list in a property and counts items per pending status. A
' M_Consulta… method gets the holder's NIF, name and certificate from GetDatosTitular and passes a
' params object to oAeatComm. A M_Enviar… method wraps the loaded list in a header object and
' sends it through oAeatComm. The Carga method must run before the matching M_Enviar method, and
' the flags in P_PreparaDatos decide whether either one does anything.
Imports CyriNexClass.Facturas

Namespace Aeat
Partial Public Class ETAeat
    Implements IDisposable

    ''' <summary>
    ''' Filled by CargaInmueblesPendientes and read by M_EnviarInmuebles. The same List instance,
    ''' not a copy, is handed to the send header.
    ''' </summary>
    Public Property P_lstInmuebles As List(Of Inmueble)
    ''' <summary>
    ''' The three counters hold how many loaded items have each pending status. A counter stays 0
    ''' when its flag in P_PreparaDatos is off.
    ''' </summary>
    Public Property P_InmueblesAltas As Integer
    Public Property P_InmueblesModif As Integer
    Public Property P_InmueblesBaja As Integer


#Region "Inmuebles"

    ''' <summary>
    ''' Counters are reset before the flag check, so disabled flags always report 0. When all three
    ''' flags are off, the method exits before P_lstInmuebles is touched, so any list from an
    ''' earlier call is kept.
    ''' </summary>
    Public Sub CargaInmueblesPendientes(acy_id As Integer)
        Me.P_InmueblesAltas = 0
        Me.P_InmueblesModif = 0
        Me.P_InmueblesBaja = 0

        If Me.P_PreparaDatos.InmueblesAlta = False AndAlso Me.P_PreparaDatos.InmueblesModif = False AndAlso Me.P_PreparaDatos.InmueblesBaja = False Then
            Exit Sub
        End If

        RaiseEvent E_Message("Buscando Inmuebles...", EventLogEntryType.Information)

        ' The list is replaced before the query, so a failed query leaves an empty list and all
        ' counts at 0.
        Me.P_lstInmuebles = New List(Of Inmueble)
        Dim oparamSql(0) As SqlClient.SqlParameter
        Dim oParam As SqlClient.SqlParameter
        oParam = New SqlClient.SqlParameter("loacyid", SqlDbType.Int)
        oParam.Value = acy_id
        oparamSql(0) = oParam

        ' A Nothing table is treated as a failed query; the error text from
        ' P_Data.P_ErrorDescription is reported and nothing is loaded.
        Dim tbPendientes As DataTable = Me.P_Data.M_DBSQLExec(SqlSelectInmueblesPendientes, "TMP_PENDIENTE", False, False, oparamSql)
        If tbPendientes IsNot Nothing Then
            RaiseEvent E_Message("Cargando Inmuebles...", EventLogEntryType.Information)
            For Each dtrPendiente As DataRow In tbPendientes.Rows
                Dim oInmueble As New Inmueble(Me.P_Data)
                ' Column 0 of each row holds the id that M_Load uses to read the full record.
                oInmueble.imb_id = dtrPendiente.Field(Of Integer)(0)
                oInmueble.M_Load()
                ' After each M_Load, the shared P_Data.P_ErrorDescription is checked. The first
                ' non-empty value stops the loop, keeps the items already added and drops the
                ' failing one and all later rows.
                If String.IsNullOrEmpty(Me.P_Data.P_ErrorDescription) = True Then
                    RaiseEvent E_Message("Cargando Inmueble " + oInmueble.imb_inmref, EventLogEntryType.Information)
                    Me.P_lstInmuebles.Add(oInmueble)
                Else
                    RaiseEvent E_Message(Me.P_Data.P_ErrorDescription, EventLogEntryType.Error)
                    Exit For
                End If
            Next
        Else
            RaiseEvent E_Message(Me.P_Data.P_ErrorDescription, EventLogEntryType.Error)
        End If

        RaiseEvent E_Message("Contando Inmuebles...", EventLogEntryType.Information)
        ' Items whose status matches none of the three values stay in the list but are not
        ' counted. Example: statuses Alta, Alta, Modif, Baja with only the Alta and Baja flags on
        ' give Altas=2, Modif=0, Baja=1.
        If Me.P_PreparaDatos.InmueblesAlta = True Then
            Me.P_InmueblesAltas = Me.P_lstInmuebles.FindAll(Function(x As Inmueble) x.P_StatusComm = InvRegistro.valPendienteAlta).Count
        End If
        If Me.P_PreparaDatos.InmueblesModif = True Then
            Me.P_InmueblesModif = Me.P_lstInmuebles.FindAll(Function(x As Inmueble) x.P_StatusComm = InvRegistro.valPendienteModif).Count
        End If
        If Me.P_PreparaDatos.InmueblesBaja = True Then
            Me.P_InmueblesBaja = Me.P_lstInmuebles.FindAll(Function(x As Inmueble) x.P_StatusComm = InvRegistro.valPendienteBaja).Count
        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing when GetDatosTitular returns False, and in that case no query is made.
    ''' Otherwise the filled params object is returned after M_ConsultarInmuebles has run, so the
    ''' caller sees whatever that call set on it.
    ''' </summary>
    Function M_ConsultaInmuebles(acy_id As Integer, Ejercicio As Integer, Periodo As Byte) As ConsultarInmueblesParams
        Dim oParamsT As ConsultarInmueblesParams = Nothing
        Dim TitularNif As String
        Dim TitularNombre As String
        Dim cert As Security.Cryptography.X509Certificates.X509Certificate2 = Nothing

        TitularNif = String.Empty
        TitularNombre = String.Empty

        If Me.GetDatosTitular(acy_id, TitularNif, TitularNombre, cert) Then
            oParamsT = New ConsultarInmueblesParams
            oParamsT.cert = cert
            oParamsT.acy_id = acy_id
            oParamsT.TitularNif = TitularNif
            oParamsT.TitularNombre = TitularNombre
            oParamsT.Ejercicio = Ejercicio
            oParamsT.Periodo = Periodo

            Me.oAeatComm.M_ConsultarInmuebles(oParamsT)
        End If

        Return oParamsT
    End Function

    ''' <summary>
    ''' Holds the header of the last send attempt. It is only assigned when the list was non-empty,
    ''' so an empty run leaves the previous value in place.
    ''' </summary>
    Public Property P_ParamInmuebles As EnviarInmueblesParams

    ''' <summary>
    ''' Returns Nothing in three cases: the list was never loaded, all three Inmuebles flags are
    ''' off, or the holder data is unavailable. With an empty list it returns a header without
    ''' sending anything.
    ''' </summary>
    Function M_EnviarInmuebles(acy_id As Integer) As EnviarInmueblesParams
        Dim CabeceraT As EnviarInmueblesParams = Nothing
        If Me.P_lstInmuebles Is Nothing Then
            M_EnviarInmuebles = Nothing
            Exit Function
        End If

        If Me.P_PreparaDatos.InmueblesAlta = False AndAlso Me.P_PreparaDatos.InmueblesModif = False AndAlso Me.P_PreparaDatos.InmueblesBaja = False Then
            M_EnviarInmuebles = Nothing
            Exit Function
        End If

        Dim TitularNif As String
        Dim TitularNombre As String
        Dim cert As Security.Cryptography.X509Certificates.X509Certificate2 = Nothing

        TitularNif = String.Empty
        TitularNombre = String.Empty

        If Not Me.GetDatosTitular(acy_id, TitularNif, TitularNombre, cert) Then
            M_EnviarInmuebles = Nothing
            Exit Function
        End If

        ' lstFacturas receives the Inmueble list itself. The same P_PreparaDatos object is passed
        ' along so the sender gets the same flags used for counting.
        CabeceraT = New EnviarInmueblesParams With {.TitularNif = TitularNif,
                                           .TitularNombre = TitularNombre,
                                           .lstFacturas = Me.P_lstInmuebles,
                                           .acy_id = acy_id, .cert = cert,
                                           .P_PreparaDatos = Me.P_PreparaDatos}

        If Me.P_lstInmuebles.Count > 0 Then
            ' Send exceptions are caught here, so the method returns normally. The exception text,
            ' prefixed with the current time and a space, is appended to alvirioInmuebles.log,
            ' resolved against the current directory, and then raised through E_Message.
            Try
                Me.oAeatComm.M_EnviarInmuebles(CabeceraT)
            Catch ex As Exception
                IO.File.AppendAllText("alvirioInmuebles.log", Date.Now.ToString & Space(1) & ex.ToString & Environment.NewLine)
                RaiseEvent E_Message(ex.ToString, EventLogEntryType.Error)
            End Try

            ' Set whether or not the send threw, so this property alone does not show success.
            Me.P_ParamInmuebles = CabeceraT
        End If
        Return CabeceraT
    End Function

#End Region

#Region "OpIntracom"

    ''' <summary>
    ''' Filled by CargaOpIntracomPendientes and read by M_EnviarOpIntracom. Each counter stays 0
    ''' when its flag is off.
    ''' </summary>
    Public Property P_lstOpIntracom As List(Of OpIntracomunitaria)
    Public Property P_OpIntracomAltas As Integer
    Public Property P_OpIntracomModif As Integer
    Public Property P_OpIntracomBaja As Integer
    ''' <summary>
    ''' Same flow as CargaInmueblesPendientes, except that no progress messages are raised and
    ''' P_ErrorDescription is not checked after M_Load. Every returned row is added to the list.
    ''' </summary>
    Public Sub CargaOpIntracomPendientes(acy_id As Integer)
        Me.P_OpIntracomAltas = 0
        Me.P_OpIntracomModif = 0
        Me.P_OpIntracomBaja = 0
        If Me.P_PreparaDatos.OpIntracomAlta = False AndAlso Me.P_PreparaDatos.OpIntracomModif = False AndAlso Me.P_PreparaDatos.OpIntracomBaja = False Then
            Exit Sub
        End If
        Dim oparamSql(0) As SqlClient.SqlParameter
        Dim oParam As SqlClient.SqlParameter
        oParam = New SqlClient.SqlParameter("loacyid", SqlDbType.Int)
        oParam.Value = acy_id
        oparamSql(0) = oParam

        Dim iTabla As DataTable = Me.P_Data.M_DBSQLExec(SqlSelectOpIntracomPendientes, "TMP_PENDIENTES", False, False, oparamSql)
        ' The list is replaced only after the query has run. If the query throws, the
        ' previous P_lstOpIntracom is kept.
        Me.P_lstOpIntracom = New List(Of OpIntracomunitaria)
        For Each iRow As DataRow In iTabla.Rows
            Dim iOpIntra As New OpIntracomunitaria(Me.P_Data)
            ' CInt converts the first column to the id that M_Load reads by.
            iOpIntra.iop_id = CInt(iRow(0))
            iOpIntra.M_Load()
            Me.P_lstOpIntracom.Add(iOpIntra)
        Next

        ' Each count runs only when its flag is on; otherwise the zero set at the top remains.
        If Me.P_PreparaDatos.OpIntracomAlta Then Me.P_OpIntracomAltas = Me.P_lstOpIntracom.FindAll(Function(x As OpIntracomunitaria) x.P_StatusComm = InvRegistro.valPendienteAlta).Count
        If Me.P_PreparaDatos.OpIntracomModif Then Me.P_OpIntracomModif = Me.P_lstOpIntracom.FindAll(Function(x As OpIntracomunitaria) x.P_StatusComm = InvRegistro.valPendienteModif).Count
        If Me.P_PreparaDatos.OpIntracomBaja Then Me.P_OpIntracomBaja = Me.P_lstOpIntracom.FindAll(Function(x As OpIntracomunitaria) x.P_StatusComm = InvRegistro.valPendienteBaja).Count
    End Sub

    ''' <summary>
    ''' Returns Nothing without querying when GetDatosTitular returns False, the same as
    ''' M_ConsultaInmuebles.
    ''' </summary>
    Function M_ConsultaOpIntracom(acy_id As Integer, Ejercicio As Integer, Periodo As Byte) As ConsultarOpIntracomParams
        Dim oParamsT As ConsultarOpIntracomParams = Nothing
        Dim TitularNif As String
        Dim TitularNombre As String
        Dim cert As Security.Cryptography.X509Certificates.X509Certificate2 = Nothing

        TitularNif = String.Empty
        TitularNombre = String.Empty

        If Me.GetDatosTitular(acy_id, TitularNif, TitularNombre, cert) Then
            oParamsT = New ConsultarOpIntracomParams With {.cert = cert,
                                                               .acy_id = acy_id,
                                                               .TitularNif = TitularNif,
                                                               .TitularNombre = TitularNombre,
                                                               .Ejercicio = Ejercicio,
                                                               .Periodo = Periodo}


            Me.oAeatComm.M_ConsultarOpIntracom(oParamsT)
        End If

        Return oParamsT
    End Function

    Public Property P_ParamsOpIntracom As EnviarOpIntracomParams
    ''' <summary>
    ''' Same rules as M_EnviarInmuebles. A send error is logged to alvirioOpIntracoms.log and raised,
    ''' then P_ParamsOpIntracom is set anyway.
    ''' </summary>
    Function M_EnviarOpIntracom(acy_id As Integer) As EnviarOpIntracomParams
        Dim CabeceraT As EnviarOpIntracomParams = Nothing
        If Me.P_lstOpIntracom Is Nothing Then
            M_EnviarOpIntracom = Nothing
            Exit Function
        End If

        If Me.P_PreparaDatos.OpIntracomAlta = False AndAlso Me.P_PreparaDatos.OpIntracomModif = False AndAlso Me.P_PreparaDatos.OpIntracomBaja = False Then
            M_EnviarOpIntracom = Nothing
            Exit Function
        End If

        Dim TitularNif As String
        Dim TitularNombre As String
        Dim cert As Security.Cryptography.X509Certificates.X509Certificate2 = Nothing

        TitularNif = String.Empty
        TitularNombre = String.Empty

        If Not Me.GetDatosTitular(acy_id, TitularNif, TitularNombre, cert) Then
            M_EnviarOpIntracom = Nothing
            Exit Function
        End If

        ' The header carries the list instance and the same P_PreparaDatos object used when
        ' counting.
        CabeceraT = New EnviarOpIntracomParams With {.TitularNif = TitularNif,
                                           .TitularNombre = TitularNombre,
                                           .lstOpIntracom = Me.P_lstOpIntracom,
                                           .acy_id = acy_id, .cert = cert,
                                           .P_PreparaDatos = Me.P_PreparaDatos}

        If Me.P_lstOpIntracom.Count > 0 Then
            Try
                Me.oAeatComm.M_EnviarOpIntracom(CabeceraT)
            Catch ex As Exception
                IO.File.AppendAllText("alvirioOpIntracoms.log", Date.Now.ToString & Space(1) & ex.ToString & Environment.NewLine)
                RaiseEvent E_Message(ex.ToString, EventLogEntryType.Error)
            End Try

            Me.P_ParamsOpIntracom = CabeceraT
        End If
        Return CabeceraT
    End Function

#End Region

#Region "PagosFacturasRecibidas"
    ''' <summary>
    ''' Filled by CargaPagosFacturasRecibidasPendientes and read by M_EnviarPagosRecibidas. The
    ''' counters stay 0 when their flag is off.
    ''' </summary>
    Public Property P_lstPagosRecibidas As List(Of Facturas.PagoRecibida)
    Public Property P_PagosRecibidasAltas As Integer
    Public Property P_PagosRecibidasModif As Integer
    Public Property P_PagosRecibidasBaja As Integer

    ''' <summary>
    ''' Same flow as CargaOpIntracomPendientes: every returned row is loaded with M_Load and added,
    ''' with no per-item error check.
    ''' </summary>
    Public Sub CargaPagosFacturasRecibidasPendientes(acy_id As Integer)
        Me.P_PagosRecibidasAltas = 0
        Me.P_PagosRecibidasModif = 0
        Me.P_PagosRecibidasBaja = 0

        If Me.P_PreparaDatos.PagosFacturasRecibidasAlta = False AndAlso Me.P_PreparaDatos.PagosFacturasRecibidasModif = False AndAlso Me.P_PreparaDatos.PagosFacturasRecibidasBaja = False Then
            Exit Sub
        End If
        Dim oparamSql(0) As SqlClient.SqlParameter
        Dim oParam As SqlClient.SqlParameter
        oParam = New SqlClient.SqlParameter("loacyid", SqlDbType.Int)
        oParam.Value = acy_id
        oparamSql(0) = oParam

        Dim iTabla As DataTable = Me.P_Data.M_DBSQLExec(SqlSelectPagosFacturasRecibidasPendientes, "TMP_PENDIENTES", False, False, oparamSql)
        Me.P_lstPagosRecibidas = New List(Of PagoRecibida)
        For Each iRow As DataRow In iTabla.Rows
            Dim oPagoGas As New PagoRecibida(Me.P_Data)
            ' The first column supplies icr_id, which M_Load uses to read the payment.
            oPagoGas.icr_id = CInt(iRow(0))
            oPagoGas.M_Load()
            Me.P_lstPagosRecibidas.Add(oPagoGas)
        Next

        If Me.P_PreparaDatos.PagosFacturasRecibidasAlta Then Me.P_PagosRecibidasAltas = Me.P_lstPagosRecibidas.FindAll(Function(x As PagoRecibida) x.P_StatusComm = InvRegistro.valPendienteAlta).Count
        If Me.P_PreparaDatos.PagosFacturasRecibidasModif Then Me.P_PagosRecibidasModif = Me.P_lstPagosRecibidas.FindAll(Function(x As PagoRecibida) x.P_StatusComm = InvRegistro.valPendienteModif).Count
        If Me.P_PreparaDatos.PagosFacturasRecibidasBaja Then Me.P_PagosRecibidasBaja = Me.P_lstPagosRecibidas.FindAll(Function(x As PagoRecibida) x.P_StatusComm = InvRegistro.valPendienteBaja).Count

    End Sub

    ''' <summary>
    ''' Unlike the Inmuebles and OpIntracom queries, this one starts from an empty params object.
    ''' When GetDatosTitular returns False, that empty non-Nothing object is returned and no query
    ''' is made, so callers cannot use a Nothing check to detect that case.
    ''' </summary>
    Function M_ConsultaPagosRecibidas(acy_id As Integer, Ejercicio As Integer, Periodo As Byte) As ConsultarPagosRecibidasParams
        Dim oParamsT As New ConsultarPagosRecibidasParams
        Dim TitularNif As String
        Dim TitularNombre As String
        Dim cert As Security.Cryptography.X509Certificates.X509Certificate2 = Nothing

        TitularNif = String.Empty
        TitularNombre = String.Empty

        If Me.GetDatosTitular(acy_id, TitularNif, TitularNombre, cert) Then
            oParamsT = New ConsultarPagosRecibidasParams With {.cert = cert,
                                                               .acy_id = acy_id,
                                                               .TitularNif = TitularNif,
                                                               .TitularNombre = TitularNombre,
                                                               .Ejercicio = Ejercicio,
                                                               .Periodo = Periodo}

            Me.oAeatComm.M_ConsultarPagosRecibidas(oParamsT)
        End If

        Return oParamsT
    End Function

    Public Property P_ParamsPagosRecibidas As EnviarPagosRecibidasParams
    ''' <summary>
    ''' Returns Nothing when all three payment flags are off or the holder data is unavailable. This
    ''' method does not check whether the list was loaded, so CargaPagosFacturasRecibidasPendientes
    ''' must have filled P_lstPagosRecibidas first.
    ''' </summary>
    Function M_EnviarPagosRecibidas(acy_id As Integer) As EnviarPagosRecibidasParams
        Dim CabeceraT As EnviarPagosRecibidasParams = Nothing
        If Me.P_PreparaDatos.PagosFacturasRecibidasAlta = False AndAlso Me.P_PreparaDatos.PagosFacturasRecibidasModif = False AndAlso Me.P_PreparaDatos.PagosFacturasRecibidasBaja = False Then
            Exit Function
        End If

        Dim TitularNif As String
        Dim TitularNombre As String
        Dim cert As Security.Cryptography.X509Certificates.X509Certificate2 = Nothing

        TitularNif = String.Empty
        TitularNombre = String.Empty

        If Not Me.GetDatosTitular(acy_id, TitularNif, TitularNombre, cert) Then
            M_EnviarPagosRecibidas = Nothing
            Exit Function
        End If

        ' Unlike the other three send headers, this one carries no P_PreparaDatos.
        CabeceraT = New EnviarPagosRecibidasParams With {.TitularNif = TitularNif,
                                           .TitularNombre = TitularNombre,
                                           .lstPagosRecibidas = Me.P_lstPagosRecibidas,
                                           .acy_id = acy_id, .cert = cert}

        If Me.P_lstPagosRecibidas.Count > 0 Then
            ' A send exception is appended with a timestamp to alvirioPagosRecibidas.log and
            ' raised through E_Message. P_ParamsPagosRecibidas is then set anyway.
            Try
                Me.oAeatComm.M_EnviarPagosRecibida(CabeceraT)
            Catch ex As Exception
                IO.File.AppendAllText("alvirioPagosRecibidas.log", Date.Now.ToString & Space(1) & ex.ToString & Environment.NewLine)
                RaiseEvent E_Message(ex.ToString, EventLogEntryType.Error)
            End Try
            Me.P_ParamsPagosRecibidas = CabeceraT
        End If
        Return CabeceraT
    End Function

#End Region


#Region "OpSeguro"

    ''' <summary>
    ''' Filled by CargaOpSeguroPendientes and read by M_EnviarOpSeguro. The counters are governed by
    ''' the SegurosAlta, SegurosModif and SegurosBaja flags.
    ''' </summary>
    Public Property P_lstOpSeguros As List(Of OpSeguro)
    Public Property P_OpSegurosAltas As Integer
    Public Property P_OpSegurosModif As Integer
    Public Property P_OpSegurosBaja As Integer

    ''' <summary>
    ''' Same flow as CargaOpIntracomPendientes, gated on the Seguros flags. Every returned row is
    ''' loaded and added without an error check.
    ''' </summary>
    Public Sub CargaOpSeguroPendientes(acy_id As Integer)
        Me.P_OpSegurosAltas = 0
        Me.P_OpSegurosModif = 0
        Me.P_OpSegurosBaja = 0
        If Me.P_PreparaDatos.SegurosAlta = False AndAlso Me.P_PreparaDatos.SegurosModif = False AndAlso Me.P_PreparaDatos.SegurosBaja = False Then
            Exit Sub
        End If

        Dim oparamSql(0) As SqlClient.SqlParameter
        Dim oParam As SqlClient.SqlParameter
        oParam = New SqlClient.SqlParameter("loacyid", SqlDbType.Int)
        oParam.Value = acy_id
        oparamSql(0) = oParam

        Dim iTabla As DataTable = Me.P_Data.M_DBSQLExec(SqlSelectOpSegurosPendientes, "TMP_PENDIENTES", False, False, oparamSql)
        Me.P_lstOpSeguros = New List(Of OpSeguro)
        For Each iRow As DataRow In iTabla.Rows
            Dim oOpSeg As New OpSeguro(Me.P_Data)
            oOpSeg.ios_id = CInt(iRow(0))
            oOpSeg.M_Load()
            Me.P_lstOpSeguros.Add(oOpSeg)
        Next

        If Me.P_PreparaDatos.SegurosAlta Then Me.P_OpSegurosAltas = Me.P_lstOpSeguros.FindAll(Function(x As OpSeguro) x.P_StatusComm = InvRegistro.valPendienteAlta).Count
        If Me.P_PreparaDatos.SegurosModif Then Me.P_OpSegurosModif = Me.P_lstOpSeguros.FindAll(Function(x As OpSeguro) x.P_StatusComm = InvRegistro.valPendienteModif).Count
        If Me.P_PreparaDatos.SegurosBaja Then Me.P_OpSegurosBaja = Me.P_lstOpSeguros.FindAll(Function(x As OpSeguro) x.P_StatusComm = InvRegistro.valPendienteBaja).Count

    End Sub

    ''' <summary>
    ''' Takes no period, only the fiscal year. The return value of GetDatosTitular is ignored; the
    ''' params object is filled and always returned. The query itself runs only when a certificate
    ''' ended up in oParamsT.cert.
    ''' </summary>
    Function M_ConsultaOpSeguro(acy_id As Integer, Ejercicio As Integer) As ConsultarOpSeguroParams
        Dim oParamsT As New ConsultarOpSeguroParams
        Dim TitularNif As String
        Dim TitularNombre As String

        TitularNif = String.Empty
        TitularNombre = String.Empty
        Me.GetDatosTitular(acy_id, TitularNif, TitularNombre, oParamsT.cert)

        oParamsT.acy_id = acy_id
        oParamsT.TitularNif = TitularNif
        oParamsT.TitularNombre = TitularNombre
        oParamsT.Ejercicio = Ejercicio

        If oParamsT.cert Is Nothing = False Then Me.oAeatComm.M_ConsultarOpSeguro(oParamsT)

        Return oParamsT
    End Function
    Public Property P_ParamsOpSeguro As EnviarOpSeguroParams
    ''' <summary>
    ''' Same rules as M_EnviarInmuebles. A send error is logged to alvirioOpSeguros.log and raised, then
    ''' P_ParamsOpSeguro is set anyway.
    ''' </summary>
    Function M_EnviarOpSeguro(acy_id As Integer) As EnviarOpSeguroParams
        Dim CabeceraT As EnviarOpSeguroParams = Nothing
        If Me.P_lstOpSeguros Is Nothing Then
            M_EnviarOpSeguro = Nothing
            Exit Function
        End If

        If Me.P_PreparaDatos.SegurosAlta = False AndAlso Me.P_PreparaDatos.SegurosModif = False AndAlso Me.P_PreparaDatos.SegurosBaja = False Then
            M_EnviarOpSeguro = Nothing
            Exit Function
        End If

        Dim TitularNif As String
        Dim TitularNombre As String
        Dim cert As Security.Cryptography.X509Certificates.X509Certificate2 = Nothing

        TitularNif = String.Empty
        TitularNombre = String.Empty

        If Not Me.GetDatosTitular(acy_id, TitularNif, TitularNombre, cert) Then
            M_EnviarOpSeguro = Nothing
            Exit Function
        End If

        CabeceraT = New EnviarOpSeguroParams With {.TitularNif = TitularNif,
                                           .TitularNombre = TitularNombre,
                                           .lstOpSeguro = Me.P_lstOpSeguros,
                                           .acy_id = acy_id, .cert = cert,
                                           .P_PreparaDatos = Me.P_PreparaDatos}
        ' With an empty list nothing is sent and P_ParamsOpSeguro keeps its previous value, but
        ' the header is still returned.
        If Me.P_lstOpSeguros.Count > 0 Then
            Try
                Me.oAeatComm.M_EnviarOpSeguro(CabeceraT)
            Catch ex As Exception
                IO.File.AppendAllText("alvirioOpSeguros.log", Date.Now.ToString & Space(1) & ex.ToString & Environment.NewLine)
                RaiseEvent E_Message(ex.ToString, EventLogEntryType.Error)
            End Try

            Me.P_ParamsOpSeguro = CabeceraT
        End If


        Return CabeceraT
    End Function

#End Region


End Class
End Namespace
