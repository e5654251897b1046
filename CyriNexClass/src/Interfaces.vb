' Collects invoice-related records into lists, turns them into one SQL script and runs it against
' the CyriNex database through the BrisaNex object in P_Data. PreparaConexionCyriNex creates
' P_Data, and P_Data must exist before CargaDatosMaestros loads the lookup tables or M_Save runs.
' M_Save appends a header row for Inx_Proc, then lets each Guarda routine append the SQL for every
' item plus an Inx_X row linking that item to the header. It then appends the derived class's own
' SQL through M_SaveParticular and sends the whole text in a single write. Progress and errors go
' out through E_Message, and failures set P_HayError instead of throwing.
#Region " Imports "

Imports CyriNexClass.Facturas
Imports System.IO
Imports System.Text

#End Region

Partial Public Module Interfaces

#Region " Base class "

#Region " InxFactura "

    Partial Public MustInherit Class InxFacturas

#Region " Events "
        

        ''' <summary>
        ''' Carries every progress line and error this class reports, paired with its
        ''' EventLogEntryType.
        ''' </summary>
        Public Event E_Message As E_MessageEventHandler

#End Region

#Region " Members "

        ''' <summary>
        ''' Shared data access object: all queries, id generation and the final write go through it,
        ''' and PreparaConexionCyriNex only creates it while it is Nothing.
        ''' </summary>
        Public Property P_Data As BrisaNex.BrisaNex
        ''' <summary>
        ''' The Guarda routines in M_Save read these lists; a list that is Nothing or empty simply
        ''' adds no SQL for that kind of item.
        ''' </summary>
        Public Property lstFacturasEmitidas As List(Of Facturas.Emitida)
        Public Property lstFacturasRecibidas As List(Of Facturas.Recibida)
        Public Property lstCobrosEmitidas As List(Of Facturas.CobroEmitida)
        Public Property lstPagosRecibidas As List(Of Facturas.PagoRecibida)
        Public Property lstCobrosMetalico As List(Of Facturas.CobroMetalico)
        Public Property lstFacturasIntracom As List(Of Facturas.OpIntracomunitaria)
        Public Property lstOperacionSeguro As List(Of Facturas.OpSeguro)
        Public Property lstBienesInversion As List(Of Facturas.BienInversion)
        Public Property lstAgenciaViajes As List(Of Facturas.AgenciaViajes)
        ''' <summary>
        ''' Set by connection setup and by a failed final write; PreparaConexionCyriNex and M_Reset
        ''' are what clear it.
        ''' </summary>
        Public Property P_HayError As Boolean
        ''' <summary>
        ''' When not empty, GetConnectionStringCyriNex uses it instead of the registry value.
        ''' </summary>
        Public Property P_CyriNexStringConnection As String

        Public Property P_Cancel As Boolean

#End Region


#Region " System Definitions "

        ''' <summary>
        ''' Lookup tables, each built from P_Data in CargaDatosMaestros; they stay Nothing until
        ''' that runs.
        ''' </summary>
        Protected Friend P_GeoCountries As SysTipos.GeoCountry
        Protected Friend P_SysTipoIva As SysTipos.SysTipoIva
        Protected Friend P_SysTipoOp As SysTipos.SysTipoOp
        Protected Friend P_SysTipoOpRe As SysTipos.SysTipoOpRe
        Protected Friend P_SysTipoIvaRec As SysTipos.SysTipoIvaRec
        Protected Friend P_SysTipoDoc As SysTipos.SysTipoDoc
        Protected Friend P_SysTipoEmit As SysTipos.SysTipoEmit
        Protected Friend P_SysTipoDesg As SysTipos.SysTipoDesg
        Protected Friend P_SysTipoNoSuj As SysTipos.SysTipoNoSuj
        Protected Friend P_SysTipoExen As SysTipos.SysTipoExen
        Protected Friend P_SysTipoRec As SysTipos.SysTipoRec
        Protected Friend P_SysTipoReci As SysTipos.SysTipoReci
        Protected Friend P_SysTipoMedio As SysTipos.SysTipoMedio
        Protected Friend P_SysTipoDecl As SysTipos.SysTipoDecl
        Protected Friend P_SysTipoOpIn As SysTipos.SysTipoOpIn
        Protected Friend P_SysTipoSeg As SysTipos.SysTipoSeg

#End Region

#Region " Parameters "

        ''' <summary>
        ''' Written into the Inx_Proc header row as ixp_acy_id by M_Save.
        ''' </summary>
        Protected Friend AcyId As Int32
        ''' <summary>
        ''' Written into the header row as ixp_003001; as a Byte it is formatted into the SQL as a
        ''' plain number.
        ''' </summary>
        Protected Friend TipoProceso As Byte

