Imports System.ComponentModel
Imports System.Globalization
Imports System.Reflection
Imports Xunit

''' <summary>
''' Sharing the "Database" collection makes xUnit run these tests one after another with the other
''' tests in that collection, never in parallel with them.
''' </summary>
<Collection("Database")>
Public Class ShellTests

    ''' <summary>
    ''' Fixed ids for the rows these tests insert themselves; each test deletes them before and
    ''' after use, so a run that was cut short leaves nothing that blocks the next one.
    ''' </summary>
    Private Const nTestGroup As Integer = 910201
    Private Const nTestUser As Integer = 910202
    Private Const nTestRecibida As Integer = 910203

#Region "Steps, in the program's domain"

    ''' <summary>A text box's validation, as when the user leaves it after typing cText.</summary>
    Private Shared Sub Type(oBox As TormeLio.ET_C_TextBox, cText As String)
        ' The text goes into the inner TextBox, then the protected OnValidating is invoked on the
        ' wrapper itself, raising its Validating handlers as when focus leaves it. The
        ' CancelEventArgs is never read, so a cancel does not keep the value out.
        oBox.TextBox.Text = cText
        GetType(Control).GetMethod("OnValidating", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oBox, {New CancelEventArgs})
    End Sub

    ''' <summary>
    ''' The menu item is read from the main window's field by name and clicked; the 300 ms wait
    ''' pumps messages so handlers and any message box (answered by the timer) run before the next
    ''' step.
    ''' </summary>
    Private Shared Sub Menu(cItem As String)
        Program.Ctl(Of ToolStripMenuItem)(Program.Main, cItem).PerformClick()
        Program.Wait(300)
    End Sub

    ''' <summary>
    ''' Company record 1 is opened, its name is copied through the Edit menu and pasted over the
    ''' address, and the address text becomes the Result.
    ''' </summary>
    Private Shared Sub CopyNameIntoAddress()
        Program.OnMain(
            Sub()
                Dim oForm = Program.Main.M_App_DoForm("Acc_CompanyEdi", String.Empty, 1)
                Program.Wait(500)
                Dim oNombre = Program.Ctl(Of TormeLio.ET_C_TextBox)(oForm, "TxtNombre")
                Dim oDireccion = Program.Ctl(Of TormeLio.ET_C_TextBox)(oForm, "TxtDireccion")
                ' Focusing and selecting all first gives the Edit menu the whole name to copy and
                ' then has the paste replace the whole address.
                oNombre.TextBox.Focus()
                oNombre.TextBox.SelectAll()
                Menu("mn_Edit_Copy")
                oDireccion.TextBox.Focus()
                oDireccion.TextBox.SelectAll()
                Menu("mn_Edit_Paste")
                Program.Result = oDireccion.TextBox.Text
                ' Closed without saving.
                Program.Answer = DialogResult.No
                oForm.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' Arg is a comma-separated list of NIFs typed one after another. After each one the value the
    ''' box kept and the count of messages so far are appended, so "12345678Z,12345678A" gives
    ''' "12345678Z:0 12345678Z:1 " followed by the message texts.
    ''' </summary>
    Private Shared Sub TypeNifs()
        Program.OnMain(
            Sub()
                Dim oForm = Program.Main.M_App_DoForm("Acc_CompanyEdi", String.Empty, 1)
                Program.Wait(500)
                Dim oNif = Program.Ctl(Of TormeLio.ET_C_TextBox)(oForm, "TxtNif")
                ' Clearing the messages here makes the counts start at 0, so boxes raised while
                ' the form opened are not counted.
                Program.Messages.Clear()
                Program.Answer = DialogResult.No
                Dim cResult As String = String.Empty
                For Each cNif In Program.Arg.Split(","c)
                    Type(oNif, cNif)
                    Program.Wait(300)
                    cResult &= oNif.P_CurrentValue.ToString & ":" & Program.Messages.Count & " "
                Next
                Program.Result = cResult & String.Join(" ", Program.Messages)
                ' With P_Updated cleared, Close does not ask about saving, the same way Quit
                ' closes the MDI children.
                oForm.P_Updated = False
                oForm.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' The form opened with 0 holds a new record. The network name is the running Windows user so
    ''' that ET_UsrCfg.M_UsrCfgInit in the test finds this user, and Teal is the background colour
    ''' the test reads back after saving.
    ''' </summary>
    Private Shared Sub SaveNewUser()
        Program.OnMain(
            Sub()
                Dim oForm = CType(Program.Main.M_App_DoForm("Sys_Usr_Edi", "ET_Sys", 0), QuaneDex.ET_F_Edit)
                Program.Wait(500)
                Dim nId = oForm.P_DBId
                Program.Ctl(Of TormeLio.ET_C_TextBox)(oForm, "txt_NombreRed").M_SetValue(Environment.UserName)
                Program.Ctl(Of TormeLio.ET_C_TextBox)(oForm, "txt_NombeReal").M_SetValue("Usuario de pruebas")
                Program.Ctl(Of TormeLio.ET_C_TextBox)(oForm, "TxtPass").M_SetValue("clave")
                Program.Ctl(Of TormeLio.ET_C_CboDb)(oForm, "cbo_Empresa_Predeterminada").M_SetValue(1)
                Program.Ctl(Of Control)(oForm, "ctn_bcscr").BackColor = Color.Teal
                Menu("mn_File_Save")
                ' The Result is split on '|' by the test: [0] the record id read before saving,
                ' [1] whether mn_File_Save closed and disposed the form, [2] the texts of any
                ' boxes shown.
                Program.Result = nId & "|" & oForm.IsDisposed & "|" & String.Join(" ", Program.Messages)
            End Sub)
    End Sub

    ''' <summary>
    ''' The order matters: the user config is built on the main window's data and initialised,
    ''' security is built from both, general and per-user rules load in that order, and only then
    ''' are they applied to MenuStrip1. The Result is the user id, then whether Usuarios is enabled,
    ''' then whether Grupos is enabled.
    ''' </summary>
    Private Shared Sub ApplyUserRules()
        Program.OnMain(
            Sub()
                Dim oMain = Program.Main
                ' With user control on, the connection reads the running user and its groups'
                ' rules (ET_F_Main.ConnectNewDatabase), and the start applies them to the menu.
                oMain.P_App_HasUserControl = True
                oMain.P_App_UsrCfg = New ET_SysCfg.ET_UsrCfg(oMain.P_App_Data)
                oMain.P_App_UsrCfg.M_UsrCfgInit()
                oMain.P_App_Security = New QuaneDex.ET_Security.ET_Security(oMain.P_App_Data, oMain.P_App_UsrCfg, True, oMain.P_SecuriyConfigExt)
                oMain.P_App_Security.M_LoadSecurityRules(oMain)
                oMain.P_App_Security.M_LoadSecurityRulesByUSer(oMain)
                oMain.P_App_Security.M_SetSecurityRulesMainMenu(oMain, Program.Ctl(Of MenuStrip)(oMain, "MenuStrip1"))
                Program.Result = String.Join("|", oMain.P_App_UsrCfg.P_UsrId, Program.Ctl(Of ToolStripMenuItem)(oMain, "mn_Cfg_Usuarios").Enabled,
                                             Program.Ctl(Of ToolStripMenuItem)(oMain, "mn_Cfg_Grupos").Enabled)
            End Sub)
    End Sub

    ''' <summary>Ticks a check cell of a C1FlexGrid as the user does (row and column of the grid): a
    ''' data cell takes the value, a cell of SetCellCheck's takes the click.</summary>
    Private Shared Sub ClickCheck(oGrd As C1.Win.C1FlexGrid.C1FlexGrid, nRow As Integer, nCol As Integer)
        ' The grid's non-public View property is read as a DataGridView. Its rows exclude the C1
        ' fixed rows, hence nRow - Rows.Fixed; with one fixed row, grid row 3 is view row 2.
        Dim oView = CType(GetType(C1.Win.C1FlexGrid.C1FlexGrid).GetProperty("View", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(oGrd, Nothing), DataGridView)
        ' A checkbox cell takes the value True directly; any other cell gets a left click at (20,
        ' 5) through the protected OnCellMouseClick, so the grid's own click handling toggles the
        ' check.
        If TypeOf oView(nCol, nRow - oGrd.Rows.Fixed) Is DataGridViewCheckBoxCell Then
            oView(nCol, nRow - oGrd.Rows.Fixed).Value = True
        Else
            GetType(DataGridView).GetMethod("OnCellMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oView,
                {New DataGridViewCellMouseEventArgs(nCol, nRow - oGrd.Rows.Fixed, 20, 5, New MouseEventArgs(MouseButtons.Left, 1, 20, 5, 0))})
        End If
    End Sub

    ''' <summary>The row of a grid whose column cCol holds nId.</summary>
    Private Shared Function GrdRow(oGrd As C1.Win.C1FlexGrid.C1FlexGrid, cCol As String, nId As Integer) As Integer
        ' The search starts at the first non-fixed row and compares the named column with nId;
        ' First throws when no row holds the id, which makes the calling step fail.
        Return Enumerable.Range(oGrd.Rows.Fixed, oGrd.Rows.Count - oGrd.Rows.Fixed).First(Function(r) CInt(oGrd(r, oGrd.Cols.IndexOf(cCol))) = nId)
    End Function

    ''' <summary>A new group with user 1 ticked and option 802 (Usuarios) without access, saved
    ''' (Guardar), renamed and saved again (Guardar y cerrar).</summary>
    Private Shared Sub SaveNewGroup()
        ' mn_File_SaveRetain saves and leaves the form open, so the rename and mn_File_Save that
        ' follow save the same record a second time and then close it. The Result has the same
        ' three parts as in SaveNewUser.
        Program.OnMain(
            Sub()
                Dim oForm = CType(Program.Main.M_App_DoForm("Sys_Grp_Edi", "ET_Sys", 0), QuaneDex.ET_F_Edit)
                Program.Wait(500)
                Dim nId = oForm.P_DBId
                Type(Program.Ctl(Of TormeLio.ET_C_TextBox)(oForm, "txt_Nombre"), "Grupo de pruebas")
                Dim oUsuarios = Program.Ctl(Of TormeLio.ET_C_Grid)(oForm, "grd_Usuarios").grd_Datos
                ClickCheck(oUsuarios, GrdRow(oUsuarios, "syu_id", 1), oUsuarios.Cols.IndexOf("marca"))
                Dim oPrivilegios = Program.Ctl(Of C1.Win.C1FlexGrid.C1FlexGrid)(oForm, "grd_Privilegios")
                ClickCheck(oPrivilegios, GrdRow(oPrivilegios, "n_id", 802), oPrivilegios.Cols.IndexOf("_Read"))
                ' The wait lets the grids' events from both clicks run before the first save reads
                ' them.
                Program.Wait(300)
                Menu("mn_File_SaveRetain")
                Type(Program.Ctl(Of TormeLio.ET_C_TextBox)(oForm, "txt_Nombre"), "Grupo de pruebas 2")
                Menu("mn_File_Save")
                Program.Result = nId & "|" & oForm.IsDisposed & "|" & String.Join(" ", Program.Messages)
            End Sub)
    End Sub

    ''' <summary>The group reopened: its name, whether user 1 is ticked, option 802's access.</summary>
    Private Shared Sub ReadGroup()
        Program.OnMain(
            Sub()
                ' Arg carries the group id that SaveNewGroup gave back. The test expects "GRUPO DE
                ' PRUEBAS 2|True|Unchecked", so the name reads back in upper case, user 1's
                ' "marca" cell is True and option 802's read access is not checked.
                Dim oForm = Program.Main.M_App_DoForm("Sys_Grp_Edi", "ET_Sys", CInt(Program.Arg))
                Program.Wait(500)
                Dim oUsuarios = Program.Ctl(Of TormeLio.ET_C_Grid)(oForm, "grd_Usuarios").grd_Datos
                Dim oPrivilegios = Program.Ctl(Of C1.Win.C1FlexGrid.C1FlexGrid)(oForm, "grd_Privilegios")
                Program.Result = String.Join("|", Program.Ctl(Of TormeLio.ET_C_TextBox)(oForm, "txt_Nombre").M_GetValue(),
                                             oUsuarios(GrdRow(oUsuarios, "syu_id", 1), oUsuarios.Cols.IndexOf("marca")),
                                             oPrivilegios.GetCellCheck(GrdRow(oPrivilegios, "n_id", 802), oPrivilegios.Cols.IndexOf("_Read")))
                oForm.P_Updated = False
                oForm.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' The form is created and loaded by hand rather than shown modally, so the step can read its
    ''' labels. The three-second wait gives the available version time to download before the labels
    ''' are read.
    ''' </summary>
    Private Shared Sub ReadUpdateScreen()
        Program.OnMain(
            Sub()
                ' Opened as Configuración > Actualizar opens it, but not modal.
                Dim oUpd As New CyriNex.Sys_Update With {.P_App = Program.Main, .P_Data = New BrisaNex.BrisaNex(Program.Main.P_App_AppCfg, Program.Main.P_App_DataBaseType)}
                oUpd.M_LoadForm()
                oUpd.Show()
                Program.Wait(3000)
                Program.Result = String.Join("|", Program.Ctl(Of TormeLio.ET_C_Label)(oUpd, "LblVersionDisponible").P_Text,
                                             Program.Ctl(Of TormeLio.ET_C_Label)(oUpd, "LblVersionActual").BackColor.Name,
                                             Program.Main.P_Version.ToString(CultureInfo.InvariantCulture))
                oUpd.Close()
            End Sub)
    End Sub

    ''' <summary>The search Configuración > Usuarios filtered as the user filters it: the text
    ''' Arg typed into the search box, searched in the first data column.</summary>
    Private Shared Sub FilterUsers()
        Program.OnMain(
            Sub()
                ' The search screen is opened with 2; the column combo is set to the caption of
                ' grid column 2 and Arg is typed into the search box before Find is clicked. The
                ' Result is _SelectedId, then the window title.
                Dim oForm = CType(Program.Main.M_App_DoForm("_Search", String.Empty, 2), QuaneDex.ET_F_Search)
                Program.Wait(500)
                Program.Ctl(Of ToolStripComboBox)(oForm, "cbo_Cols").Text = oForm.grd_Datos.Cols(2).Caption
                Program.Ctl(Of ToolStripTextBox)(oForm, "txt_Buscar").Text = Program.Arg
                Program.Ctl(Of ToolStripButton)(oForm, "bt_Find").PerformClick()
                Program.Result = oForm._SelectedId & "|" & oForm.Text
                oForm.Close()
            End Sub)
    End Sub

    ''' <summary>The own company edited, then the form double-clicked to see its audit data.</summary>
    Private Shared Sub DoubleClickEditedCompany()
        ' The address edit leaves the form with unsaved changes. The messages are cleared just
        ' before the double-click, so the Result holds only the boxes that the double-click
        ' raised.
        Program.OnMain(
            Sub()
                Dim oForm = Program.Main.M_App_DoForm("Acc_CompanyEdi", String.Empty, 1)
                Program.Wait(500)
                Type(Program.Ctl(Of TormeLio.ET_C_TextBox)(oForm, "TxtDireccion"), "Calle de pruebas")
                Program.Messages.Clear()
                Program.Answer = DialogResult.No
                GetType(Control).GetMethod("OnMouseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oForm,
                    {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})
                Program.Wait(300)
                Program.Result = String.Join(" ", Program.Messages)
                oForm.P_Updated = False
                oForm.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' RegistraVentana is called again for a form that is already open. Find searches the Window
    ''' menu's items recursively for "mn_ventana_" plus the form's name, and the test expects
    ''' exactly one match, so a second registration must not add another entry.
    ''' </summary>
    Private Shared Sub RegisterOpenWindowAgain()
        Program.OnMain(
            Sub()
                Dim oForm = Program.Main.M_App_DoForm("Acc_CompanyEdi", String.Empty, 1)
                Program.Wait(500)
                Program.Main.RegistraVentana(oForm)
                Program.Result = Program.Ctl(Of ToolStripMenuItem)(Program.Main, "VentanaToolStripMenuItem").DropDownItems.Find("mn_ventana_" & oForm.Name, True).Length.ToString
                oForm.P_Updated = False
                oForm.Close()
            End Sub)
    End Sub

    ''' <summary>An intra-community operation made from a received invoice, and its invoice button.</summary>
    Private Shared Sub OpenInvoiceOfIntracomOperation()
        ' Arg is the received invoice's id, passed along with "2" when the operation form is
        ' opened. After the invoice button is clicked, the active MDI child is taken to be the
        ' form it opened; its type name and id are returned, and both forms are closed.
        Program.OnMain(
            Sub()
                Dim oForm = Program.Main.M_App_DoForm("Inv_OpIntracomEdi", String.Empty, 0, Program.Arg, "2")
                Program.Wait(500)
                Program.Ctl(Of TormeLio.ET_C_Button)(oForm, "CmdFacturaOpen").Button.PerformClick()
                Program.Wait(500)
                Dim oOpened = CType(Program.Main.ActiveMdiChild, QuaneDex.ET_F_BaseClass)
                Program.Result = oOpened.GetType.Name & " " & oOpened.P_DBId
                oOpened.Close()
                oForm.P_Updated = False
                oForm.Close()
            End Sub)
    End Sub

#End Region

    ''' <summary>
    ''' Rows that point at the user go first, group membership and then company links, and the user
    ''' row goes last. The results are ignored, so deleting a user that does not exist does no harm.
    ''' </summary>
    Private Shared Sub DeleteUser(oData As BrisaNex.BrisaNex, nUsrId As Integer)
        oData.M_DBSQLWrite("delete from Sys_GroupUser where syx_syu_id = @id", {Database.P("@id", nUsrId)})
        oData.M_DBSQLWrite("delete from Sys_UserCompany where sya_syu_id = @id", {Database.P("@id", nUsrId)})
        oData.M_DBSQLWrite("delete from Sys_User where syu_id = @id", {Database.P("@id", nUsrId)})
    End Sub

    ''' <summary>
    ''' Each test starts its own Program, in its own application domain, and the Using block quits
    ''' it with Dispose even when an assertion fails.
    ''' </summary>
    <Fact>
    Public Sub EditMenu_CopiesAndPastesInTheActiveWindowsTextBox()
        Using oProgram As New Program
            ' The pasted address is upper-cased before it is compared, so the case in which the
            ' name is stored does not matter.
            Assert.Equal("EMPRESA DE PRUEBAS, S.L.", oProgram.Run(AddressOf CopyNameIntoAddress).ToUpper)
        End Using
    End Sub

    <Fact>
    Public Sub WindowMenu_ListsAnOpenWindowOnce()
        Using oProgram As New Program
            Assert.Equal("1", oProgram.Run(AddressOf RegisterOpenWindowAgain))
        End Using
    End Sub

    <Fact>
    Public Sub OwnCompany_TakesAValidNifAndAsksBeforeKeepingAnInvalidOne()
        Using oProgram As New Program
            Dim cResult = oProgram.Run(AddressOf TypeNifs, "12345678Z,12345678A")
            ' The valid NIF is taken silently; the invalid one is asked about and, answered No, not taken.
            Assert.StartsWith("12345678Z:0 12345678Z:1 ", cResult)
            Assert.Contains("NIF introducido no es válido", cResult)
        End Using
    End Sub

    <Fact>
    Public Sub UserEditor_SavesAUserThatTheStartFindsWithItsColours()
        Dim oData = Database.NewData()
        ' aResult stays Nothing when the program fails before the step returns, and the Finally
        ' block then has no id to delete.
        Dim aResult() As String = Nothing
        Try
            Using oProgram As New Program
                aResult = oProgram.Run(AddressOf SaveNewUser).Split("|"c)
            End Using
            Assert.True(CBool(aResult(1)), aResult(2))
            Assert.DoesNotContain("modificaciones", aResult(2))

            Dim oUsr As New ET_SysCfg.ET_UsrCfg(oData)
            ' M_UsrCfgInit looks up the running Windows user that SaveNewUser stored as the
            ' network name, and 0 is the result this test expects from it.
            Assert.Equal(0, oUsr.M_UsrCfgInit())
            Assert.Equal(CInt(aResult(0)), oUsr.P_UsrId)
            ' Both colours are compared as Win32 values, because Color equality also compares
            ' names and Color.Teal, being a named colour, would not equal an unnamed colour with
            ' the same channels.
            Assert.Equal(ColorTranslator.ToWin32(Color.Teal), ColorTranslator.ToWin32(oUsr.P_ColorBCScr))
        Finally
            If aResult IsNot Nothing Then DeleteUser(oData, CInt(aResult(0)))
        End Try
    End Sub

    <Fact>
    Public Sub GroupRule_DisablesTheMenuItemOfItsOption()
        Dim oData = Database.NewData()
        ' Leftovers from a run that was cut short are removed first, with each group's options
        ' deleted before the group itself.
        DeleteUser(oData, nTestUser)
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

            Using oProgram As New Program
                ' The expected Result is the test user's id, Usuarios disabled by the group's rule
                ' on option 802, and Grupos still enabled.
                Assert.Equal(nTestUser & "|False|True", oProgram.Run(AddressOf ApplyUserRules))
            End Using
        Finally
            DeleteUser(oData, nTestUser)
            oData.M_DBSQLWrite("delete from Sys_GroupOptions where syp_syg_id = @g", {Database.P("@g", nTestGroup)})
            oData.M_DBSQLWrite("delete from Sys_Group where syg_id = @g", {Database.P("@g", nTestGroup)})
        End Try
    End Sub

    <Fact>
    Public Sub GroupEditor_SavesANewGroupWithItsUserAndRightsAndShowsThemAgain()
        Dim oData = Database.NewData()
        ' nId stays 0 until the save returns an id, and the Finally block deletes only ids above
        ' 1, so a failed run deletes nothing and group 1 is never touched.
        Dim nId As Integer = 0
        Try
            Using oProgram As New Program
                Dim aResult = oProgram.Run(AddressOf SaveNewGroup).Split("|"c)
                nId = CInt(aResult(0))
                Assert.True(CBool(aResult(1)), aResult(2))
                Assert.Equal("GRUPO DE PRUEBAS 2|True|Unchecked", oProgram.Run(AddressOf ReadGroup, CStr(nId)))
            End Using
            ' M_DBSQLExecReader returns a row, and (0) reads its first column; the counts confirm
            ' in the database what the reopened form showed.
            Assert.Equal(1, CInt(oData.M_DBSQLExecReader("select count(*) from Sys_GroupUser where syx_syg_id = @g and syx_syu_id = 1", {Database.P("@g", nId)})(0)))
            Assert.Equal(0, CInt(oData.M_DBSQLExecReader("select syp_read from Sys_GroupOptions where syp_syg_id = @g and syp_syo_id = 802", {Database.P("@g", nId)})(0)))
        Finally
            For Each cSql In {"delete from Sys_GroupUser where syx_syg_id = @g", "delete from Sys_GroupOptions where syp_syg_id = @g",
                              "delete from Sys_SSRSGroup where ssg_syg_id = @g", "delete from Sys_Group where syg_id = @g"}
                ' Rows that point at the group are deleted before the group row itself.
                If nId > 1 Then oData.M_DBSQLWrite(cSql, {Database.P("@g", nId)})
            Next
        End Try
    End Sub

    <Fact>
    Public Sub UpdateScreen_ComparesTheServedVersionWithTheDatabases()
        ' The version file the program's setting ET_UpdateServer names, as the stand-in serves it.
        Dim cServer = XDocument.Load(IO.Path.Combine(AppContext.BaseDirectory, "CyriNex.exe.config")).Descendants("setting").
            First(Function(x) x.@name = "ET_UpdateServer").Value.Trim
        ' The setting's value is trimmed and "version.txt" is appended directly, so the configured
        ' address has to end with a slash.
        Dim nServed As Single
        Using oClient As New Net.WebClient
            nServed = Single.Parse(oClient.DownloadString(cServer & "version.txt").Trim, CultureInfo.InvariantCulture)
        End Using

        Using oProgram As New Program
            Dim aResult = oProgram.Run(AddressOf ReadUpdateScreen).Split("|"c)
            ' "N1" always gives one decimal, so a served 2.5 reads "2.5" and a served 3 reads
            ' "3.0", and the label must end with that text.
            Assert.EndsWith(nServed.ToString("N1", CultureInfo.InvariantCulture), aResult(0))
            ' The label must be Green when the served version equals the program's P_Version and
            ' Red when they differ.
            Assert.Equal(If(nServed = Single.Parse(aResult(2), CultureInfo.InvariantCulture), "Green", "Red"), aResult(1))
        End Using
    End Sub

    <Fact>
    Public Sub UserSearch_FilterThatHidesEveryRowLeavesNoRecordSelected()
        Using oProgram As New Program
            ' "ZZZZ" matches no row, so the filter leaves the grid empty; the id must then be 0
            ' and the title must end with a row count of "(0)".
            Dim aResult = oProgram.Run(AddressOf FilterUsers, "ZZZZ").Split("|"c)
            Assert.Equal("0", aResult(0))
            Assert.EndsWith("(0)", aResult(1))
        End Using
    End Sub

    <Fact>
    Public Sub IntracomOperation_FromAReceivedInvoice_OpensThatReceivedInvoice()
        Dim oData = Database.NewData()
        ' A leftover invoice with the same id is removed before the insert, and the insert is
        ' asserted so a clash shows up here rather than later in the step.
        oData.M_DBSQLWrite("delete from Inv_Recibida where ifr_id = @id", {Database.P("@id", nTestRecibida)})
        Assert.True(oData.M_DBSQLWrite("insert into Inv_Recibida (ifr_id, ifr_acy_id, ifr_eminum) values (@id, 1, 'R-OPINTRA')", {Database.P("@id", nTestRecibida)}))
        Try
            Using oProgram As New Program
                Assert.Equal("Inv_RecibidaEdi " & nTestRecibida, oProgram.Run(AddressOf OpenInvoiceOfIntracomOperation, nTestRecibida.ToString))
            End Using
        Finally
            oData.M_DBSQLWrite("delete from Inv_Recibida where ifr_id = @id", {Database.P("@id", nTestRecibida)})
        End Try
    End Sub

    <Fact>
    Public Sub EditForm_DoubleClickShowsAuditDataWithoutAskingToSave()
        Using oProgram As New Program
            ' Double-clicking an edited form must show its audit data without raising the question
            ' about saving its changes ("modificaciones").
            Assert.DoesNotContain("modificaciones", oProgram.Run(AddressOf DoubleClickEditedCompany))
        End Using
    End Sub

End Class
