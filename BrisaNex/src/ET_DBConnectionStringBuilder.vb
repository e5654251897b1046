''' <summary>
''' Provider-neutral connection settings: server, catalog, timeout, integrated security, credentials
''' and application name, plus the composed connection string, each readable and writable.
''' </summary>
Friend Interface ET_DBConnectionStringBuilder

#Region "Propiedades"

    Property P_DBServerName As String
    Property P_DBCatalog As String
    Property P_TimeOut As Integer
    Property P_DBIntegratedSecurity As Boolean
    Property P_DBUserName As String
    Property P_DBPassword As String
    Property P_DBApplicationName As String
    Property P_ConnectionString As String

#End Region

End Interface
