''' <summary>
''' Connection settings of the application: engine, server, catalog, credentials and time-out.
''' The connection string is built by the chosen engine's own ET_DBConnectionStringBuilder.
''' </summary>
Public Class ET_AppCfg

    ''' <summary>
    ''' Database engine. SQL and _Sql are two names for SQL Server, the default.
    ''' </summary>
    Public Enum dbType As Integer
        SQL = 0
        _Sql = SQL
        PostgreSQL = 1
    End Enum

    Public Property P_DBType As dbType = dbType.SQL
    Public Property P_DBServerName As String = String.Empty
    Public Property P_DBCatalog As String = String.Empty
    Public Property P_DBUserName As String = String.Empty
    Public Property P_DBPassword As String = String.Empty
    Public Property P_DBApplicationName As String = String.Empty
    Public Property P_DBIntegratedSecurity As Boolean
    ''' <summary>
    ''' Seconds allowed to open the connection; BrisaNex also uses it as the command time-out.
    ''' </summary>
    Public Property P_DBConnectionTimeOut As Integer = 15

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Takes the settings from a connection string of the default engine.
    ''' </summary>
    Public Sub New(cConnectionString As String)
        Dim oBuilder As ET_DBConnectionStringBuilder = BrisaNex.GetET_DB(P_DBType).DBGetConnectionStringBuilder(cConnectionString)
        P_DBServerName = oBuilder.P_DBServerName
        P_DBCatalog = oBuilder.P_DBCatalog
        P_DBUserName = oBuilder.P_DBUserName
        P_DBPassword = oBuilder.P_DBPassword
        P_DBApplicationName = oBuilder.P_DBApplicationName
        P_DBIntegratedSecurity = oBuilder.P_DBIntegratedSecurity
        P_DBConnectionTimeOut = oBuilder.P_TimeOut
    End Sub

    Public ReadOnly Property P_DBConnectionString As String
        Get
            Dim oBuilder As ET_DBConnectionStringBuilder = BrisaNex.GetET_DB(P_DBType).DBGetConnectionStringBuilder()
            oBuilder.P_DBServerName = P_DBServerName
            oBuilder.P_DBCatalog = P_DBCatalog
            oBuilder.P_DBIntegratedSecurity = P_DBIntegratedSecurity
            oBuilder.P_DBUserName = P_DBUserName
            oBuilder.P_DBPassword = P_DBPassword
            oBuilder.P_DBApplicationName = P_DBApplicationName
            oBuilder.P_TimeOut = P_DBConnectionTimeOut
            Return oBuilder.P_ConnectionString
        End Get
    End Property

End Class
