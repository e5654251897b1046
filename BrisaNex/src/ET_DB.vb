''' <summary>
''' Factory contract for one database engine: it supplies the SQL templates, the wrappers and
''' the session setup batch. Callers depend on it and not on SqlClient types.
''' </summary>
Friend Interface ET_DB

#Region "Constantes"

    ''string para las variables para obtener los numeradores de la aplicaciones
    ReadOnly Property strSelectGetId1() As String
    ''' <summary>
    ''' The caller appends the increment to this text, so the property returns an unfinished
    ''' statement.
    ''' </summary>
    ReadOnly Property strSelectUpdateId1() As String
    ''string para las variables para obtener los numeradores de la aplicaciones (contador)
    ReadOnly Property strSelectGetId2() As String
    ReadOnly Property strSelectUpdateId2() As String

    ''sentencias para armar las consultas update, select, delete e insert 

    ReadOnly Property strSelect1() As String

    ReadOnly Property strSelect2() As String

    ReadOnly Property strSelect3() As String

    ReadOnly Property strInsert() As String

    ReadOnly Property strDelete() As String

    ReadOnly Property strUpdate() As String

    ReadOnly Property strInsert2() As String

    ReadOnly Property strDelete2() As String

    ReadOnly Property strUpdate2() As String

#End Region

#Region "GET"

    ''' <summary>
    ''' Each call returns a new wrapper. The caller owns it and must dispose it.
    ''' </summary>
    Function DBGetConnection() As ET_DBConnection
    Function DBGetCommand() As ET_DBCommand
    Function DBGetDataAdapter() As ET_DBDataAdapter
    Function DBGetDataReader(reader As IDataReader) As ET_DBDataReader
    Function DBGetTransaction(reader As IDbTransaction) As ET_DBTransaction
    Function DBGetArrayParameter(count As Integer) As ET_DBParameter()
    Function DBGetParameter(parameterName As String, value As Object) As ET_DBParameter

#End Region

#Region "Genericos"

    Function DBGetConnectionStringBuilder() As ET_DBConnectionStringBuilder

    Function DBGetConnectionStringBuilder(connectionString As String) As ET_DBConnectionStringBuilder

    Function DBGetCommandIni(Optional lLecturasSucias As Boolean = False) As String

#End Region

End Interface
