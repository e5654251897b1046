''' <summary>
''' Data adapter contract that adds a DataTable Fill overload and an explicit Dispose.
''' </summary>
Friend Interface ET_DBDataAdapter
    Inherits IDbDataAdapter
#Region "Metodos Propios de las clases que implementan"

    Overloads Function Fill(dataTable As DataTable) As Integer

    Sub Dispose()

#End Region

End Interface
