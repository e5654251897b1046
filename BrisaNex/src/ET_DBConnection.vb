''' <summary>
''' Connection contract over IDbConnection; GetConnection returns the underlying provider connection
''' for unwrapping.
''' </summary>
Friend Interface ET_DBConnection
    Inherits IDbConnection

#Region "GET"

    Function [GetConnection]() As IDbConnection

#End Region

End Interface
