' Finds SQL Server instances on the network, locates a named database on them, checks whether a
' database exists, creates one, or runs a script, with each job run on a single shared
' BackgroundWorker. Each public M_ method starts the worker with a job code from 1 to 5, and
' DoWork dispatches on that code. Progress text is turned into E_Message or E_Error depending on
' the P_Error field, and completion raises E_WorkFinished with the job code and a success flag
' taken from lWorkAccomplished. Jobs share their inputs and outputs through the properties, so
' M_FindDatabase depends on dtInstances having been filled by an earlier M_FindServer.
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.ComponentModel

Public Class ETSqlServer

#Region "Events"

    Public Event E_Error(cMessage As String)
    Public Event E_WorkFinished(nOption As Integer, lCorrect As Boolean)
    Public Event E_Message(cMessage As String, MessageType As EventLogEntryType)
#End Region

#Region "Methods & Functions"
    Protected Friend Sub NewMessage(cMessage As String, MessageType As EventLogEntryType)
        RaiseEvent E_Message(cMessage, MessageType)
    End Sub
    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException if the worker is still busy, so callers can
    ''' check M_IsBusy before starting this job.
    ''' </summary>
    Public Sub M_FindServer()
        CreateBackGroundWorker()
        oBackGround.RunWorkerAsync(1)
    End Sub
    ''' <summary>
    ''' Does nothing if a job is already running, so E_WorkFinished will not be raised for this
    ''' call.
    ''' </summary>
    Public Sub M_FindDatabase()
        CreateBackGroundWorker()
        If Not oBackGround.IsBusy Then
            oBackGround.RunWorkerAsync(2)
        End If
    End Sub

    Public Sub M_ExistsDatabase()
        CreateBackGroundWorker()
        If Not oBackGround.IsBusy Then
            oBackGround.RunWorkerAsync(4)
        End If
    End Sub
    ''' <summary>
    ''' Runs job 3 with P_ScriptNewDatabase, which is executed in the new database once it has been
    ''' created.
    ''' </summary>
    Public Sub M_CreateDatabase()
        CreateBackGroundWorker()
        oBackGround.RunWorkerAsync(3)
    End Sub

    Public Sub M_ExecuteScript()
        CreateBackGroundWorker()
        oBackGround.RunWorkerAsync(5)
    End Sub
    ''' <summary>
    ''' Runs on the worker thread and reports back only through ReportProgress; success means the
    ''' enumeration call itself did not throw.
    ''' </summary>
    Private Sub FindServers()
        oBackGround.ReportProgress(0, "Buscando servidores...")
        Try
            Dim dtInstance As SqlDataSourceEnumerator
            dtInstance = SqlDataSourceEnumerator.Instance
            dtInstances = dtInstance.GetDataSources
            lWorkAccomplished = True

        Catch ex As Exception
            dtInstances = Nothing
        End Try
        If dtInstances Is Nothing Then
            oBackGround.ReportProgress(100, "No se ha encontrado ningún servidor MS SQL-Server.")
        End If
    End Sub

    ''' <summary>
    ''' Success means the login, under integrated security, could open a connection with the
    ''' database as its initial catalog, so a database that exists but that the login cannot open
    ''' also returns False.
    ''' </summary>
    Private Function DDBBExists(cServer As String, cBBDD As String) As Boolean
        Dim lReturn As Boolean
        Dim oConn As SqlConnection
        Dim oSql As SqlConnectionStringBuilder

        oBackGround.ReportProgress(0, "Probando conexión con " & cServer & "." & cBBDD)

        lReturn = False

        oConn = New SqlConnection
        oSql = New SqlConnectionStringBuilder With {.DataSource = cServer,
                                                     .InitialCatalog = cBBDD,
                                                    .IntegratedSecurity = True, .ApplicationName = "CyriNex-Config"}
        oConn.ConnectionString = oSql.ConnectionString

        Try
            oConn.Open()
            lReturn = True
        Catch ex As Exception

        End Try
        If Not oConn Is Nothing Then
            oConn.Close()
            ' Empties the pool for this connection string so no idle pooled connection to the
            ' database stays open on the server after the check.
            SqlConnection.ClearPool(oConn)
            oConn.Dispose()
            oConn = Nothing
        End If
        Return lReturn
    End Function

    ''' <summary>
    ''' Sets P_Server to the first instance where DDBBExists succeeds and leaves P_Server unchanged
    ''' if none matches.
    ''' </summary>
    Private Sub FindDataBaseInServer()
        Dim cServer As String
        If Not String.IsNullOrEmpty(P_DDBB) Then
            If dtInstances IsNot Nothing AndAlso dtInstances.Rows.Count > 0 Then
                ' The job counts as done whenever there are instances to try, even if no instance
                ' holds the database, so callers should check P_Server.
                lWorkAccomplished = True
                For Each oRow As DataRow In dtInstances.Rows
                    ' Column 0 is the server name and column 1 the instance name, so SRV with
                    ' SQLEXPRESS becomes SRV\SQLEXPRESS, and a null or blank instance leaves only
                    ' SRV for a default instance.
                    cServer = CStr(oRow.Item(0)).TrimEnd
                    If Not IsDBNull(oRow.Item(1)) Then
                        If Not String.IsNullOrEmpty(CStr(oRow.Item(1)).TrimEnd) Then
                            cServer += "\" + CStr(oRow.Item(1)).TrimEnd
                        End If
                    End If
                    If DDBBExists(cServer, P_DDBB) Then
                        P_Server = cServer
                        oBackGround.ReportProgress(0, "Encontrada la base de datos " & P_DDBB & " en el servidor " & P_Server)
                        Exit For
                    End If
                Next
            End If
        Else
            oBackGround.ReportProgress(0, "Debe indicar el nombre de la base de datos a buscar")
        End If
    End Sub

    Private Sub CreateDataBase(cScript As String)
        Dim oConn As SqlConnection
        Dim oSql As SqlConnectionStringBuilder
        Dim nReturn As Integer
        ' Events raised here come from the worker thread directly, not through ReportProgress.
        If String.IsNullOrEmpty(P_Server) Then
            RaiseEvent E_Error("No se ha indicado el servidor.")
        Else
            If String.IsNullOrEmpty(P_DDBB) Then
                RaiseEvent E_Error("No se ha indicado el nombre de la base de datos.")
            Else
                If DDBBExists(P_Server, P_DDBB) Then
                    lWorkAccomplished = False
                    RaiseEvent E_Error("La base de datos indicada ya existe.")
                Else
                    oConn = New SqlConnection
                    ' No initial catalog is given, because the target database does not exist yet.
                    oSql = New SqlConnectionStringBuilder With {.DataSource = P_Server, .IntegratedSecurity = True,
                                                               .ApplicationName = "CyriNex-Config"}
                    oConn.ConnectionString = oSql.ConnectionString

                    Try
                        oConn.Open()
                    Catch ex As Exception
                        RaiseEvent E_Error(ex.Message)
                    End Try
                    ' If Open failed, the state is not Open and lWorkAccomplished keeps the False
                    ' set in DoWork.
                    If oConn.State = ConnectionState.Open Then
                        RaiseEvent E_Message("Creando base de datos " & P_DDBB, EventLogEntryType.Information)
                        ' Closing brackets are doubled so the name stays inside the brackets; for
                        ' example a]b becomes [a]]b].
                        If Not SqlWrite(oConn, String.Format(sqlCreateDatabase, P_DDBB.Replace("]", "]]"))) Then
                            nReturn = 1
                        End If
                        If nReturn = 0 AndAlso Not String.IsNullOrEmpty(cScript) Then
                            RaiseEvent E_Message("Ejecutando script en la base de datos " & P_DDBB, EventLogEntryType.Information)
                            ' The use prefix makes the script run in the new database rather than
                            ' in the login's default database.
                            If Not SqlWrite(oConn, "use [" & P_DDBB.Replace("]", "]]") & "]" & Environment.NewLine & cScript) Then
                                nReturn = 1
                            End If
                        End If
                        ' nReturn starts at 0 and is set to 1 by either failed write, so the job
                        ' succeeds only if both statements succeed.
                        If nReturn = 0 Then
                            lWorkAccomplished = True
                        Else
                            lWorkAccomplished = False
                        End If
                    End If
                    If Not oConn Is Nothing Then
                        If oConn.State = ConnectionState.Open Then
                            oConn.Close()
                        End If
                        SqlConnection.ClearPool(oConn)
                        oConn.Dispose()
                        oConn = Nothing
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like CreateDataBase without the existence check and the create step, so P_DDBB must
    ''' already exist for the use prefix to succeed.
    ''' </summary>
    Private Sub ExecuteScript(cScript As String)
        Dim oConn As SqlConnection
        Dim oSql As SqlConnectionStringBuilder
        Dim nReturn As Integer
        If String.IsNullOrEmpty(P_Server) Then
            RaiseEvent E_Error("No se ha indicado el servidor.")
        Else
            If String.IsNullOrEmpty(P_DDBB) Then
                RaiseEvent E_Error("No se ha indicado el nombre de la base de datos.")
            Else
                oConn = New SqlConnection
                oSql = New SqlConnectionStringBuilder With {.DataSource = P_Server, .IntegratedSecurity = True,
                                                            .ApplicationName = "CyriNex-Config"}
                oConn.ConnectionString = oSql.ConnectionString

                Try
                    oConn.Open()
                Catch ex As Exception
                    RaiseEvent E_Error(ex.Message)
                End Try
                If oConn.State = ConnectionState.Open Then
                    ' nReturn is always 0 at this point, so only an empty script skips execution,
                    ' and an empty script still counts as success.
                    If nReturn = 0 AndAlso Not String.IsNullOrEmpty(cScript) Then
                        RaiseEvent E_Message("Ejecutando script en la base de datos " & P_DDBB, EventLogEntryType.Information)
                        If Not SqlWrite(oConn, "use [" & P_DDBB.Replace("]", "]]") & "]" & Environment.NewLine & cScript) Then
                            nReturn = 1
                        End If
                    End If
                    If nReturn = 0 Then
                        lWorkAccomplished = True
                    Else
                        lWorkAccomplished = False
                    End If
                End If
                If Not oConn Is Nothing Then
                    If oConn.State = ConnectionState.Open Then
                        oConn.Close()
                    End If
                    SqlConnection.ClearPool(oConn)
                    oConn.Dispose()
                    oConn = Nothing
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The whole text runs as one batch; any failure is reported through E_Error and returns False
    ''' instead of throwing.
    ''' </summary>
    Private Function SqlWrite(ByRef oConn As SqlConnection, cSql As String) As Boolean
        Dim lReturn As Boolean
        Dim oComm As SqlCommand

        oComm = New SqlCommand(cSql, oConn)

        Try
            oComm.ExecuteNonQuery()
            lReturn = True
        Catch ex As Exception
            lReturn = False
            RaiseEvent E_Error(ex.Message)
        End Try

        Return lReturn
    End Function
#End Region

#Region "BackGround"

    Private WithEvents oBackGround As BackgroundWorker
    Private nOption As Integer
    ''' <summary>
    ''' Created only once and then reused for every job; it must report progress, otherwise
    ''' ReportProgress throws.
    ''' </summary>
    Private Sub CreateBackGroundWorker()
        If oBackGround Is Nothing Then
            oBackGround = New BackgroundWorker
            oBackGround.WorkerSupportsCancellation = True
            oBackGround.WorkerReportsProgress = True
        End If
    End Sub


    ''' <summary>
    ''' Resets the success flag before each job, so a job that leaves it untouched is reported as
    ''' failed.
    ''' </summary>
    Private Sub oBackGround_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles oBackGround.DoWork
        lWorkAccomplished = False
        ' Stored so RunWorkerCompleted can tell subscribers which job finished.
        nOption = CInt(e.Argument)
        Select Case nOption
            Case 1
                FindServers()
            Case 2
                FindDataBaseInServer()
            Case 3
                CreateDataBase(P_ScriptNewDatabase)
            Case 4
                ' Set before the check, so job 4 always completes as correct, and the actual
                ' answer is in P_DatabaseExists.
                lWorkAccomplished = True
                P_DatabaseExists = DDBBExists(P_Server, P_DDBB)
            Case 5
                ExecuteScript(P_ScriptNewDatabase)
        End Select
    End Sub

    Private Sub oBackGround_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles oBackGround.ProgressChanged
        Dim cMessaje As String

        ' Anything other than a non-empty string in UserState is ignored.
        cMessaje = TryCast(e.UserState, String)
        If Not String.IsNullOrEmpty(cMessaje) Then
            ' The caller decides through P_Error whether progress text is raised as an error or as
            ' an information message.
            If P_Error Then
                RaiseEvent E_Error(cMessaje)
            Else
                RaiseEvent E_Message(cMessaje, EventLogEntryType.Information)
            End If
        End If
    End Sub

    Private Sub oBackGround_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles oBackGround.RunWorkerCompleted
        Dim lCorrect As Boolean

        ' e.Error is set when DoWork throws an exception that none of the jobs catch.
        If e.Error IsNot Nothing Then
            RaiseEvent E_Error(e.Error.Message)
        End If
        ' True only when the job was not cancelled, did not throw, and the job itself set lWorkAccomplished.
        lCorrect = Not e.Cancelled AndAlso e.Error Is Nothing AndAlso lWorkAccomplished
        RaiseEvent E_WorkFinished(nOption, lCorrect)
    End Sub
#End Region


#Region "IsBusy"
    Public Function M_IsBusy() As Boolean
        ' Returns False before any job has been started, since the worker is created on first use.
        If oBackGround Is Nothing Then
            Return False
        Else
            Return oBackGround.IsBusy
        End If
    End Function
#End Region

#Region "Property & Access"


    ''' <summary>
    ''' Input for jobs 3, 4 and 5, and filled in by job 2 when the database is found.
    ''' </summary>
    Public Property P_Server As String = String.Empty
    Public Property P_DDBB As String = String.Empty
    Public Property P_ScriptNewDatabase As String = String.Empty
    ''' <summary>
    ''' Filled by job 1 and set to Nothing when the enumeration throws; job 2 reads it.
    ''' </summary>
    Public Property dtInstances As DataTable
    Public Property P_DatabaseExists As Boolean
    Public P_Error As Boolean
    ''' <summary>
    ''' Written by the jobs on the worker thread and read in RunWorkerCompleted after the job
    ''' finishes.
    ''' </summary>
    Private lWorkAccomplished As Boolean
    ''' <summary>
    ''' The placeholder receives the database name with its closing brackets doubled.
    ''' </summary>
    Private Const sqlCreateDatabase As String = "Create database [{0}]"


#End Region

End Class