#End Region

#Region " Private constants "

        Friend Const strFormatInteger As String = "F0"

        Friend Const valZero As Byte = 0

        Friend Const strDateFormat As String = "yyyyMMdd"

#End Region

        Protected Friend oFacturaIncid As Facturas.FacturaIncid

        Protected Friend oDatosEmpresa As DatosEmpresa

        ''' <summary>
        ''' Entry point a derived class implements, run for one company id.
        ''' </summary>
        Public MustOverride Sub M_Start(ByVal acy_id As Integer)

        ''' <summary>
        ''' Hook for the derived class to append its own SQL to the shared builder after the
        ''' standard rows; returning False stops M_Save from executing the script.
        ''' </summary>
        Public MustOverride Function M_SaveParticular(ByRef oConn As SqlClient.SqlConnection, ByRef oStrBuilder As StringBuilder) As Boolean

        ''' <summary>
        ''' Derived classes report through this method because Visual Basic only lets the declaring
        ''' class raise an event.
        ''' </summary>
        Protected Friend Sub NewMessage(ByVal cMessage As String, ByVal MessageType As System.Diagnostics.EventLogEntryType)
            RaiseEvent E_Message(cMessage, MessageType)
        End Sub

        Protected Friend Function GetPais(ByVal cIso As String) As Int16
            ' Depends on CargaDatosMaestros having run; before that P_GeoCountries is Nothing and
            ' the call throws a NullReferenceException.
            Return P_GeoCountries.M_GetValue(cIso)
        End Function

        Protected Friend Function GetDatosEmpresa(ByVal acy_id As Integer) As DatosEmpresa
            Dim oDatosEmp As New DatosEmpresa With {.acy_id = acy_id}
            ' The first value returned is taken as the company code.
            Dim lstCod As List(Of Object) = P_Data.M_DBSQLExecReader("select acy_code from Acc_Company where acy_id = " & acy_id.ToString, Nothing)
            ' Example: a returned code "EMP01  " becomes "EMP01" and the country is set to
            ' GeoCountry.valEspana; with no row or a Nothing result the code is empty and the
            ' country id is 0.
            If lstCod IsNot Nothing AndAlso lstCod.Count > 0 Then
                oDatosEmp.acy_code = CType(lstCod(0), String).TrimEnd
                oDatosEmp.acy_ge1_id = SysTipos.GeoCountry.valEspana
            Else
                oDatosEmp.acy_code = String.Empty
                oDatosEmp.acy_ge1_id = 0
            End If
            lstCod = Nothing
            Return oDatosEmp
        End Function

        Protected Friend Sub PreparaConexionCyriNex()
            ' Builds the connection once; when P_Data is already set the method does nothing, not
            ' even the test query.
            If P_Data Is Nothing Then
                NewMessage("Obteniendo datos de conexión...", EventLogEntryType.Information)
                ' Reset here, because GetConnectionStringCyriNex only ever sets the flag and never
                ' clears it.
                Me.P_HayError = False
                Dim strConnCyriNexString As String = GetConnectionStringCyriNex()
                If Not Me.P_HayError AndAlso Not String.IsNullOrEmpty(strConnCyriNexString) Then
                    NewMessage("Probando conexión con CyriNex...", EventLogEntryType.Information)
                    Dim oEtCfgA As New BrisaNex.ET_AppCfg(strConnCyriNexString)
                    ' The data object is always created for the SqlServer engine and switched to
                    ' silent mode.
                    Me.P_Data = New BrisaNex.BrisaNex(oEtCfgA, BrisaNex.BrisaNex.ET_DDDBBType.SqlServer)
                    Me.P_Data.P_SilentMode = True
                    Dim lstId As List(Of Object)
                    ' Test query: a Nothing result counts as a failed connection and
                    ' P_ErrorDescription is reported. P_Data stays assigned even then, so a later
                    ' call will not rebuild it.
                    lstId = Me.P_Data.M_DBSQLExecReader("select n_id from Sys_Id", Nothing)
                    If lstId Is Nothing Then
                        NewMessage(Me.P_Data.P_ErrorDescription, EventLogEntryType.Error)
                        Me.P_HayError = True
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' An explicit P_CyriNexStringConnection takes precedence over the registry value; if the
        ''' result is empty, a message is raised and P_HayError is set.
        ''' </summary>
        Public Function GetConnectionStringCyriNex() As String
            Dim strConnString As String = Me.P_CyriNexStringConnection
            If String.IsNullOrEmpty(strConnString) Then
                Try
                    ' Registry.GetValue returns the "" default when the value is missing and
                    ' Nothing when the key does not exist; both are caught by the empty check
                    ' below.
                    strConnString = CType(My.Computer.Registry.GetValue("HKEY_CURRENT_CONFIG\SyvoVan\ETServices", "ConnectionStringCyriNex", ""), String)
                Catch ex As Exception
                    ' The empty check below still runs after this, so a registry exception raises
                    ' two error messages.
                    strConnString = String.Empty
                    NewMessage(ex.Message, EventLogEntryType.Error)
                    Me.P_HayError = True
                End Try
                If String.IsNullOrEmpty(strConnString) Then
                    NewMessage("No se pudo obtener la cadena de conexión con la base de datos CyriNex", EventLogEntryType.Error)
                    Me.P_HayError = True
                End If
            End If
            Return strConnString
        End Function

        Protected Friend Sub CargaDatosMaestros()
            NewMessage("Cargando datos maestros...", EventLogEntryType.Information)
            ' Every constructor receives P_Data, so PreparaConexionCyriNex must have set it first.
            Me.P_SysTipoIva = New SysTipos.SysTipoIva(Me.P_Data)
            Me.P_GeoCountries = New SysTipos.GeoCountry(Me.P_Data)
            Me.P_SysTipoOp = New SysTipos.SysTipoOp(Me.P_Data)
            Me.P_SysTipoIvaRec = New SysTipos.SysTipoIvaRec(Me.P_Data)
            Me.P_SysTipoDoc = New SysTipos.SysTipoDoc(Me.P_Data)
            Me.P_SysTipoEmit = New SysTipos.SysTipoEmit(Me.P_Data)
            Me.P_SysTipoOpRe = New SysTipos.SysTipoOpRe(Me.P_Data)
            Me.P_SysTipoDesg = New SysTipos.SysTipoDesg(Me.P_Data)
            Me.P_SysTipoNoSuj = New SysTipos.SysTipoNoSuj(Me.P_Data)
            Me.P_SysTipoExen = New SysTipos.SysTipoExen(Me.P_Data)
            Me.P_SysTipoRec = New SysTipos.SysTipoRec(Me.P_Data)
            Me.P_SysTipoReci = New SysTipos.SysTipoReci(Me.P_Data)
            Me.P_SysTipoMedio = New SysTipos.SysTipoMedio(Me.P_Data)
            Me.P_SysTipoDecl = New SysTipos.SysTipoDecl(Me.P_Data)
            Me.P_SysTipoOpIn = New SysTipos.SysTipoOpIn(Me.P_Data)
            Me.P_SysTipoSeg = New SysTipos.SysTipoSeg(Me.P_Data)
        End Sub

        Private Const valFacturaEmitida As Byte = 1
        ''' <summary>
        ''' Header template: id, company, process type and user, with the creation date set by the
        ''' server through getdate(). Example: nIxpId 500, AcyId 7, TipoProceso 2 and user 1 give
        ''' "values (500,7,2,1,getdate())".
        ''' </summary>
        Private Const strInsertInxProc As String = "Insert into Inx_Proc (ixp_id, ixp_acy_id, ixp_003001, ixp_syu_cr, ixp_dat_cr) values ({0},{1},{2},{3},getdate())"
        ''' <summary>
        ''' Link template tying one imported item ({3}) to the header ({1}) with a type code ({2})
        ''' from the chrIxx constants, under an id of its own ({0}).
        ''' </summary>
        Private Const strInsertInxProcX As String = "Insert into Inx_X (ixx_id, ixx_ixp_id, ixx_001001, ixx_ifx_id) values ({0}, {1}, {2}, {3})"


