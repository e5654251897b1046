' Supplies the SQL Server side of the ET_DB abstraction through System.Data.SqlClient. It provides
' String.Format templates for select, insert, update and delete text, two numerator
' read-then-increment statement pairs and a session-settings batch. Its factory methods return
' nested wrappers, and each wrapper holds one SqlClient object and forwards calls to it. The
' wrappers exchange raw SqlClient objects, not each other: a command's Connection and Transaction
' setters and an adapter's command setters cast to SqlConnection, SqlTransaction and SqlCommand,
' so callers pass GetConnection(), GetTransaction() or GetCommand() results. In the other
' direction, ExecuteReader and BeginTransaction return raw objects, which DBGetDataReader and
' DBGetTransaction wrap again.
Imports System.Data.SqlClient

''' <summary>
''' Holds no instance fields, so each member's result depends only on its arguments and one instance
''' can serve any number of callers. Members implemented as Private are reachable only through an
''' ET_DB-typed reference.
''' </summary>
Friend Class ET_SQL
Implements ET_DB

#Region "Constantes"

    ''' <summary>
    ''' {0} is the table name. The condition 1 = 2 is false for every row, so the query returns no
    ''' rows but the full column list, which Fill or FillSchema can use to shape an empty DataTable.
    ''' For example, Format(strSelect1, "T") gives SELECT * FROM T WHERE 1 = 2.
    ''' </summary>
    Const strSelect1 As String = "SELECT * FROM {0} WHERE 1 = 2"
    Const strSelect2 As String = "SELECT * FROM {0} WHERE {1} = @{2}"
    ''' <summary>
    ''' {1} is a complete condition inserted verbatim, such as "a = 1 AND b = 2", so any quoting or
    ''' parameter markers must already be inside it.
    ''' </summary>
    Const strSelect3 As String = "SELECT * FROM {0} WHERE {1}"
    ''' <summary>
    ''' Has no column list, so the {1} value list must cover every table column in table order.
    ''' strInsert2 is the variant that names its columns.
    ''' </summary>
    Const strInsert As String = "INSERT INTO {0} VALUES ({1})"
    ''' <summary>
    ''' {2} is inserted as literal text, not as a parameter marker. Format(strDelete, "T", "id", 5)
    ''' gives DELETE FROM T WHERE id = 5, so string keys must arrive already quoted.
    ''' </summary>
    Const strDelete As String = "DELETE FROM {0} WHERE {1} = {2}"
    ''' <summary>
    ''' {1} is the whole SET list, such as "a = 1, b = 2". {2} and {3} form one equality condition,
    ''' with {3} inserted as literal text just as in strDelete.
    ''' </summary>
    Const strUpdate As String = "UPDATE {0} SET {1} WHERE {2} = {3}"
    ''' <summary>
    ''' {1} and {2} are comma-separated column and value lists, which must have the same length and
    ''' order.
    ''' </summary>
    Const strInsert2 As String = "INSERT INTO {0} ({1}) VALUES ({2})"
    ''' <summary>
    ''' Ends with "= " and has no placeholder for the value. After formatting {0} and {1}, the
    ''' caller appends the key text, for example "DELETE from T WHERE id = " &amp; 5.
    ''' </summary>
    Const strDelete2 As String = "DELETE from {0} WHERE {1} = "
    ''' <summary>
    ''' {2} is a whole condition, which allows multi-column or non-equality filters that strUpdate
    ''' cannot express.
    ''' </summary>
    Const strUpdate2 As String = "UPDATE {0} SET {1} WHERE {2}"

    ''string para las variables para obtener los numeradores de la aplicaciones (SYS_ID)
    Const strSelectGetId1 As String = "SELECT n_id FROM SYS_ID WITH (TABLOCKX)"
    ''' <summary>
    ''' Paired with the SELECT above. The caller reads n_id, then appends an increment to this text:
    ''' appending "5" gives UPDATE SYS_ID SET n_id = n_id + 5. TABLOCKX takes an exclusive table
    ''' lock, and that lock outlives the SELECT only inside a transaction that spans both
    ''' statements. Without such a transaction, another session can read the same value between the
    ''' read and the update.
    ''' </summary>
    Const strSelectUpdateId1 As String = "UPDATE SYS_ID SET n_id = n_id + "

    ''string para las variables para obtener los numeradores de la aplicaciones (contador)
    Const strSelectGetId2 As String = "SELECT id FROM contador WITH (TABLOCKX)"
    ''' <summary>
    ''' Same read-then-increment protocol as the SYS_ID pair, applied to column id of table
    ''' contador; the appended increment text completes the UPDATE.
    ''' </summary>
    Const strSelectUpdateId2 As String = "UPDATE contador SET id = id + "

#End Region

#Region "Interfaces"

    ''' <summary>
    ''' The Const fields above are Private and share the interface member names. Each one is exposed
    ''' through a Private ET_DB_-prefixed property that implements the matching ET_DB member and
    ''' returns the constant unchanged.
    ''' </summary>
    Private ReadOnly Property ET_DB_strSelectGetId1 As String Implements ET_DB.strSelectGetId1
        Get
            Return strSelectGetId1
        End Get
    End Property

    Private ReadOnly Property ET_DB_strSelectUpdateId1 As String Implements ET_DB.strSelectUpdateId1
        Get
            Return strSelectUpdateId1
        End Get
    End Property

    Private ReadOnly Property ET_DB_strSelectGetId2 As String Implements ET_DB.strSelectGetId2
        Get
            Return strSelectGetId2
        End Get
    End Property

    Private ReadOnly Property ET_DB_strSelectUpdateId2 As String Implements ET_DB.strSelectUpdateId2
        Get
            Return strSelectUpdateId2
        End Get
    End Property

    Private ReadOnly Property ET_DB_strSelect1() As String Implements ET_DB.strSelect1
        Get
            Return strSelect1
        End Get
    End Property

    Private ReadOnly Property ET_DB_strSelect2() As String Implements ET_DB.strSelect2
        Get
            Return strSelect2
        End Get
    End Property

    Private ReadOnly Property ET_DB_strSelect3() As String Implements ET_DB.strSelect3
        Get
            Return strSelect3
        End Get
    End Property

    Private ReadOnly Property ET_DB_strInsert As String Implements ET_DB.strInsert
        Get
            Return strInsert
        End Get
    End Property

    Private ReadOnly Property ET_DB_strDelete As String Implements ET_DB.strDelete
        Get
            Return strDelete
        End Get
    End Property

    Private ReadOnly Property ET_DB_strUpdate As String Implements ET_DB.strUpdate
        Get
            Return strUpdate
        End Get
    End Property

    Private ReadOnly Property ET_DB_strInsert2 As String Implements ET_DB.strInsert2
        Get
            Return strInsert2
        End Get
    End Property

    Private ReadOnly Property ET_DB_strDelete2 As String Implements ET_DB.strDelete2
        Get
            Return strDelete2
        End Get
    End Property

    Private ReadOnly Property ET_DB_strUpdate2 As String Implements ET_DB.strUpdate2
        Get
            Return strUpdate2
        End Get
    End Property

