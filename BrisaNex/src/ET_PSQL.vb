' Implements the ET_DB database abstraction for PostgreSQL on top of Npgsql. ET_PSQL hands out SQL
' templates and factory methods, and its nested classes wrap the Npgsql connection, command,
' adapter, parameter, reader, transaction and connection string builder behind the ET_DB
' interfaces. Setting ET_PSQLCommand.CommandText rewrites SQL Server syntax through M_AdaptSql,
' and parameter names go through M_AdaptParameterName, so the text and the parameter objects use
' the same names. Each wrapper exposes its inner Npgsql object, and that inner object is what
' setters such as Connection, Transaction and SelectCommand expect to receive.
Imports Npgsql
Imports System.Text.RegularExpressions

''' <summary>
''' ET_PSQL holds no instance state of its own: each DBGet factory returns a new nested wrapper, and
''' each string property returns one of the constants below.
''' </summary>
Friend Class ET_PSQL
    Implements ET_DB

    ''' <summary>
    ''' Dates keep SQL Server's datetime meaning: a DateTime of any kind, DbType.DateTime included,
    ''' is a timestamp without time zone.
    ''' </summary>
    Shared Sub New()
        ' AppContext switches apply to the whole process, so this changes the DateTime mapping for
        ' every other Npgsql use in it too. The shared constructor runs before the first ET_PSQL
        ' instance is created or one of its shared members is called; creating a nested wrapper on
        ' its own does not run it.
        AppContext.SetSwitch("Npgsql.EnableLegacyTimestampBehavior", True)
    End Sub

    ''' <summary>
    ''' No row satisfies 1 = 2, so this returns the columns of table {0} with no rows.
    ''' </summary>
    Private Const strSelect1 As String = "SELECT * FROM {0} WHERE 1 = 2"
    ''' <summary>
    ''' {0} and {1} are pasted into the text as a table and a column, and {2} is the parameter name
    ''' without its "@"; the compared value travels as a parameter.
    ''' </summary>
    Private Const strSelect2 As String = "SELECT * FROM {0} WHERE {1} = @{2}"
    Private Const strSelect3 As String = "SELECT * FROM {0} WHERE {1}"
    Private Const strInsert As String = "INSERT INTO {0} VALUES ({1})"
    ''' <summary>
    ''' Unlike strSelect2, the key value ({2} here, {3} in strUpdate) is pasted into the text, so it
    ''' must already be valid SQL text.
    ''' </summary>
    Private Const strDelete As String = "DELETE FROM {0} WHERE {1} = {2}"
    Private Const strUpdate As String = "UPDATE {0} SET {1} WHERE {2} = {3}"
    ''' <summary>
    ''' Lists the target columns in {1}, so {2} holds values only for those columns, in the same
    ''' order; strInsert needs a value for every column in table order.
    ''' </summary>
    Private Const strInsert2 As String = "INSERT INTO {0} ({1}) VALUES ({2})"
    ''' <summary>
    ''' Ends at "= ", so the key value or a parameter name is appended after it.
    ''' </summary>
    Private Const strDelete2 As String = "DELETE from {0} WHERE {1} = "
    Private Const strUpdate2 As String = "UPDATE {0} SET {1} WHERE {2}"

    ''' <summary>
    ''' FOR UPDATE locks the counter row until the surrounding transaction ends, so a second session
    ''' reading it waits until the first one commits or rolls back.
    ''' </summary>
    Private Const strSelectGetId1 As String = "SELECT n_id FROM SYS_ID FOR UPDATE"
    ''' <summary>
    ''' Ends at "+ ", so the increment is appended: with 10 it reads UPDATE SYS_ID SET n_id = n_id +
    ''' 10. SYS_ID/n_id and contador/id form two such read-then-increment pairs.
    ''' </summary>
    Private Const strSelectUpdateId1 As String = "UPDATE SYS_ID SET n_id = n_id + "
    Private Const strSelectGetId2 As String = "SELECT id FROM contador FOR UPDATE"
    Private Const strSelectUpdateId2 As String = "UPDATE contador SET id = id + "

    ''' <summary>
    ''' These properties are Private and implement ET_DB, so the constants are reachable only
    ''' through an ET_DB reference; each one returns its constant unchanged.
    ''' </summary>
    Private ReadOnly Property strSelectGetId1_DB As String Implements ET_DB.strSelectGetId1
        Get
            Return strSelectGetId1
        End Get
    End Property

    Private ReadOnly Property strSelectUpdateId1_DB As String Implements ET_DB.strSelectUpdateId1
        Get
            Return strSelectUpdateId1
        End Get
    End Property

    Private ReadOnly Property strSelectGetId2_DB As String Implements ET_DB.strSelectGetId2
        Get
            Return strSelectGetId2
        End Get
    End Property

    Private ReadOnly Property strSelectUpdateId2_DB As String Implements ET_DB.strSelectUpdateId2
        Get
            Return strSelectUpdateId2
        End Get
    End Property

    Private ReadOnly Property strSelect1_DB As String Implements ET_DB.strSelect1
        Get
            Return strSelect1
        End Get
    End Property

    Private ReadOnly Property strSelect2_DB As String Implements ET_DB.strSelect2
        Get
            Return strSelect2
        End Get
    End Property

    Private ReadOnly Property strSelect3_DB As String Implements ET_DB.strSelect3
        Get
            Return strSelect3
        End Get
    End Property

    Private ReadOnly Property strInsert_DB As String Implements ET_DB.strInsert
        Get
            Return strInsert
        End Get
    End Property

    Private ReadOnly Property strDelete_DB As String Implements ET_DB.strDelete
        Get
            Return strDelete
        End Get
    End Property

    Private ReadOnly Property strUpdate_DB As String Implements ET_DB.strUpdate
        Get
            Return strUpdate
        End Get
    End Property


    Private ReadOnly Property strInsert2_DB As String Implements ET_DB.strInsert2
        Get
            Return strInsert2
        End Get
    End Property

    Private ReadOnly Property strDelete2_DB As String Implements ET_DB.strDelete2
        Get
            Return strDelete2
        End Get
    End Property

    Private ReadOnly Property strUpdate2_DB As String Implements ET_DB.strUpdate2
        Get
            Return strUpdate2
        End Get
    End Property

    ''' <summary>
    ''' Nothing is put before PostgreSQL commands, whatever lLecturasSucias is.
    ''' </summary>
    Public Function DBGetCommandIni(Optional lLecturasSucias As Boolean = False) As String Implements ET_DB.DBGetCommandIni

        Return String.Empty

    End Function

    ''' <summary>
    ''' Each call returns a new, closed connection with no connection string; ConnectionString must
    ''' be set before Open.
    ''' </summary>
    Private Function DBGetConnection() As ET_DBConnection Implements ET_DB.DBGetConnection
        Return New ET_PSQL.ET_PSQLConnection
    End Function

    Private Function DBGetCommand() As ET_DBCommand Implements ET_DB.DBGetCommand
        Return New ET_PSQL.ET_PSQLCommand
    End Function

    Private Function DBGetDataAdapter() As ET_DBDataAdapter Implements ET_DB.DBGetDataAdapter
        Return New ET_PSQL.ET_PSQLDataAdapter
    End Function

    Private Function DBGetDataReader(reader As System.Data.IDataReader) As ET_DBDataReader Implements ET_DB.DBGetDataReader
        ' CType throws InvalidCastException unless the reader came from Npgsql, for example from
        ' ET_PSQLCommand.ExecuteReader.
        Dim readerDB As NpgsqlDataReader = CType(reader, NpgsqlDataReader)
        Return New ET_PSQL.ET_PSQLDataReader(readerDB)
    End Function

    Private Function DBGetTransaction(reader As System.Data.IDbTransaction) As ET_DBTransaction Implements ET_DB.DBGetTransaction
        ' The same cast rule applies here: the transaction must be an NpgsqlTransaction, such as
        ' the one ET_PSQLConnection.BeginTransaction returns.
        Dim readerDB As NpgsqlTransaction = CType(reader, NpgsqlTransaction)
        Return New ET_PSQL.ET_PSQLTransaction(readerDB)
    End Function

    Private Function DBGetArrayParameter(count As Integer) As ET_DBParameter() Implements ET_DB.DBGetArrayParameter
        ' In VB an array size is its upper index, so count 3 makes four slots, 0 to 3, each
        ' Nothing until it is set.
        Return New ET_PSQL.ET_PSQLParameter(count) {}
    End Function

    Private Function DBGetParameter(parameterName As String, value As Object) As ET_DBParameter Implements ET_DB.DBGetParameter
        ' The name passes through M_AdaptParameterName and a String value goes untyped; see
        ' ET_PSQLParameter.
        Return New ET_PSQL.ET_PSQLParameter(parameterName, value)
    End Function

    Public Function DBGetConnectionStringBuilder() As ET_DBConnectionStringBuilder Implements ET_DB.DBGetConnectionStringBuilder
        Return New ET_PSQL.ET_PSQLConnectionStringBuilder()
    End Function

    ''' <summary>
    ''' connectionString is parsed into the Npgsql builder, so the P_ properties read its Host,
    ''' Database and the other keys.
    ''' </summary>
    Public Function DBGetConnectionStringBuilder(connectionString As String) As ET_DBConnectionStringBuilder Implements ET_DB.DBGetConnectionStringBuilder
        Return New ET_PSQL.ET_PSQLConnectionStringBuilder(connectionString)
    End Function


    ''' <summary>
    ''' Adapts the SQL Server syntax the application's SQL uses to PostgreSQL, outside string
    ''' literals: SELECT TOP n (also inside a sub-query) becomes LIMIT n at the end of that SELECT,
    ''' [name] becomes name (or "name" when it is not a plain identifier) and [dbo]. is dropped,
    ''' DATEPART(part, x) takes the part as text, and column names holding "@" (syu_@ssl) are
    ''' quoted; in parameter names (@losyu_@ssl) the inner "@" becomes "_".
    ''' </summary>
    Friend Shared Function M_AdaptSql(cSql As String) As String
        ' Null and empty text come back as given, because every step below works on a string.
        If String.IsNullOrEmpty(cSql) Then Return cSql

        ' String literals are set aside, so nothing inside them is changed.
        Dim aLiterals As New List(Of String)
        ' A literal is a quoted run in which '' stands for one quote. Each literal is replaced by
        ' ChrW(1), its index in aLiterals and ChrW(1), so a = 'it''s' becomes a = ChrW(1) 0
        ' ChrW(1), and the final Return swaps the markers back. The input therefore must not
        ' already hold such ChrW(1)-digits-ChrW(1) runs. An unclosed quote does not match, so it
        ' stays in the text and is open to every rewrite below.
        Dim cText As String = Regex.Replace(cSql, "'(?:[^']|'')*'",
                                            Function(m)
                                                aLiterals.Add(m.Value)
                                                Return ChrW(1) & (aLiterals.Count - 1).ToString() & ChrW(1)
                                            End Function)

        ' Only the bracketed form is removed, in any case; a bare dbo. prefix stays as written.
        cText = Regex.Replace(cText, "\[dbo\]\.", String.Empty, RegexOptions.IgnoreCase)
        ' [Total] becomes Total, which PostgreSQL folds to total, while [Unit Price] becomes "Unit
        ' Price" and keeps its case and its blank.
        cText = Regex.Replace(cText, "\[([^\]]+)\]",
                              Function(m) If(Regex.IsMatch(m.Groups(1).Value, "^[A-Za-z_]\w*$"), m.Groups(1).Value, """" & m.Groups(1).Value & """"))
        ' DATEPART(month, d) becomes DATEPART('month', d). The quotes are added after the literals
        ' were set aside, so they stay in the output.
        cText = Regex.Replace(cText, "\b(datepart\s*\(\s*)([A-Za-z]+)(\s*,)", "$1'$2'$3", RegexOptions.IgnoreCase)
        ' PostgreSQL takes no table prefix on a SET column.
        cText = Regex.Replace(cText, "\b(update\s+(\w+)\s+set\s+)\2\.", "$1", RegexOptions.IgnoreCase)
        ' IF <condition> BEGIN select ... END [ELSE select ...] becomes one SELECT giving the same rows.
        Dim oIf As Match = Regex.Match(cText, "^\s*if\s+(.+?)\s+begin\s+(select\s.+?)\s*;?\s*end\s*;?(?:\s*else\s+(select\s.+?))?\s*;?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        ' IF EXISTS (select 1 from t) BEGIN select 1 END ELSE select 0 becomes select 1 where
        ' EXISTS (select 1 from t) union all select 0 where not (EXISTS (select 1 from t)), so
        ' only the branch whose condition holds yields rows. The pattern is anchored to the whole
        ' text, so an IF with other statements around it is left alone.
        If oIf.Success Then
            cText = oIf.Groups(2).Value & " where " & oIf.Groups(1).Value
            ' The UNION ALL part is added only when an ELSE branch exists; without one, the result
            ' is the first SELECT filtered by the condition, which gives no rows when the
            ' condition is false.
            If oIf.Groups(3).Success Then cText &= " union all " & oIf.Groups(3).Value & " where not (" & oIf.Groups(1).Value & ")"
        End If
        ' A column name with an inner "@" is also lower-cased before quoting, so SYU_@SSL becomes
        ' "syu_@ssl". In a parameter every inner "@" becomes "_", so @losyu_@ssl becomes
        ' @losyu__ssl, the same name M_AdaptParameterName gives the parameter object. The
        ' look-behind skips matches that start inside a word or right after a quote.
        cText = Regex.Replace(cText, "(?<![\w@""])(@?)([A-Za-z_]\w*(?:@\w+)+)",
                              Function(m) If(m.Groups(1).Value = "@", "@" & m.Groups(2).Value.Replace("@", "_"), """" & m.Groups(2).Value.ToLowerInvariant() & """"))

        ' Matches SELECT TOP 10, SELECT TOP (10) and SELECT DISTINCT TOP 10; group 1 keeps
        ' DISTINCT and group 2 the count. A TOP followed by a variable has no digits to match and
        ' is left as written.
        Dim oTop As New Regex("\bselect\s+(distinct\s+)?top\s*\(?\s*(\d+)\s*\)?\s+", RegexOptions.IgnoreCase)
        Dim oMatch As Match = oTop.Match(cText)
        While oMatch.Success
            ' The scan starts after the matched keywords and their trailing blanks, that is, at
            ' the first selected column.
            Dim nStart As Integer = oMatch.Index + oMatch.Length
            Dim nEnd As Integer = nStart
            Dim nDepth As Integer = 0
            ' The SELECT ends at the bracket that closes its sub-query, at ";" or at the end.
            While nEnd < cText.Length
                Dim c As Char = cText(nEnd)
                If c = "("c Then
                    nDepth += 1
                ElseIf c = ")"c Then
                    ' A ")" with no open bracket since the TOP closes the sub-query that holds
                    ' this SELECT, so LIMIT goes inside that sub-query. Brackets inside literals
                    ' cannot upset the count, because the literals are still set aside.
                    If nDepth = 0 Then Exit While
                    nDepth -= 1
                ElseIf c = ";"c AndAlso nDepth = 0 Then
                    Exit While
                End If
                nEnd += 1
            End While
            ' select top 5 a from t order by a; select 1 becomes select a from t order by a limit
            ' 5; select 1, and (select top 1 id from u order by d) becomes (select id from u order
            ' by d limit 1). TrimEnd keeps the blank before the closing bracket or ";" from ending
            ' up before LIMIT.
            cText = cText.Substring(0, oMatch.Index) & "select " & oMatch.Groups(1).Value &
                    cText.Substring(nStart, nEnd - nStart).TrimEnd() & " limit " & oMatch.Groups(2).Value & cText.Substring(nEnd)
            ' The search restarts from the start of the changed text. Each pass removes one TOP,
            ' so the loop ends. Nested TOPs are rewritten outer first, and the outer scan steps
            ' over the inner brackets by depth.
            oMatch = oTop.Match(cText)
        End While

        ' A batch with a #temporary table (the cubes of DW_SQL): SET NOCOUNT goes, "into #t" makes
        ' a temporary table, #t is quoted, and each statement of the batch ends with ";".
        If Regex.IsMatch(cText, "(?<![\w""])#\w") Then
            ' PostgreSQL has no SET NOCOUNT, so the statement is dropped together with its
            ' optional ";".
            cText = Regex.Replace(cText, "\bset\s+nocount\s+(on|off)\s*;?", String.Empty, RegexOptions.IgnoreCase)
            ' In PostgreSQL, SELECT ... INTO TEMP name creates a temporary table, so select a into
            ' #t from x becomes select a into temp #t from x. This must run before the quoting
            ' below, because its pattern expects a bare "#".
            cText = Regex.Replace(cText, "\binto\s+#", "into temp #", RegexOptions.IgnoreCase)
            ' Quoting lets the "#" stay part of the name, as in into temp "#t". The look-behind on
            ' the quote keeps an already quoted "#t" from being quoted again.
            cText = Regex.Replace(cText, "(?<![\w""])#(\w+)", """#$1""")
            ' A SELECT or DROP outside brackets starts a statement, unless a CTE, a UNION or ";"
            ' comes just before it.
            cText = M_SplitStatements(cText, "select|drop", "[(;)]|\b(union|all|except|intersect)")
        End If

        ' A batch whose statements SQL Server separates with blanks only: each INSERT, UPDATE or
        ' DELETE outside brackets starts a statement, unless "for", "on" or "do" comes before it.
        cText = M_SplitStatements(cText, "insert|update|delete", "[(;]|\b(for|on|do)")

        ' LIKE compares without case, as SQL Server's collation does.
        cText = Regex.Replace(cText, "\blike\b", "ilike", RegexOptions.IgnoreCase)

        ' Each marker's index points back into aLiterals, so the literals come back unchanged.
        ' That includes any like, [x], top or "@" inside them, which the steps above, such as the
        ' LIKE-to-ILIKE rewrite, would otherwise have changed.
        Return Regex.Replace(cText, ChrW(1) & "(\d+)" & ChrW(1), Function(m) aLiterals(CInt(m.Groups(1).Value)))
    End Function

    ''' <summary>
    ''' Ends with ";" the statement before each keyword found outside brackets, unless the text
    ''' just before the keyword is empty or matches cNotAfter.
    ''' </summary>
    Private Shared Function M_SplitStatements(cText As String, cKeywords As String, cNotAfter As String) As String
        ' Matches are handled from last to first. Inserting "; " changes the text only at or after
        ' the current match, so the earlier match positions, taken from the original text, stay
        ' valid.
        For Each oStart As Match In Regex.Matches(cText, "\b(" & cKeywords & ")\b", RegexOptions.IgnoreCase).Cast(Of Match).Reverse()
            ' cBefore drops the blanks before the keyword, so insert into a values (1) insert into
            ' b values (2) becomes insert into a values (1); insert into b values (2). The first
            ' INSERT is not split because cBefore is empty there.
            Dim cBefore As String = cText.Substring(0, oStart.Index).TrimEnd()
            ' Equal counts of "(" and ")" before the keyword mean it stands outside any bracket,
            ' so a sub-query's SELECT stays joined. cNotAfter keeps pairs such as UNION ALL SELECT
            ' or FOR UPDATE whole; strSelectGetId1's text, for example, is not cut before UPDATE.
            If cBefore.Count(Function(c) c = "("c) = cBefore.Count(Function(c) c = ")"c) AndAlso
               Not Regex.IsMatch(cBefore, "(^|" & cNotAfter & ")$", RegexOptions.IgnoreCase) Then
                cText = cBefore & "; " & cText.Substring(oStart.Index)
            End If
        Next
        Return cText
    End Function

    ''' <summary>
    ''' Parameter names follow the text: the "@" inside a name (losyu_@ssl) becomes "_".
    ''' </summary>
    Friend Shared Function M_AdaptParameterName(cName As String) As String
        ' The search for "@" starts at index 1, so a name whose only "@" is the leading one is
        ' left untouched. "@id" stays as it is, "@losyu_@ssl" becomes "@losyu__ssl" and
        ' "losyu_@ssl" becomes "losyu__ssl", matching what M_AdaptSql writes into the text.
        If String.IsNullOrEmpty(cName) OrElse cName.IndexOf("@"c, 1) < 0 Then Return cName
        Return cName.Substring(0, 1) & cName.Substring(1).Replace("@", "_")
    End Function

    ''' <summary>
    ''' Owns one NpgsqlConnection, created with the wrapper and disposed by its Dispose.
    ''' </summary>
    Public Class ET_PSQLConnection
        Implements ET_DBConnection
        Private sqlConnection As NpgsqlConnection
        Public Sub New()
            Me.sqlConnection = New NpgsqlConnection
        End Sub

        Public Function GetConnection() As IDbConnection Implements ET_DBConnection.GetConnection
            ' Hands out the inner NpgsqlConnection itself, the object ET_PSQLCommand.Connection
            ' needs, not the wrapper.
            Return Me.sqlConnection
        End Function

        Public Property ConnectionString As String Implements ET_DBConnection.ConnectionString
            Get
                Return Me.sqlConnection.ConnectionString
            End Get
            Set(value As String)
                Me.sqlConnection.ConnectionString = value
            End Set
        End Property

        Public ReadOnly Property ConnectionTimeout As Integer Implements ET_DBConnection.ConnectionTimeout
            Get
                ' Comes from the connection string's Timeout key, the value
                ' ET_PSQLConnectionStringBuilder.P_TimeOut sets, in seconds.
                Return Me.sqlConnection.ConnectionTimeout
            End Get
        End Property

        Public ReadOnly Property Database As String Implements ET_DBConnection.Database
            Get
                Return Me.sqlConnection.Database
            End Get
        End Property

        Public ReadOnly Property State As ConnectionState Implements ET_DBConnection.State
            Get
                Return Me.sqlConnection.State
            End Get
        End Property

        Public Sub Close() Implements ET_DBConnection.Close
            Me.sqlConnection.Close()
        End Sub

        Public Sub ChangeDatabase(databaseName As String) Implements ET_DBConnection.ChangeDatabase
            Me.sqlConnection.ChangeDatabase(databaseName)
        End Sub

        Public Sub Open() Implements ET_DBConnection.Open
            Me.sqlConnection.Open()
        End Sub

        Public Function BeginTransaction() As IDbTransaction Implements ET_DBConnection.BeginTransaction
            ' Returns the bare NpgsqlTransaction typed as IDbTransaction; ET_PSQL.DBGetTransaction
            ' wraps it, and ET_PSQLCommand.Transaction takes it as it is.
            Return Me.sqlConnection.BeginTransaction
        End Function

        Public Function BeginTransaction(il As IsolationLevel) As IDbTransaction Implements ET_DBConnection.BeginTransaction
            Return Me.sqlConnection.BeginTransaction(il)
        End Function

        Public Function CreateCommand() As IDbCommand Implements ET_DBConnection.CreateCommand
            ' The command made here is a bare NpgsqlCommand, so its CommandText reaches the server
            ' without M_AdaptSql, unlike text set through ET_PSQLCommand.
            Return Me.sqlConnection.CreateCommand
        End Function

        ' Para detectar llamadas redundantes
        Private disposedValue As Boolean

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            ' disposedValue makes a second Dispose call do nothing. Dispose(False) only marks the
            ' object as disposed and leaves the NpgsqlConnection as it is.
            If Not Me.disposedValue Then
                If disposing Then
                    Me.sqlConnection.Dispose()
                End If
            End If
            Me.disposedValue = True
        End Sub

        ' Este código se agrega para implementar correctamente el patrón descartable.
        Public Sub Dispose() Implements ET_DBConnection.Dispose
            ' No cambie este código. Ponga el código de limpieza en Dispose(bool disposing) antes.
            Dispose(True)
        End Sub

    End Class

    Public Class ET_PSQLCommand
        Implements ET_DBCommand
        Private sqlCommand As NpgsqlCommand

        Public Sub New()
            Me.sqlCommand = New NpgsqlCommand
        End Sub


        Public Property Connection As IDbConnection Implements ET_DBCommand.Connection
            Get
                Return Me.sqlCommand.Connection
            End Get
            Set(value As IDbConnection)
                ' The value must be the NpgsqlConnection itself, such as
                ' ET_PSQLConnection.GetConnection returns, because NpgsqlCommand.Connection holds
                ' that type.
                Me.sqlCommand.Connection = value
            End Set
        End Property

        Public Property Transaction As IDbTransaction Implements ET_DBCommand.Transaction
            Get
                Return Me.sqlCommand.Transaction
            End Get
            Set(value As IDbTransaction)
                ' Likewise expects the NpgsqlTransaction, from ET_PSQLTransaction.GetTransaction
                ' or ET_PSQLConnection.BeginTransaction.
                Me.sqlCommand.Transaction = value
            End Set
        End Property

        Public Property CommandText As String Implements ET_DBCommand.CommandText
            Get
                ' Returns the adapted text, not the text that was set: after setting select top 1
                ' [Total] from t, this gives select Total from t limit 1.
                Return Me.sqlCommand.CommandText
            End Get
            Set(value As String)
                ' Every text set here goes through M_AdaptSql before Npgsql sees it; null or empty
                ' text passes through unchanged.
                Me.sqlCommand.CommandText = M_AdaptSql(value)
            End Set
        End Property

        Public Property CommandTimeout As Integer Implements ET_DBCommand.CommandTimeout
            Get
                Return Me.sqlCommand.CommandTimeout
            End Get
            Set(value As Integer)
                Me.sqlCommand.CommandTimeout = value
            End Set
        End Property

        Public Property CommandType As CommandType Implements ET_DBCommand.CommandType
            Get
                Return Me.sqlCommand.CommandType
            End Get
            Set(value As CommandType)
                Me.sqlCommand.CommandType = value
            End Set
        End Property

        Public ReadOnly Property Parameters As IDataParameterCollection Implements ET_DBCommand.Parameters
            Get
                ' Returns the NpgsqlParameterCollection itself. A parameter added straight into it
                ' keeps its name and type as given, with no M_AdaptParameterName and no
                ' untyped-String rule, unless it is the object from
                ' ET_PSQLParameter.GetParameter().
                Return Me.sqlCommand.Parameters
            End Get
        End Property

        Public Property UpdatedRowSource As UpdateRowSource Implements ET_DBCommand.UpdatedRowSource
            Get
                Return Me.sqlCommand.UpdatedRowSource
            End Get
            Set(value As UpdateRowSource)
                Me.sqlCommand.UpdatedRowSource = value
            End Set
        End Property

        Public Sub Prepare() Implements ET_DBCommand.Prepare
            Me.sqlCommand.Prepare()
        End Sub

        Public Sub Cancel() Implements IDbCommand.Cancel
            Me.sqlCommand.Cancel()
        End Sub

        Public Function CreateParameter() As IDbDataParameter Implements IDbCommand.CreateParameter
            ' Creates a plain NpgsqlParameter, so neither the name adaptation nor the
            ' untyped-String rule of ET_PSQLParameter applies to it.
            Return Me.sqlCommand.CreateParameter
        End Function

        Public Function ExecuteNonQuery() As Integer Implements IDbCommand.ExecuteNonQuery
            Return Me.sqlCommand.ExecuteNonQuery
        End Function

        Public Function ExecuteReader() As IDataReader Implements IDbCommand.ExecuteReader
            Return Me.sqlCommand.ExecuteReader()
        End Function

        Public Function ExecuteReader(behavior As CommandBehavior) As IDataReader Implements IDbCommand.ExecuteReader
            Return Me.sqlCommand.ExecuteReader(behavior)
        End Function

        Public Function ExecuteScalar() As Object Implements IDbCommand.ExecuteScalar
            Return Me.sqlCommand.ExecuteScalar
        End Function

        ' Para detectar llamadas redundantes
        Private disposedValue As Boolean

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            ' The inner NpgsqlCommand is disposed once, and only through Dispose(); later calls do
            ' nothing.
            If Not Me.disposedValue Then
                If disposing Then
                    Me.sqlCommand.Dispose()
                End If
            End If
            Me.disposedValue = True
        End Sub

        ' Este código se agrega para implementar correctamente el patrón descartable.
        Public Sub Dispose() Implements IDisposable.Dispose
            ' No cambie este código. Ponga el código de limpieza en Dispose(bool disposing) antes.
            Dispose(True)
        End Sub

        Public Function GetCommand() As IDbCommand Implements ET_DBCommand.GetCommand
            ' Gives the inner NpgsqlCommand, the form ET_PSQLDataAdapter's command setters expect.
            Return Me.sqlCommand
        End Function

    End Class

    Public Class ET_PSQLDataAdapter
        Implements ET_DBDataAdapter
        Private sqlDataAdapter As NpgsqlDataAdapter


        Public Sub New()
            Me.sqlDataAdapter = New NpgsqlDataAdapter
        End Sub

        Public Property SelectCommand As IDbCommand Implements ET_DBDataAdapter.SelectCommand
            Get
                Return Me.sqlDataAdapter.SelectCommand
            End Get
            Set(value As IDbCommand)
                ' NpgsqlDataAdapter holds NpgsqlCommand objects, so this value and those of the
                ' other three command setters must be inner commands, such as
                ' ET_PSQLCommand.GetCommand(), not the wrappers.
                Me.sqlDataAdapter.SelectCommand = value
            End Set
        End Property

        Public Property InsertCommand As IDbCommand Implements ET_DBDataAdapter.InsertCommand
            Get
                Return Me.sqlDataAdapter.InsertCommand
            End Get
            Set(value As IDbCommand)
                Me.sqlDataAdapter.InsertCommand = value
            End Set
        End Property

        Public Property UpdateCommand As IDbCommand Implements ET_DBDataAdapter.UpdateCommand
            Get
                Return Me.sqlDataAdapter.UpdateCommand
            End Get
            Set(value As IDbCommand)
                Me.sqlDataAdapter.UpdateCommand = value
            End Set
        End Property

        Public Property DeleteCommand As IDbCommand Implements ET_DBDataAdapter.DeleteCommand
            Get
                Return Me.sqlDataAdapter.DeleteCommand
            End Get
            Set(value As IDbCommand)
                Me.sqlDataAdapter.DeleteCommand = value
            End Set
        End Property

        Public Property MissingMappingAction As MissingMappingAction Implements ET_DBDataAdapter.MissingMappingAction
            Get
                Return Me.sqlDataAdapter.MissingMappingAction
            End Get
            Set(value As MissingMappingAction)
                Me.sqlDataAdapter.MissingMappingAction = value
            End Set
        End Property

        Public Property MissingSchemaAction As MissingSchemaAction Implements ET_DBDataAdapter.MissingSchemaAction
            Get
                Return Me.sqlDataAdapter.MissingSchemaAction
            End Get
            Set(value As MissingSchemaAction)
                Me.sqlDataAdapter.MissingSchemaAction = value
            End Set
        End Property

        Public ReadOnly Property TableMappings As ITableMappingCollection Implements ET_DBDataAdapter.TableMappings
            Get
                Return Me.sqlDataAdapter.TableMappings
            End Get
        End Property

        Public Function FillSchema(dataSet As DataSet, schemaType As SchemaType) As DataTable() Implements ET_DBDataAdapter.FillSchema
            ' Column types come straight from Npgsql here, with no Short-to-Byte mapping as in
            ' Fill(DataTable), so a smallint column reads as Int16.
            Return Me.sqlDataAdapter.FillSchema(dataSet, schemaType)
        End Function

        Public Function Fill(dataSet As DataSet) As Integer Implements ET_DBDataAdapter.Fill
            ' Keeps Npgsql's types as well; only Fill(DataTable) on a table with no columns maps
            ' Short to Byte.
            Return Me.sqlDataAdapter.Fill(dataSet)
        End Function

        ''' <summary>
        ''' Private with Implements, so this overload is reachable only through an ET_DBDataAdapter
        ''' reference.
        ''' </summary>
        Private Function Fill(dataTable As DataTable) As Integer Implements ET_DBDataAdapter.Fill
            ' A table that already has columns is filled directly and keeps its own column types;
            ' the mapping below applies only to a table with no columns yet.
            If dataTable.Columns.Count > 0 Then Return Me.sqlDataAdapter.Fill(dataTable)

            ' PostgreSQL has no tinyint: the schema keeps SQL Server's tinyint and bit columns as
            ' smallint, and they come back as Byte, as SqlClient returns tinyint.
            Dim oRead As New DataTable
            ' oRead receives the rows with Npgsql's types, and its row count nRows becomes the
            ' result.
            Dim nRows As Integer = Me.sqlDataAdapter.Fill(oRead)
            For Each oColumn As DataColumn In oRead.Columns
                ' Each Short column becomes Byte and every other type is copied. The values loaded
                ' later must lie between 0 and 255, because a Byte column cannot hold a smallint
                ' outside that range.
                dataTable.Columns.Add(oColumn.ColumnName, If(oColumn.DataType Is GetType(Short), GetType(Byte), oColumn.DataType))
            Next
            ' BeginLoadData pauses notifications, index maintenance and constraints until
            ' EndLoadData, which checks the constraints once at the end.
            dataTable.BeginLoadData()
            For Each oRow As DataRow In oRead.Rows
                ' True accepts the changes, so each row is added as Unchanged and a later Update
                ' finds no pending inserts. The fresh table has no primary key, so every row is
                ' added and none is merged; each Int16 value is converted to Byte as it is stored.
                dataTable.LoadDataRow(oRow.ItemArray, True)
            Next
            dataTable.EndLoadData()
            Return nRows

        End Function


        Public Function GetFillParameters() As IDataParameter() Implements ET_DBDataAdapter.GetFillParameters
            Return Me.sqlDataAdapter.GetFillParameters
        End Function

        Public Function Update(dataSet As DataSet) As Integer Implements ET_DBDataAdapter.Update
            Return Me.sqlDataAdapter.Update(dataSet)
        End Function

        Public Sub Dispose() Implements ET_DBDataAdapter.Dispose
            Me.sqlDataAdapter.Dispose()
        End Sub

    End Class

    Public Class ET_PSQLParameter
        Implements ET_DBParameter
        Private sqlParameter As NpgsqlParameter

        Public Sub New()
            ' The parameterless constructor applies neither rule: set ParameterName afterwards to
            ' adapt the name, and DbType to untype a String value.
            Me.sqlParameter = New NpgsqlParameter
        End Sub

        Public Sub New(parameterName As String, value As Object)
            ' The name is adapted before Npgsql stores it, so "@losyu_@ssl" becomes "@losyu__ssl";
            ' M_StringUntyped then checks the value given here.
            Me.sqlParameter = New NpgsqlParameter(M_AdaptParameterName(parameterName), value)
            M_StringUntyped()
        End Sub

        ''' <summary>
        ''' A String value goes untyped, so PostgreSQL reads it as the type of the column it is
        ''' compared with or stored in, as SQL Server converts it ("5" against an integer column).
        ''' </summary>
        Private Sub M_StringUntyped()
            ' Only a value that is a String at this moment goes untyped. Assigning a String
            ' through Value later does not call this, so that parameter keeps the type Npgsql
            ' infers.
            If TypeOf Me.sqlParameter.Value Is String Then Me.sqlParameter.NpgsqlDbType = NpgsqlTypes.NpgsqlDbType.Unknown
        End Sub

        Public Property Precision As Byte Implements ET_DBParameter.Precision
            Get
                Return Me.sqlParameter.Precision
            End Get
            Set(value As Byte)
                Me.sqlParameter.Precision = value
            End Set
        End Property

        Public Property Scale As Byte Implements ET_DBParameter.Scale
            Get
                Return Me.sqlParameter.Scale
            End Get
            Set(value As Byte)
                Me.sqlParameter.Scale = value
            End Set
        End Property

        Public Property Size As Integer Implements ET_DBParameter.Size
            Get
                Return Me.sqlParameter.Size
            End Get
            Set(value As Integer)
                Me.sqlParameter.Size = value
            End Set
        End Property

        Public Property DbType As System.Data.DbType Implements ET_DBParameter.DbType
            Get
                Return Me.sqlParameter.DbType
            End Get
            Set(value As System.Data.DbType)
                ' Setting DbType types the parameter, so M_StringUntyped runs after it: a String
                ' value ends up untyped even with DbType.String, while any other value keeps the
                ' DbType set.
                Me.sqlParameter.DbType = value
                M_StringUntyped()
            End Set
        End Property

        Public Property Direction As System.Data.ParameterDirection Implements ET_DBParameter.Direction
            Get
                Return Me.sqlParameter.Direction
            End Get
            Set(value As System.Data.ParameterDirection)
                Me.sqlParameter.Direction = value
            End Set
        End Property

        Public ReadOnly Property IsNullable As Boolean Implements ET_DBParameter.IsNullable
            Get
                Return Me.sqlParameter.IsNullable
            End Get
        End Property

        Public Property ParameterName As String Implements ET_DBParameter.ParameterName
            Get
                Return Me.sqlParameter.ParameterName
            End Get
            Set(value As String)
                ' Adapted the same way as in the constructor, so a name set here matches the text
                ' M_AdaptSql produced.
                Me.sqlParameter.ParameterName = M_AdaptParameterName(value)
            End Set
        End Property

        Public Property SourceColumn As String Implements ET_DBParameter.SourceColumn
            Get
                Return Me.sqlParameter.SourceColumn
            End Get
            Set(value As String)
                Me.sqlParameter.SourceColumn = value
            End Set
        End Property

        Public Property SourceVersion As System.Data.DataRowVersion Implements ET_DBParameter.SourceVersion
            Get
                Return Me.sqlParameter.SourceVersion
            End Get
            Set(value As System.Data.DataRowVersion)
                Me.sqlParameter.SourceVersion = value
            End Set
        End Property

        Public Property Value As Object Implements ET_DBParameter.Value
            Get
                Return Me.sqlParameter.Value
            End Get
            Set(value As Object)
                ' Stores the value as it is; nothing is untyped here, see M_StringUntyped.
                Me.sqlParameter.Value = value
            End Set
        End Property

        Public Function GetParameter() As System.Data.IDataParameter Implements ET_DBParameter.GetParameter
            ' Returns the inner NpgsqlParameter, the object to add to a command's Parameters
            ' collection.
            Return Me.sqlParameter
        End Function

    End Class

    Public Class ET_PSQLDataReader
        Implements ET_DBDataReader
        Private sqlReader As NpgsqlDataReader

        Public Sub New(ByRef _sqlDataReader As NpgsqlDataReader)
            ' Keeps a reference to the given reader, so the wrapper and the caller share one
            ' reader: closing or disposing it through either one affects both.
            Me.sqlReader = _sqlDataReader
        End Sub

        Public ReadOnly Property Depth As Integer Implements ET_DBDataReader.Depth
            Get
                Return Me.sqlReader.Depth
            End Get
        End Property

        Public ReadOnly Property HasRows As Boolean Implements ET_DBDataReader.HasRows
            Get
                Return Me.sqlReader.HasRows
            End Get
        End Property

        Public ReadOnly Property IsClosed As Boolean Implements ET_DBDataReader.IsClosed
            Get
                Return Me.sqlReader.IsClosed
            End Get
        End Property

        Public ReadOnly Property RecordsAffected As Integer Implements ET_DBDataReader.RecordsAffected
            Get
                Return Me.sqlReader.RecordsAffected
            End Get
        End Property

        Public ReadOnly Property FieldCount As Integer Implements ET_DBDataReader.FieldCount
            Get
                Return Me.sqlReader.FieldCount
            End Get
        End Property

        Default Public ReadOnly Property Item(i As Integer) As Object Implements ET_DBDataReader.Item
            Get
                ' Lookups by index and by name go straight to Npgsql, so a smallint column comes
                ' back here as Int16, not as Byte as in ET_PSQLDataAdapter's Fill(DataTable).
                Return Me.sqlReader(i)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Object Implements ET_DBDataReader.Item
            Get
                Return Me.sqlReader(name)
            End Get
        End Property

        Public Sub Close() Implements ET_DBDataReader.Close
            Me.sqlReader.Close()
        End Sub

        Public Function GetSchemaTable() As DataTable Implements ET_DBDataReader.GetSchemaTable
            Return Me.sqlReader.GetSchemaTable
        End Function

        Public Function NextResult() As Boolean Implements ET_DBDataReader.NextResult
            ' Moves to the next result set; a batch that M_AdaptSql split with ";" can give more
            ' than one.
            Return Me.sqlReader.NextResult
        End Function

        Public Function Read() As Boolean Implements ET_DBDataReader.Read
            Return Me.sqlReader.Read
        End Function

        Public Function GetName(i As Integer) As String Implements ET_DBDataReader.GetName
            Return Me.sqlReader.GetName(i)
        End Function

        Public Function GetDataTypeName(i As Integer) As String Implements ET_DBDataReader.GetDataTypeName
            Return Me.sqlReader.GetDataTypeName(i)
        End Function

        Public Function GetFieldType(i As Integer) As Type Implements ET_DBDataReader.GetFieldType
            Return Me.sqlReader.GetFieldType(i)
        End Function

        Public Function GetValue(i As Integer) As Object Implements ET_DBDataReader.GetValue
            Return Me.sqlReader.GetValue(i)
        End Function

        Public Function GetValues(values() As Object) As Integer Implements ET_DBDataReader.GetValues
            Return Me.sqlReader.GetValues(values)
        End Function

        Public Function GetOrdinal(name As String) As Integer Implements ET_DBDataReader.GetOrdinal
            Return Me.sqlReader.GetOrdinal(name)
        End Function

        Public Function GetBoolean(i As Integer) As Boolean Implements ET_DBDataReader.GetBoolean
            Return Me.sqlReader.GetBoolean(i)
        End Function

        Public Function GetByte(i As Integer) As Byte Implements ET_DBDataReader.GetByte
            Return Me.sqlReader.GetByte(i)
        End Function

        Public Function GetBytes(i As Integer, fieldOffset As Long, buffer() As Byte, bufferoffset As Integer, length As Integer) As Long Implements ET_DBDataReader.GetBytes
            Return Me.sqlReader.GetBytes(i, fieldOffset, buffer, bufferoffset, length)
        End Function

        Public Function GetChar(i As Integer) As Char Implements ET_DBDataReader.GetChar
            Return Me.sqlReader.GetChar(i)
        End Function

        Public Function GetChars(i As Integer, fieldoffset As Long, buffer() As Char, bufferoffset As Integer, length As Integer) As Long Implements ET_DBDataReader.GetChars
            Return Me.sqlReader.GetChars(i, fieldoffset, buffer, bufferoffset, length)
        End Function

        Public Function GetGuid(i As Integer) As System.Guid Implements ET_DBDataReader.GetGuid
            Return Me.sqlReader.GetGuid(i)
        End Function

        Public Function GetInt16(i As Integer) As Int16 Implements ET_DBDataReader.GetInt16
            Return Me.sqlReader.GetInt16(i)
        End Function

        Public Function GetInt32(i As Integer) As Int32 Implements ET_DBDataReader.GetInt32
            Return Me.sqlReader.GetInt32(i)
        End Function

        Public Function GetInt64(i As Integer) As Int64 Implements ET_DBDataReader.GetInt64
            Return Me.sqlReader.GetInt64(i)
        End Function

        Public Function GetFloat(i As Integer) As Single Implements ET_DBDataReader.GetFloat
            Return Me.sqlReader.GetFloat(i)
        End Function

        Public Function GetDouble(i As Integer) As Double Implements ET_DBDataReader.GetDouble
            Return Me.sqlReader.GetDouble(i)
        End Function

        Public Function GetString(i As Integer) As String Implements ET_DBDataReader.GetString
            Return Me.sqlReader.GetString(i)
        End Function

        Public Function GetDecimal(i As Integer) As Decimal Implements ET_DBDataReader.GetDecimal
            Return Me.sqlReader.GetDecimal(i)
        End Function

        Public Function GetDateTime(i As Integer) As Date Implements ET_DBDataReader.GetDateTime
            Return Me.sqlReader.GetDateTime(i)
        End Function

        Public Function GetData(i As Integer) As IDataReader Implements ET_DBDataReader.GetData
            Return Me.sqlReader.GetData(i)
        End Function

        Public Function IsDBNull(i As Integer) As Boolean Implements ET_DBDataReader.IsDBNull
            Return Me.sqlReader.IsDBNull(i)
        End Function

        ' Para detectar llamadas redundantes
        Private disposedValue As Boolean

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            ' The NpgsqlDataReader is disposed at most once; repeated calls only set disposedValue
            ' again.
            If Not Me.disposedValue Then
                If disposing Then
                    Me.sqlReader.Dispose()
                End If
            End If
            Me.disposedValue = True
        End Sub

        ' Este código se agrega para implementar correctamente el patrón descartable.
        Public Sub Dispose() Implements ET_DBDataReader.Dispose
            ' No cambie este código. Ponga el código de limpieza en Dispose(bool disposing) antes.
            Dispose(True)
        End Sub

    End Class

    Public Class ET_PSQLTransaction
        Implements ET_DBTransaction
        Private sqlTransaction As NpgsqlTransaction

        Public Sub New(ByRef _sqlTransaction As NpgsqlTransaction)
            ' Wraps an existing transaction: Commit and Rollback act on it, and Dispose disposes
            ' it.
            Me.sqlTransaction = _sqlTransaction
        End Sub

        Public ReadOnly Property Connection As IDbConnection Implements ET_DBTransaction.Connection
            Get
                Return Me.sqlTransaction.Connection
            End Get
        End Property

        Public ReadOnly Property IsolationLevel As IsolationLevel Implements ET_DBTransaction.IsolationLevel
            Get
                Return Me.sqlTransaction.IsolationLevel
            End Get
        End Property

        Public Sub Commit() Implements IDbTransaction.Commit
            Me.sqlTransaction.Commit()
        End Sub

        Public Sub Rollback() Implements IDbTransaction.Rollback
            Me.sqlTransaction.Rollback()
        End Sub

        ' Para detectar llamadas redundantes
        Private disposedValue As Boolean

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            ' The same once-only disposal applies: the NpgsqlTransaction is disposed only through
            ' Dispose().
            If Not Me.disposedValue Then
                If disposing Then
                    Me.sqlTransaction.Dispose()
                End If
            End If
            Me.disposedValue = True
        End Sub

        ' Este código se agrega para implementar correctamente el patrón descartable.
        Public Sub Dispose() Implements IDisposable.Dispose
            ' No cambie este código. Ponga el código de limpieza en Dispose(bool disposing) antes.
            Dispose(True)
        End Sub

        Public Function GetTransaction() As IDbTransaction Implements ET_DBTransaction.GetTransaction
            ' Returns the inner NpgsqlTransaction, the form ET_PSQLCommand.Transaction accepts.
            Return sqlTransaction
        End Function
    End Class


    Public Class ET_PSQLConnectionStringBuilder
        Implements ET_DBConnectionStringBuilder
        Private sqlConnectionStringBuilder As NpgsqlConnectionStringBuilder

        Public Sub New()
            Me.sqlConnectionStringBuilder = New NpgsqlConnectionStringBuilder
        End Sub

        Public Sub New(connectionString As String)
            Me.sqlConnectionStringBuilder = New NpgsqlConnectionStringBuilder(connectionString)
        End Sub

        Public Property P_DBServerName As String Implements ET_DBConnectionStringBuilder.P_DBServerName
            Get
                ' P_DBServerName maps to Npgsql's Host key, as P_DBCatalog maps to Database.
                Return Me.sqlConnectionStringBuilder.Host
            End Get
            Set(value As String)
                Me.sqlConnectionStringBuilder.Host = value
            End Set
        End Property

        Public Property P_DBCatalog As String Implements ET_DBConnectionStringBuilder.P_DBCatalog
            Get
                Return Me.sqlConnectionStringBuilder.Database
            End Get
            Set(value As String)
                Me.sqlConnectionStringBuilder.Database = value
            End Set
        End Property

        Public Property P_TimeOut As Integer Implements ET_DBConnectionStringBuilder.P_TimeOut
            Get
                ' Timeout is the number of seconds Npgsql waits while opening a connection;
                ' ET_PSQLConnection.ConnectionTimeout reads the same value back.
                Return Me.sqlConnectionStringBuilder.Timeout
            End Get
            Set(value As Integer)
                Me.sqlConnectionStringBuilder.Timeout = value
            End Set
        End Property


        Public Property P_DBIntegratedSecurity As Boolean Implements ET_DBConnectionStringBuilder.P_DBIntegratedSecurity
            Get
                Return Me.sqlConnectionStringBuilder.IntegratedSecurity
            End Get
            Set(value As Boolean)
                Me.sqlConnectionStringBuilder.IntegratedSecurity = value
            End Set
        End Property

        Public Property P_DBUserName As String Implements ET_DBConnectionStringBuilder.P_DBUserName
            Get
                Return Me.sqlConnectionStringBuilder.Username
            End Get
            Set(value As String)
                Me.sqlConnectionStringBuilder.Username = value
            End Set
        End Property

        Public Property P_DBPassword As String Implements ET_DBConnectionStringBuilder.P_DBPassword
            Get
                Return Me.sqlConnectionStringBuilder.Password
            End Get
            Set(value As String)
                Me.sqlConnectionStringBuilder.Password = value
            End Set
        End Property

        Public Property P_DBApplicationName As String Implements ET_DBConnectionStringBuilder.P_DBApplicationName
            Get
                Return Me.sqlConnectionStringBuilder.ApplicationName
            End Get
            Set(value As String)
                ' Null and empty both store an empty application name, so Nothing never reaches
                ' the builder.
                If Not String.IsNullOrEmpty(value) Then
                    Me.sqlConnectionStringBuilder.ApplicationName = value
                Else
                    Me.sqlConnectionStringBuilder.ApplicationName = String.Empty
                End If
            End Set
        End Property

        Public Property P_ConnectionString As String Implements ET_DBConnectionStringBuilder.P_ConnectionString
            Get
                ' Gives the connection string built from the current keys, including Password when
                ' one is set.
                Return Me.sqlConnectionStringBuilder.ToString
            End Get
            Set(value As String)
                ' The old builder, with every value set on it before, is replaced by what value
                ' parses to; keys missing from value take Npgsql's defaults.
                Me.sqlConnectionStringBuilder = New NpgsqlConnectionStringBuilder(value)
                With Me.sqlConnectionStringBuilder
                    ' Each key is read back and written through the P_ setters, which store the
                    ' same values, except that an application name of Nothing becomes empty
                    ' through P_DBApplicationName.
                    P_DBServerName = .Host
                    P_DBCatalog = .Database
                    P_TimeOut = .Timeout
                    P_DBIntegratedSecurity = .IntegratedSecurity
                    P_DBUserName = .Username
                    P_DBPassword = .Password
                    P_DBApplicationName = .ApplicationName
                End With
            End Set
        End Property

    End Class
End Class
