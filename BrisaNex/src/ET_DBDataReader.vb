''' <summary>
''' Data reader contract over IDataReader that also reports whether any rows exist.
''' </summary>
Friend Interface ET_DBDataReader
    Inherits IDataReader, IDataRecord, IDisposable
#Region "Propiedades"

    ReadOnly Property HasRows() As Boolean

#End Region

End Interface
