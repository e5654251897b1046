Imports System.ComponentModel
Imports System.Globalization
Imports System.Reflection
Imports Xunit

<Collection("Database")>
Public Class ShellTests

    Private Const nTestGroup As Integer = 910201
    Private Const nTestUser As Integer = 910202

    ''' <summary>A control's validation, as when the user leaves it after typing cText.</summary>
    Private Shared Sub Type(oBox As TormeLio.ET_C_TextBox, cText As String)
        oBox.TextBox.Text = cText
        GetType(Control).GetMethod("OnValidating", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oBox, {New CancelEventArgs})
    End Sub

    Private Shared Sub DeleteTestUsers(oData As BrisaNex.BrisaNex, nUsrId As Integer)
        oData.M_DBSQLWrite("delete from Sys_GroupUser where syx_syu_id = @id", {Database.P("@id", nUsrId)})
        oData.M_DBSQLWrite("delete from Sys_UserCompany where sya_syu_id = @id", {Database.P("@id", nUsrId)})
        oData.M_DBSQLWrite("delete from Sys_User where syu_id = @id", {Database.P("@id", nUsrId)})
    End Sub

    <Fact>
    Public Sub EditMenu_CopiesAndPastesInTheActiveWindowsTextBox()
        Using oWin As New MainWindow
            Dim oForm = oWin.Main.M_App_DoForm("Acc_CompanyEdi", "CyriNex", 1)
            MainWindow.Wait(500)
            Dim oNombre = MainWindow.Ctl(Of TormeLio.ET_C_TextBox)(oForm, "TxtNombre")
            Dim oAbrev = MainWindow.Ctl(Of TormeLio.ET_C_TextBox)(oForm, "TxtAbrev")

            oNombre.TextBox.Focus()
            oNombre.TextBox.SelectAll()
            MainWindow.Ctl(Of ToolStripMenuItem)(oWin.Main, "mn_Edit_Copy").PerformClick()
            oAbrev.TextBox.Focus()
            oAbrev.TextBox.SelectAll()
            MainWindow.Ctl(Of ToolStripMenuItem)(oWin.Main, "mn_Edit_Paste").PerformClick()
            MainWindow.Wait(300)

            Assert.Equal("EMPRESA DE PRUEBAS, S.L.", oAbrev.TextBox.Text.ToUpper)
        End Using
    End Sub

    <Fact>
    Public Sub OwnCompany_TakesAValidNifAndAsksBeforeKeepingAnInvalidOne()
        Using oWin As New MainWindow
            Dim oForm = oWin.Main.M_App_DoForm("Acc_CompanyEdi", "CyriNex", 1)
            MainWindow.Wait(500)
            Dim oNif = MainWindow.Ctl(Of TormeLio.ET_C_TextBox)(oForm, "TxtNif")
            oWin.Messages.Clear()
            oWin.Answer = DialogResult.No

            Type(oNif, "12345678Z")
            Assert.Empty(oWin.Messages)
            Assert.Equal("12345678Z", oNif.P_CurrentValue.ToString)

            Type(oNif, "12345678A")
            MainWindow.Wait(300)
            Assert.Contains(oWin.Messages, Function(m) m.Contains("NIF introducido no es válido"))
            Assert.Equal("12345678Z", oNif.P_CurrentValue.ToString)
            oForm.P_Updated = False
        End Using
    End Sub

    <Fact>
    Public Sub UserEditor_SavesAUserThatTheStartFindsWithItsColours()
        Dim oData = Database.NewData()
        Dim nUsrId As Integer = 0
        Try
            Using oWin As New MainWindow
                Dim oForm = CType(oWin.Main.M_App_DoForm("Sys_Usr_Edi", "ET_Sys", 0), QuaneDex.ET_F_Edit)
                MainWindow.Wait(500)
                nUsrId = oForm.P_DBId
                MainWindow.Ctl(Of TormeLio.ET_C_TextBox)(oForm, "txt_NombreRed").M_SetValue(Environment.UserName)
                MainWindow.Ctl(Of TormeLio.ET_C_TextBox)(oForm, "txt_NombeReal").M_SetValue("Usuario de pruebas")
                MainWindow.Ctl(Of TormeLio.ET_C_CboDb)(oForm, "cbo_Empresa_Predeterminada").M_SetValue(1)
                MainWindow.Ctl(Of Control)(oForm, "ctn_bcscr").BackColor = Color.Teal
                MainWindow.Ctl(Of ToolStripMenuItem)(oWin.Main, "mn_File_Save").PerformClick()
                MainWindow.Wait(500)
                Assert.True(oForm.IsDisposed, String.Join(" | ", oWin.Messages))
            End Using

            Dim oUsr As New ET_SysCfg.ET_UsrCfg(oData)
            Assert.Equal(0, oUsr.M_UsrCfgInit())
            Assert.Equal(nUsrId, oUsr.P_UsrId)
            Assert.Equal(ColorTranslator.ToWin32(Color.Teal), ColorTranslator.ToWin32(oUsr.P_ColorBCScr))
        Finally
            If nUsrId <> 0 Then DeleteTestUsers(oData, nUsrId)
        End Try
    End Sub

    <Fact>
    Public Sub GroupRule_DisablesTheMenuItemOfTheOption()
        Dim oData = Database.NewData()
        DeleteTestUsers(oData, nTestUser)
        oData.M_DBSQLWrite("delete from Sys_GroupOptions where syp_syg_id = @g", {Database.P("@g", nTestGroup)})
        oData.M_DBSQLWrite("delete from Sys_Group where syg_id = @g", {Database.P("@g", nTestGroup)})
        Try
            ' A group whose rule takes away option 802 (Configuración > Usuarios), and the running
            ' user in it.
            Assert.True(oData.M_DBSQLWrite("insert into Sys_Group (syg_id, syg_name) values (@g, 'Pruebas de menú')", {Database.P("@g", nTestGroup)}))
            Assert.True(oData.M_DBSQLWrite("insert into Sys_GroupOptions (syp_syg_id, syp_syo_id, syp_read) values (@g, 802, 0)", {Database.P("@g", nTestGroup)}))
            Assert.True(oData.M_DBSQLWrite("insert into Sys_User (syu_id, syu_name, syu_fullna, syu_active, syu_acy_id) values (@u, @name, 'Usuario de pruebas', 1, 1)",
                                           {Database.P("@u", nTestUser), Database.P("@name", Environment.UserName)}))
            Assert.True(oData.M_DBSQLWrite("insert into Sys_GroupUser (syx_syu_id, syx_syg_id) values (@u, @g)", {Database.P("@u", nTestUser), Database.P("@g", nTestGroup)}))

            Using oWin As New MainWindow
                ' With user control on, the connection reads the running user and its group's
                ' rules, and the start applies them to the menu.
                oWin.Main.P_App_HasUserControl = True
                oWin.Main.M_DataBaseChanged()
                Assert.Equal(nTestUser, oWin.Main.P_App_UsrCfg.P_UsrId)
                oWin.Main.P_App_Security.M_SetSecurityRulesMainMenu(oWin.Main, MainWindow.Ctl(Of MenuStrip)(oWin.Main, "MenuStrip1"))

                Assert.False(MainWindow.Ctl(Of ToolStripMenuItem)(oWin.Main, "mn_Cfg_Usuarios").Enabled)
                Assert.True(MainWindow.Ctl(Of ToolStripMenuItem)(oWin.Main, "mn_Cfg_Grupos").Enabled)
            End Using
        Finally
            DeleteTestUsers(oData, nTestUser)
            oData.M_DBSQLWrite("delete from Sys_GroupOptions where syp_syg_id = @g", {Database.P("@g", nTestGroup)})
            oData.M_DBSQLWrite("delete from Sys_Group where syg_id = @g", {Database.P("@g", nTestGroup)})
        End Try
    End Sub

    <Fact>
    Public Sub UpdateScreen_ShowsTheServedVersionAgainstTheDatabases()
        Using oWin As New MainWindow
            ' The version file the program's setting ET_UpdateServer names.
            Dim cServer = XDocument.Load(IO.Path.Combine(AppContext.BaseDirectory, "CyriNex.exe.config")).Descendants("setting").
                First(Function(x) x.@name = "ET_UpdateServer").Value.Trim
            Dim cServed As String
            Using oClient As New Net.WebClient
                cServed = oClient.DownloadString(cServer & "version.txt").Trim
            End Using
            Dim nServed = Single.Parse(cServed, CultureInfo.InvariantCulture)

            ' Opened as the Configuración menu opens it, but not modal.
            Dim oUpd As New CyriNex.Sys_Update With {.P_App = oWin.Main, .P_Data = New BrisaNex.BrisaNex(oWin.Main.P_App_AppCfg, oWin.Main.P_App_DataBaseType)}
            oUpd.M_LoadForm()
            oUpd.Show()
            MainWindow.Wait(3000)

            Dim oActual = MainWindow.Ctl(Of TormeLio.ET_C_Label)(oUpd, "LblVersionActual")
            Assert.EndsWith(nServed.ToString("N1", CultureInfo.InvariantCulture), MainWindow.Ctl(Of TormeLio.ET_C_Label)(oUpd, "LblVersionDisponible").P_Text)
            Assert.Equal(If(nServed = oWin.Main.P_Version, Color.Green, Color.Red).ToArgb, oActual.BackColor.ToArgb)
            oUpd.Close()
        End Using
    End Sub

End Class
