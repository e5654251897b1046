Imports Xunit

<Collection("Database")>
Public Class UsrCfgTests

    ''' <summary>
    ''' A high id used only here; DeleteRunningUser removes it before and after each test so
    ''' leftovers cannot change a result.
    ''' </summary>
    Private Const nTestUser As Integer = 910100

    Private Shared Sub DeleteRunningUser(oData As BrisaNex.BrisaNex)
        oData.M_DBSQLWrite("delete from Sys_User where syu_id = @id", {Database.P("@id", nTestUser)})
    End Sub

    <Fact>
    Public Sub UsrCfgInit_FindsTheRunningUserAndItsColours()
        Dim oData = Database.NewData()
        DeleteRunningUser(oData)
        Try
            ' syu_name is the current Windows user name, which is how M_UsrCfgInit finds the
            ' running user; the colour is stored as a Win32 integer.
            Assert.True(oData.M_DBSQLWrite("insert into Sys_User (syu_id, syu_name, syu_fullna, syu_active, syu_bcscr) values (@id, @name, 'Usuario de pruebas', 1, @color)",
                                           {Database.P("@id", nTestUser), Database.P("@name", Environment.UserName), Database.P("@color", ColorTranslator.ToWin32(Color.Teal))}))
            Dim oUsr As New ET_SysCfg.ET_UsrCfg(oData)
            Assert.Equal(0, oUsr.M_UsrCfgInit())
            Assert.Equal(nTestUser, oUsr.P_UsrId)
            Assert.Equal("Usuario de pruebas", oUsr.P_UsrFullName)
            ' Both sides go through ToWin32 because a Color rebuilt from an integer is not Equal
            ' to the named Color.Teal, even with the same components.
            Assert.Equal(ColorTranslator.ToWin32(Color.Teal), ColorTranslator.ToWin32(oUsr.P_ColorBCScr))
        Finally
            DeleteRunningUser(oData)
        End Try
    End Sub

    <Fact>
    Public Sub UsrCfgInit_ReportsUnknownInactiveAndUnreachable()
        Dim oData = Database.NewData()
        DeleteRunningUser(oData)
        Try
            ' 1002: the running user is not in Sys_User.
            Assert.Equal(2, New ET_SysCfg.ET_UsrCfg(oData).M_UsrCfgInit())

            ' 1003: the user's account is not active.
            Assert.True(oData.M_DBSQLWrite("insert into Sys_User (syu_id, syu_name, syu_active) values (@id, @name, 0)",
                                           {Database.P("@id", nTestUser), Database.P("@name", Environment.UserName)}))
            ' The name now exists with syu_active 0; the result 3 also assumes no other Sys_User
            ' row carries the running user's name.
            Assert.Equal(3, New ET_SysCfg.ET_UsrCfg(oData).M_UsrCfgInit())

            ' 1004: the configuration cannot be read.
            Assert.Equal(4, New ET_SysCfg.ET_UsrCfg(Database.NewData("127.0.0.1:1")).M_UsrCfgInit())
        Finally
            DeleteRunningUser(oData)
        End Try
    End Sub

End Class