#End Region

#Region "Public"

    ''' <summary>
    ''' Returns a fresh builder holding SqlConnectionStringBuilder defaults, for composing a
    ''' connection string through the P_ properties and reading it back from P_ConnectionString.
    ''' </summary>
    Public Function DBGetConnectionStringBuilder() As ET_DBConnectionStringBuilder Implements ET_DB.DBGetConnectionStringBuilder
        Return New ET_SQLConnectionStringBuilder()
    End Function

    ''' <summary>
    ''' Parses an existing connection string; SqlConnectionStringBuilder rejects unknown keywords or
    ''' malformed text with an ArgumentException.
    ''' </summary>
    Public Function DBGetConnectionStringBuilder(connectionString As String) As ET_DBConnectionStringBuilder Implements ET_DB.DBGetConnectionStringBuilder
        Return New ET_SQLConnectionStringBuilder(connectionString)
    End Function

    ''' <summary>
    ''' Builds a session-settings batch to run before other commands. With False it returns "SET
    ''' NOCOUNT on SET DATEFORMAT mdy"; with True it appends " SET TRANSACTION ISOLATION LEVEL READ
    ''' UNCOMMITTED". SET statements affect only the session that runs them, so the batch must run
    ''' on the same open connection as the later work.
    ''' </summary>
    Public Function DBGetCommandIni(Optional lLecturasSucias As Boolean = False) As String Implements ET_DB.DBGetCommandIni
        Dim strBatch As String = String.Empty
        ' NOCOUNT stops the row-count messages sent after each statement. DATEFORMAT mdy makes SQL
        ' Server read ambiguous date literals in month, day, year order.
        strBatch = "SET NOCOUNT on " _
            & "SET DATEFORMAT mdy"
        ' Enables dirty reads: later SELECTs in the session see uncommitted changes from other
        ' transactions and do not wait for their locks. The level stays in force for the session
        ' until it is changed.
        If lLecturasSucias Then
            strBatch = strBatch & " SET TRANSACTION ISOLATION LEVEL READ UNCOMMITTED"
        End If
        Return strBatch
    End Function

#End Region

