Imports Xunit
Imports System.Data.SqlClient
Imports BrisaNex

''' <summary>
''' The program's PostgreSQL database, started (if it is not yet) by scripts/db.sh, and BrisaNex
''' objects configured as the program's settings file configures them.
''' </summary>
Public Class Database

    Public Sub New()
        Dim cDir As String = AppContext.BaseDirectory
        While Not IO.File.Exists(IO.Path.Combine(cDir, "scripts", "db.sh"))
            cDir = IO.Path.GetDirectoryName(cDir.TrimEnd(IO.Path.DirectorySeparatorChar))
        End While
        Using oProc As Process = Process.Start(New ProcessStartInfo("bash", IO.Path.Combine(cDir, "scripts", "db.sh")) With {.UseShellExecute = False})
            oProc.WaitForExit()
            If oProc.ExitCode <> 0 Then Throw New InvalidOperationException("scripts/db.sh failed")
        End Using
    End Sub

    Public Shared Function NewData() As BrisaNex.BrisaNex
        Dim oCfg As New ET_AppCfg With {.P_DBType = ET_AppCfg.dbType.PostgreSQL, .P_DBServerName = "127.0.0.1:55432", .P_DBCatalog = "cyrinex",
                                        .P_DBUserName = "cyrinex", .P_DBPassword = "cyrinex", .P_DBApplicationName = "CyriNex"}
        Return New BrisaNex.BrisaNex(oCfg, BrisaNex.BrisaNex.ET_DDDBBType.MSSQL_2005) With {.P_SilentMode = True}
    End Function

    Public Shared Function P(cName As String, oValue As Object) As SqlParameter
        Return New SqlParameter(cName, oValue)
    End Function

End Class

<CollectionDefinition("Database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of Database)
End Class
