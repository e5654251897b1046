Imports System.Runtime.Serialization

Partial Public Class BrisaNex
    Inherits System.Data.DataSet

    Dim _ConnType As Integer = 1
    Dim _SelectedTable As System.Data.DataTable

    Dim _AppCfg As ET_AppCfg

    Dim _SilentMode As Boolean = False

    Private _typeArray As Type = Nothing

    Private _cEmptyDate As String = String.Empty

    ''' <summary>
    ''' Shared by all instances in the process: the next id to hand out from the block that
    ''' M_DBGetId reserved in the database.
    ''' </summary>
    Private Shared _CurrentId As Integer = 0
    ''' <summary>
    ''' Shared count of ids still unused in the reserved block; when it reaches 0, M_DBGetId
    ''' reserves a new block before returning an id.
    ''' </summary>
    Private Shared _AvailableIds As Integer = 0

    ''' <summary>
    ''' Shared across instances, so setting P_ActiveUserId on one object changes the user that
    ''' M_DBSave and M_DBSave2 stamp into the audit columns for every object.
    ''' </summary>
    Private Shared _ActiveUserId As Integer = 1


    ''' <summary>
    ''' Single quote character that M_DtoC and M_TtoC wrap around formatted dates to make SQL
    ''' literals.
    ''' </summary>
    Public Const SqlQuote As Char = Chr(39)
    Public Const SqlComma As Char = ","
    Public Const SqlZero As Char = "0"
    Public Const SqlSpace As Char = " "

    ''' <summary>
    ''' Names of the three Boolean control columns that M_DBCreate appends to loaded tables;
    ''' M_DBSave and M_DBSave2 read them to choose insert, update, delete or skip for each row.
    ''' </summary>
    Public Const strFldUpdated As String = "Q_Updated"
    Public Const strFldDeleted As String = "Q_Deleted"
    Public Const strFldNew As String = "Q_New"

    ''' <summary>
    ''' The date literal format is a four-digit year followed by a two-digit month and day, with no
    ''' separators; M_TtoC uses the next format, which puts a T between the date and the time.
    ''' </summary>
    Public Const SqlDateFormat As String = "yyyyMMdd"
    Public Const SqlDateTimeFormat As String = "yyyy-MM-ddTHH:mm:ss"

    ''' <summary>
    ''' Target of WriteErrLog, which appends to it only when p_WriteErrLog is on; that flag depends
    ''' on ErrLog_Config existing when ActivateLog runs.
    ''' </summary>
    Private Const ErrLog_Path As String = "C:\syvovan\errSQL.txt"
    Private Const ErrLog_Config As String = "C:\syvovan\WriteLogDB.cfg"

    Private Property p_WriteErrLog As Boolean = False


    ''' <summary>
    ''' Value treated as a blank date: M_DBAppend, M_InitilizeRow and M_DBSave2 write it into date
    ''' columns that have no value.
    ''' </summary>
    Public Property P_EmptyDate As Date = New Date(1900, 1, 1)

    Private _errorDescription As String = String.Empty

    ''' <summary>
    ''' Setting a non-empty text raises P_HasError. Setting an empty text leaves the flag as it was,
    ''' so both fields are reset only through _CleanErrors, which runs at the start of _DBConnect.
    ''' </summary>
    Public Property P_ErrorDescription As String
        Get
            Return _errorDescription
        End Get
        Set(value As String)
            _errorDescription = value
            If Not String.IsNullOrEmpty(_errorDescription) Then
                _hasError = True
            End If
        End Set
    End Property

    Private _hasError As Boolean

    ''' <summary>
    ''' True once a non-empty error description has been set since the last _CleanErrors call.
    ''' Because _DBConnect clears it, it reflects the latest operation that tried to connect.
    ''' </summary>
    Public ReadOnly Property P_HasError As Boolean
        Get
            Return _hasError
        End Get
    End Property

    ''' <summary>
    ''' Replacing the configuration affects later connections and timeouts. CommonSetSqlStrings is
    ''' not rerun here, so the id SQL still follows P_DDBBType.
    ''' </summary>
    Public Property P_AppCfg As ET_AppCfg
        Get
            Return _AppCfg
        End Get
        Set(value As ET_AppCfg)
            _AppCfg = value
        End Set
    End Property

    ''' <summary>
    ''' Selects which pair of id SQL strings CommonSetSqlStrings loads. This field default differs
    ''' from the constructors' default parameter, which is OldDatabaseType.
    ''' </summary>
    Private DDBBType As ET_DDDBBType = ET_DDDBBType.NewDatabaseType

    ''' <summary>
    ''' Setting the type reloads cSqlGetId and cSqlUpdateId at once, so M_DBGetId uses the strings
    ''' for the new type on its next database round trip.
    ''' </summary>
    Public Property P_DDBBType() As ET_DDDBBType
        Get
            Return DDBBType
        End Get
        Set(ByVal Value As ET_DDDBBType)
            DDBBType = Value
            CommonSetSqlStrings()
        End Set
    End Property


    ''' <summary>
    ''' Passed to _DBConnect by M_DBSQLExec, M_DBSQLExecMulti and M_DBSQLExecReader, where it
    ''' chooses the initial command text returned by DBGetCommandIni.
    ''' </summary>
    Public Property P_LecturasSucias As Boolean = True


    Private Const cFldSep As Char = ","
    Private Const cStrIdent As Char = Chr(39)
    Private Const cStrOtherChar As Char = "´"
    Private Const cDecPoint As Char = "."
    Private Const cEmptyNumeric As Char = "0"
    Private Const cEmptyBoolean As String = "false"
    Private Const cArroba As Char = "@"
    Private Const cEqual As String = " = "
    Private Const cNull As String = "NULL"

    Private Const strEntreIdent As String = "'{0}'"
    Private Const strEqualIdent As String = "{0} = '{1}'"
    Private Const strEqualNoIdent As String = "{0} = {1}"
    ''' <summary>
    ''' Parameter name for the key value in the single-record overload of M_DBCreate; the same name
    ''' is given to sqlCreate2 together with the key column name.
    ''' </summary>
    Private Const sqlParam2IdName As String = "loclaveid"


    ''' <summary>
    ''' Loaded by CommonSetSqlStrings. M_DBGetId reads the first column of cSqlGetId's result as the
    ''' block start, then runs cSqlUpdateId with the block size appended as text.
    ''' </summary>
    Private cSqlGetId As String
    Private cSqlUpdateId As String

#Region "Variables & Constants"

    ''' <summary>
    ''' Resolved on first use and reused afterwards; it is the Type compared with column types in
    ''' M_DBSave2 so that a null binary value is sent as DBNull.
    ''' </summary>
    Private ReadOnly Property typeArray() As Type
        Get
            If _typeArray Is Nothing Then
                _typeArray = Type.GetType("System.Byte[]")
            End If
            Return _typeArray
        End Get
    End Property

    ''' <summary>
    ''' Built once from P_EmptyDate through M_DtoC and cached; later changes to P_EmptyDate do not
    ''' alter the cached text.
    ''' </summary>
    Private ReadOnly Property cEmptyDate() As String
        Get
            If String.IsNullOrEmpty(_cEmptyDate) Then
                _cEmptyDate = M_DtoC(P_EmptyDate)
            End If
            Return _cEmptyDate
        End Get
    End Property

    ''' <summary>
    ''' Wraps the shared _AvailableIds, so reads and writes here affect every instance in the
    ''' process.
    ''' </summary>
    Private Property P_AvailableIds As Integer
        Get
            Return _AvailableIds
        End Get
        Set(ByVal Value As Integer)
            _AvailableIds = Value
        End Set
    End Property

    Private Property P_CurrentId As Integer
        Get
            Return _CurrentId
        End Get
        Set(ByVal value As Integer)
            _CurrentId = value
        End Set
    End Property

#End Region


#Region "Properties"

#Region "obsolete"

    <Obsolete("No se usa internamente.")>
    Public Property P_ConnType() As Integer
        Get
            Return _ConnType
        End Get
        Set(value As Integer)
            _ConnType = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Read straight from P_AppCfg, so the value changes when the configuration object is edited or
    ''' replaced.
    ''' </summary>
    Public ReadOnly Property P_ConnString As String
        Get
            Return _AppCfg.P_DBConnectionString
        End Get
    End Property


    Public Property P_SilentMode() As Boolean
        Get
            Return _SilentMode
        End Get
        Set(ByVal oValor As Boolean)
            _SilentMode = oValor
        End Set
    End Property

    ''' <summary>
    ''' Writes the shared _ActiveUserId; M_DBSave and M_DBSave2 stamp this id into the creation and
    ''' modification user columns.
    ''' </summary>
    Public Property P_ActiveUserId As Integer
        Get
            Return _ActiveUserId
        End Get
        Set(ByVal value As Integer)
            _ActiveUserId = value
        End Set
    End Property

#End Region

#Region "regions"

#Region "Constructor"

    ''' <summary>
    ''' Constructor para permitir la deserialización 
    ''' </summary>
    Public Sub New(info As SerializationInfo, context As StreamingContext)
        ' Restores the DataSet contents from serialized data and supplies a fresh configuration.
        ' Unlike the other constructors, it neither loads the id SQL strings nor checks for the
        ' log config, so M_DBGetId has no SQL to run until P_DDBBType is set.
        MyBase.New(info, context)

        Me._AppCfg = New ET_AppCfg()
    End Sub

    ''' <summary>
    ''' Creates its own ET_AppCfg, so connection details come from that object or from a later
    ''' P_AppCfg assignment; _DBConnect refuses to connect while the connection string is empty.
    ''' </summary>
    Public Sub New(Optional MyDDBBtype As ET_DDDBBType = ET_DDDBBType.OldDatabaseType)
        Me._AppCfg = New ET_AppCfg()
        Me.P_DDBBType = MyDDBBtype
        CommonSetSqlStrings()
        ActivateLog()
    End Sub

    ''' <summary>
    ''' Keeps the caller's configuration object rather than a copy, so later edits the caller makes
    ''' to it are seen by this instance.
    ''' </summary>
    Public Sub New(ByRef oSysCfg As ET_AppCfg, Optional MyDDBBtype As ET_DDDBBType = ET_DDDBBType.OldDatabaseType)
        Me._AppCfg = oSysCfg
        Me.P_DDBBType = MyDDBBtype
        CommonSetSqlStrings()
        ActivateLog()

    End Sub

    ''' <summary>
    ''' Loads the id SQL pair from GetET_DB() for the current database type. It runs from the
    ''' P_DDBBType setter and again from the constructors.
    ''' </summary>
    Private Sub CommonSetSqlStrings()

        If Me.P_DDBBType = ET_DDDBBType.NewDatabaseType Then
            cSqlGetId = Me.GetET_DB().strSelectGetId1
            cSqlUpdateId = Me.GetET_DB().strSelectUpdateId1
        Else
            cSqlGetId = Me.GetET_DB().strSelectGetId2
            cSqlUpdateId = Me.GetET_DB().strSelectUpdateId2
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Maps a column type to the code that M_DBAppend and M_InitilizeRow switch on: 1 for String, 3
    ''' for DateTime, 4 for Boolean, and 2 for any other type, which those callers fill with 0. For
    ''' example, a Decimal or Int32 column gets code 2.
    ''' </summary>
    Private Function _DBGetType(ByVal oType As Type) As Integer
        Dim nType As Integer = 0

        If oType Is Type.GetType("System.DateTime") Then
            nType = 3
        ElseIf oType Is Type.GetType("System.String") Then
            nType = 1
        ElseIf oType Is Type.GetType("System.Boolean") Then
            nType = 4
        Else
            nType = 2
        End If

        Return nType
    End Function


#End Region

#Region "Funciones de Merge"

    ''' <summary>
    ''' Añade a la tabla oOrigen los registros existentes en oFilasNuevas que no existan en ella.
    ''' </summary>
    ''' <param name="oOrigen">Tabla de datos a actualizar</param>
    ''' <param name="oFilasNuevas">Tabla de datos que ha de contener los datos que se desean añadir</param>
    ''' <remarks>La búsqueda se hace por la clave primaria de oOrigen.</remarks>
    Private Sub _MergeDBCreate(ByVal oOrigen As System.Data.DataTable, _
                                               ByVal oFilasNuevas As System.Data.DataTable)

        Dim i As System.Data.DataRow

        ' Rows are matched by the first column of oFilasNuevas against the primary key of oOrigen,
        ' which M_DBCreate sets to its first column; Rows.Find throws on a table without a primary
        ' key.
        For Each oFila As System.Data.DataRow In oFilasNuevas.Rows
            If oOrigen.Rows.Find(oFila(0)) Is Nothing Then
                ' The copied ItemArray holds only the database columns, so it fills the leading
                ' columns and the control columns are set below. All three set to False mark the
                ' row as loaded and unchanged, so M_DBSave skips it until a flag is set.
                i = oOrigen.NewRow
                i.ItemArray = TryCast(oFila.ItemArray.Clone, Object())
                i(strFldNew) = False
                i(strFldUpdated) = False
                i(strFldDeleted) = False
                oOrigen.Rows.Add(i)
            End If
        Next

    End Sub



