' Runs SQL Server instance discovery, a search for a named database, and database creation on one
' shared BackgroundWorker. Each job is chosen by the integer passed to RunWorkerAsync: 1 finds
' instances, 2 finds the database, and 3 creates it and runs Script0.sql. Worker steps send text
' through ReportProgress, and ProgressChanged raises E_Error or E_Message depending on the shared
' P_Error flag, which DoWork clears at the start of every job. E_WorkFinished carries the option
' number so the caller can chain the next job. The database search reads dtInstances, so a server
' search must have filled it first.
Imports System.ComponentModel

Public Class ETSqlServer

    Public Property P_Server As String = String.Empty
    Public Property P_DDBB As String = String.Empty
    ''' <summary>
    ''' Filled by FindServers; FindDataBaseInServer reads the server name from column 0 and the
    ''' instance name from column 1 of each row.
    ''' </summary>
    Public Property dtInstances As DataTable
    ''' <summary>
    ''' Set when a step fails; while it is True, progress messages reach the caller as E_Error
    ''' instead of E_Message.
    ''' </summary>
    Public P_Error As Boolean

    Public Event E_Message(cMessage As String)
    Public Event E_Error(cMessage As String)
    Public Event E_WorkFinished(nOption As Integer)

    ''' <summary>
    ''' Obtiene las instancias de SQL-Server disponibles por red
    ''' </summary>
    Public Sub M_FindServer()
        CreateBackGroundWorker()
        ' No IsBusy check here, so callers test M_IsBusy first; RunWorkerAsync throws
        ' InvalidOperationException when the worker is already running.
        oBackGround.RunWorkerAsync(1)
    End Sub

    ''' <summary>
    ''' Busca la base de datos en todos los servidores. 
    ''' </summary>
    Public Sub M_FindDatabase()
        CreateBackGroundWorker()
        If Not oBackGround.IsBusy Then
            oBackGround.RunWorkerAsync(2)
        End If
    End Sub

    Public Sub M_CreateDatabase()
        CreateBackGroundWorker()
        oBackGround.RunWorkerAsync(3)
    End Sub

    Public Sub M_DDBBExistis()

    End Sub

    Private Sub FindServers()
        oBackGround.ReportProgress(0, "Buscando servidores...")
        Try
            Dim mDataSrv As Data.Sql.SqlDataSourceEnumerator
            mDataSrv = Data.Sql.SqlDataSourceEnumerator.Instance
            ' GetDataSources returns a table of the instances visible on the network; any
            ' exception is treated the same as finding no servers.
            dtInstances = mDataSrv.GetDataSources()
        Catch ex As Exception
            dtInstances = Nothing
        End Try
        If dtInstances Is Nothing Then
            ' P_Error is still False here, so this message reaches the caller as E_Message, not
            ' E_Error.
            oBackGround.ReportProgress(100, "No se ha encontrado ningún servidor MS SQL-Server.")
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when M_DBConnect hands back a connection, which is closed and disposed at
    ''' once; a Nothing result leaves bReturn False. The catalog tried is P_DDBB, using integrated
    ''' security.
    ''' </summary>
    Private Function DDBBExists(cServer As String, cBBDD As String) As Boolean
        Dim bReturn As Boolean
        oBackGround.ReportProgress(0, "Probando conexión con " & cServer)
        'Intentamos establecer conexión con la base de datos
        Dim oCfg As New BrisaNex.ET_AppCfg
        oCfg.P_DBServerName = cServer
        oCfg.P_DBCatalog = Me.P_DDBB
        oCfg.P_DBIntegratedSecurity = True
        Dim oData As New BrisaNex.BrisaNex(BrisaNex.BrisaNex.ET_DDDBBType.e_MSSQLDB) With {.P_AppCfg = oCfg}
        oData.P_SilentMode = True
        Dim oConn As SqlClient.SqlConnection
        oConn = oData.M_DBConnect(True, Nothing)
        If Not oConn Is Nothing Then
            bReturn = True
            oConn.Close()
            oConn.Dispose()
        End If
        oData.Dispose()
        Return bReturn
    End Function


    Private Sub FindDataBaseInServer()
        Dim cBDD As String
        Dim cServer As String
        If Not String.IsNullOrEmpty(P_DDBB) Then
            If dtInstances.Rows.Count > 0 Then
                For Each dtRow As DataRow In dtInstances.Rows
                    ' Builds the connection name: server "SRV01" with instance "SQLEXPRESS"
                    ' becomes "SRV01\SQLEXPRESS", while a null or blank instance column leaves
                    ' just "SRV01", the default instance.
                    cServer = CType(dtRow(0), String).TrimEnd
                    If Not IsDBNull(dtRow(1)) AndAlso Not String.IsNullOrEmpty(CType(dtRow(1), String).TrimEnd) Then
                        cServer = cServer & "\" & CType(dtRow(1), String).TrimEnd
                    End If
                    'Intentamos establecer conexión con la base de datos
                    If DDBBExists(cServer, Me.P_DDBB) Then
                        P_Server = cServer
                        oBackGround.ReportProgress(0, "Encontrada la base de datos " & Me.P_DDBB & " en el servidor " & Me.P_Server)
                        ' Stops at the first server that accepts the connection; when none does,
                        ' P_Server keeps whatever value it held before.
                        Exit For
                    End If
                Next
            End If
        Else
            oBackGround.ReportProgress(0, "Debe indicar el nombre de la base de datos a buscar")
        End If
    End Sub

    Private Sub CreateDataBase()
        ' Each "]" in the name is doubled so it cannot close the bracketed identifier early; for
        ' example, a]b becomes [a]]b].
        Dim cSql = "Create database [" & Replace(P_DDBB, "]", "]]") & "]"
        Dim bResult As Boolean
        ' An empty catalog makes the connection open at server level, where CREATE DATABASE can
        ' run.
        Dim oCfg As New BrisaNex.ET_AppCfg With {.P_DBServerName = P_Server, .P_DBCatalog = String.Empty, .P_DBIntegratedSecurity = True}
        Dim oData As New BrisaNex.BrisaNex(oCfg, BrisaNex.BrisaNex.ET_DDDBBType.e_MSSQLDB) With {.P_SilentMode = True}
        If Not DDBBExists(Me.P_Server, Me.P_DDBB) Then
            If oData.M_DBSQLWrite(cSql, Nothing) Then
                bResult = True
            Else
                ' P_Error is set before reporting so that ProgressChanged routes the message to
                ' E_Error. It stays set until the next job starts, so later messages from this job
                ' also go to E_Error.
                Me.P_Error = True
                oBackGround.ReportProgress(0, oData.P_ErrorDescription)
            End If
        Else
            ' A database that already exists counts as success, so the structure script still runs
            ' against it.
            bResult = True
        End If
        'Ahora, montamos la estructura
        If bResult Then
            ' A relative path, so the file is looked up in the process's current working
            ' directory.
            Dim cFile = "Script0.sql"
            If IO.File.Exists(cFile) Then
                Dim cSql0 As String
                If cFile.EndsWith(".sql") Then
                    Try
                        cSql0 = IO.File.ReadAllText("Script0.sql", System.Text.Encoding.Default)
                    Catch ex As Exception
                        cSql0 = String.Empty
                        Me.P_Error = True
                        System.Windows.Forms.MessageBox.Show(ex.ToString, "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                    End Try
                Else
                    cSql0 = String.Empty
                End If
                If Not String.IsNullOrEmpty(cSql0) Then
                    ' The USE line switches the batch to the target database before the script's
                    ' own statements run.
                    cSql = "use [" & Replace(P_DDBB, "]", "]]") & "]" & Environment.NewLine & cSql0
                    If oData.M_DBSQLWrite(cSql, Nothing) Then

                    Else
                        Me.P_Error = True
                        oBackGround.ReportProgress(0, oData.P_ErrorDescription)
                    End If
                End If
            Else
                Me.P_Error = True
                oBackGround.ReportProgress(0, "No se encuentra el fichero de script de creación")
            End If
        ElseIf Not Me.P_Error Then
            Me.P_Error = True
            Me.oBackGround.ReportProgress(0, oData.P_ErrorDescription)
        End If
        oCfg = Nothing
        oData.Dispose()
    End Sub

    ''' <summary>
    ''' Returns False before any job has started, because the worker is created only on first use.
    ''' </summary>
    Public Function M_IsBusy() As Boolean
        If oBackGround IsNot Nothing Then
            Return oBackGround.IsBusy
        Else
            Return False
        End If
    End Function

    Private WithEvents oBackGround As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Creates the shared worker once and reuses it afterwards, so only one job can run at a time.
    ''' </summary>
    Private Sub CreateBackGroundWorker()
        If oBackGround Is Nothing Then
            oBackGround = New BackgroundWorker
            oBackGround.WorkerSupportsCancellation = True
            oBackGround.WorkerReportsProgress = True
        End If
    End Sub

    ''' <summary>
    ''' Holds the option of the last job so that RunWorkerCompleted can report which job finished.
    ''' </summary>
    Private nOption As Integer
    Private Sub oBackGround_DoWork(sender As Object, e As DoWorkEventArgs) Handles oBackGround.DoWork
        ' Runs on a thread-pool thread; P_Error is reset here so each job starts with its messages
        ' routed to E_Message.
        nOption = CInt(e.Argument)
        Me.P_Error = False
        Select Case nOption
            Case 1
                FindServers()
            Case 2
                FindDataBaseInServer()
            Case 3
                CreateDataBase()
        End Select
    End Sub

    Private Sub oBackGround_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles oBackGround.ProgressChanged
        ' Only non-empty string states are forwarded; any other UserState is dropped without an
        ' event.
        Dim cMessage = TryCast(e.UserState, String)
        If Not String.IsNullOrEmpty(cMessage) Then
            If Me.P_Error Then
                RaiseEvent E_Error(cMessage)
            Else
                RaiseEvent E_Message(cMessage)
            End If
        End If
    End Sub

    Private Sub oBackGround_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles oBackGround.RunWorkerCompleted
        ' Raised even if DoWork threw; e.Error is passed on through E_Error first.
        If e.Error IsNot Nothing Then
            Me.P_Error = True
            RaiseEvent E_Error(e.Error.Message)
        End If
        ' Raised after every job, including failed ones, so the caller always regains control.
        RaiseEvent E_WorkFinished(nOption)
    End Sub

End Class