#Region "Interfaces: Get"

    ''' <summary>
    ''' Each factory call builds a new wrapper that owns its own SqlClient object. Nothing is
    ''' cached, so the caller disposes what it receives.
    ''' </summary>
    Private Function DBGetConnection() As ET_DBConnection Implements ET_DB.DBGetConnection
        Return New ET_SQLConnection()
    End Function

    ''' <summary>
    ''' Returns a command with no connection or text. Set Connection to the raw SqlConnection from
    ''' GetConnection() before executing.
    ''' </summary>
    Private Function DBGetCommand() As ET_DBCommand Implements ET_DB.DBGetCommand
        Return New ET_SQLCommand()
    End Function

    ''' <summary>
    ''' Returns an adapter with no commands. Assign raw SqlCommand objects, taken from GetCommand(),
    ''' before calling Fill or Update.
    ''' </summary>
    Private Function DBGetDataAdapter() As ET_DBDataAdapter Implements ET_DB.DBGetDataAdapter
        Return New ET_SQLDataAdapter()
    End Function

    ''' <summary>
    ''' Wraps the reader produced by ET_SQLCommand.ExecuteReader, which is already a SqlDataReader.
    ''' The wrapper takes ownership, so disposing it disposes the original reader.
    ''' </summary>
    Private Function DBGetDataReader(reader As IDataReader) As ET_DBDataReader Implements ET_DB.DBGetDataReader
        ' DirectCast throws InvalidCastException for any IDataReader that is not a SqlDataReader,
        ' such as a DataTableReader.
        Dim sqlReader As SqlDataReader = DirectCast(reader, SqlDataReader)
        Return New ET_SQLDataReader(sqlReader)
    End Function

    ''' <summary>
    ''' Wraps the raw SqlTransaction returned by ET_SQLConnection.BeginTransaction. Despite its
    ''' name, the parameter holds a transaction, and any argument that is not a SqlTransaction fails
    ''' in DirectCast.
    ''' </summary>
    Private Function DBGetTransaction(reader As IDbTransaction) As ET_DBTransaction Implements ET_DB.DBGetTransaction
        Dim sqlTransaction As SqlTransaction = DirectCast(reader, SqlTransaction)
        Return New ET_SQLTransaction(sqlTransaction)
    End Function

    ''' <summary>
    ''' VB array bounds are upper indexes, so count = 2 yields three slots, 0 to 2. Every slot
    ''' starts as Nothing, and the caller fills each one, for example through DBGetParameter.
    ''' </summary>
    Private Function DBGetArrayParameter(count As Integer) As ET_DBParameter() Implements ET_DB.DBGetArrayParameter
        Return New ET_SQLParameter(count) {}
    End Function

    Private Function DBGetParameter(parameterName As String, value As Object) As ET_DBParameter Implements ET_DB.DBGetParameter
        Return New ET_SQLParameter(parameterName, value)
    End Function

#End Region

#Region "ET_SQLConnection"

    ''' <summary>
    ''' Owns exactly one SqlConnection, created along with the wrapper and released by Dispose;
    ''' every IDbConnection member delegates to it.
    ''' </summary>
    Public Class ET_SQLConnection
        Implements ET_DBConnection

        Private sqlConnection As SqlConnection = New SqlConnection()
        ''' <summary>
        ''' Keeps repeated Dispose calls from disposing the inner connection twice.
        ''' </summary>
        Private disposedValue As Boolean

        ''' <summary>
        ''' Returns the concrete type for SqlClient-only features. It is the same instance
        ''' GetConnection returns, so a change made through either reference affects this wrapper.
        ''' </summary>
        Public Function GetSQLConnection() As SqlConnection
            Return sqlConnection
        End Function

        ''' <summary>
        ''' Needed when assigning ET_SQLCommand.Connection, whose setter casts to SqlConnection and
        ''' rejects the wrapper itself.
        ''' </summary>
        Public Function [GetConnection]() As IDbConnection Implements ET_DBConnection.GetConnection
            Return sqlConnection
        End Function

        ''' <summary>
        ''' SqlConnection allows changing the string only while the connection is closed; setting it
        ''' on an open connection throws InvalidOperationException.
        ''' </summary>
        Public Property ConnectionString() As String Implements ET_DBConnection.ConnectionString
            Get
                Return sqlConnection.ConnectionString
            End Get
            Set(value As String)
                sqlConnection.ConnectionString = value
            End Set
        End Property

        Public ReadOnly Property ConnectionTimeout() As Integer Implements ET_DBConnection.ConnectionTimeout
            Get
                Return sqlConnection.ConnectionTimeout
            End Get
        End Property

        Public ReadOnly Property Database() As String Implements ET_DBConnection.Database
            Get
                Return sqlConnection.Database
            End Get
        End Property

        Public ReadOnly Property State() As ConnectionState Implements ET_DBConnection.State
            Get
                Return sqlConnection.State
            End Get
        End Property

        Public Sub Close() Implements ET_DBConnection.Close
            sqlConnection.Close()
        End Sub

        Public Sub ChangeDatabase(databaseName As String) Implements ET_DBConnection.ChangeDatabase
            sqlConnection.ChangeDatabase(databaseName)
        End Sub

        ''' <summary>
        ''' Opens using the current ConnectionString, so assign the string first; with an
        ''' uninitialized string, Open throws InvalidOperationException.
        ''' </summary>
        Public Sub Open() Implements ET_DBConnection.Open
            sqlConnection.Open()
        End Sub

        ''' <summary>
        ''' Returns the raw SqlTransaction, not an ET_DBTransaction; pass it to
        ''' ET_DB.DBGetTransaction to get a wrapper. Assign the raw object to each command's
        ''' Transaction, because SqlClient refuses to execute a command on this connection while a
        ''' local transaction is pending and the command has not joined it.
        ''' </summary>
        Public Function BeginTransaction() As IDbTransaction Implements ET_DBConnection.BeginTransaction
            Return sqlConnection.BeginTransaction()
        End Function

        Public Function BeginTransaction(il As IsolationLevel) As IDbTransaction Implements ET_DBConnection.BeginTransaction
            Return sqlConnection.BeginTransaction(il)
        End Function

        ''' <summary>
        ''' Returns a raw SqlCommand already bound to this connection, not an ET_SQLCommand wrapper.
        ''' </summary>
        Public Function CreateCommand() As IDbCommand Implements ET_DBConnection.CreateCommand
            Return sqlConnection.CreateCommand()
        End Function

        ''' <summary>
        ''' Dispose pattern: managed cleanup runs only when disposing is True. The flag is set in
        ''' both cases, so any later call does nothing. Within this class, only Dispose() calls this
        ''' method, and it passes True.
        ''' </summary>
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    sqlConnection.Dispose()
                End If
            End If

            Me.disposedValue = True
        End Sub

        Public Sub Dispose() Implements ET_DBConnection.Dispose
            Dispose(True)
        End Sub

    End Class

#End Region