#End Region

#Region "Funciones Base"

    ''' <summary>
    ''' Opens a connection for the other database methods and hands ownership to the caller, who
    ''' must close and dispose it. It clears the previous error state first. It returns Nothing when
    ''' the connection string is empty, when Open throws, or when the initial command fails;
    ''' otherwise the connection is open and has run the DBGetCommandIni text.
    ''' </summary>
    Private Function _DBConnect(Optional lLecturasSucias As Boolean = True) As ET_DBConnection
        Dim oConn As ET_DBConnection
        Dim oComm As ET_DBCommand
        Dim cErr As String

        _CleanErrors()
        If String.IsNullOrEmpty(Me._AppCfg.P_DBConnectionString) Then
            BrisaNexMsg.M_DataMsg(2, _SilentMode, Me.P_ErrorDescription, Nothing)
            Return Nothing
        End If

        Try
            oConn = Me.GetET_DB().DBGetConnection()
            oConn.ConnectionString = Me._AppCfg.P_DBConnectionString
            oConn.Open()

        Catch oExc As Exception
            WriteErrLog("_DBConnect: " & oExc.ToString())
            BrisaNexMsg.M_DataMsg(4, _SilentMode, Me.P_ErrorDescription, oExc.Message)
            Return Nothing
        End Try

        If oConn.State <> ConnectionState.Open Then
            ' Gives the provider a short pause if the connection is not open yet; the state is
            ' checked again right after, and a connection that is still not open is discarded
            ' below.
            Threading.Thread.Sleep(100)
        End If

        If (Not oConn Is Nothing) AndAlso (oConn.State = ConnectionState.Open) Then
            oComm = Me.GetET_DB().DBGetCommand()
            oComm.Connection = oConn.GetConnection()
            oComm.CommandTimeout = 300
            ' Initial session command chosen by lLecturasSucias; when the text is empty, nothing
            ' is run.
            oComm.CommandText = Me.GetET_DB().DBGetCommandIni(lLecturasSucias)

            If Not String.IsNullOrEmpty(oComm.CommandText) Then

                Try
                    oComm.ExecuteNonQuery()
                Catch oExc As Exception
                    ' Closing here makes the state check below treat a failed initial command like
                    ' a failed connection, so the caller gets Nothing and an error text that
                    ' includes the exception.
                    Me.P_ErrorDescription = oExc.ToString()
                    oConn.Close()
                End Try
            End If
        End If

        If oConn.State <> ConnectionState.Open Then
            ' The stored description puts the connection string first, followed by any earlier
            ' error text such as the initial-command exception.
            cErr = "No se ha podido establecer una conexión con el servidor. Revise la conexión " & Me._AppCfg.P_DBConnectionString & Environment.NewLine & Me.P_ErrorDescription
            Me.P_ErrorDescription = cErr
            oConn.Close()
            oConn.Dispose()
            oConn = Nothing
        End If

        Return oConn

    End Function


    ''' <summary>
    ''' Translates characters position by position: the character at index x in cSearchFor becomes
    ''' the character at index x in cReplaceWith, or is removed when cReplaceWith is shorter. Pairs
    ''' are applied in sequence, so a later pair also rewrites characters produced by an earlier
    ''' one: _ChrTran("ab", "ab", "bc") turns a into b giving "bb", then b into c giving "cc".
    ''' </summary>
    Private Function _ChrTran(ByVal cSearchIn As String, _
                                          ByVal cSearchFor As String, _
                                          ByVal cReplaceWith As String) As String

        Dim x As Integer
        Dim c As String
        Dim cString As String

        cString = cSearchIn

        For x = 0 To cSearchFor.Length - 1
            If cReplaceWith.Length <= x Then
                c = String.Empty
            Else
                c = cReplaceWith(x).ToString
            End If
            cString = _StrTran(cString, _
                               cSearchFor(x).ToString, _
                               c)
        Next

        Return cString

    End Function	'_ChrTran


    ''' <summary>
    ''' StringBuilder.Replace rewrites every non-overlapping match in one pass; the second call also
    ''' catches matches formed by the first. For example, replacing "ab" with "b" in "aab" gives
    ''' "ab" after one pass and "b" after two.
    ''' </summary>
    Private Function _StrTran(ByVal cSearchIn As String, _
                                          ByVal cSearchFor As String, _
                                          ByVal cReplaceWith As String) As String

        Dim oSb As New System.Text.StringBuilder(cSearchIn)

        Return oSb.Replace(cSearchFor, cReplaceWith).Replace(cSearchFor, cReplaceWith).ToString

    End Function

    ''' <summary>
    ''' Turns error logging on when the config file exists; a SecurityException from the check
    ''' leaves logging off. The two non-serialization constructors call it once, so creating or
    ''' deleting the file later has no effect on an existing instance.
    ''' </summary>
    Private Sub ActivateLog()

        Try
            p_WriteErrLog = IO.File.Exists(ErrLog_Config)
        Catch oExc As System.Security.SecurityException
        End Try

    End Sub

    ''' <summary>
    ''' Appends the current time and the text as one line, creating the file if it is missing. Any
    ''' I/O failure is swallowed, so logging does not interrupt the database operation that called
    ''' it.
    ''' </summary>
    Private Sub WriteErrLog(ByVal cText As String)

        If p_WriteErrLog Then
            Try
                Using oOut As New System.IO.StreamWriter(ErrLog_Path, True)
                    oOut.WriteLine(DateTime.Now.ToString & " " & cText)
                End Using

            Catch oExc As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Resets both error fields directly, bypassing the P_ErrorDescription setter, which can only
    ''' raise the flag.
    ''' </summary>
    Private Sub _CleanErrors()
        _hasError = False
        _errorDescription = String.Empty
    End Sub

#End Region

#Region "Funciones CRUD"

    ''' <summary>
    ''' Funcion que crea una tabla de datos vacia a partir de los datos de la tabla que se indica, creando una sentencia SELECT que sepa devolver unicamente una tupla
    ''' </summary>
    ''' <param name="cTable">Nombre de la tabla a leer</param>
    ''' <returns>La tabla de datos leida.</returns>
    Public Function M_DBCreate(ByVal cTable As String) As System.Data.DataTable
        Dim cSql As String
        Dim pTable As System.Data.DataTable = Nothing


        ' A name that is null or blank after trimming is rejected with message 6 and Nothing.
        If Not cTable Is Nothing Then cTable = cTable.Trim()

        If String.IsNullOrEmpty(cTable) Then
            BrisaNexMsg.M_DataMsg(6, _SilentMode, Me.P_ErrorDescription, Nothing)
            Return (Nothing)
        End If

        cTable.ToUpper()
        ' A table already in the DataSet is returned as it is, without querying, so rows appended
        ' or flagged earlier survive a second call.
        Dim nIdx As Integer = Me.Tables.IndexOf(cTable)
        If Me.Tables.IndexOf(cTable) <> -1 Then
            _SelectedTable = Me.Tables(nIdx)
            Return _SelectedTable
        End If

        ' Reached only when the table is not loaded; the connection opened here is closed before
        ' returning.
        Dim oConn As ET_DBConnection = _DBConnect()

        If oConn Is Nothing Then
            Return (Nothing)
        End If

        Dim oComm As ET_DBCommand = Me.GetET_DB().DBGetCommand()
        oComm.Connection = oConn.GetConnection()

        ' The text from sqlCreate1 is run as is, and the shape of its result defines pTable's
        ' columns and first-column key.
        cSql = sqlCreate1(cTable)

        oComm.CommandText = cSql

        Dim oAdapt As ET_DBDataAdapter = Me.GetET_DB().DBGetDataAdapter()

        oAdapt.SelectCommand = oComm.GetCommand()

        ' The DataTable takes the trimmed cTable as its name, which is the name that later lookups
        ' by M_DBAppend, M_DBDelete and M_DBSave use.
        pTable = New Data.DataTable(cTable)

        Try
            oAdapt.Fill(pTable)
        Catch oExc As Exception
            ' On failure the table is discarded, nothing is added to the DataSet, and Nothing is
            ' returned after the connection is closed.
            WriteErrLog("M_DBCreate: " & oExc.ToString() & Environment.NewLine & cTable)
            pTable = Nothing
            BrisaNexMsg.M_DataMsg(3, _SilentMode, Me.P_ErrorDescription, cTable, oExc.Message)
        End Try

        ' Add the extra fields
        If pTable IsNot Nothing Then

            ' Add, temporal Fields
            With pTable
                With .Columns
                    ' The control columns are appended after the database columns, so they are the
                    ' last three; M_DBSave2 relies on that order when it sends only columns 0 to
                    ' Count-4.
                    .Add(strFldNew, GetType(Boolean))
                    .Add(strFldUpdated, GetType(Boolean))
                    .Add(strFldDeleted, GetType(Boolean))
                End With
                ' Type T marks a table as saveable: M_DBAppend refuses tables without it and
                ' M_DBSave skips them, while M_DBSQLExec results are typed X.
                .ExtendedProperties.Add("P_TableType", "T")
                ' The first column becomes the primary key, which the Rows.Find calls in
                ' _MergeDBCreate and in the id overload depend on; rows with duplicate
                ' first-column values are rejected by the table.
                .PrimaryKey = New System.Data.DataColumn() {.Columns(0)}
            End With

            Me.Tables.Add(pTable)
            _SelectedTable = pTable
        End If

        oAdapt.Dispose()
        oAdapt = Nothing

        oComm.Connection = Nothing
        oComm.Dispose()
        oComm = Nothing

        oConn.Close()
        oConn.Dispose()
        oConn = Nothing

        Return pTable

    End Function

    ''' <summary>
    ''' Funcion que crea una tabla de datos a partir de los datos de la tabla que se pasa como parametro y que tengan el id facilitado. Tambien añade las tuplas que existan en una tabla de datos de la clase a partir de el id facilitado y de disponer los mismos datos que los filtros que se proporcionan en el comando preparado. Devuelve la tabla de datos creada para ser utilizada.
    ''' </summary>
    ''' <param name="cTable">Nombre de la tabla a leer</param> 
    ''' <param name="nId">Id del registro a leer como primer registro de datos sobre la tabla</param>
    ''' <returns>Tabla de datos</returns>
    Public Function M_DBCreate(ByVal cTable As String, _
                               ByVal nId As Integer) As System.Data.DataTable
        Dim pTable As System.Data.DataTable
        Dim cSql As String
        Dim lOk As Boolean
        Dim cErr As String
        Dim oParam() As ET_DBParameter = Me.GetET_DB().DBGetArrayParameter(0)

        ' Reuses the first overload, so the table comes from the DataSet when it is already loaded
        ' and from the database otherwise; any failure there ends this call with Nothing.
        pTable = M_DBCreate(cTable)

        If pTable Is Nothing Then
            Return Nothing
        End If

        ' The connection is opened before the in-memory check, so a key that is already present
        ' still costs a connect, which is closed straight away.
        Dim oConn As ET_DBConnection = _DBConnect()

        If oConn Is Nothing Then
            Return (Nothing)
        End If

        'Tenemos la tabla, o bien vacia o con datos.
        'Si ya hay un registro con Key=cId, no hace falta carga nada, simplementa lo mostramos
        Dim oRow As System.Data.DataRow = pTable.Rows.Find(nId)
        ' Rows.Find looks nId up in the primary key set by M_DBCreate. When the key is found, the
        ' existing row keeps its pending flags and no query is run.
        If oRow IsNot Nothing Then
            oConn.Close()
            oConn.Dispose()
            Return pTable
        End If

        ' nId is sent as a parameter named by sqlParam2IdName, and sqlCreate2 receives the same
        ' name along with the key column name to build the filtered SELECT.
        oParam(0) = Me.GetET_DB().DBGetParameter(sqlParam2IdName, nId)

        Dim oComm As ET_DBCommand = Me.GetET_DB().DBGetCommand()
        oComm.Connection = oConn.GetConnection()

        cSql = sqlCreate2(cTable, pTable.Columns(0).ColumnName, sqlParam2IdName)

        oComm.CommandText = cSql

        Dim oAdapt As ET_DBDataAdapter = Me.GetET_DB().DBGetDataAdapter()

        oAdapt.SelectCommand = oComm.GetCommand()

        Dim oTableLocal As New System.Data.DataTable
        lOk = True
        cErr = String.Empty

        For Each p As ET_DBParameter In oParam
            oComm.Parameters.Add(p.GetParameter)
        Next

        Try
            ' Rows go into a separate table first so that _MergeDBCreate can add only those whose
            ' key is not already in pTable, leaving edited rows untouched.
            oAdapt.Fill(oTableLocal)
        Catch oExc As Exception
            WriteErrLog("M_DBCreate2: " & oExc.ToString() & Environment.NewLine & cTable & Space(1) & nId.ToString)
            lOk = False
            cErr = oExc.Message
        End Try

        oAdapt.Dispose()
        oAdapt = Nothing

        oComm.Connection = Nothing
        oComm.Dispose()
        oComm = Nothing

        oConn.Close()
        oConn.Dispose()
        oConn = Nothing

        'Con las nuevas tuplas añadimos las existentes
        If lOk Then
            _MergeDBCreate(pTable, oTableLocal)

        Else
            ' A failed query returns Nothing even though the table stays in the DataSet from the
            ' first overload.
            pTable = Nothing
            BrisaNexMsg.M_DataMsg(3, _SilentMode, Me.P_ErrorDescription, cTable, cErr)
        End If

        Return pTable

    End Function

    ''' <summary>
    ''' Funcion que crea una tabla de datos a partir de los datos de la tabla que se pasa como parametro y que estan en cWhere. Tambien añade las tuplas que existan en una tabla de datos de la clase a partir de el id facilitado y de disponer los mismos datos que los filtros que se proporcionan en el comando preparado. Devuelve la tabla de datos creada para ser utilizada.
    ''' </summary>
    ''' <param name="cTable">Nombre de la tabla a leer</param>
    ''' <param name="cWhere">Condición que deben cumplir los datos a leer. Ejemplo: codigo=3434</param>
    ''' <param name="aParameters">Array de parámetros. Ejemplo: {new SqlParameter ("@codigo", codigo)}
    '''                            </param>
    ''' <returns>Tabla de datos</returns>
    Public Function M_DBCreate(ByVal cTable As String, _
                               ByVal cWhere As String, _
                               Optional ByVal aParameters() As System.Data.SqlClient.SqlParameter = Nothing) As System.Data.DataTable
        Dim pTable As System.Data.DataTable
        Dim oTableLocal As Data.DataTable
        Dim lOk As Boolean
        Dim cErr As String

        ' Same flow as the id overload, except that the filter is the caller's cWhere with its
        ' parameters, and no in-memory shortcut is taken.
        pTable = M_DBCreate(cTable)

        If pTable Is Nothing Then
            Return Nothing
        End If

        Dim oConn As ET_DBConnection = _DBConnect()

        If oConn Is Nothing Then
            Return (Nothing)
        End If

        Dim oComm As ET_DBCommand = Me.GetET_DB().DBGetCommand()
        ' cWhere is handed to sqlCreate3 unchanged, so any parameter names it uses must match
        ' those given in aParameters.
        oComm.CommandText = sqlCreate3(cTable, cWhere)
        oComm.Connection = oConn.GetConnection()

        Dim oAdapt As ET_DBDataAdapter = Me.GetET_DB().DBGetDataAdapter()

        oAdapt.SelectCommand = oComm.GetCommand()

        oTableLocal = New System.Data.DataTable

        If Not aParameters Is Nothing Then
            ' DBCopyParam turns the caller's SqlParameter objects into ET_DBParameter wrappers,
            ' whose GetParameter result is what gets attached to the command.
            Dim lista As ET_DBParameter() = DBCopyParam(aParameters)

            For Each p As ET_DBParameter In lista
                oComm.Parameters.Add(p.GetParameter)
            Next
        End If

        Try
            oAdapt.Fill(oTableLocal)
            lOk = True
            cErr = String.Empty
        Catch oExc As Exception
            WriteErrLog("M_DBCreate3: " & oExc.ToString() & Environment.NewLine & cTable & Space(1) & cWhere)
            lOk = False
            cErr = oExc.Message
        End Try

        oAdapt.Dispose()
        oAdapt = Nothing

        oComm.Connection = Nothing
        oComm.Dispose()
        oComm = Nothing

        oConn.Close()
        oConn.Dispose()
        oConn = Nothing

        'Con las nuevas tuplas añadimos las existentes
        If lOk Then
            _MergeDBCreate(pTable, oTableLocal)

        Else
            pTable = Nothing
            BrisaNexMsg.M_DataMsg(3, _SilentMode, Me.P_ErrorDescription, cTable, cErr)
        End If

        Return pTable

    End Function

    ''' <summary>
    ''' Funcion que crea una tabla de datos vacia a partir de los datos de la tabla que se pasa como parametro, añadiendo las tuplas que existan en una tabla de datos de la clase a partir de el campo indicado y el valor facilitado.
    '''El primer campo del JOIN debe ser un campo id.
    ''' </summary>
    ''' <param name="cTable">Nombre de la tabla a leer</param> 
    ''' <param name="ForeingKeyField">Campo del que se quiere seleccionar los datos</param>
    ''' <param name="ForeingKeyValue">Valor del campo relacionado</param>
    ''' <returns>Tabla de datos</returns>
    ''' <remarks>Por ejemplo, si tenemos una factura con varias lineas y las dos tablas JOIN, facturas y lineas facturas, entre las dos mediante el campo id de la tabla facutras, lo que ocurre es que tendremos todos los datos de las facturas, y en cada registro de las facturas una fila por cada registro de la tabla de lineas que cumpla la condición. 
    'Si se pasase como primer parámetro, la string "facturas_view", se puede seleccionar las lineas de una factura con nombreCampo=cod_factura, valorCampo= '34535'</remarks>
    Public Function M_DBCreate(ByVal cTable As String, _
                               ByVal ForeingKeyField As String, _
                               ByVal ForeingKeyValue As Integer) As System.Data.DataTable
        ' Builds the filter "<ForeingKeyField> = @lofkey" and passes the value as parameter
        ' lofkey. For example, field cod_factura with value 34 loads the rows whose cod_factura is
        ' 34 and adds those not yet in the table.
        Return M_DBCreate(cTable, ForeingKeyField & " = @lofkey", New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("lofkey", ForeingKeyValue)})

    End Function

    ''' <summary>
    ''' Añade en la tabla indicada de el numero de filas indicada con datos vacios.
    ''' </summary>
    ''' <param name="cCursorName">Tabla sobre la que se añadiran las filas.</param>
    ''' <param name="lAddNewId">Indica si se debe de obtener o no un nuevo identificador (PrimaryKey)</param>
    Public Function M_DBAppend(ByVal cCursorName As String, _
                                           ByVal lAddNewId As Boolean) As System.Data.DataRow
        ' Appends one row through the counting overload and returns the table's last row, which is
        ' the row just added; returns Nothing when the append failed.
        If M_DBAppend(cCursorName, 1, lAddNewId) > 0 AndAlso Me.Tables.IndexOf(cCursorName) > -1 Then
            Return Me.Tables(cCursorName).Rows(Me.Tables(cCursorName).Rows.Count - 1)
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Añade en la tabla indicada de el numero de filas indicada con datos vacios.
    ''' </summary>
    ''' <param name="cCursorName">Tabla sobre la que se añadiran las filas.</param>
    ''' <param name="nRows">Numero de filas a añadir</param>
    ''' <param name="lAddNewId">Indica si se debe de obtener o no un nuevo identificador (PrimaryKey)</param>
    Public Function M_DBAppend(ByVal cCursorName As String, _
                                           Optional ByVal nRows As Integer = 1, _
                                           Optional ByVal lAddNewId As Boolean = True) As Integer
        Dim pTable As Data.DataTable
        Dim nId As Integer
        Dim nControlFieldIndex As Integer
        Dim oRow As System.Data.DataRow

        Dim oColType As Type
        Dim nColType As Integer

        cCursorName.ToUpper()
        cCursorName = cCursorName.Trim()

        ' The table must already exist, normally created by M_DBCreate; otherwise the call shows
        ' message 7 and returns -1.
        Dim nIndex As Integer = Me.Tables.IndexOf(cCursorName)

        If nIndex < 0 Then
            BrisaNexMsg.M_DataMsg(7, _SilentMode, Me.P_ErrorDescription, "M_DBAppend()", cCursorName)

            Return -1
        End If

        pTable = Me.Tables(nIndex)

        ' Only tables typed T by M_DBCreate accept new rows; results typed X by M_DBSQLExec are
        ' refused with message 8 and -1.
        If CStr(pTable.ExtendedProperties("P_TableType")) <> "T" Then
            BrisaNexMsg.M_DataMsg(8, _SilentMode, Me.P_ErrorDescription, "M_DBAppend()", cCursorName)
            Return -1
        End If

        ' Index of the last column, so the loop below also fills the three control columns with
        ' False before Q_New is set.
        nControlFieldIndex = pTable.Columns.Count - 1

        ' An nRows of 0 or less adds nothing and returns that number, which the single-row
        ' overload treats as failure.
        For u = 1 To nRows

            If lAddNewId Then
                ' Each row asks M_DBGetId for an id from the shared block of 25, and a failed
                ' reservation yields 0 or -1 as the key. Without new ids every row gets key 0;
                ' because column 0 is the primary key, a second such row in the same table is
                ' rejected by the DataTable.
                nId = M_DBGetId(25)
            Else
                nId = 0
            End If

            oRow = pTable.NewRow

            With oRow
                ' Column 0 holds the key; the loop starts at 1 so the id is not overwritten.
                .Item(0) = nId

                For i = 1 To nControlFieldIndex
                    oColType = pTable.Columns(i).DataType

                    nColType = _DBGetType(oColType)

                    Select Case nColType
                        Case 1
                            'String
                            .Item(i) = String.Empty
                        Case 2
                            'Numero
                            .Item(i) = 0
                        Case 3
                            'fecha
                            .Item(i) = P_EmptyDate
                        Case 4
                            'Boolean
                            .Item(i) = False
                        Case Else
                    End Select

                Next

                ' Q_New set to True tells M_DBSave to insert the row. If the row is also marked
                ' deleted before saving, it is dropped without touching the database.
                .Item(strFldNew) = True

            End With

            pTable.Rows.Add(oRow)

        Next

        Me._SelectedTable = pTable

        Return nRows

    End Function

    ''' <summary>
    ''' Marca un registro en la tabla indicada para que sea borrado.
    ''' </summary>
    ''' <param name="cCursorName">Tabla en que se quiere efectuar el borrado</param>
    ''' <param name="nId">Indentificador del registro a borrar</param>
    ''' <returns>Número de registros borrados</returns>
    Public Function M_DBDelete(ByVal cCursorName As String, _
                               ByVal nId As Integer) As Integer

        Dim nRowsAffected As Integer

        Dim pTable As System.Data.DataTable
        Dim i As Integer

        cCursorName.ToUpper()
        cCursorName = cCursorName.Trim()

        Dim nIndex As Integer = Me.Tables.IndexOf(cCursorName)

        If nIndex < 0 Then
            BrisaNexMsg.M_DataMsg(7, _SilentMode, Me.P_ErrorDescription, "M_DBDelete()", cCursorName)


            Return -1
        End If

        pTable = Me.Tables(nIndex)

        ' Requires the Q_Deleted column, so M_DBSQLExec results without control fields are refused
        ' with message 8 and -1.
        If pTable.Columns.IndexOf(strFldDeleted) < 0 Then
            BrisaNexMsg.M_DataMsg(8, _SilentMode, Me.P_ErrorDescription, "M_DBDelete()", cCursorName)


            Return -1
        End If


        nRowsAffected = 0

        ' An nId of -1 marks every row and counts them. Any other id marks the first row whose
        ' column 0 converts to that integer, then stops. Example: with ids 10, 11 and 12, nId 11
        ' returns 1, nId -1 returns 3, and an unknown id returns 0. Marked rows stay in the table;
        ' the next M_DBSave deletes those that are not new.
        For i = 0 To pTable.Rows.Count - 1
            If nId = -1 Then
                nRowsAffected = nRowsAffected + 1
                pTable.Rows(i).Item(strFldDeleted) = True
            ElseIf CInt(pTable.Rows(i).Item(0)) = nId Then
                nRowsAffected = nRowsAffected + 1
                pTable.Rows(i).Item(strFldDeleted) = True
                Exit For
            End If

        Next

        Me._SelectedTable = pTable

        Return nRowsAffected

    End Function

    ''' <summary>
    ''' Desmarca un registro en la tabla indicada para que no sea borrado.
    ''' </summary>
    ''' <param name="cCursorName">Tabla en que se quiere efectuar la desmarcación</param>
    ''' <param name="nId">Indentificador del registro a desmarcar</param>
    ''' <returns>Número de registros desmarcados</returns>
    Public Function M_DBRecall(ByVal cCursorName As String, _
                               ByVal nId As Integer) As Integer


        Dim nRowsAffected As Integer
        Dim pTable As System.Data.DataTable
        Dim t As Integer

        cCursorName.ToUpper()
        cCursorName = cCursorName.Trim()

        Dim nIndex As Integer = Me.Tables.IndexOf(cCursorName)

        If nIndex < 0 Then
            BrisaNexMsg.M_DataMsg(7, _SilentMode, Me.P_ErrorDescription, "M_DBRecall", cCursorName)
            Return -1
        End If

        pTable = Me.Tables(nIndex)

        If pTable.Columns.IndexOf(strFldDeleted) < 0 Then
            BrisaNexMsg.M_DataMsg(8, _SilentMode, Me.P_ErrorDescription, "M_DBRecall()", cCursorName)

            Return -1
        End If

        nRowsAffected = 0

        ' Mirrors M_DBDelete: -1 clears the mark on every row, any other id clears it on the first
        ' matching row, and the count of rows touched is returned (0 when the id is absent).
        For t = 0 To pTable.Rows.Count - 1
            If nId = -1 Then
                nRowsAffected = nRowsAffected + 1
                pTable.Rows(t).Item(strFldDeleted) = False
            ElseIf CInt(pTable.Rows(t).Item(0)) = nId Then
                nRowsAffected = nRowsAffected + 1
                pTable.Rows(t).Item(strFldDeleted) = False
                Exit For
            End If
        Next

        Me._SelectedTable = pTable

        Return nRowsAffected

    End Function

    ''' <summary>
    ''' Fills every column of oRow, including the key and any control columns, with the blank value
    ''' for its type from _DBGetType: empty string, 0, P_EmptyDate or False. Values are set by
    ''' position, so oRow must share oTable's column layout.
    ''' </summary>
    Public Sub M_InitilizeRow(ByRef oTable As System.Data.DataTable, ByRef oRow As System.Data.DataRow)

        Dim oColType As Type
        Dim nColType As Integer

        For u = 0 To oTable.Columns.Count - 1

            oColType = oTable.Columns(u).DataType()

            nColType = _DBGetType(oColType)

            Select Case nColType
                Case 1
                    oRow(u) = String.Empty 'String
                Case 2
                    oRow(u) = 0 'Numero
                Case 3
                    oRow(u) = P_EmptyDate  'fecha
                Case 4
                    'Boolean
                    oRow(u) = False
                Case Else
            End Select

        Next 'For u = 0 To pTable.Columns.Count - 1


    End Sub

    ''' <summary>
    ''' Gives callers a raw open SqlConnection that has run the same initial command as the internal
    ''' methods; the caller owns it and must close it. Returns Nothing when P_DBType is not SQL or
    ''' when connecting fails.
    ''' </summary>
    Public Function M_DBConnect(Optional lLecturasSucias As Boolean = True, Optional oSysCfg As ET_AppCfg = Nothing) As System.Data.SqlClient.SqlConnection

        Dim Conn As System.Data.SqlClient.SqlConnection = Nothing

        If P_AppCfg.P_DBType.Equals(ET_AppCfg.dbType.SQL) Then
            Dim oDBConn As ET_DBConnection = _DBConnect(lLecturasSucias)
            If oDBConn IsNot Nothing Then
                Conn = CType(oDBConn, ET_SQL.ET_SQLConnection).GetSQLConnection
            End If
        End If

        Return Conn

    End Function

    ''' <summary>
    ''' Runs a query and returns its rows as a new DataTable named cCursorName. It refuses with
    ''' message 5 and Nothing when that name is already in the DataSet. Results are typed X, so
    ''' M_DBSave does not write them back even when control fields are added. On query failure it
    ''' returns Nothing and adds nothing.
    ''' </summary>
    Public Function M_DBSQLExec(ByVal cSQL As String, _
                                            Optional ByVal cCursorName As String = "SQLRESULT", _
                                            Optional ByVal lAddControlFields As Boolean = False, _
                                            Optional ByVal lAddToDataset As Boolean = True, _
                                            Optional ByVal aParameters() As System.Data.SqlClient.SqlParameter = Nothing) As System.Data.DataTable

        Dim pTable As System.Data.DataTable


        cCursorName.ToUpper()
        cCursorName.Trim()

        If Me.Tables.IndexOf(cCursorName) > -1 Then
            BrisaNexMsg.M_DataMsg(5, _SilentMode, Me.P_ErrorDescription, cCursorName)
            Return Nothing
        End If

        Dim oConn As ET_DBConnection = _DBConnect(P_LecturasSucias)

        If oConn Is Nothing Then
            Return (Nothing)
        End If

        Dim oComm As ET_DBCommand = Me.GetET_DB().DBGetCommand()
        oComm.Connection = oConn.GetConnection()
        ' Uses the configured timeout, whereas the initial command in _DBConnect uses 300 seconds.
        oComm.CommandTimeout = Me._AppCfg.P_DBConnectionTimeOut
        oComm.CommandText = cSQL

        If Not aParameters Is Nothing Then
            Dim lista As ET_DBParameter() = DBCopyParam(aParameters)

            For Each p As ET_DBParameter In lista
                oComm.Parameters.Add(p.GetParameter)
            Next
        End If


        Dim oAdapter As ET_DBDataAdapter = Me.GetET_DB().DBGetDataAdapter()


        oAdapter.SelectCommand = oComm.GetCommand()


        pTable = New Data.DataTable(cCursorName)

        Try
            oAdapter.Fill(pTable)
        Catch oExc As Exception
            WriteErrLog("M_DBSQLExec: " & oExc.ToString() & Environment.NewLine & cSQL)
            pTable = Nothing
            BrisaNexMsg.M_DataMsg(1, _SilentMode, Me.P_ErrorDescription, cSQL, oExc.Message)
        End Try

        If Not oComm.Parameters Is Nothing Then
            oComm.Parameters.Clear()
        End If

        oAdapter.Dispose()
        oAdapter = Nothing

        oComm.Connection = Nothing
        oComm.Dispose()
        oComm = Nothing

        oConn.Close()
        oConn = Nothing

        If Not pTable Is Nothing Then

            Dim t As System.Data.DataRow

            ' Add, temporal Fields
            pTable.ExtendedProperties.Add("P_TableType", "X")

            ' The control columns get False defaults and every existing row is set to False;
            ' AcceptChanges then makes those assignments the rows' original state.
            If lAddControlFields Then
                With pTable
                    .Columns.Add(strFldNew, GetType(Boolean)).DefaultValue = False
                    .Columns.Add(strFldDeleted, GetType(Boolean)).DefaultValue = False
                    .Columns.Add(strFldUpdated, GetType(Boolean)).DefaultValue = False

                    For Each t In pTable.Rows
                        t.Item(strFldNew) = False
                        t.Item(strFldDeleted) = False
                        t.Item(strFldUpdated) = False
                    Next

                    .AcceptChanges()
                End With

            End If

            ' When lAddToDataset is False, the table is returned without being registered, yet it
            ' still becomes the selected table; name-based methods such as M_DBReccount cannot
            ' find it.
            If lAddToDataset Then
                Me.Tables.Add(pTable)
            End If

            _SelectedTable = pTable
        End If

        Return pTable

    End Function

    ' Funcion que recibe una cadena con sentencias SELECT y ejecuta las instrucciones y devuelve cada una de ellas en una tabla diferente

    Public Function M_DBSQLExecMulti(ByVal cSQL As String, _
                                                 Optional ByVal aCursorName() As String = Nothing, _
                                                 Optional ByVal lAddControlFields As Boolean = False) As Boolean

        Dim lDuplicated As Boolean
        Dim cErrorDescription As String

        ' Runs a batch of SELECT statements in one command and moves each result into this DataSet
        ' under a name from aCursorName. Returns False only when connecting or filling fails; name
        ' clashes are reported through message 5 when not silent, but the result is still True.
        Dim oConn As ET_DBConnection = _DBConnect(P_LecturasSucias)

        Dim lOk As Boolean
        Dim oExc As Exception

        If oConn Is Nothing Then
            Return False
        End If

        Dim oComm As ET_DBCommand = Me.GetET_DB().DBGetCommand()
        oComm.Connection = oConn.GetConnection()
        oComm.CommandText = cSQL
        oComm.CommandTimeout = Me._AppCfg.P_DBConnectionTimeOut

        cErrorDescription = String.Empty

        Dim oAdapt As ET_DBDataAdapter = Me.GetET_DB().DBGetDataAdapter()

        oAdapt.SelectCommand = oComm.GetCommand()

        Dim oDataSet As New System.Data.DataSet

        lOk = True
        Try
            ' Filling a DataSet creates one table per result set, which the adapter names Table,
            ' Table1, Table2 and so on.
            oAdapt.Fill(oDataSet)
        Catch oExc
            WriteErrLog("M_DBSQLExecMulti: " & oExc.ToString() & Environment.NewLine & cSQL)
            oDataSet = Nothing
            lOk = False
            BrisaNexMsg.M_DataMsg(1, _SilentMode, Me.P_ErrorDescription, cSQL, oExc.Message)
        End Try

        oAdapt.Dispose()
        oAdapt = Nothing

        oComm.Connection = Nothing
        oComm.Dispose()
        oComm = Nothing

        oConn.Close()
        oConn.Dispose()
        oConn = Nothing

        If lOk Then

            Dim i As Integer = 0
            Dim t As Data.DataTable

            ' With no names given, the adapter's names are kept, so a second batch without names
            ' clashes with the tables from the first.
            If (aCursorName Is Nothing) Then
                ReDim aCursorName(oDataSet.Tables.Count - 1)
                For i = 0 To oDataSet.Tables.Count - 1
                    aCursorName(i) = oDataSet.Tables.Item(i).TableName
                Next

            End If

            ' A shorter array is extended; the new slots are empty and get generated names below.
            ' Example: two results with names {"CLI"} end up as {"CLI", "SQLRESULT1"}.
            If aCursorName.Length < oDataSet.Tables.Count Then
                ReDim Preserve aCursorName(oDataSet.Tables.Count - 1)
            End If

            For i = 0 To oDataSet.Tables.Count - 1
                ' Blank names become SQLRESULT plus the result index. When the array was not
                ' resized, these names are written into the caller's own array.
                If String.IsNullOrEmpty(aCursorName(i)) Then
                    aCursorName(i) = "SQLRESULT" & i.ToString()
                    ' Only generated names are checked at this stage; names supplied by the caller
                    ' are checked one at a time in the move loop.
                    If Me.Tables.IndexOf(aCursorName(i)) > -1 Then
                        cErrorDescription = cErrorDescription & aCursorName(i) & vbNewLine
                        lDuplicated = True
                    End If
                End If
            Next

            If Not lDuplicated Then

                i = 0
                Dim aTables(oDataSet.Tables.Count - 1) As Data.DataTable
                ' The tables are copied to an array first because the loop removes them from
                ' oDataSet, which would disturb enumeration of its Tables collection.
                oDataSet.Tables.CopyTo(aTables, 0)
                For Each t In aTables
                    ' On the first clash the loop stops: results before it are already moved into
                    ' this DataSet, and the rest are dropped with the temporary DataSet.
                    If Me.Tables.IndexOf(aCursorName(i)) > -1 Then
                        lDuplicated = True
                        Exit For
                    End If
                    t.ExtendedProperties.Add("P_TableType", "X")
                    t.TableName = aCursorName(i)
                    i = i + 1
                    If lAddControlFields Then
                        With t
                            Dim oCol As New Data.DataColumn(strFldNew, Type.GetType("System.Boolean"))
                            oCol.DefaultValue = False
                            .Columns.Add(oCol)
                            oCol = New Data.DataColumn(strFldDeleted, Type.GetType("System.Boolean"))
                            oCol.DefaultValue = False
                            .Columns.Add(oCol)
                            oCol = New Data.DataColumn(strFldUpdated, Type.GetType("System.Boolean"))
                            oCol.DefaultValue = False
                            .Columns.Add(oCol)
                            .AcceptChanges()
                        End With

                    End If

                    ' A DataTable can belong to only one DataSet at a time, so it is removed from
                    ' the temporary one before being added here.
                    oDataSet.Tables.Remove(t)
                    Me.Tables.Add(t)
                Next

                ' The last table in the DataSet becomes selected; that is the last result moved,
                ' unless a clash stopped the loop before any were moved.
                Me._SelectedTable = Me.Tables(Me.Tables.Count - 1)

            End If

        End If

        If lDuplicated AndAlso Not P_SilentMode Then
            BrisaNexMsg.M_DataMsg(5, _SilentMode, Me.P_ErrorDescription, cErrorDescription)
        End If
        Return lOk

    End Function

    ''' <summary>
    ''' Runs a non-query statement on its own connection, without a transaction, and returns True on
    ''' success. Failures are logged, reported with message 11 including the timeout, and return
    ''' False.
    ''' </summary>
    Public Function M_DBSQLWrite(ByVal cSQL As String, _
                                             Optional ByVal aParameters() As System.Data.SqlClient.SqlParameter = Nothing) As Boolean

        Dim lOk As Boolean

        ' Passes True as the initial command choice, independent of P_LecturasSucias.
        Dim oConn As ET_DBConnection = _DBConnect(True)

        If oConn Is Nothing Then
            Return False
        End If

        Dim oComm As ET_DBCommand = Me.GetET_DB().DBGetCommand()
        oComm.Connection = oConn.GetConnection()

        oComm.CommandText = cSQL
        oComm.CommandTimeout = Me._AppCfg.P_DBConnectionTimeOut

        If Not aParameters Is Nothing Then
            Dim lista As ET_DBParameter() = DBCopyParam(aParameters)

            For Each p As ET_DBParameter In lista
                oComm.Parameters.Add(p.GetParameter)
            Next
        End If

        Try
            oComm.ExecuteNonQuery()
            lOk = True
        Catch oExc As Exception
            WriteErrLog("M_DBSQLWrite: " & oExc.ToString() & Environment.NewLine & cSQL)
            BrisaNexMsg.M_DataMsg(11, _SilentMode, Me.P_ErrorDescription, cSQL, oExc.Message, "M_DBSQLWrite (Timeout " & oComm.CommandTimeout.ToString & ")")
        End Try

        If Not oComm.Parameters Is Nothing Then
            oComm.Parameters.Clear()
        End If

        oComm.Connection = Nothing
        oComm.Dispose()
        oComm = Nothing

        oConn.Close()
        oConn.Dispose()
        oConn = Nothing

        Return lOk

    End Function

    ''' <summary>
    ''' Same as M_DBSQLWrite, except that the statement runs inside a transaction that is committed
    ''' on success and rolled back on failure, so statements of a batch that ran before the failure
    ''' are undone.
    ''' </summary>
    Public Function M_DBSQLWriteTransactional(ByVal cSQL As String, _
                                     Optional ByVal aParameters() As System.Data.SqlClient.SqlParameter = Nothing) As Boolean

        Dim oConn As ET_DBConnection = _DBConnect()

        Dim lOk As Boolean

        If oConn Is Nothing Then
            Return False
        End If

        Dim oTransac As System.Data.IDbTransaction = oConn.BeginTransaction()

        Dim oComm As ET_DBCommand = Me.GetET_DB().DBGetCommand()
        oComm.Connection = oConn.GetConnection()
        oComm.CommandText = cSQL
        oComm.CommandTimeout = Me._AppCfg.P_DBConnectionTimeOut
        oComm.Transaction = oTransac

        If Not aParameters Is Nothing Then
            Dim lista As ET_DBParameter() = DBCopyParam(aParameters)

            For Each p As ET_DBParameter In lista
                oComm.Parameters.Add(p.GetParameter)
            Next
        End If


        Try
            oComm.ExecuteNonQuery()
            oTransac.Commit()
            lOk = True
        Catch oExc As Exception
            oTransac.Rollback()
            WriteErrLog("M_DBSQLWrite: " & oExc.ToString() & Environment.NewLine & cSQL)
            BrisaNexMsg.M_DataMsg(11, _SilentMode, Me.P_ErrorDescription, cSQL, oExc.Message, "M_DBSQLWrite (Timeout " & oComm.CommandTimeout.ToString & ")")
        End Try

        If Not oComm.Parameters Is Nothing Then
            oComm.Parameters.Clear()
        End If

        oComm.Connection = Nothing
        oComm.Dispose()
        oComm = Nothing

        oTransac.Dispose()

        oConn.Close()
        oConn.Dispose()
        oConn = Nothing

        Return lOk

    End Function

    ''' <summary>
    ''' Returns the first row's values in column order, an empty list when the query returns no
    ''' rows, and Nothing when connecting or executing fails. Values are passed through as read, so
    ''' database nulls arrive as DBNull.Value.
    ''' </summary>
    Public Function M_DBSQLExecReader(ByVal cSQL As String, Optional ByVal aParameters() As System.Data.SqlClient.SqlParameter = Nothing) As List(Of Object)

        ' Devuelve una lista con los valores de la primera fila si todo ha ido bien
        ' Si no ha ido bien debe de devolver "nothing"

        ' 1) levantamos la conexion

        Dim oConn As ET_DBConnection = _DBConnect(P_LecturasSucias) ' devuelve la conexión.

        ' 2) si la conexion es buena, tenemos que comprobar si existe datos y leerlos
        Dim oLList As List(Of Object) = Nothing
        ' Without a connection the result is Nothing, the same as a failed query.
        If oConn Is Nothing Then Return oLList

        Dim oReader As ET_DBDataReader = Nothing
        Dim oComm As ET_DBCommand = Me.GetET_DB().DBGetCommand()
        oComm.Connection = oConn.GetConnection()
        oComm.CommandTimeout = Me._AppCfg.P_DBConnectionTimeOut
        oComm.CommandText = cSQL
        If Not aParameters Is Nothing Then
            Dim lista As ET_DBParameter() = DBCopyParam(aParameters)

            For Each p As ET_DBParameter In lista
                oComm.Parameters.Add(p.GetParameter)
            Next
        End If
        Try
            oReader = Me.GetET_DB().DBGetDataReader(oComm.ExecuteReader())
        Catch oExc As Exception ' Si existe una excepcion devolvemos nothing
            WriteErrLog("M_DBSQLExecReader: " & oExc.ToString() & Environment.NewLine & cSQL)
            oReader = Nothing
            P_ErrorDescription = oExc.Message
            If Not P_SilentMode Then
                BrisaNexMsg.M_DataMsg(11, _SilentMode, Me.P_ErrorDescription, cSQL, oExc.Message, "M_DBSQLExecReader")
            End If

        End Try

        ' Si no hay excepcion devolvemos los valores de la primera fila, si esta vacio la lista queda vacia
        If Not oReader Is Nothing Then
            oLList = New Generic.List(Of Object)

            ' Only the first row is read; any further rows are discarded when the reader closes.
            If oReader.HasRows Then
                oReader.Read()
                For i = 0 To oReader.FieldCount - 1
                    oLList.Add(oReader.Item(i))
                Next
            End If
            ' The reader is closed before the connection it uses is closed below.
            oReader.Close()
        End If
        ' Cerramos y vaciamos
        If Not oComm.Parameters Is Nothing Then
            oComm.Parameters.Clear()
        End If

        oComm.Connection = Nothing
        oComm.Dispose()
        oComm = Nothing
        oConn.Close()
        oConn.Dispose()
        oConn = Nothing
        'Devolvemos el valor
        Return oLList

    End Function

#End Region

#Region "Funciones de creación de sentencias SQL necesarias."


    ''' <summary>
    ''' Counts rows held in memory, not in the database: all rows when cCondition is empty,
    ''' otherwise those matching the DataTable.Select filter. Rows marked deleted are still counted
    ''' unless the condition excludes them, for example "Q_Deleted = false". Returns -1 for an
    ''' unknown table.
    ''' </summary>
    Public Function M_DBReccount(ByVal cCursorName As String, _
                                 Optional ByVal cCondition As String = "") As Integer

        cCursorName.ToUpper()

        Dim nIndex As Integer = Me.Tables.IndexOf(cCursorName)

        If nIndex = -1 Then
            BrisaNexMsg.M_DataMsg(7, _SilentMode, Me.P_ErrorDescription, "M_DBReccount()", cCursorName)
            Return -1
        End If

        If String.IsNullOrEmpty(cCondition) Then
            Return Me.Tables(nIndex).Rows.Count
        Else
            ' An invalid filter expression raises from DataTable.Select to the caller.
            Return Me.Tables(nIndex).Select(cCondition).Length
        End If

    End Function

    ''' <summary>
    ''' Drops the in-memory table, losing any changes not yet saved; a later M_DBCreate for the same
    ''' name reloads it from the database.
    ''' </summary>
    Public Function M_DBClose(ByVal cCursorName As String) As Boolean

        cCursorName.ToUpper()

        If Me.Tables.IndexOf(cCursorName) = -1 Then
            BrisaNexMsg.M_DataMsg(7, _SilentMode, Me.P_ErrorDescription, "M_DBClose()", cCursorName)

            Return False
        End If

        Try
            ' Remove can throw, for example when the table takes part in a relation of the
            ' DataSet; that case is reported with message 9 and returns False.
            Me.Tables.Remove(cCursorName)
        Catch oExc As Exception
            BrisaNexMsg.M_DataMsg(9, _SilentMode, Me.P_ErrorDescription, cCursorName)
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Removes the rows from memory instead of marking them deleted, so a following M_DBSave
    ''' deletes nothing in the database.
    ''' </summary>
    Public Function M_DBZap(ByVal cCursorName As String) As Boolean

        cCursorName.ToUpper()

        Dim nIndex As Integer = Me.Tables.IndexOf(cCursorName)

        If nIndex = -1 Then
            BrisaNexMsg.M_DataMsg(7, _SilentMode, Me.P_ErrorDescription, "M_DBZap()", cCursorName)
            Return False
        End If

        Try
            Me.Tables(nIndex).Rows.Clear()

        Catch oExc As Exception
            BrisaNexMsg.M_DataMsg(14, _SilentMode, Me.P_ErrorDescription, cCursorName)
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Hands out ids from a block reserved in the database, using the shared _CurrentId and
    ''' _AvailableIds so all instances in the process draw from one block. The database is contacted
    ''' only when the block is used up or lExternalPool is True. Returns -1 when there is no
    ''' connection string, and 0 when connecting, reading or reserving fails.
    ''' </summary>
    Public Function M_DBGetId(Optional ByVal pool_ids As Integer = 25, Optional ByVal lExternalPool As Boolean = False) As Integer

        If lExternalPool Then
            ' Discarding the rest of the block makes the next lines reserve a fresh one, even if
            ' ids were left.
            Me.P_AvailableIds = 0
        End If

        Dim UpdaterValue As Integer


        If Me.P_AvailableIds = 0 Then

            If String.IsNullOrEmpty(Me._AppCfg.P_DBConnectionString) Then
                Return -1
            End If

            Dim oConn As ET_DBConnection = _DBConnect(False)

            If oConn Is Nothing Then
                Return 0
            End If

            ' The read and the reservation update share one transaction, so the start value and
            ' the advance are committed together.
            Dim oTransaction As ET_DBTransaction = Me.GetET_DB().DBGetTransaction(oConn.BeginTransaction())

            Dim oComm As ET_DBCommand = Me.GetET_DB().DBGetCommand()
            oComm.Connection = oConn.GetConnection()
            oComm.CommandText = cSqlGetId

            oComm.Transaction = oTransaction.GetTransaction

            Try
                Dim pReader = Me.GetET_DB().DBGetDataReader(oComm.ExecuteReader())

                ' The first column of the first row is taken as the block start; an empty result
                ' or a non-numeric value throws and is handled as a failure.
                pReader.Read()

                ' Hay que leer el valor de la tabla pool_ids
                UpdaterValue = CInt(pReader.Item(0))

                pReader.Close()

            Catch oExc As Exception
                WriteErrLog("M_DBGetId: " & oExc.ToString())
                Me.P_ErrorDescription = oExc.Message
                UpdaterValue = 0
            End Try

            If Not UpdaterValue.Equals(0) Then

                ' The block size is appended as text to cSqlUpdateId, so the stored SQL has to end
                ' where a number can follow.
                oComm.CommandText = cSqlUpdateId & pool_ids.ToString()

                Try
                    oComm.ExecuteNonQuery()
                    ' The commit happens only after both the read and the reservation update
                    ' succeed.
                    oTransaction.Commit()
                Catch oExc As Exception
                    WriteErrLog("M_DBGetId: " & oExc.ToString())
                    Me.P_ErrorDescription = oExc.Message
                    UpdaterValue = 0
                End Try

            End If


            oComm.Connection = Nothing
            oComm.Dispose()
            oComm = Nothing

            oConn.Close()
            oConn.Dispose()
            oConn = Nothing

            ' Worked example with pool_ids 25 and a start of 1000: this call returns 1000 and
            ' leaves current 1001 with 24 ids available. The 25th call returns 1024 and leaves 0
            ' available, so the 26th call reserves a new block.
            Me.P_CurrentId = UpdaterValue

            ' A failed reservation leaves no ids available, so the next call tries the database
            ' again.
            If Not P_CurrentId.Equals(0) Then
                Me.P_AvailableIds = pool_ids
            Else
                Me.P_AvailableIds = 0
            End If

        End If

        If Not Me.P_AvailableIds.Equals(0) Then

            UpdaterValue = Me.P_CurrentId
            Me.P_CurrentId = Me.P_CurrentId + 1
            Me.P_AvailableIds = Me.P_AvailableIds - 1

        End If

        Return UpdaterValue
    End Function

    ''' <summary>
    ''' Returns the in-memory rows that match a DataTable.Select filter; an empty condition returns
    ''' every row. An unknown table or an invalid filter gives Nothing after a message.
    ''' </summary>
    Public Function M_DBGetRows(ByVal cCursorName As String, _
                                ByVal cCondition As String) _
                   As System.Data.DataRow()
        Dim aDataRow() As System.Data.DataRow = Nothing
        Dim nIndex As Integer

        cCursorName.ToUpper()
        cCursorName = cCursorName.Trim()

        cCondition.Trim()

        nIndex = Me.Tables.IndexOf(cCursorName)

        If nIndex = -1 Then
            BrisaNexMsg.M_DataMsg(7, _SilentMode, Me.P_ErrorDescription, "M_DBGetRows()", cCursorName)
            Return (Nothing)
        End If

        Try
            ' The returned rows are the table's own rows, so edits to them change the table;
            ' M_DBSave writes such edits only when Q_Updated is set.
            aDataRow = Me.Tables(nIndex).Select(cCondition)
        Catch oExc As Exception
            BrisaNexMsg.M_DataMsg(10, _SilentMode, Me.P_ErrorDescription, cCursorName & "/" & cCondition, oExc.Message)
            Return (Nothing)
        End Try

        Return aDataRow

    End Function

#Region "M_DBSave2, llamada a M_DBSave o M_DBSave2 según Base de Datos o tabla"
    ''' <summary>
    ''' Writes pending changes inside one transaction, for one table typed T or, when cCursorName is
    ''' empty, for every table typed T. When the configured catalog or connection string contains
    ''' the marker checked first, the call goes to M_DBSave2 instead. Every row is attempted even
    ''' after a failure. Any failure rolls back the whole transaction and leaves the control flags
    ''' as they were, with audit columns already stamped. Success clears Q_New and Q_Updated on the
    ''' rows written.
    ''' </summary>
    Public Function M_DBSave(Optional ByVal cCursorName As String = "") As Boolean

        'Si es la base de datos de .Evnoria 
        If (Me.P_AppCfg.P_DBCatalog IsNot Nothing AndAlso Me.P_AppCfg.P_DBCatalog.ToUpper().Contains("EVNORIA")) _
            OrElse (Me.P_AppCfg.P_DBConnectionString IsNot Nothing AndAlso Me.P_AppCfg.P_DBConnectionString.ToUpper().Contains("EVNORIA")) Then


            Return M_DBSave2(cCursorName)

        End If

        Dim cOperation As String
        Dim cTableToSave As String
        Dim cKeyFld As String
        Dim cFldPrefix As String

        Dim nTablePointer As Integer
        Dim nOpType As Integer
        Dim nFromTable As Integer = 0
        Dim nUpToTable As Integer = Me.Tables.Count - 1
        Dim nOpSign2 As Integer

        Dim nColumnCreaUser As Integer
        Dim nColumnModifUser As Integer
        Dim nColumnCreaDate As Integer
        Dim nColumnModifDate As Integer
        Dim lNewRow As Boolean
        Dim lModifiedRow As Boolean
        Dim lDeletedRow As Boolean
        Dim lOk As Boolean
        Dim pTable As System.Data.DataTable
        Dim dActualDateTime As Date
        Dim oOpParam() As ET_DBParameter
        Dim oSavedRows As New List(Of System.Data.DataRow)

        ' A named table must exist (otherwise message 12) and be typed T (otherwise message 13);
        ' without a name, tables that are not typed T are skipped in the loop.
        If Not String.IsNullOrEmpty(cCursorName) Then
            cCursorName = cCursorName.ToUpper

            nFromTable = Me.Tables.IndexOf(cCursorName)
            nUpToTable = nFromTable

            If nFromTable < 0 Then
                BrisaNexMsg.M_DataMsg(12, _SilentMode, Me.P_ErrorDescription, cCursorName)

                Return False
            End If

            If CStr(Me.Tables(nFromTable).ExtendedProperties("P_TableType")) <> "T" Then
                BrisaNexMsg.M_DataMsg(13, _SilentMode, Me.P_ErrorDescription, cCursorName)
                Return False
            End If
        End If

        'Se conecta con la base de datos
        Dim oConn As ET_DBConnection = _DBConnect()

        If oConn Is Nothing Then
            Return False
        End If

        'Se crea un objeto Command y se le establece el objeto Connection que se ha creado anteriormente

        Dim oComm As ET_DBCommand = Me.GetET_DB().DBGetCommand()
        oComm.Connection = oConn.GetConnection()

        ' All statements for all selected tables share this transaction and command.
        Dim oTransac As ET_DBTransaction = Me.GetET_DB().DBGetTransaction(oConn.BeginTransaction())

        oComm.Transaction = oTransac.GetTransaction()

        lOk = True
        ' One timestamp serves the whole save, so every row stamped in this call gets the same
        ' creation or modification time.
        dActualDateTime = Date.Now

        For nTablePointer = nFromTable To nUpToTable

            ' Audit columns are found from the first four characters of the key column's name plus
            ' fixed suffixes. Key art_id gives prefix art_ and looks for art_syu_cr, art_syu_mo,
            ' art_dat_cr and art_dat_mo, skipping any that are missing. A key name shorter than
            ' four characters makes Substring throw.
            pTable = Me.Tables(nTablePointer)

            'Si la tabla es permanente
            If CStr(pTable.ExtendedProperties("P_TableType")) = "T" Then

                'Se obtiene el nombre de la tabla
                cTableToSave = pTable.TableName
                'Se obtiene el nombre del campo que actúa como identificador
                cKeyFld = pTable.Columns(0).ColumnName
                'Se obtiene el número total de campos de la tabla
                nOpSign2 = pTable.Columns.Count
                'Se obtiene el prefijo de los campos
                cFldPrefix = cKeyFld.Substring(0, 4)

                'Se obtiene la posición del campo que actúa identificar el usuario que creó el registro
                nColumnCreaUser = pTable.Columns.IndexOf(cFldPrefix & "syu_cr")
                'Se obtiene la posición del campo que actúa identificar el usuario que modificó el registro por última vez
                nColumnModifUser = pTable.Columns.IndexOf(cFldPrefix & "syu_mo")
                'Se obtiene la posición del campo que actúa identificar la fecha en que se creó el registro
                nColumnCreaDate = pTable.Columns.IndexOf(cFldPrefix & "dat_cr")
                'Se ubica la posición del campo que actúa identificar la fecha en que fue modificado el registro por última vez
                nColumnModifDate = pTable.Columns.IndexOf(cFldPrefix & "dat_mo")

                For Each oRow As System.Data.DataRow In pTable.Rows

                    ' The control columns must hold Boolean values; CBool on a DBNull value
                    ' throws.
                    lNewRow = CBool(oRow(strFldNew))
                    lModifiedRow = CBool(oRow(strFldUpdated))
                    lDeletedRow = CBool(oRow(strFldDeleted))

                    nOpType = 0

                    ' Deleted and not new gives a DELETE. Deleted and new is dropped, since the
                    ' row never reached the database. New gives an INSERT with all four audit
                    ' stamps. Modified gives an UPDATE with the modification stamps. Any other row
                    ' sends nothing.
                    If lDeletedRow AndAlso Not lNewRow Then
                        'Se prepara el comando para borrar la tupla
                        nOpType = 1

                    ElseIf lDeletedRow AndAlso lNewRow Then
                        nOpType = 0

                    ElseIf lNewRow Then
                        'Se prepara el comando para añadir un nuevo registro
                        nOpType = 2

                        If nColumnCreaUser > -1 Then
                            oRow(nColumnCreaUser) = P_ActiveUserId
                        End If
                        If nColumnCreaDate > -1 Then
                            oRow(nColumnCreaDate) = dActualDateTime
                        End If
                        If nColumnModifUser > -1 Then
                            oRow(nColumnModifUser) = P_ActiveUserId
                        End If
                        If nColumnModifDate > -1 Then
                            oRow(nColumnModifDate) = dActualDateTime
                        End If

                    ElseIf lModifiedRow Then
                        'Se prepara el comando para modificar una tupla
                        nOpType = 3

                        If nColumnModifUser > -1 Then
                            oRow(nColumnModifUser) = P_ActiveUserId
                        End If
                        If nColumnModifDate > -1 Then
                            oRow(nColumnModifDate) = dActualDateTime
                        End If

                    End If

                    cOperation = String.Empty
                    oOpParam = Nothing

                    Select Case nOpType
                        Case 1
                            ' sqlDelete receives the key as text. The insert and update statements
                            ' take parameters from sqlParameters, called with 0 for the insert and
                            ' 1 for the update.
                            cOperation = sqlDelete(cTableToSave, cKeyFld, oRow(0).ToString())
                        Case 2
                            cOperation = sqlInsert(cTableToSave, pTable, oRow)
                            oOpParam = sqlParameters(pTable, oRow, 0)
                        Case 3
                            cOperation = sqlUpdate(cTableToSave, cKeyFld, oRow(0).ToString(), pTable, oRow)
                            oOpParam = sqlParameters(pTable, oRow, 1)
                    End Select

                    If Not String.IsNullOrEmpty(cOperation) Then

                        oComm.CommandText = cOperation

                        ' Parameters from the previous row are cleared before this row's are
                        ' attached.
                        oComm.Parameters.Clear()
                        If oOpParam IsNot Nothing Then
                            For Each p As ET_DBParameter In oOpParam
                                oComm.Parameters.Add(p.GetParameter)
                            Next
                        End If

                        Try
                            oComm.ExecuteNonQuery()
                            ' Rows are collected so that their flags are cleared only after the
                            ' transaction commits.
                            oSavedRows.Add(oRow)
                        Catch oExc As Exception
                            WriteErrLog("M_DBSave: " & oExc.ToString() & Environment.NewLine & oComm.CommandText)

                            BrisaNexMsg.M_DataMsg(16, _SilentMode, Me.P_ErrorDescription, cTableToSave, oExc.Message & Environment.NewLine & cOperation)

                            ' The loop keeps going after a failure, so later statements still run
                            ' and their errors are reported too, but the rollback below discards
                            ' them all.
                            lOk = False
                        End Try

                    End If

                Next 'For Each oRow As System.Data.DataRow In pTable.Rows

            End If

        Next 'nTablePointer

        If lOk Then
            oTransac.Commit()
            For Each oSavedRow As System.Data.DataRow In oSavedRows
                ' Q_Deleted is left as it is, so deleted rows stay in the table, still marked,
                ' until M_DBRecall, M_DBZap or M_DBClose changes that.
                oSavedRow(strFldNew) = False
                oSavedRow(strFldUpdated) = False
            Next
        Else
            oTransac.Rollback()
        End If


        'Destruimos el objeto Command que se ha creado anteriormente
        oTransac = Nothing

        oComm.Connection = Nothing
        oComm.Dispose()
        oComm = Nothing

        oConn.Close()
        oConn.Dispose()
        oConn = Nothing

        Return lOk

    End Function

    ''' <summary>
    ''' Writes pending changes like M_DBSave but builds its own parameterized statements. The INSERT
    ''' and UPDATE text is built once per table, from the first row of each kind, and reused;
    ''' parameter names are lo plus the column name. Unlike M_DBSave, it stops at the first failed
    ''' statement and rolls back.
    ''' </summary>
    Public Function M_DBSave2(Optional ByVal cCursorName As String = "") As Boolean

        Dim cOperation As String
        Dim cTableToSave As String
        Dim cKeyFld As String
        Dim cFldPrefix As String
        Dim campoActual As String
        Dim strValues As String
        Dim strFields As String
        Dim strOnlyINSERT As String
        Dim strOnlyUPDATE As String

        Dim nTablePointer As Integer
        Dim nColumnCount As Integer
        Dim nOpType As Integer

        Dim nColumnCreaUser As Integer
        Dim nColumnModifUser As Integer
        Dim nColumnCreaDate As Integer
        Dim nColumnModifDate As Integer
        Dim nColumnaNew As Integer
        Dim nColumnaUpdated As Integer
        Dim nColumnaDeleted As Integer

        Dim lNewRow As Boolean
        Dim lModifiedRow As Boolean
        Dim lIsDBNull As Boolean
        Dim lOk As Boolean
        Dim lExecOp As Boolean
        Dim pTable As System.Data.DataTable
        Dim dActualDateTime As Date
        Dim TipoColumna As Type
        Dim oSavedRows As New List(Of System.Data.DataRow)

        Dim oParam() As ET_DBParameter = Me.GetET_DB().DBGetArrayParameter(0)

        Dim nFromTable As Integer = 0
        Dim nUpToTable As Integer = Me.Tables.Count - 1

        If Not String.IsNullOrEmpty(cCursorName) Then
            cCursorName = cCursorName.ToUpper

            nFromTable = Me.Tables.IndexOf(cCursorName)
            nUpToTable = nFromTable

            If nFromTable < 0 Then
                BrisaNexMsg.M_DataMsg(12, _SilentMode, Me.P_ErrorDescription, cCursorName)

                Return False
            End If

            If CStr(Me.Tables(nFromTable).ExtendedProperties("P_TableType")) <> "T" Then
                BrisaNexMsg.M_DataMsg(13, _SilentMode, Me.P_ErrorDescription, cCursorName)
                Return False
            End If
        End If

        ' On connection failure, the marker text is appended to the error description that
        ' _DBConnect set.
        Dim oConn As ET_DBConnection = _DBConnect()

        If oConn Is Nothing Then
            Me.P_ErrorDescription += "  oConn = NOTHING"
            Return False
        End If

        'Se crea un objeto Command y se le establece el objeto Connection que se ha creado anteriormente

        Dim oComm As ET_DBCommand = Me.GetET_DB().DBGetCommand()
        oComm.Connection = oConn.GetConnection()

        Dim oTransac As ET_DBTransaction = Me.GetET_DB().DBGetTransaction(oConn.BeginTransaction())

        oComm.Transaction = oTransac.GetTransaction()

        lOk = True
        dActualDateTime = Now()
        Dim cParamPrefix As String = "lo"
        Dim cLogoField As String = "coc_logo"
        Dim typeDateTime As Type = Type.GetType("System.DateTime")
        Dim strParamId As String = "@loid"
        ' These come from GetET_DB() as format strings: the table goes in {0}, then the field and
        ' value lists, or the set list and key condition; strDelete2 has the key parameter name
        ' appended.
        Dim strInsert As String = Me.GetET_DB().strInsert2
        Dim strUpdate As String = Me.GetET_DB().strUpdate2
        Dim strDelete As String = Me.GetET_DB().strDelete2 & strParamId


        For nTablePointer = nFromTable To nUpToTable

            pTable = Me.Tables(nTablePointer)

            'Si la tabla es permanente
            If CStr(pTable.ExtendedProperties("P_TableType")) = "T" Then

                'Se obtiene el nombre de la tabla
                cTableToSave = pTable.TableName
                'Se obtiene el nombre del campo que actúa como identificador
                cKeyFld = pTable.Columns(0).ColumnName
                'Se obtiene el número total de campos de la tabla
                nColumnCount = pTable.Columns.Count
                'Se obtiene el prefijo de los campos
                cFldPrefix = cKeyFld.Substring(0, 4)

                'Se obtiene la posición del campo que actúa identificar el usuario que creó el registro
                nColumnCreaUser = pTable.Columns.IndexOf(cFldPrefix & "syu_cr")
                'Se obtiene la posición del campo que actúa identificar el usuario que modificó el registro por última vez
                nColumnModifUser = pTable.Columns.IndexOf(cFldPrefix & "syu_mo")
                'Se obtiene la posición del campo que actúa identificar la fecha en que se creó el registro
                nColumnCreaDate = pTable.Columns.IndexOf(cFldPrefix & "dat_cr")
                'Se ubica la posición del campo que actúa identificar la fecha en que fue modificado el registro por última vez
                nColumnModifDate = pTable.Columns.IndexOf(cFldPrefix & "dat_mo")

                ' The control columns are found by name here, but the parameter loops below assume
                ' they are the last three columns.
                nColumnaNew = pTable.Columns.IndexOf(strFldNew)
                nColumnaUpdated = pTable.Columns.IndexOf(strFldUpdated)
                nColumnaDeleted = pTable.Columns.IndexOf(strFldDeleted)

                'Las sentencias INSERT y UPDATE se preparan una sola vez por tabla
                strOnlyINSERT = String.Empty
                ' Reset for each table, so the cached statements are rebuilt to match that table's
                ' columns.
                strOnlyUPDATE = String.Empty
                strValues = String.Empty
                strFields = String.Empty

                For Each oRow As System.Data.DataRow In pTable.Rows

                    lNewRow = CBool(oRow(nColumnaNew))
                    lModifiedRow = CBool(oRow(nColumnaUpdated))
                    Dim lDeletedRow As Boolean = CBool(oRow(nColumnaDeleted))

                    nOpType = 0
                    lExecOp = False

                    'Se comprueba si la tupla que se está tratando ha sido marcada para ser borrada o no
                    If lDeletedRow AndAlso Not lNewRow Then

                        'Se prepara el comando para borrar la tupla
                        nOpType = 1
                        lExecOp = True

                    ElseIf lDeletedRow AndAlso lNewRow Then
                        lExecOp = False

                    ElseIf lNewRow Then

                        'Se prepara el comando para añadir un nuevo registro
                        nOpType = 2
                        lExecOp = True

                        If nColumnCreaUser > -1 Then
                            oRow(nColumnCreaUser) = P_ActiveUserId
                        End If
                        If nColumnCreaDate > -1 Then
                            oRow(nColumnCreaDate) = dActualDateTime
                        End If
                        If nColumnModifUser > -1 Then
                            oRow(nColumnModifUser) = P_ActiveUserId
                        End If
                        If nColumnModifDate > -1 Then
                            oRow(nColumnModifDate) = dActualDateTime
                        End If

                    ElseIf lModifiedRow Then

                        'Se prepara el comando para modificar una tupla
                        nOpType = 3
                        lExecOp = True

                        If nColumnModifUser > -1 Then
                            oRow(nColumnModifUser) = P_ActiveUserId
                        End If
                        If nColumnModifDate > -1 Then
                            oRow(nColumnModifDate) = dActualDateTime
                        End If

                    End If

                    If lExecOp Then

                        cOperation = String.Empty

                        Select Case nOpType
                            Case 1

                                ' A delete binds only the key value, to @loid.
                                ReDim oParam(0)

                                oParam(0) = Me.GetET_DB().DBGetParameter(strParamId, oRow.Item(0))

                                cOperation = String.Format(strDelete, cTableToSave, cKeyFld)

                            Case 2

                                ' An insert binds columns 0 to Count-4, that is, every column
                                ' except the three control columns. Example: columns id, name and
                                ' price plus the three flags give Count 6, so there are parameters
                                ' for indexes 0 to 2.
                                ReDim oParam(nColumnCount - 4)

                                For campo = 0 To nColumnCount - 4

                                    campoActual = pTable.Columns(campo).ColumnName

                                    TipoColumna = pTable.Columns(campo).DataType

                                    lIsDBNull = IsDBNull(oRow(campo))

                                    oParam(campo) = Me.GetET_DB().DBGetParameter(cParamPrefix & campoActual, oRow(campo))

                                    'La lista de campos y valores se calcula en la primera vuelta
                                    If String.IsNullOrEmpty(strOnlyINSERT) Then
                                        ' The field and value lists grow only while the INSERT
                                        ' text is not cached yet, i.e. on the first new row of the
                                        ' table. In the example they become ", id, name, price"
                                        ' and ", @loid, @loname, @loprice" before the leading
                                        ' comma is cut.
                                        strFields = strFields & "," & Space(1) & campoActual
                                        strValues = strValues & "," & Space(1) & "@" & cParamPrefix & campoActual
                                    End If

                                    ' The column named by cLogoField is sent as an image parameter
                                    ' on SQL connections.
                                    If Array.IndexOf(New String() {cLogoField}, campoActual) > -1 AndAlso _AppCfg.P_DBType = ET_AppCfg.dbType.SQL Then
                                        CType(oParam(campo), ET_SQL.ET_SQLParameter).SQLDbType = SqlDbType.Image
                                    End If

                                    ' Database nulls are replaced with blank values by column
                                    ' type: String and TimeSpan get an empty string, DateTime gets
                                    ' P_EmptyDate, Boolean gets False, byte arrays keep DBNull,
                                    ' and any other type gets 0. Only the parameter changes; the
                                    ' row keeps its null.
                                    If lIsDBNull Then

                                        If TipoColumna Is GetType(String) Then
                                            oParam(campo).Value = String.Empty
                                        ElseIf TipoColumna Is GetType(TimeSpan) Then
                                            oParam(campo).Value = String.Empty
                                        ElseIf TipoColumna Is typeDateTime Then
                                            oParam(campo).Value = Me.P_EmptyDate
                                        ElseIf TipoColumna Is GetType(Boolean) Then
                                            oParam(campo).Value = False
                                        ElseIf TipoColumna Is typeArray Then
                                            oParam(campo).Value = DBNull.Value
                                        Else
                                            oParam(campo).Value = 0
                                        End If

                                    End If

                                Next campo

                                If String.IsNullOrEmpty(strOnlyINSERT) Then
                                    strOnlyINSERT = String.Format(strInsert, cTableToSave, strFields.Substring(1), strValues.Substring(1))
                                End If

                                cOperation = strOnlyINSERT

                            Case 3

                                ' An update binds the key as parameter 0 and columns 1 to Count-4
                                ' after it; nulls are sent as they are, with no blank
                                ' substitution.
                                ReDim oParam(nColumnCount - 4)

                                oParam(0) = Me.GetET_DB().DBGetParameter(cParamPrefix & cKeyFld, oRow.Item(0))

                                cOperation = String.Empty

                                For campo = 1 To nColumnCount - 4

                                    campoActual = pTable.Columns(campo).ColumnName

                                    TipoColumna = pTable.Columns(campo).DataType

                                    oParam(campo) = Me.GetET_DB().DBGetParameter(cParamPrefix & campoActual, oRow.Item(campo))

                                    ' Byte-array columns are typed as image on SQL connections,
                                    ' whereas the insert path does this only for the cLogoField
                                    ' column.
                                    If pTable.Columns(campo).DataType Is GetType(Byte()) AndAlso _AppCfg.P_DBType = ET_AppCfg.dbType.SQL Then
                                        CType(oParam(campo), ET_SQL.ET_SQLParameter).SQLDbType = SqlDbType.Image
                                    End If

                                    If String.IsNullOrEmpty(strOnlyUPDATE) Then
                                        ' On the first modified row this builds text such as ",
                                        ' name = @loname, price = @loprice"; the leading comma is
                                        ' cut when the statement is formatted.
                                        cOperation = cOperation & "," & Space(1) & campoActual & " = @" & cParamPrefix & campoActual
                                    End If

                                Next campo

                                If String.IsNullOrEmpty(strOnlyUPDATE) Then
                                    ' The key condition is "<key> = @lo<key>", matching parameter
                                    ' 0.
                                    strOnlyUPDATE = String.Format(strUpdate, cTableToSave, cOperation.Substring(1), cKeyFld & " = @" & cParamPrefix & cKeyFld)
                                End If

                                cOperation = strOnlyUPDATE

                        End Select

                        oComm.CommandText = cOperation

                        oComm.Parameters.Clear()
                        For Each p As ET_DBParameter In oParam
                            oComm.Parameters.Add(p.GetParameter)
                        Next

                        Try
                            oComm.ExecuteNonQuery()
                            oSavedRows.Add(oRow)
                        Catch oExc As Exception
                            WriteErrLog("M_DBSave2: " & oExc.ToString() & Environment.NewLine & oComm.CommandText)

                            BrisaNexMsg.M_DataMsg(16, _SilentMode, Me.P_ErrorDescription, cTableToSave, oExc.Message & Environment.NewLine & cOperation)

                            lOk = False
                            ' The first failure leaves this row loop and, through the check below,
                            ' the table loop, so no further statements run.
                            Exit For
                        End Try

                    End If

                Next 'For Each oRow As System.Data.DataRow In pTable.Rows

                If Not lOk Then
                    Exit For
                End If

            End If

        Next 'nTablePointer

        If lOk Then
            oTransac.Commit()
            ' As in M_DBSave, flags are cleared only after the commit, and Q_Deleted is kept.
            For Each oSavedRow As System.Data.DataRow In oSavedRows
                oSavedRow(strFldNew) = False
                oSavedRow(strFldUpdated) = False
            Next
        Else
            oTransac.Rollback()
        End If


        'Destruimos el objeto Command que se ha creado anteriormente
        oTransac = Nothing

        oComm.Connection = Nothing
        oComm.Dispose()
        oComm = Nothing

        oConn.Close()
        oConn.Dispose()
        oConn = Nothing

        Return lOk

    End Function

#End Region

    ''' <summary>
    ''' Scans the in-memory table for the largest value of cField, starting from nInitialValue,
    ''' which is what comes back when the table is empty. An nExcludeValue of 0 means nothing is
    ''' excluded, so 0 itself cannot be excluded. Example: values 5, 99 and 7 with nExcludeValue 99
    ''' return 7.
    ''' </summary>
    Public Function M_DBMaxValue(ByVal cTable As String, _
                                 ByVal cField As String, _
                                 Optional ByVal nInitialValue As Double = -999999999999999, _
                                 Optional ByVal nExcludeValue As Double = 0) As Double

        Dim oMaxValue As Double
        Dim oValue As Double
        Dim nRow As Integer

        Dim oTable As System.Data.DataTable = Me.Tables(cTable)

        oMaxValue = nInitialValue

        For nRow = 0 To oTable.Rows.Count - 1
            oValue = CType(oTable.Rows(nRow).Item(cField), Double)

            If nExcludeValue = 0 Then
                If oValue > oMaxValue Then
                    oMaxValue = oValue
                End If
            Else
                If oValue <> nExcludeValue Then
                    If oValue > oMaxValue Then
                        oMaxValue = oValue
                    End If
                End If
            End If
        Next

        oTable = Nothing

        Return oMaxValue

    End Function

    ''' <summary>
    ''' Formats a date as a quoted SQL literal: four-digit year, then two-digit month and day, with
    ''' no separators and no time.
    ''' </summary>
    Public Shared Function M_DtoC(ByVal dFecha As Date) As String
        Return SqlQuote & dFecha.ToString(SqlDateFormat) & SqlQuote
    End Function

    ''' <summary>
    ''' Uses the same quoting, with date and time joined by T at seconds precision; fractions of a
    ''' second are dropped.
    ''' </summary>
    Public Shared Function M_TtoC(ByVal dFecha As Date) As String
        Return SqlQuote & dFecha.ToString(SqlDateTimeFormat) & SqlQuote
    End Function

#Region "Funciones propias"
    'Funcion que devuelve los datos de la tabla dtParent de los datos que cumplen la condición, pero determinando un determinado padre
    Public Function M_DBCopyChildTable(ByRef dtParent As Data.DataTable, _
                                       ByVal FldForeingKey As String, _
                                       ByVal IdForeingKey As Integer) As Data.DataTable

        Dim oTable As Data.DataTable
        Dim oDataRows() As Data.DataRow

        'Crea una tabla temp con los registros 
        oTable = dtParent.Clone()

        ' The filter compares FldForeingKey with the integer as text, for example "fac_id = 34";
        ' the copy has the parent's schema and name but holds only the matching rows.
        oDataRows = dtParent.Select(FldForeingKey & cEqual & IdForeingKey.ToString)

        'Añade las filas seleccionadas
        For Each oRow As Data.DataRow In oDataRows
            oTable.ImportRow(oRow)
        Next

        ' Clone keeps the parent's TableName, so when dtParent itself is in this DataSet the copy
        ' is not added here and is only returned.
        If Not Me.Tables.Contains(oTable.TableName) Then
            Me.Tables.Add(oTable)
        End If

        Return oTable
    End Function

    ''' <summary>
    ''' Updates the row of TableDest whose first column equals the source's, or imports the source
    ''' row, with its values and row state, when none does. Matching uses Object.Equals on boxed
    ''' values, so keys of different numeric types, such as Integer 5 and Long 5, do not match.
    ''' Updating copies by position, so both tables need the same column order.
    ''' </summary>
    Public Sub M_DBCopyRowInParent(ByVal oRowSource As System.Data.DataRow, ByRef TableDest As Data.DataTable)

        Dim oRowDest As System.Data.DataRow = Nothing

        For Each oFila As Data.DataRow In TableDest.Rows
            If oFila.Item(0).Equals(oRowSource(0)) Then
                oRowDest = oFila
                Exit For
            End If
        Next

        If oRowDest Is Nothing Then
            TableDest.ImportRow(oRowSource)
        Else
            For i As Integer = 0 To oRowSource.ItemArray.Length - 1
                oRowDest.Item(i) = oRowSource.Item(i)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Linear search on column 0, converted with CInt. Unlike Rows.Find, it works without a primary
    ''' key, and it returns Nothing when no row matches.
    ''' </summary>
    Public Function M_DBLocate(ByRef SourceTable As Data.DataTable, _
                               ByVal id As Integer) As Data.DataRow

        Dim oRowDest As Data.DataRow = Nothing

        For Each oFila As Data.DataRow In SourceTable.Rows
            If CInt(oFila.Item(0)) = id Then
                oRowDest = oFila
                Exit For
            End If
        Next

        Return oRowDest

    End Function

    'Copia los valores de una columna que empiecen por cPrefix
    Public Sub M_CopyValues(ByVal oRowOr As System.Data.DataRow, _
                            ByRef oRowDe As System.Data.DataRow, _
                            ByVal oColOr As System.Data.DataColumnCollection, _
                            ByVal oColDe As System.Data.DataColumnCollection)

        Dim nIndex As Integer
        Dim cFieldName As String
        Dim cSubFieldName As String
        Dim cPrefix As String

        ' Prefix taken from the destination's key column. Each source column name has its first
        ' four characters replaced by it, so source fac_importe copied into a table keyed alb_id
        ' maps to alb_importe.
        cPrefix = oColDe(0).ColumnName.Substring(0, 4)

        For Each oColumn As System.Data.DataColumn In oColOr
            If oColumn.Ordinal > 0 Then
                'Solo se copian si son campos normales, no de creacion o modificacion
                cFieldName = cPrefix & oColumn.ColumnName.Substring(4)

                'Campos de audit
                cSubFieldName = cFieldName.Substring(cFieldName.Length - 3)

                ' Names ending in _cr or _mo are skipped, so the destination's audit columns keep
                ' their values.
                If Not (cSubFieldName.Equals("_cr") OrElse cSubFieldName.Equals("_mo")) Then

                    nIndex = oColDe.IndexOf(cFieldName)

                    ' The test nIndex > 0 skips both missing columns and the destination key, and
                    ' null source values do not overwrite anything.
                    If nIndex > 0 AndAlso Not IsDBNull(oRowOr(oColumn.ColumnName)) Then
                        oRowDe(nIndex) = oRowOr(oColumn.Ordinal)
                    End If
                End If
            End If
        Next oColumn

    End Sub
    'Copia todos los valores de las columnas.
    Public Sub M_CopyValues(ByVal oRowOr As System.Data.DataRow, _
                            ByRef oRowDe As System.Data.DataRow)
        Dim lCopiar As Boolean

        Dim oTable As System.Data.DataTable = oRowOr.Table
        Dim cColumnName As String

        ' Copies by position from index 2, so columns 0 and 1 are never copied, and audit columns
        ' recognized by name are skipped; the destination needs at least as many columns as the
        ' source.
        For i As Integer = 2 To oRowOr.ItemArray.Length - 1
            lCopiar = True

            If Not oTable Is Nothing Then
                cColumnName = oTable.Columns(i).ColumnName
                If cColumnName.Contains("_dat_cr") OrElse cColumnName.Contains("_dat_mo") OrElse
                    cColumnName.Contains("_syu_cr") OrElse cColumnName.Contains("_syu_mo") Then
                    lCopiar = False
                End If
                cColumnName = Nothing
            End If

            If lCopiar Then oRowDe(i) = oRowOr(i)
        Next

    End Sub

    ''' <summary>
    ''' Función para agrupar datos
    ''' </summary>
    ''' <param name="sGroupByColumn">Array de string de campos que se desean devolver con la agrupación</param>
    ''' <param name="dSourceTable">Tabla origen de datos</param>
    ''' <returns>Tabla con el resultado de los datos.</returns>
    ''' <remarks>Devuelve la lista de datos en la que los diferentes campos de los campos no aparecen duplicados, pero tambien añade un campo, count con el número de filas en las que esta duplicado.</remarks>
    Public Function M_GroupBy(ByVal sGroupByColumn() As String, _
                              ByVal dSourceTable As System.Data.DataTable) As System.Data.DataTable

        Dim dv As New Data.DataView(dSourceTable)

        ' ToTable with True returns the distinct combinations of the listed columns.
        Dim dtGroup As Data.DataTable = dv.ToTable(True, sGroupByColumn)

        dtGroup.Columns.Add("Count", GetType(Integer))

        Dim fields As String
        Dim dataType As Type

        For Each r As Data.DataRow In dtGroup.Rows
            fields = String.Empty

            For Each s As String In sGroupByColumn
                ' Builds an equality filter for each group to use with Compute: strings in single
                ' quotes, dates between # in invariant MM/dd/yyyy HH:mm:ss form, other values
                ' through ToString. Example: columns cli and mes with values A and 3 give " and
                ' cli = 'A' and mes = 3".
                fields = fields & " and " & s & cEqual
                dataType = dtGroup.Columns(s).DataType

                If dataType Is GetType(String) Then
                    fields = fields & "'" & r(s).ToString() & "'"
                ElseIf dataType Is GetType(Date) Then
                    fields = fields & "#" & CDate(r(s)).ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "#"
                Else
                    fields = fields & r(s).ToString()
                End If
            Next

            ' Drops the leading " and " (five characters), leaving "cli = 'A' and mes = 3".
            fields = fields.Substring(5)

            ' Count over the first grouping column counts the source rows in the group where that
            ' column is not null.
            r("Count") = dSourceTable.Compute("Count(" & sGroupByColumn(0) & ")", fields)
        Next

        Return dtGroup
    End Function


