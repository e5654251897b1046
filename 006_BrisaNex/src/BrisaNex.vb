Partial Public Class BrisaNex

    Public Enum ET_DDDBBType As Integer
        NewDatabaseType = 0
        OldDatabaseType
    End Enum

End Class
