''' <summary>
''' Command contract over IDbCommand; GetCommand exposes the underlying provider command object.
''' </summary>
Friend Interface ET_DBCommand
    Inherits IDbCommand

#Region "GET"

    Function GetCommand() As IDbCommand

#End Region

End Interface