#Region "ET_SQLCommand"

    ''' <summary>
    ''' Owns one SqlCommand and forwards each IDbCommand member to it. Getters return raw SqlClient
    ''' objects, and setters require raw SqlClient objects.
    ''' </summary>
    Public Class ET_SQLCommand
        Implements ET_DBCommand

        Private sqlCommand As SqlCommand = New SqlCommand()
        Private disposedValue As Boolean

        ''' <summary>
        ''' The getter returns the raw SqlConnection, not the ET_SQLConnection that may have
        ''' supplied it.
        ''' </summary>
        Public Property Connection() As IDbConnection Implements ET_DBCommand.Connection
            Get
                Return sqlCommand.Connection
            End Get
            Set(value As IDbConnection)
                ' Passing an ET_SQLConnection throws InvalidCastException, so pass its
                ' GetConnection() result instead. Nothing passes the cast and detaches the
                ' command.
                sqlCommand.Connection = DirectCast(value, SqlConnection)
            End Set
        End Property

        Public Property Transaction() As IDbTransaction Implements ET_DBCommand.Transaction
            Get
                Return sqlCommand.Transaction
            End Get
            Set(value As IDbTransaction)
                ' Requires the raw SqlTransaction, for example from
                ' ET_SQLTransaction.GetTransaction(). Its connection must match Connection, or
                ' SqlClient rejects the execution.
                sqlCommand.Transaction = DirectCast(value, SqlTransaction)
            End Set
        End Property

        Public Property CommandText() As String Implements ET_DBCommand.CommandText
            Get
                Return sqlCommand.CommandText
            End Get
            Set(value As String)
                sqlCommand.CommandText = value
            End Set
        End Property

        ''' <summary>
        ''' Number of seconds a server call may run before SqlClient aborts it. SqlCommand defaults
        ''' to 30, and 0 means no limit.
        ''' </summary>
        Public Property CommandTimeout() As Integer Implements ET_DBCommand.CommandTimeout
            Get
                Return sqlCommand.CommandTimeout
            End Get
            Set(value As Integer)
                sqlCommand.CommandTimeout = value
            End Set
        End Property

        Public Property CommandType() As CommandType Implements ET_DBCommand.CommandType
            Get
                Return sqlCommand.CommandType
            End Get
            Set(value As CommandType)
                sqlCommand.CommandType = value
            End Set
        End Property

        ''' <summary>
        ''' The live SqlParameterCollection, which holds SqlParameter objects. Add ET_SQLParameter
        ''' instances through their GetParameter() result, not as the wrapper itself.
        ''' </summary>
        Public ReadOnly Property Parameters() As IDataParameterCollection Implements ET_DBCommand.Parameters
            Get
                Return sqlCommand.Parameters
            End Get
        End Property

        Public Property UpdatedRowSource() As UpdateRowSource Implements ET_DBCommand.UpdatedRowSource
            Get
                Return sqlCommand.UpdatedRowSource
            End Get
            Set(value As UpdateRowSource)
                sqlCommand.UpdatedRowSource = value
            End Set
        End Property

        Public Sub Prepare() Implements ET_DBCommand.Prepare
            sqlCommand.Prepare()
        End Sub

        Public Sub Cancel() Implements ET_DBCommand.Cancel
            sqlCommand.Cancel()
        End Sub

        Public Function CreateParameter() As IDbDataParameter Implements ET_DBCommand.CreateParameter
            Return sqlCommand.CreateParameter()
        End Function

        Public Function ExecuteNonQuery() As Integer Implements ET_DBCommand.ExecuteNonQuery
            Return sqlCommand.ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' Returns the raw SqlDataReader; wrap it with ET_DB.DBGetDataReader to use it as an
        ''' ET_DBDataReader. Until the reader is closed, the connection cannot run another command
        ''' unless MARS is enabled.
        ''' </summary>
        Public Function ExecuteReader() As IDataReader Implements ET_DBCommand.ExecuteReader
            Return sqlCommand.ExecuteReader()
        End Function

        Public Function ExecuteReader(behavior As CommandBehavior) As IDataReader Implements ET_DBCommand.ExecuteReader
            Return sqlCommand.ExecuteReader(behavior)
        End Function

        ''' <summary>
        ''' Returns the first column of the first row and ignores the rest. With no rows it returns
        ''' Nothing, and a SQL NULL comes back as DBNull.Value. This fits the numerator reads such
        ''' as strSelectGetId1.
        ''' </summary>
        Public Function ExecuteScalar() As Object Implements ET_DBCommand.ExecuteScalar
            Return sqlCommand.ExecuteScalar()
        End Function

        ''' <summary>
        ''' Same pattern as ET_SQLConnection.Dispose: the inner SqlCommand is disposed at most once,
        ''' and its connection is left untouched.
        ''' </summary>
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    sqlCommand.Dispose()
                End If
            End If

            Me.disposedValue = True
        End Sub

        Public Sub Dispose() Implements ET_DBCommand.Dispose
            Dispose(True)
        End Sub

        ''' <summary>
        ''' Returns the raw SqlCommand for the adapter's command setters, which cast to SqlCommand.
        ''' </summary>
        Public Function GetCommand() As IDbCommand Implements ET_DBCommand.GetCommand
            Return sqlCommand
        End Function

    End Class

#End Region

#Region "ET_SQLDataAdapter"

    ''' <summary>
    ''' Owns one SqlDataAdapter. Unlike the other wrappers, its Dispose has no guard flag and calls
    ''' the inner Dispose every time.
    ''' </summary>
    Public Class ET_SQLDataAdapter
        Implements ET_DBDataAdapter

        Private sqlDataAdapter As SqlDataAdapter = New SqlDataAdapter()

        Public Property SelectCommand() As IDbCommand Implements ET_DBDataAdapter.SelectCommand
            Get
                Return sqlDataAdapter.SelectCommand
            End Get
            Set(value As IDbCommand)
                ' Accepts only a SqlCommand, such as ET_SQLCommand.GetCommand(); the wrapper
                ' itself fails the cast. The three command setters below follow the same rule.
                sqlDataAdapter.SelectCommand = DirectCast(value, SqlCommand)
            End Set
        End Property

        Public Property InsertCommand() As IDbCommand Implements ET_DBDataAdapter.InsertCommand
            Get
                Return sqlDataAdapter.InsertCommand
            End Get
            Set(value As IDbCommand)
                sqlDataAdapter.InsertCommand = DirectCast(value, SqlCommand)
            End Set
        End Property

        Public Property UpdateCommand() As IDbCommand Implements ET_DBDataAdapter.UpdateCommand
            Get
                Return sqlDataAdapter.UpdateCommand
            End Get
            Set(value As IDbCommand)
                sqlDataAdapter.UpdateCommand = DirectCast(value, SqlCommand)
            End Set
        End Property

        Public Property DeleteCommand() As IDbCommand Implements ET_DBDataAdapter.DeleteCommand
            Get
                Return sqlDataAdapter.DeleteCommand
            End Get
            Set(value As IDbCommand)
                sqlDataAdapter.DeleteCommand = DirectCast(value, SqlCommand)
            End Set
        End Property

        Public Property MissingMappingAction() As MissingMappingAction Implements ET_DBDataAdapter.MissingMappingAction
            Get
                Return sqlDataAdapter.MissingMappingAction
            End Get
            Set(value As MissingMappingAction)
                sqlDataAdapter.MissingMappingAction = value
            End Set
        End Property

        Public Property MissingSchemaAction() As MissingSchemaAction Implements ET_DBDataAdapter.MissingSchemaAction
            Get
                Return sqlDataAdapter.MissingSchemaAction
            End Get
            Set(value As MissingSchemaAction)
                sqlDataAdapter.MissingSchemaAction = value
            End Set
        End Property

        Public ReadOnly Property TableMappings() As ITableMappingCollection Implements ET_DBDataAdapter.TableMappings
            Get
                Return sqlDataAdapter.TableMappings
            End Get
        End Property

        ''' <summary>
        ''' With a strSelect1-based SelectCommand, adds the table structure to the DataSet,
        ''' including columns and, for SchemaType.Source, the primary key, without fetching any
        ''' rows.
        ''' </summary>
        Public Function FillSchema(dataSet As DataSet, schemaType As SchemaType) As DataTable() Implements ET_DBDataAdapter.FillSchema
            Return sqlDataAdapter.FillSchema(dataSet, schemaType)
        End Function

        ''' <summary>
        ''' Opens the SelectCommand's connection if it is closed and closes it again afterwards; an
        ''' already open connection stays open. Returns the number of rows added or refreshed.
        ''' </summary>
        Public Function Fill(dataSet As DataSet) As Integer Implements ET_DBDataAdapter.Fill
            Return sqlDataAdapter.Fill(dataSet)
        End Function

        ''' <summary>
        ''' Private, so this DataTable overload is reachable only through an ET_DBDataAdapter
        ''' reference, which declares it.
        ''' </summary>
        Private Function Fill(dataTable As DataTable) As Integer Implements ET_DBDataAdapter.Fill
            Return sqlDataAdapter.Fill(dataTable)
        End Function

        Public Function GetFillParameters() As IDataParameter() Implements ET_DBDataAdapter.GetFillParameters
            Return sqlDataAdapter.GetFillParameters()
        End Function

        ''' <summary>
        ''' Sends added, modified and deleted rows back through InsertCommand, UpdateCommand and
        ''' DeleteCommand. If a change needs a command that is Nothing, Update throws
        ''' InvalidOperationException.
        ''' </summary>
        Public Function Update(dataSet As DataSet) As Integer Implements ET_DBDataAdapter.Update
            Return sqlDataAdapter.Update(dataSet)
        End Function

        Public Sub Dispose() Implements ET_DBDataAdapter.Dispose
            sqlDataAdapter.Dispose()
        End Sub
    End Class

#End Region

#Region "ET_SQLParameter"

    ''' <summary>
    ''' Wraps one SqlParameter. SqlParameter is not disposable, so this wrapper has no Dispose
    ''' either.
    ''' </summary>
    Public Class ET_SQLParameter
        Implements ET_DBParameter

        Private sqlParameter As SqlParameter

        ''' <summary>
        ''' Creates an unnamed parameter with no value; set ParameterName and Value before adding it
        ''' to a command.
        ''' </summary>
        Public Sub New()
            sqlParameter = New SqlParameter()
        End Sub

        ''' <summary>
        ''' SqlParameter infers the database type from the runtime type of value: an Integer becomes
        ''' Int and a String becomes NVarChar.
        ''' </summary>
        Public Sub New(parameterName As String, value As Object)
            sqlParameter = New SqlParameter(parameterName, value)
        End Sub

        Public Property Precision() As Byte Implements ET_DBParameter.Precision
            Get
                Return sqlParameter.Precision
            End Get
            Set(value As Byte)
                sqlParameter.Precision = value
            End Set
        End Property

        Public Property Scale() As Byte Implements ET_DBParameter.Scale
            Get
                Return sqlParameter.Scale
            End Get
            Set(value As Byte)
                sqlParameter.Scale = value
            End Set
        End Property

        Public Property Size() As Integer Implements ET_DBParameter.Size
            Get
                Return sqlParameter.Size
            End Get
            Set(value As Integer)
                sqlParameter.Size = value
            End Set
        End Property

        Public Property DbType() As DbType Implements ET_DBParameter.DbType
            Get
                Return sqlParameter.DbType
            End Get
            Set(value As DbType)
                sqlParameter.DbType = value
            End Set
        End Property

        ''' <summary>
        ''' SqlParameter keeps DbType and SqlDbType linked, so setting either one changes the other;
        ''' for example, DbType.Int32 reads back as SqlDbType.Int. This property is not on
        ''' ET_DBParameter, so using it needs an ET_SQLParameter-typed reference.
        ''' </summary>
        Public Property SQLDbType() As SqlDbType
            Get
                Return sqlParameter.SqlDbType
            End Get
            Set(value As SqlDbType)
                sqlParameter.SqlDbType = value
            End Set
        End Property

        Public Property Direction() As ParameterDirection Implements ET_DBParameter.Direction
            Get
                Return sqlParameter.Direction
            End Get
            Set(value As ParameterDirection)
                sqlParameter.Direction = value
            End Set
        End Property

        Public ReadOnly Property IsNullable() As Boolean Implements ET_DBParameter.IsNullable
            Get
                Return sqlParameter.IsNullable
            End Get
        End Property

        Public Property ParameterName() As String Implements ET_DBParameter.ParameterName
            Get
                Return sqlParameter.ParameterName
            End Get
            Set(value As String)
                sqlParameter.ParameterName = value
            End Set
        End Property

        Public Property SourceColumn() As String Implements ET_DBParameter.SourceColumn
            Get
                Return sqlParameter.SourceColumn
            End Get
            Set(value As String)
                sqlParameter.SourceColumn = value
            End Set
        End Property

        Public Property SourceVersion() As DataRowVersion Implements ET_DBParameter.SourceVersion
            Get
                Return sqlParameter.SourceVersion
            End Get
            Set(value As DataRowVersion)
                sqlParameter.SourceVersion = value
            End Set
        End Property

        ''' <summary>
        ''' Stored exactly as given. To send SQL NULL, use DBNull.Value, because SqlClient treats an
        ''' input parameter whose Value is Nothing as not supplied.
        ''' </summary>
        Public Property Value() As Object Implements ET_DBParameter.Value
            Get
                Return sqlParameter.Value
            End Get
            Set(value As Object)
                sqlParameter.Value = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the inner SqlParameter for SqlCommand.Parameters.Add. The collection keeps that
        ''' same object, so later Value changes made through this wrapper reach the command. One
        ''' SqlParameter can belong to only one collection; adding it to a second throws
        ''' ArgumentException.
        ''' </summary>
        Public Function GetParameter() As IDataParameter Implements ET_DBParameter.GetParameter
            Return sqlParameter
        End Function
    End Class