#Region " .Save "

        Public Sub M_Save()
            Dim oSqlBuilder As New Text.StringBuilder
            ' The header id is taken first so every link row appended later can refer to it.
            Dim nIxpId As Integer = Me.P_Data.M_DBGetId(25, False)
            Dim nSysUsId As Integer

            ' Falls back to user id 1 when P_Data reports no active user (0 or less).
            If Me.P_Data.P_ActiveUserId > 0 Then
                nSysUsId = Me.P_Data.P_ActiveUserId
            Else
                nSysUsId = 1
            End If

            ' The header is appended before any child so it precedes the Inx_X rows that reference
            ' it in the script.
            oSqlBuilder.Append(String.Format(strInsertInxProc, nIxpId.ToString, Me.AcyId.ToString, Me.TipoProceso, nSysUsId.ToString) & Environment.NewLine)

            Dim bRet As Boolean

            ' No SqlClient connection is opened: the children build SQL text and read through
            ' P_Data, which opens its own connection on either engine.
            Dim oConn As SqlClient.SqlConnection = Nothing
            ' Emitted and received invoices are appended before the collections and payments that
            ' point at them.
            GuardaFacturasEmitidas(oConn, oSqlBuilder, nIxpId)
            GuardaFacturasRecibidas(oConn, oSqlBuilder, nIxpId)
            GuardaCobrosEmitidas(oConn, oSqlBuilder, nIxpId)
            GuardaPagosRecibidas(oConn, oSqlBuilder, nIxpId)
            GuardaCobrosMetalico(oConn, oSqlBuilder, nIxpId)
            GuardaOpIntracom(oConn, oSqlBuilder, nIxpId)
            GuardaOpSeguros(oConn, oSqlBuilder, nIxpId)


            ' Only the derived hook's result decides whether the script is executed; the Guarda
            ' routines return nothing.
            bRet = M_SaveParticular(oConn, oSqlBuilder)

            Try
                ' The script is written to a fixed local file before execution whatever bRet is,
                ' and any IO failure is ignored.
                System.IO.File.WriteAllText("c:\syvovan\cyrineximport.sql", oSqlBuilder.ToString)
            Catch ex As Exception
                ' Do nothing...
            End Try

            If bRet Then
                'Save to data
                Dim bSilent As Boolean = Me.P_Data.P_SilentMode
                Dim nDBConnectionTimeOut As Integer = Me.P_Data.P_AppCfg.P_DBConnectionTimeOut
                NewMessage("Guardando datos...", EventLogEntryType.Information)
                Me.P_Data.P_SilentMode = True
                Me.P_Data.P_AppCfg.P_DBConnectionTimeOut = 300
                ' The whole script goes in one M_DBSQLWrite call; on failure the error text is
                ' written to a local file, P_HayError is set and the error is raised as a message.
                If Not Me.P_Data.M_DBSQLWrite(oSqlBuilder.ToString, Nothing) Then
                    Try
                        System.IO.File.WriteAllText("c:\syvovan\SqlError.txt", Me.P_Data.P_ErrorDescription)
                    Catch ex As Exception
                    End Try
                    Me.P_HayError = True
                    RaiseEvent E_Message(Me.P_Data.P_ErrorDescription, EventLogEntryType.Error)
                End If
                Me.P_Data.P_SilentMode = bSilent
                Me.P_Data.P_AppCfg.P_DBConnectionTimeOut = nDBConnectionTimeOut
            End If
        End Sub

        Public Sub M_Reset()
            Me.P_HayError = False
            ' Only the two invoice lists are cleared; the collection, payment and other lists keep
            ' their contents.
            If Not Me.lstFacturasEmitidas Is Nothing Then Me.lstFacturasEmitidas.Clear()
            If Not Me.lstFacturasRecibidas Is Nothing Then Me.lstFacturasRecibidas.Clear()
        End Sub