#End Region

#End Region

    ''' <summary>
    ''' Tests only that the connection opens; no query is run.
    ''' </summary>
    Public Function M_PruebaConexion() As Boolean
        Return M_PruebaConexion(String.Empty)
    End Function

    ''' <summary>
    ''' Opens a separate connection straight from the configuration, bypassing _DBConnect, so no
    ''' initial command runs and earlier error state is not cleared. When sqlTest is given, that
    ''' query runs and its first row is read. Returns whether the connection was open. Errors are
    ''' stored in P_ErrorDescription and rethrown, and the connection is closed in every case.
    ''' </summary>
    Public Function M_PruebaConexion(ByVal sqlTest As String) As Boolean
        Dim lOk As Boolean = False

        Dim oConn As ET_DBConnection = Me.GetET_DB().DBGetConnection()
        oConn.ConnectionString = Me._AppCfg.P_DBConnectionString

        Try
            oConn.Open()

            If Not String.IsNullOrEmpty(sqlTest) Then
                Dim oComm As ET_DBCommand = Me.GetET_DB().DBGetCommand()
                oComm.CommandText = sqlTest
                oComm.Connection = oConn.GetConnection()

                Dim oReader As ET_DBDataReader = Me.GetET_DB().DBGetDataReader(oComm.ExecuteReader())

                If oReader IsNot Nothing Then
                    If oReader.HasRows Then
                        oReader.Read()
                    End If
                    oReader.Close()
                    oReader = Nothing
                End If

                oComm.Dispose()
                oComm = Nothing
            End If

            lOk = oConn.State.Equals(ConnectionState.Open)

        Catch oExc As Exception
            P_ErrorDescription = oExc.Message
            Throw oExc
        Finally
            oConn.Close()
            oConn.Dispose()
        End Try

        Return lOk
    End Function

  End Class
