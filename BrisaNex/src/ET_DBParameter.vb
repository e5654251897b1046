''' <summary>
''' Parameter contract whose GetParameter returns the underlying provider parameter for command
''' collections.
''' </summary>
Friend Interface ET_DBParameter
    Inherits IDataParameter, IDbDataParameter

#Region "GET"

    Function GetParameter() As IDataParameter

#End Region

End Interface
