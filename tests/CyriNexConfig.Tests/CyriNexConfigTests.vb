Imports System.Threading
Imports Xunit

Public Class CyriNexConfigTests

    <Fact>
    Public Sub CreateDatabase_ReportsTheConnectionErrorWhenNoServerAnswers()
        ' Nothing listens for SQL Server on this machine.
        Dim oSql As New CyriNexConfig.ETSqlServer With {.P_Server = "localhost", .P_DDBB = "CyriNexConfigTest", .P_ScriptNewDatabase = "select 1"}
        ' Results come back through events, so they are collected under SyncLock and completion is
        ' signalled through oDone. The test waits on oDone instead of assuming the work ended when
        ' the call returned.
        Dim lstErrors As New List(Of String)
        Dim nOption As Integer
        ' lCorrect starts True, so the assertion that it is False proves that E_WorkFinished set
        ' it.
        Dim lCorrect As Boolean = True
        Dim oDone As New ManualResetEventSlim
        AddHandler oSql.E_Error, Sub(cMessage)
                                     SyncLock lstErrors
                                         lstErrors.Add(cMessage)
                                     End SyncLock
                                 End Sub
        AddHandler oSql.E_WorkFinished, Sub(n, l)
                                            nOption = n
                                            lCorrect = l
                                            oDone.Set()
                                        End Sub

        oSql.M_CreateDatabase()

        Assert.True(oDone.Wait(TimeSpan.FromMinutes(2)))
        ' 3 is the option value that E_WorkFinished reports for this failed run.
        Assert.Equal(3, nOption)
        Assert.False(lCorrect)
        Assert.NotEmpty(lstErrors)
        Assert.False(String.IsNullOrEmpty(lstErrors(0)))
        ' The reported error must be the connection failure, not the "already exists" message that
        ' a later step would give.
        Assert.DoesNotContain("La base de datos indicada ya existe.", lstErrors)
    End Sub

    <Fact>
    Public Sub CreateDatabase_StopsAfterTheConnectionError()
        ' Nothing listens for SQL Server on this machine.
        Dim oSql As New CyriNexConfig.ETSqlServer With {.P_Server = "localhost", .P_DDBB = "CyriNexConfigTest", .P_ScriptNewDatabase = "select 1"}
        Dim lstErrors As New List(Of String)
        Dim oDone As New ManualResetEventSlim
        AddHandler oSql.E_Error, Sub(cMessage)
                                     SyncLock lstErrors
                                         lstErrors.Add(cMessage)
                                     End SyncLock
                                 End Sub
        AddHandler oSql.E_WorkFinished, Sub(n, l) oDone.Set()

        oSql.M_CreateDatabase()

        Assert.True(oDone.Wait(TimeSpan.FromMinutes(2)))
        ' Exactly one error: once the connection fails, no later step adds messages of its own.
        Assert.Single(lstErrors)
    End Sub

End Class
