''' <summary>
''' Transaction contract whose GetTransaction returns the underlying provider transaction for
''' command assignment.
''' </summary>
Friend Interface ET_DBTransaction
    Inherits IDbTransaction

#Region "GET"

    Function GetTransaction() As IDbTransaction

#End Region

End Interface