#End Region

#Region "ET_SQLDataReader"

    ''' <summary>
    ''' Wraps a SqlDataReader obtained from ExecuteReader. It owns only the reader, never the
    ''' connection.
    ''' </summary>
    Public Class ET_SQLDataReader
        Implements ET_DBDataReader

        Private sqlReader As SqlDataReader
        Private disposedValue As Boolean

        ''' <summary>
        ''' ByRef only reads the caller's variable; the constructor stores the reference and never
        ''' reassigns the argument.
        ''' </summary>
        Public Sub New(ByRef _sqlDataReader As SqlDataReader)
            sqlReader = _sqlDataReader
        End Sub

        Public ReadOnly Property Depth() As Integer Implements ET_DBDataReader.Depth
            Get
                Return sqlReader.Depth
            End Get
        End Property

        ''' <summary>
        ''' True when the current result set has at least one row. It is known before the first
        ''' Read, and checking it does not advance the reader.
        ''' </summary>
        Public ReadOnly Property HasRows() As Boolean Implements ET_DBDataReader.HasRows
            Get
                Return sqlReader.HasRows
            End Get
        End Property

        Public ReadOnly Property IsClosed() As Boolean Implements ET_DBDataReader.IsClosed
            Get
                Return sqlReader.IsClosed
            End Get
        End Property

        Public ReadOnly Property RecordsAffected() As Integer Implements ET_DBDataReader.RecordsAffected
            Get
                Return sqlReader.RecordsAffected
            End Get
        End Property

        Public ReadOnly Property FieldCount() As Integer Implements ET_DBDataReader.FieldCount
            Get
                Return sqlReader.FieldCount
            End Get
        End Property

        ''' <summary>
        ''' Indexers by ordinal and by column name. A name lookup tries an exact match first and
        ''' then a case-insensitive one; an unknown name throws IndexOutOfRangeException.
        ''' </summary>
        Public ReadOnly Property Item(i As Integer) As Object Implements ET_DBDataReader.Item
            Get
                Return sqlReader(i)
            End Get
        End Property

        Public ReadOnly Property Item(name As String) As Object Implements ET_DBDataReader.Item
            Get
                Return sqlReader(name)
            End Get
        End Property

        ''' <summary>
        ''' Closing the reader frees the connection for other commands. The connection itself stays
        ''' open unless the command used CommandBehavior.CloseConnection.
        ''' </summary>
        Public Sub Close() Implements ET_DBDataReader.Close
            sqlReader.Close()
        End Sub

        Public Function GetSchemaTable() As DataTable Implements ET_DBDataReader.GetSchemaTable
            Return sqlReader.GetSchemaTable()
        End Function

        ''' <summary>
        ''' Moves to the next result set of a multi-statement batch and returns False when none
        ''' remain.
        ''' </summary>
        Public Function NextResult() As Boolean Implements ET_DBDataReader.NextResult
            Return sqlReader.NextResult()
        End Function

        ''' <summary>
        ''' Must be called once before the first row can be read. Returns False after the last row,
        ''' or immediately when the result is empty.
        ''' </summary>
        Public Function Read() As Boolean Implements ET_DBDataReader.Read
            Return sqlReader.Read()
        End Function

        Public Function GetName(i As Integer) As String Implements ET_DBDataReader.GetName
            Return sqlReader.GetName(i)
        End Function

        Public Function GetDataTypeName(i As Integer) As String Implements ET_DBDataReader.GetDataTypeName
            Return sqlReader.GetDataTypeName(i)
        End Function

        Public Function GetFieldType(i As Integer) As Type Implements ET_DBDataReader.GetFieldType
            Return sqlReader.GetFieldType(i)
        End Function

        ''' <summary>
        ''' Returns DBNull.Value for a SQL NULL, whereas typed getters such as GetInt32 or GetString
        ''' throw on NULL; check IsDBNull first when a column allows NULL.
        ''' </summary>
        Public Function GetValue(i As Integer) As Object Implements ET_DBDataReader.GetValue
            Return sqlReader.GetValue(i)
        End Function

        Public Function GetValues(values() As Object) As Integer Implements ET_DBDataReader.GetValues
            Return sqlReader.GetValues(values)
        End Function

        Public Function GetOrdinal(name As String) As Integer Implements ET_DBDataReader.GetOrdinal
            Return sqlReader.GetOrdinal(name)
        End Function

        Public Function GetBoolean(i As Integer) As Boolean Implements ET_DBDataReader.GetBoolean
            Return sqlReader.GetBoolean(i)
        End Function

        Public Function GetByte(i As Integer) As Byte Implements ET_DBDataReader.GetByte
            Return sqlReader.GetByte(i)
        End Function

        ''' <summary>
        ''' Copies up to length bytes, starting at fieldOffset, into buffer at bufferoffset and
        ''' returns how many were copied. When buffer is Nothing, it returns the field's total
        ''' length instead.
        ''' </summary>
        Public Function GetBytes(i As Integer, fieldOffset As Long, buffer() As Byte, bufferoffset As Integer, length As Integer) As Long Implements ET_DBDataReader.GetBytes
            Return sqlReader.GetBytes(i, fieldOffset, buffer, bufferoffset, length)
        End Function

        Public Function GetChar(i As Integer) As Char Implements ET_DBDataReader.GetChar
            Return sqlReader.GetChar(i)
        End Function

        Public Function GetChars(i As Integer, fieldoffset As Long, buffer() As Char, bufferoffset As Integer, length As Integer) As Long Implements ET_DBDataReader.GetChars
            Return sqlReader.GetChars(i, fieldoffset, buffer, bufferoffset, length)
        End Function

        Public Function GetGuid(i As Integer) As Guid Implements ET_DBDataReader.GetGuid
            Return sqlReader.GetGuid(i)
        End Function

        Public Function GetInt16(i As Integer) As Short Implements ET_DBDataReader.GetInt16
            Return sqlReader.GetInt16(i)
        End Function

        Public Function GetInt32(i As Integer) As Integer Implements ET_DBDataReader.GetInt32
            Return sqlReader.GetInt32(i)
        End Function

        Public Function GetInt64(i As Integer) As Long Implements ET_DBDataReader.GetInt64
            Return sqlReader.GetInt64(i)
        End Function

        Public Function GetFloat(i As Integer) As Single Implements ET_DBDataReader.GetFloat
            Return sqlReader.GetFloat(i)
        End Function

        Public Function GetDouble(i As Integer) As Double Implements ET_DBDataReader.GetDouble
            Return sqlReader.GetDouble(i)
        End Function

        Public Function GetString(i As Integer) As String Implements ET_DBDataReader.GetString
            Return sqlReader.GetString(i)
        End Function

        Public Function GetDecimal(i As Integer) As Decimal Implements ET_DBDataReader.GetDecimal
            Return sqlReader.GetDecimal(i)
        End Function

        Public Function GetDateTime(i As Integer) As DateTime Implements ET_DBDataReader.GetDateTime
            Return sqlReader.GetDateTime(i)
        End Function

        Public Function GetData(i As Integer) As IDataReader Implements ET_DBDataReader.GetData
            Return sqlReader.GetData(i)
        End Function

        Public Function IsDBNull(i As Integer) As Boolean Implements ET_DBDataReader.IsDBNull
            Return sqlReader.IsDBNull(i)
        End Function

        ''' <summary>
        ''' Disposing closes the wrapped SqlDataReader, so the wrapper owns the reader it was given.
        ''' The flag limits the inner Dispose to one call.
        ''' </summary>
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    sqlReader.Dispose()
                End If
            End If

            Me.disposedValue = True
        End Sub

        Public Sub Dispose() Implements ET_DBDataReader.Dispose
            Dispose(True)
        End Sub

    End Class

#End Region

#Region "ET_SQLTransaction"

    ''' <summary>
    ''' Wraps a SqlTransaction begun on an ET_SQLConnection; commands join the transaction by
    ''' receiving its GetTransaction() result.
    ''' </summary>
    Public Class ET_SQLTransaction
        Implements ET_DBTransaction

        Private sqlTransaction As SqlTransaction
        Private disposedValue As Boolean

        Public Sub New(ByRef _sqlTransaction As SqlTransaction)
            sqlTransaction = _sqlTransaction
        End Sub

        ''' <summary>
        ''' Returns the raw SqlConnection. SqlTransaction reports Nothing here once the transaction
        ''' has been committed or rolled back.
        ''' </summary>
        Public ReadOnly Property Connection() As IDbConnection Implements ET_DBTransaction.Connection
            Get
                Return sqlTransaction.Connection
            End Get
        End Property

        Public ReadOnly Property IsolationLevel() As IsolationLevel Implements ET_DBTransaction.IsolationLevel
            Get
                Return sqlTransaction.IsolationLevel
            End Get
        End Property

        ''' <summary>
        ''' Commit and Rollback both end the transaction. Calling either one a second time on the
        ''' same object throws InvalidOperationException.
        ''' </summary>
        Public Sub Commit() Implements ET_DBTransaction.Commit
            sqlTransaction.Commit()
        End Sub

        Public Sub Rollback() Implements ET_DBTransaction.Rollback
            sqlTransaction.Rollback()
        End Sub

        ''' <summary>
        ''' Disposing a SqlTransaction that has not been committed rolls it back, so a wrapper
        ''' disposed without Commit undoes its work.
        ''' </summary>
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    sqlTransaction.Dispose()
                End If
            End If

            Me.disposedValue = True
        End Sub

        Public Sub Dispose() Implements ET_DBTransaction.Dispose
            Dispose(True)
        End Sub

        ''' <summary>
        ''' Returns the raw SqlTransaction for ET_SQLCommand.Transaction, whose setter casts to
        ''' SqlTransaction.
        ''' </summary>
        Public Function GetTransaction() As IDbTransaction Implements ET_DBTransaction.GetTransaction
            Return sqlTransaction
        End Function

    End Class

#End Region

#Region "ET_SQLConnectionStringBuilder"

    ''' <summary>
    ''' Maps the P_ properties onto SqlConnectionStringBuilder keywords. The inner builder is the
    ''' only store: every getter reads from it, and P_ConnectionString serializes it.
    ''' </summary>
    Public Class ET_SQLConnectionStringBuilder
        Implements ET_DBConnectionStringBuilder

        Private sqlConnectionStringBuilder As SqlConnectionStringBuilder

        Public Sub New()
            sqlConnectionStringBuilder = New SqlConnectionStringBuilder()
        End Sub

        ''' <summary>
        ''' Only keywords present in connectionString are set; all others keep the builder defaults.
        ''' For example, "Data Source=S;Initial Catalog=D" leaves P_TimeOut at 15.
        ''' </summary>
        Public Sub New(connectionString As String)
            sqlConnectionStringBuilder = New SqlConnectionStringBuilder(connectionString)
        End Sub

        Public Property P_DBServerName() As String Implements ET_DBConnectionStringBuilder.P_DBServerName
            Get
                Return sqlConnectionStringBuilder.DataSource
            End Get
            Set(value As String)
                sqlConnectionStringBuilder.DataSource = value
            End Set
        End Property

        Public Property P_DBCatalog() As String Implements ET_DBConnectionStringBuilder.P_DBCatalog
            Get
                Return sqlConnectionStringBuilder.InitialCatalog
            End Get
            Set(value As String)
                sqlConnectionStringBuilder.InitialCatalog = value
            End Set
        End Property

        ''' <summary>
        ''' Seconds to wait while opening a connection, not while running commands; command run time
        ''' is governed by ET_SQLCommand.CommandTimeout.
        ''' </summary>
        Public Property P_TimeOut() As Integer Implements ET_DBConnectionStringBuilder.P_TimeOut
            Get
                Return sqlConnectionStringBuilder.ConnectTimeout
            End Get
            Set(value As Integer)
                sqlConnectionStringBuilder.ConnectTimeout = value
            End Set
        End Property

        ''' <summary>
        ''' When True, SqlClient signs in with Windows credentials and ignores P_DBUserName and
        ''' P_DBPassword.
        ''' </summary>
        Public Property P_DBIntegratedSecurity() As Boolean Implements ET_DBConnectionStringBuilder.P_DBIntegratedSecurity
            Get
                Return sqlConnectionStringBuilder.IntegratedSecurity
            End Get
            Set(value As Boolean)
                sqlConnectionStringBuilder.IntegratedSecurity = value
            End Set
        End Property

        Public Property P_DBUserName() As String Implements ET_DBConnectionStringBuilder.P_DBUserName
            Get
                Return sqlConnectionStringBuilder.UserID
            End Get
            Set(value As String)
                sqlConnectionStringBuilder.UserID = value
            End Set
        End Property

        Public Property P_DBPassword() As String Implements ET_DBConnectionStringBuilder.P_DBPassword
            Get
                Return sqlConnectionStringBuilder.Password
            End Get
            Set(value As String)
                sqlConnectionStringBuilder.Password = value
            End Set
        End Property

        ''' <summary>
        ''' The application name that the session reports to the server.
        ''' </summary>
        Public Property P_DBApplicationName() As String Implements ET_DBConnectionStringBuilder.P_DBApplicationName
            Get
                Return sqlConnectionStringBuilder.ApplicationName
            End Get
            Set(value As String)
                ' Nothing and empty strings both become String.Empty, so the builder never
                ' receives Nothing; any other value is stored unchanged.
                If Not String.IsNullOrEmpty(value) Then
                    sqlConnectionStringBuilder.ApplicationName = value
                Else
                    sqlConnectionStringBuilder.ApplicationName = String.Empty
                End If
            End Set
        End Property

        Public Property P_ConnectionString() As String Implements ET_DBConnectionStringBuilder.P_ConnectionString
            Get
                ' Serializes the keywords held in the builder. For example, setting only
                ' P_DBServerName = "S" and P_DBCatalog = "D" on a new builder yields Data
                ' Source=S;Initial Catalog=D.
                Return sqlConnectionStringBuilder.ToString()
            End Get
            Set(value As String)
                ' Replaces the whole inner builder, so any setting absent from value returns to
                ' its default rather than keeping its previous value.
                sqlConnectionStringBuilder = New SqlConnectionStringBuilder(value)
                ' Writes each parsed value back onto the new builder through this wrapper's own
                ' setters, so the values pass the same rules as direct assignment, such as the
                ' Nothing/empty handling for the application name. Because each assignment records
                ' its keyword, the string read back afterwards lists all seven keywords, including
                ' those absent from value, with their default values.
                With sqlConnectionStringBuilder
                    Me.P_DBServerName = .DataSource
                    Me.P_DBCatalog = .InitialCatalog
                    Me.P_TimeOut = .ConnectTimeout
                    Me.P_DBIntegratedSecurity = .IntegratedSecurity
                    Me.P_DBUserName = .UserID
                    Me.P_DBPassword = .Password
                    Me.P_DBApplicationName = .ApplicationName
                End With
            End Set
        End Property

    End Class

#End Region

End Class
