Partial Public Class BrisaNex

    ''' <summary>
    ''' Only two distinct values exist, 0 and 1, and every alias below resolves to one of them, so
    ''' any two aliases of the same schema compare as equal.
    ''' </summary>
    Public Enum ET_DDDBBType As Integer
        NewDatabaseType = 0
        ''' <summary>
        ''' Takes the value 1 implicitly, following NewDatabaseType.
        ''' </summary>
        OldDatabaseType
        ' Names the callers use for the same two schemas.
        MSSQL_2005 = NewDatabaseType
        DDDBBTypeBST = NewDatabaseType
        DataBaseApp = NewDatabaseType
        ETSQLDatabase = NewDatabaseType
        Sql2000 = NewDatabaseType
        e_MSSQLDB = NewDatabaseType
        SqlServer = NewDatabaseType
        ET_SQLSERVER_OLD = OldDatabaseType
        DataBaseAux = OldDatabaseType
    End Enum

End Class