#Region " Save children "

        Private Sub GuardaFacturasEmitidas(ByRef oConn As SqlClient.SqlConnection, ByRef oSqlBuilder As StringBuilder, ByVal nIxpId As Integer)
            Dim nCont As Integer
            Dim cMessage As String

            If Not Me.lstFacturasEmitidas Is Nothing AndAlso Me.lstFacturasEmitidas.Count > 0 Then
                ' Example: 25 invoices give progress messages at items 10 and 20, reading "(10 /
                ' 25)" and "(20 / 25)"; the total uses "N0", so large counts get the current
                ' culture's group separators.
                cMessage = "Preparando facturas emitidas... ({0} / " & Me.lstFacturasEmitidas.Count.ToString("N0") & ")"
                For Each oFra As Emitida In Me.lstFacturasEmitidas
                    nCont += 1
                    If nCont Mod 10 = 0 Then NewMessage(String.Format(cMessage, nCont), EventLogEntryType.Information)
                    ' Each invoice adds its own SQL followed by a link row with a fresh id and
                    ' type code "1".
                    oSqlBuilder.Append(oFra.M_SaveImport(oConn, nIxpId))
                    oSqlBuilder.Append(String.Format(strInsertInxProcX, Me.P_Data.M_DBGetId(25, False).ToString, nIxpId.ToString, InxFacturas.chrIxxTipoFactEmitida, oFra.ife_id.ToString) & Environment.NewLine)
                Next
            End If

        End Sub

        ''' <summary>
        ''' Type codes stored in the Inx_X rows to tell which kind of item each link row points to.
        ''' </summary>
        Private Const chrIxxTipoFactEmitida As Char = "1"c
        Private Const chrIxxTipoFactRecibida As Char = "2"c
        Private Const chrIxxTipoCobroEmitida As Char = "3"c
        Private Const chrIxxTipoPagoRecibida As Char = "4"c
        Private Const chrIxxTipoOpIntracom As Char = "5"c
        Private Const chrIxxTipoCobroMetalico As Char = "6"c
        Private Const chrIxxTipoOpSeguro As Char = "7"c

        Private Sub GuardaFacturasRecibidas(ByRef oConn As SqlClient.SqlConnection, ByRef oSqlBuilder As StringBuilder, ByVal nIxpId As Integer)
            Dim nCont As Integer
            Dim cMessage As String
            If Not Me.lstFacturasRecibidas Is Nothing AndAlso Me.lstFacturasRecibidas.Count > 0 Then
                cMessage = "Preparando facturas recibidas... ({0} / " & Me.lstFacturasRecibidas.Count.ToString("N0") & ")"
                For Each oFra As Recibida In Me.lstFacturasRecibidas
                    nCont += 1
                    If nCont Mod 10 = 0 Then NewMessage(String.Format(cMessage, nCont), EventLogEntryType.Information)
                    oSqlBuilder.Append(oFra.M_SaveImport(oConn, nIxpId))
                    oSqlBuilder.Append(String.Format(strInsertInxProcX, Me.P_Data.M_DBGetId(25, False).ToString, nIxpId.ToString, chrIxxTipoFactRecibida, oFra.ifr_id.ToString) & Environment.NewLine)
                Next
            End If
        End Sub

        Private Sub GuardaCobrosEmitidas(ByRef oConn As SqlClient.SqlConnection, ByRef oSqlBuilder As StringBuilder, ByVal nIxpId As Integer)
            Dim nCont As Integer
            Dim cMessage As String
            If Not Me.lstCobrosEmitidas Is Nothing AndAlso Me.lstCobrosEmitidas.Count > 0 Then
                cMessage = "Preparando cobros emitidas... ({0} / " & Me.lstCobrosEmitidas.Count.ToString("N0") & ")"
                For Each oFra As CobroEmitida In Me.lstCobrosEmitidas
                    nCont += 1
                    If nCont Mod 10 = 0 Then NewMessage(String.Format(cMessage, nCont), EventLogEntryType.Information)
                    ' Example: a collection with ice_ife_id 0 whose P_FacturaImp has ife_id 42 is
                    ' given 42 and saved; with no P_FacturaImp it stays 0 and is skipped with no
                    ' SQL or message, though it still counts toward progress.
                    If oFra.ice_ife_id = 0 AndAlso Not oFra.P_FacturaImp Is Nothing Then
                        oFra.ice_ife_id = oFra.P_FacturaImp.ife_id
                    End If
                    If oFra.ice_ife_id > 0 Then
                        oSqlBuilder.Append(oFra.M_SaveImport(oConn, nIxpId))
                        oSqlBuilder.Append(String.Format(strInsertInxProcX, Me.P_Data.M_DBGetId(25, False).ToString, nIxpId.ToString, chrIxxTipoCobroEmitida, oFra.ice_id.ToString) & Environment.NewLine)
                    End If
                Next
            End If
        End Sub

        Private Sub GuardaPagosRecibidas(ByRef oConn As SqlClient.SqlConnection, ByRef oSqlBuilder As StringBuilder, ByVal nIxpId As Integer)
            Dim nCont As Integer
            Dim cMessage As String
            If Not Me.lstPagosRecibidas Is Nothing AndAlso Me.lstPagosRecibidas.Count > 0 Then
                cMessage = "Preparando pagos recibidas... ({0} / " & Me.lstPagosRecibidas.Count.ToString("N0") & ")"
                For Each oFra As PagoRecibida In Me.lstPagosRecibidas
                    nCont += 1
                    If nCont Mod 10 = 0 Then NewMessage(String.Format(cMessage, nCont), EventLogEntryType.Information)
                    ' Same rule as for collections: the invoice id is taken from
                    ' P_FacturaImp.ifr_id when missing, and payments still without a positive id
                    ' are skipped.
                    If oFra.icr_ifr_id = 0 AndAlso Not oFra.P_FacturaImp Is Nothing Then
                        oFra.icr_ifr_id = oFra.P_FacturaImp.ifr_id
                    End If
                    If oFra.icr_ifr_id > 0 Then
                        oSqlBuilder.Append(oFra.M_SaveImport(oConn, nIxpId))
                        oSqlBuilder.Append(String.Format(strInsertInxProcX, Me.P_Data.M_DBGetId(25, False).ToString, nIxpId.ToString, chrIxxTipoPagoRecibida, oFra.icr_id.ToString) & Environment.NewLine)
                    End If
                Next
            End If
        End Sub

        Private Sub GuardaCobrosMetalico(ByRef oConn As SqlClient.SqlConnection, ByRef oSqlBuilder As StringBuilder, ByVal nIxpId As Integer)
            Dim nCont As Integer
            Dim cMessage As String
            If Not Me.lstCobrosMetalico Is Nothing AndAlso Me.lstCobrosMetalico.Count > 0 Then
                cMessage = "Preparando cobros metálico... ({0} / " & Me.lstCobrosMetalico.Count.ToString("N0") & ")"
                For Each oFra As CobroMetalico In Me.lstCobrosMetalico
                    nCont += 1
                    If nCont Mod 10 = 0 Then NewMessage(String.Format(cMessage, nCont), EventLogEntryType.Information)
                    ' Cash collections are appended with no invoice check, each followed by a link
                    ' row of type "6".
                    oSqlBuilder.Append(oFra.M_SaveImport(oConn, nIxpId))
                    oSqlBuilder.Append(String.Format(strInsertInxProcX, Me.P_Data.M_DBGetId(25, False).ToString, nIxpId.ToString, chrIxxTipoCobroMetalico, oFra.icm_id.ToString) & Environment.NewLine)
                Next
            End If
        End Sub

        Private Sub GuardaOpIntracom(ByRef oConn As SqlClient.SqlConnection, ByRef oSqlBuilder As StringBuilder, ByVal nIxpId As Integer)
            Dim nCont As Integer
            Dim cMessage As String
            If Not Me.lstFacturasIntracom Is Nothing AndAlso Me.lstFacturasIntracom.Count > 0 Then
                cMessage = "Preparando Op. Intracomunitarias... ({0} / " & Me.lstFacturasIntracom.Count.ToString("N0") & ")"
                For Each oFra As OpIntracomunitaria In Me.lstFacturasIntracom
                    nCont += 1
                    If nCont Mod 10 = 0 Then NewMessage(String.Format(cMessage, nCont), EventLogEntryType.Information)
                    ' Intra-community operations are appended unconditionally, each followed by a
                    ' link row of type "5".
                    oSqlBuilder.Append(oFra.M_SaveImport(oConn, nIxpId))
                    oSqlBuilder.Append(String.Format(strInsertInxProcX, Me.P_Data.M_DBGetId(25, False).ToString, nIxpId.ToString, chrIxxTipoOpIntracom, oFra.iop_id.ToString) & Environment.NewLine)
                Next
            End If
        End Sub

#End Region

#End Region

    End Class

#End Region

#End Region


End Module
