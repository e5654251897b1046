' The main MDI window's menus and toolbar open child or modal forms by type name, and its start-up
' events set the culture, gather database connection settings and finish the window setup.
' E_App_Init takes connection values from several sources in turn. E_App_DDBBConnected checks the
' user system and the version. E_App_SetUp applies the cache, language, menu security, first-run
' communications setup for the active company and the versioned title. M_App_DoForm reuses a
' window found under the form name plus id, or creates one by reflection, loads it, shows it and
' adds it to the Window menu. M_FormClosed removes that menu entry through the shared
' "mn_ventana_" naming.
Imports QuaneDex
Imports TormeLio
Imports ET_System
Imports ET_Sys
Imports BrisaNex
Imports CyriNexClass
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Globalization
Imports System.Data
Imports C1.Win.C1FlexGrid
Imports System.Reflection

Partial Public Class _WinMain
    Inherits QuaneDex.ET_F_Main

    ''' <summary>
    ''' The list is emptied at the end of M_App_DoModalForm, and at the end of M_App_DoForm when a
    ''' new form is created. Values placed here before either call last only until that form has
    ''' loaded. They are not cleared when M_App_DoForm returns an existing window or fails to create
    ''' one.
    ''' </summary>
    Public P_EspecialParametes As New List(Of Object)
    ''' <summary>
    ''' Set in E_App_Init to the file location of the executing assembly.
    ''' </summary>
    Public Property P_ExecutePath As String
    ''' <summary>
    ''' Formatted with one decimal into the window title in E_App_SetUp. It stays 0 unless something
    ''' assigns it before that.
    ''' </summary>
    Public P_Version As Single = 0

    ''' <summary>
    ''' InitializeComponent creates the menu and toolbar items that the Handles clauses below attach
    ''' to.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Menú principal de la aplicación "

    Private Sub mn_File_Company_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_File_Company.Click
        ' Opened modally, so this handler does not return until the company form closes.
        M_App_DoModalForm("_Empresa")
    End Sub
    Private Sub mn_File_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_File_Save.Click
        M_App_Save(False)
    End Sub
    Private Sub mn_File_SaveRetain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_File_SaveRetain.Click
        ' The toolbar Save button calls this handler directly, so it always uses the True variant
        ' of M_App_Save.
        M_App_Save(True)
    End Sub
    Private Sub mn_File_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_File_Print.Click
        M_App_Print()
    End Sub
    Private Sub mn_File_Quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_File_Quit.Click
        M_App_Close()
    End Sub
    Private Sub mn_Edit_Undo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Edit_Undo.Click
        M_App_Undo()
    End Sub
    Private Sub mn_Edit_Redo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Edit_Redo.Click
        M_App_Redo()
    End Sub
    Private Sub mn_Edit_Cut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Edit_Cut.Click
        M_App_Cut()
    End Sub
    Private Sub mn_Edit_Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Edit_Copy.Click
        M_App_Copy()
    End Sub
    Private Sub mn_Edit_Paste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Edit_Paste.Click
        M_App_Paste()
    End Sub
    Private Sub mn_Edit_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Edit_Select.Click
        ' When M_ActiveTextBox returns Nothing, the null-conditional call makes this a no-op.
        M_ActiveTextBox()?.SelectAll()
    End Sub

    Private Sub mn_FacturaEmitidaBuscar_Click(sender As Object, e As EventArgs) Handles mn_FacturaEmitidaBuscar.Click
        ' The id 1 becomes both P_DBId and part of the window key, so the key is
        ' "Inv_EmitidaBus1". A second click returns the window ActiveWindow finds under that key
        ' instead of opening another one.
        M_App_DoForm("Inv_EmitidaBus", "", 1)
    End Sub
    Private Sub mn_CobroFacturaEmitidaBuscar_Click(sender As Object, e As EventArgs) Handles mn_CobroFacturaEmitidaBuscar.Click
        M_App_DoForm("Inv_CobroEmitidaBus", "", 1)
    End Sub
    Private Sub mn_FacturaEmitidaNueva_Click(sender As Object, e As EventArgs) Handles mn_FacturaEmitidaNueva.Click
        ' With no id the window key is the bare form name "Inv_EmitidaEdi". If ActiveWindow finds
        ' a window under it, that window is returned.
        M_App_DoForm("Inv_EmitidaEdi")
    End Sub

    Private Sub mn_BienInversionBuscar_Click(sender As Object, e As EventArgs) Handles mn_BienInversionBuscar.Click
        M_App_DoForm("Inv_BienInversionBus", "", 1)
    End Sub
    Private Sub mn_BienInversionNueva_Click(sender As Object, e As EventArgs) Handles mn_BienInversionNueva.Click
        M_App_DoForm("Inv_BienInversionEdi")
    End Sub

    Private Sub mn_OpIntracomBuscar_Click(sender As Object, e As EventArgs) Handles mn_OpIntracomBuscar.Click
        M_App_DoForm("Inv_OpIntracomBus", "", 1)
    End Sub
    Private Sub mn_OpIntracomNueva_Click(sender As Object, e As EventArgs) Handles mn_OpIntracomNueva.Click
        M_App_DoForm("Inv_OpIntracomEdi")
    End Sub
    Private Sub mn_FacturaRecibidaBuscar_Click(sender As Object, e As EventArgs) Handles mn_FacturaRecibidaBuscar.Click
        M_App_DoForm("Inv_RecibidaBus", "", 1)
    End Sub
    Private Sub mn_PagoFacturaRecibidaBuscar_Click(sender As Object, e As EventArgs) Handles mn_PagoFacturaRecibidaBuscar.Click
        M_App_DoForm("Inv_PagoRecibidaBus", "", 1)
    End Sub
    Private Sub mn_FacturaRecibidaNueva_Click(sender As Object, e As EventArgs) Handles mn_FacturaRecibidaNueva.Click
        M_App_DoForm("Inv_RecibidaEdi")
    End Sub

    Private Sub mn_CobroMetalicoBuscar_Click(sender As Object, e As EventArgs) Handles mn_CobroMetalicoBuscar.Click
        M_App_DoForm("Inv_CobroMetalicoBus", "", 1)
    End Sub
    Private Sub mn_CobroMetalicoNuevo_Click(sender As Object, e As EventArgs) Handles mn_CobroMetalicoNuevo.Click
        M_App_DoForm("Inv_CobroMetalicoEdi")
    End Sub


    Private Sub mn_OpSeguroBuscar_Click(sender As Object, e As EventArgs) Handles mn_OpSeguroBuscar.Click
        M_App_DoForm("Inv_OpSeguroBus", "", 1)
    End Sub
    Private Sub mn_OpSeguroNuevo_Click(sender As Object, e As EventArgs) Handles mn_OpSeguroNuevo.Click
        M_App_DoForm("Inv_OpSeguroEdi")
    End Sub

    Private Sub mn_AgenciaViajesBuscar_Click(sender As Object, e As EventArgs) Handles mn_AgenciaViajesBuscar.Click
        M_App_DoForm("Inv_AgenciaViajesBus", "", 1)
    End Sub
    Private Sub mn_AgenciaViajesNuevo_Click(sender As Object, e As EventArgs) Handles mn_AgenciaViajesNuevo.Click
        M_App_DoForm("Inv_AgenciaViajesEdi")
    End Sub

    Private Sub mn_Interfaces_ImportarDatos_Click(sender As Object, e As EventArgs) Handles mn_Interfaces_ImportarDatos.Click
        M_App_DoForm("Inx_Importa0")
    End Sub

    Private Sub mn_Interfaces_ImportarDatosBus_Click(sender As Object, e As EventArgs) Handles mn_Interfaces_ImportarDatosBus.Click
        M_App_DoForm("Inx_ProcesoBus")
    End Sub

    Private Sub mn_Comunicaciones_Configurar_Click(sender As Object, e As EventArgs) Handles mn_Comunicaciones_Configurar.Click
        ' Without an active company no configuration row can be linked, so only the error message
        ' is shown.
        If P_EmpresaActiva > 0 Then
            Dim oId As Integer
            Dim oRes As List(Of Object) = P_App_Data.M_DBSQLExecReader("select scc_id from Sys_CommCfg where scc_acy_id = " & P_EmpresaActiva.ToString, Nothing)
            ' Only exactly one row sets oId. Zero rows, and also two or more, leave oId at 0,
            ' which leads to appending a new row below.
            If oRes.Count = 1 Then oId = CType(oRes(0), Integer)
            oRes = Nothing
            If oId = 0 Then
                ' The new row is created with the active company and mode 2. Its scc_id is read
                ' from the appended row before M_DBSave2, so the id comes from the append itself.
                P_App_Data.M_DBCreate("Sys_CommCfg")
                Dim oRow As DataRow = P_App_Data.M_DBAppend("Sys_CommCfg", True)
                oRow("scc_acy_id") = P_EmpresaActiva
                oRow("scc_mode") = 2
                oRow("Q_Updated") = True
                oId = CInt(oRow("scc_id"))
                oRow = Nothing
                P_App_Data.M_DBSave2("Sys_CommCfg")
            End If
            ' The configuration id is passed as the window id, giving a key such as
            ' "Com_ConfigEdi7" for row 7.
            M_App_DoForm("Com_ConfigEdi", "", oId)
        Else
            MessageBox.Show("Error: P_EmpresaActiva a cero!!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    Private Sub mn_Comunicaciones_Enviar_Click(sender As Object, e As EventArgs) Handles mn_Comunicaciones_Enviar.Click
        M_App_DoForm("Com_Envio", "", 1)
    End Sub
    Private Sub mn_Comunicaciones_Consultar_Click(sender As Object, e As EventArgs) Handles mn_Comunicaciones_Consultar.Click
        M_App_DoForm("Com_Consultar", "", 1)
    End Sub
    Private Sub mn_Comunicaciones_ProcesoComBus_Click(sender As Object, e As EventArgs) Handles mn_Comunicaciones_ProcesoComBus.Click
        M_App_DoForm("Com_ProcesoBus", "", 1)
    End Sub

    Private Sub mn_InformesGenerales_Click(sender As Object, e As EventArgs) Handles mn_InformesGenerales.Click
        M_App_DoForm("DW_Consulta", String.Empty, 1)
    End Sub

    ' Configuración 
    Private Sub mn_Cfg_Colores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Cfg_Colores.Click
        ' The window is opened from the ET_Sys assembly and keyed by the current user id, so each
        ' user id gets its own window key.
        M_App_DoForm("Sys_Colors", "ET_Sys", P_App_UsrCfg.P_UsrId)
    End Sub
    Private Sub mn_Cfg_DB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Cfg_DB.Click
        M_App_DoModalForm("_DB_Setting")
        ' ShowDialog has returned by now, so P_ReturnValue holds what the DB settings form left.
        ' Only "2" copies the current connection values into the user settings and saves them, so
        ' the settings step of E_App_Init picks them up on the next start. Any other value,
        ' including an empty one, leaves the settings untouched.
        If P_ReturnValue.Length > 0 Then
            If P_ReturnValue = "2" Then
                With P_App_AppCfg
                    My.Settings.ET_DBServerName = .P_DBServerName
                    My.Settings.ET_DBCatalog = .P_DBCatalog
                    My.Settings.ET_DBUserName = .P_DBUserName
                    My.Settings.ET_DBPassword = .P_DBPassword
                    My.Settings.ET_DBIntegratedSecurity = .P_DBIntegratedSecurity
                End With
                My.Settings.Save()
            End If
        End If
    End Sub
    Private Sub mn_Cfg_Conexiones_Click(sender As Object, e As EventArgs) Handles mn_Cfg_Conexiones.Click
        ' This window is opened directly rather than through M_App_DoForm. It gets no MdiParent,
        ' no BrisaNex and no Window menu entry; it only reuses the instance ActiveWindow finds.
        Dim oFrm As ET_F_BaseClass = MyBase.ActiveWindow("ET_F_DBConnections")
        If oFrm IsNot Nothing Then
            oFrm.Show()
        Else
            Dim oDBF As New ET_F_DBConnections()
            oDBF.P_App = Me
            oDBF.P_DBId = 1
            oDBF.Show()
        End If
    End Sub
    Private Sub mn_Cfg_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Cfg_Update.Click
        M_App_DoModalForm("Sys_Update")
    End Sub
    Private Sub mn_Cfg_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Cfg_About.Click
        M_App_DoModalForm("Sys_About")
    End Sub
    Private Sub mn_Cfg_Param_Click(sender As Object, e As EventArgs) Handles mn_Cfg_Param.Click
        ' Every "_Search" entry passes a different id: 5, 1, 107, 2 and 3. Each therefore has its
        ' own window key, such as "_Search5" and "_Search1", and they can be open side by side.
        M_App_DoForm("_Search", "", 5)
    End Sub
    Private Sub mn_Cfg_Tablas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Cfg_Tablas.Click
        M_App_DoForm("_Search", "", 1)
    End Sub
    Private Sub mn_Cfg_EmpresaPropiaBus_Click(sender As Object, e As EventArgs) Handles mn_Cfg_EmpresaPropiaBus.Click
        M_App_DoForm("_Search", "", 107)
    End Sub
    Private Sub mn_Cfg_Usuarios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Cfg_Usuarios.Click
        M_App_DoForm("_Search", "", 2)
    End Sub
    Private Sub mn_Cfg_Grupos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Cfg_Grupos.Click
        M_App_DoForm("_Search", "", 3)
    End Sub
    Private Sub mn_Cfg_Textos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Cfg_Textos.Click
        M_App_DoForm("Sys_Resources", "", 1)
    End Sub

    ' Ventana 
    Private Sub mn_VentanaCascada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_VentanaCascada.Click
        ' LayoutMdi arranges only the MDI children of this window. The two handlers below do the
        ' same with horizontal and vertical tiling.
        LayoutMdi(MdiLayout.Cascade)
    End Sub
    Private Sub mn_VentanaHorizontal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_VentanaHorizontal.Click
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub
    Private Sub mn_VentanaVertical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_VentanaVertical.Click
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    ''' <summary>
    ''' The name must be built exactly as RegistraVentana builds it. Find searches nested items too,
    ''' and every match is removed, so duplicates under the same name all go.
    ''' </summary>
    Public Sub DesregistraVentana(cName As String)
        cName = "mn_ventana_" & cName
        Dim oLst As ToolStripItem() = VentanaToolStripMenuItem.DropDownItems.Find(cName, True)
        If oLst.Length > 0 Then
            For Each mnWin As ToolStripItem In oLst
                VentanaToolStripMenuItem.DropDownItems.Remove(mnWin)
            Next
        End If
    End Sub
    ''' <summary>
    ''' At most one entry is added per form Name. The entry text is the form caption at the moment
    ''' of registration, and its click is routed to EventActivateWindow.
    ''' </summary>
    Public Sub RegistraVentana(ByRef oForm As ET_F_BaseClass)
        If VentanaToolStripMenuItem.DropDownItems.Find("mn_ventana_" & oForm.Name, True).Length = 0 Then
            Dim mnWin As ToolStripItem = VentanaToolStripMenuItem.DropDownItems.Add(oForm.Text, Nothing, New EventHandler(AddressOf EventActivateWindow))
            mnWin.Name = "mn_ventana_" & oForm.Name
            mnWin = Nothing
        End If
    End Sub
    Private Sub EventActivateWindow(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cFormName As String = CType(sender, ToolStripItem).Name
        ' "mn_ventana_" is 11 characters long, so Substring(11) gives back the form Name. For
        ' example, "mn_ventana_Inv_EmitidaBus1" gives "Inv_EmitidaBus1". Changing the prefix means
        ' changing this count too.
        ActiveWindow(cFormName.Substring(11))
    End Sub
    Private Sub mn_VentanaMaximizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_VentanaMaximizar.Click
        ' TryCast yields Nothing for children that are not ET_F_BaseClass, so those are left as
        ' they are.
        If Me.ActiveMdiChild IsNot Nothing Then
            Dim frm As ET_F_BaseClass = TryCast(Me.ActiveMdiChild, ET_F_BaseClass)
            If frm IsNot Nothing Then
                frm.M_Maximize()
            End If
        End If
    End Sub

#End Region

#Region " ToolBar principal de la aplicación "

    Private Sub bt_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Save.Click
        ' This calls the menu handler directly rather than through PerformClick, so it runs the
        ' Save-and-retain path with the toolbar's sender.
        Me.mn_File_SaveRetain_Click(sender, e)
    End Sub
    Private Sub bt_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Print.Click
        Me.mn_File_Print_Click(sender, e)
    End Sub
    Private Sub bt_Fin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Fin.Click
        Me.mn_File_Quit_Click(sender, e)
    End Sub
    Private Sub bt_Facturas_Bus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_FacturasEmitidas_Bus.Click
        ' PerformClick raises the menu item's own Click event, so the toolbar buttons from here
        ' down share the menu handlers.
        Me.mn_FacturaEmitidaBuscar.PerformClick()
    End Sub
    Private Sub bt_FacturasRecibidas_Bus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_FacturasRecibidas_Bus.Click
        Me.mn_FacturaRecibidaBuscar.PerformClick()
    End Sub
    Private Sub bt_Enviar_Click(sender As Object, e As EventArgs) Handles bt_Enviar.Click
        Me.mn_Comunicaciones_Enviar.PerformClick()
    End Sub
    Private Sub bt_Consultar_Click(sender As Object, e As EventArgs) Handles bt_Consultar.Click
        Me.mn_Comunicaciones_Consultar.PerformClick()
    End Sub
    Private Sub bt_Importar_Click(sender As Object, e As EventArgs) Handles bt_Importar.Click
        Me.mn_Interfaces_ImportarDatos.PerformClick()
    End Sub
#End Region

    Private Sub _WinMain_E_App_DDBBConnected() Handles Me.E_App_DDBBConnected
        ' P_App_HasUserControl is also assigned from the XML file in E_App_Init. In E_App_SetUp it
        ' decides whether security rules are applied to the menu and toolbar.
        P_App_HasUserControl = Me.HaySistemaUsuarios()
        Me.RevisaVersion()
    End Sub


    Private Sub _WinMain_E_App_Init() Handles Me.E_App_Init

        ' Seteamos la cultura en Español de España.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("es-ES")
        ' The separators are swapped despite the es-ES culture, so 1234.5 formatted with "N2"
        ' reads "1,234.50". Parsing on this thread expects the same form.
        Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator = "."
        Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyGroupSeparator = ","
        Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator = "."
        Thread.CurrentThread.CurrentCulture.NumberFormat.NumberGroupSeparator = ","
        ' The background work (imports, downloads, sends) runs with the same culture.
        CultureInfo.DefaultThreadCurrentCulture = Thread.CurrentThread.CurrentCulture

        ' Habilitamos estilos visuales.
        Application.EnableVisualStyles()

        ' Proceso de argumentos recibidos por aplicación run-time
        Dim arrArgList() As String = System.Environment.GetCommandLineArgs()
        ' Index 0 of the command line arguments is the program itself, so only the first real
        ' argument is used, as a connection name.
        Dim sArg As String

        If arrArgList.Length > 1 Then
            sArg = arrArgList(1)
        Else
            sArg = String.Empty
        End If

        If Not String.IsNullOrEmpty(sArg) Then
            ' Argumentos
            Dim oCfg As New ETConenctionsCfg
            Dim oData As ETConenctionsCfg.ConenctionsCfg
            oCfg.CargaFichero(False)
            oData = oCfg.GetByName(sArg)
            If oData IsNot Nothing Then
                With P_App_AppCfg
                    .P_DBServerName = oData.Server
                    .P_DBCatalog = oData.Catalog
                    .P_DBUserName = oData.User
                    .P_DBPassword = oData.Password
                    .P_DBIntegratedSecurity = oData.IntegratedSecurity
                End With
            Else
                MessageBox.Show("No se encontró definida la conexión: " & sArg, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If

        ' Connection sources are tried in order: the named connection from the command line, then
        ' user settings, then the Velvovex connection string, then the XML file. Each later source
        ' is used only while the server name is still empty.
        If String.IsNullOrEmpty(P_App_AppCfg.P_DBServerName) Then
            With P_App_AppCfg
                ' The settings values are trimmed, so a server name made only of spaces counts as
                ' empty for the next two checks.
                .P_DBServerName = My.Settings.ET_DBServerName.Trim
                .P_DBCatalog = My.Settings.ET_DBCatalog.Trim
                .P_DBUserName = My.Settings.ET_DBUserName.Trim
                .P_DBPassword = My.Settings.ET_DBPassword.Trim
                .P_DBIntegratedSecurity = My.Settings.ET_DBIntegratedSecurity
            End With
        End If

        If String.IsNullOrEmpty(P_App_AppCfg.P_DBServerName) Then
            ' The Velvovex connection string is read only when neither the command line nor the
            ' settings gave a server name.
            Dim oInx As Interfaces.InxFacturas = New Interfaces.Velvovex(P_App_Data)
            Dim cCnn As String = oInx.GetConnectionStringCyriNex
            If Not String.IsNullOrEmpty(cCnn) Then
                ' Only the server and catalog are taken from this string. An element whose key
                ' contains "DATA", such as "Data Source=SRV01", gives "SRV01": the text after its
                ' first "=". An element whose key contains "CATALOG", such as
                ' "Initial Catalog=ALVIRIO", gives "ALVIRIO".
                Dim aCnn() As String = cCnn.Split(";")
                ' An empty element left by a trailing ";" has no matching key and is skipped.
                ' User, password and integrated security keep the values the settings step gave.
                For Each sEl As String In aCnn
                    If sEl.Split("="c)(0).ToUpper.Contains("DATA") Then
                        P_App_AppCfg.P_DBServerName = sEl.Substring(sEl.IndexOf("="c) + 1)
                    ElseIf sEl.Split("="c)(0).ToUpper.Contains("CATALOG") Then
                        P_App_AppCfg.P_DBCatalog = sEl.Substring(sEl.IndexOf("="c) + 1)
                    End If
                Next
            End If
        End If

        ' The XML file path is fixed and does not depend on P_ExecutePath.
        P_ExecutePath = Assembly.GetExecutingAssembly.Location
        Dim cName As String = "C:\SyvoVan\CyriNex\CyriNex.xml"
        If FileIO.FileSystem.FileExists(cName) Then
            Dim oDs As New DataSet
            ' A read error is swallowed and leaves the DataSet without tables, so the check below
            ' skips the whole file.
            Try
                oDs.ReadXml(cName)
            Catch ex As Exception

            End Try
            ' Only the first row of Winmain_Config is used.
            If oDs.Tables.Count > 0 AndAlso oDs.Tables.IndexOf("Winmain_Config") > -1 Then
                If oDs.Tables("Winmain_Config").Rows.Count > 0 Then
                    With oDs.Tables("Winmain_Config")
                        If .Columns.IndexOf("P_App_HasUserControl") > -1 Then
                            ' This flag is taken from the file whenever its column exists,
                            ' whatever the state of the connection values.
                            P_App_HasUserControl = CType(.Rows(0).Item("P_App_HasUserControl"), Boolean)
                        End If
                        If .Columns.IndexOf("P_App_DBServerName") > -1 Then
                            ' Connection values from the file replace the current ones when the
                            ' server name is empty, or when it contains the text "un servidor".
                            If String.IsNullOrEmpty(P_App_AppCfg.P_DBServerName) OrElse P_App_AppCfg.P_DBServerName.Contains("un servidor") Then
                                ' Solos nos interesan la conectividad a SQL si está definida en el fichero de XML y faltan dicha definición
                                P_App_AppCfg.P_DBServerName = .Rows(0).Item("P_App_DBServerName").ToString.Trim
                                P_App_AppCfg.P_DBCatalog = .Rows(0).Item("P_App_DBCatalog").ToString.Trim
                                P_App_AppCfg.P_DBUserName = .Rows(0).Item("P_App_DBUserName").ToString.Trim
                                P_App_AppCfg.P_DBPassword = .Rows(0).Item("P_App_DBPassword").ToString.Trim
                                P_App_AppCfg.P_DBIntegratedSecurity = CType(.Rows(0).Item("P_App_DBIntegratedSecurity"), Boolean)
                            End If
                        End If
                    End With
                End If
            End If
        End If
    End Sub

    Private Sub _WinMain_E_App_SetUp() Handles Me.E_App_SetUp

        ' P_FlatComboBox is set to True on the user configuration during setup.
        P_App_UsrCfg.P_FlatComboBox = True

        ' Determinamos el sistema de almacenamiento de ficheros usado
        P_FileStorageSystem = FileStorageSystem.VirtualObjects

        ' Ajustamos valor para el timeout
        P_App_AppCfg.P_DBConnectionTimeOut = 300

        ' Smart Cache
        Me.CargaCache()

        ' Idioma, formatos y resto de configuraciones globales del sistema
        M_SetLanguage(MenuStrip1, ToolStrip1)

        ' Permisos del usuario sobre el menú y la barra de herramientas
        If P_App_HasUserControl Then
            ' Menu and toolbar security rules are applied only when the user system flag is set.
            P_App_Security.M_SetSecurityRulesMainMenu(Me, MenuStrip1)
            P_App_Security.M_SetSecurityRulesToolBar(Me, ToolStrip1)
        End If

        ' bNuevaEmpresa stays False when there is no active company, so the new-company steps
        ' below are skipped.
        Dim bNuevaEmpresa As Boolean
        If P_EmpresaActiva > 0 Then
            Dim oRes As List(Of Object) = P_App_Data.M_DBSQLExecReader("select scc_id from Sys_CommCfg where scc_acy_id = " & P_EmpresaActiva.ToString, Nothing)
            ' A company without a Sys_CommCfg row counts as new.
            If oRes.Count = 0 Then bNuevaEmpresa = True
            oRes = Nothing
        End If
        If bNuevaEmpresa Then
            ' Nueva empresa
            mn_Comunicaciones_Configurar.PerformClick()
            ' The company edit form is opened with the active company id as its id.
            M_App_DoForm("Acc_CompanyEdi", String.Empty, P_EmpresaActiva)
        End If

        CompruebaUltimaVersion()
        ' "F1" gives one decimal with the "." separator set at start-up, so the title reads e.g.
        ' "CyriNex (Ver. 1.0)". P_Version must be set before this line; with 0 it reads "Ver.
        ' 0.0".
        Me.Text = Me.Text.Replace("CyriNex", "CyriNex (Ver. " & P_Version.ToString("F1") & ")")

        ' This assignment must follow the Replace, so the saved caption includes the version text.
        _oldCaption = Me.Text

    End Sub

    ''' <summary>
    ''' The closed form's name goes through DesregistraVentana, which adds the same "mn_ventana_"
    ''' prefix RegistraVentana used, so the matching Window menu entry is removed.
    ''' </summary>
    Public Overrides Sub M_FormClosed(cFormName As String)
        DesregistraVentana(cFormName)
    End Sub


    ''' <summary>
    ''' The window key is the form name with any non-zero id appended. For example, ("_Search", "",
    ''' 5) gives "_Search5", and an id of 0 gives just "_Search".
    ''' </summary>
    Public Overrides Function M_App_DoForm(cForm As String, Optional cAssemblyName As String = "", Optional nId As Integer = 0, Optional cPar1 As String = "", Optional cPar2 As String = "", Optional cPar3 As String = "", Optional cPar4 As String = "", Optional cPar5 As String = "", Optional cPar6 As String = "", Optional cPar7 As String = "", Optional cPar8 As String = "", Optional cPar9 As String = "", Optional cPar10 As String = "") As ET_F_BaseClass
        Dim cWindowsId As String = cForm
        If nId <> 0 Then cWindowsId &= nId.ToString.TrimEnd

        Dim oFrm As ET_F_BaseClass
        ' When a window already exists under the key, it is returned as is. The parameters passed
        ' in this call are not applied to it.
        oFrm = ActiveWindow(cWindowsId)
        If oFrm IsNot Nothing Then
            Return oFrm
        Else
            Dim oParentFrm As ET_F_BaseClass = Nothing
            If Me.ActiveMdiChild IsNot Nothing Then
                If MdiChildren.Length > 0 Then
                    ' A maximized active child is restored to normal before the new form opens.
                    ' The active child then becomes the new form's P_ParentForm.
                    If Me.ActiveMdiChild.WindowState = FormWindowState.Maximized Then
                        Me.ActiveMdiChild.WindowState = FormWindowState.Normal
                    End If
                End If
                oParentFrm = CType(Me.ActiveMdiChild, ET_F_BaseClass)
            End If
            Dim oFrmT As System.Type
            ' With no assembly name, the type is looked up in the entry assembly's namespace, so
            ' "Inv_EmitidaBus" is looked up as "CyriNex.Inv_EmitidaBus".
            If String.IsNullOrEmpty(cAssemblyName) Then
                cAssemblyName = System.Reflection.Assembly.GetEntryAssembly().GetName().Name
                ' Spaces and hyphens become underscores so the entry assembly name matches its
                ' root namespace, e.g. "CyriNex" gives "CyriNex".
                cAssemblyName = cAssemblyName.Replace(" ", "_").Replace("-", "_")
                oFrmT = System.Type.GetType(cAssemblyName & "." & cForm)
            Else
                ' With an assembly name, that assembly is loaded and its name is also used as the
                ' namespace, so "ET_Sys" with "Sys_Colors" looks up "ET_Sys.Sys_Colors".
                Dim oLib As Assembly = System.Reflection.Assembly.Load(cAssemblyName)
                oFrmT = oLib.GetType(cAssemblyName & "." & cForm)
            End If
            If oFrmT Is Nothing Then
                MessageBox.Show("No se encuentra la definición del formulario " & cForm & ". Revise el nombre del formulario.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End If
            Dim oFrmNew As ET_F_BaseClass = Nothing

            Try
                ' The form needs a public parameterless constructor and must derive from
                ' ET_F_BaseClass. Either failure lands in the Catch, which shows the full
                ' exception and returns Nothing.
                oFrmNew = CType(Activator.CreateInstance(oFrmT), ET_F_BaseClass)
            Catch ex As Exception
                MsgBox(ex.ToString)
                Return Nothing
            End Try
            With oFrmNew
                ' The application, data access, id, parameters and parent are all assigned before
                ' M_LoadForm, so they are in place while it runs.
                .P_App = Me
                ' Each form opened here gets its own BrisaNex, built from P_App_AppCfg at the
                ' moment of opening.
                .P_Data = New BrisaNex.BrisaNex(P_App_AppCfg, P_App_DataBaseType)
                .MdiParent = Me
                .P_DBId = nId
                .ShowIcon = False
                .P_Parameters(0) = cPar1
                .P_Parameters(1) = cPar2
                .P_Parameters(2) = cPar3
                .P_Parameters(3) = cPar4
                .P_Parameters(4) = cPar5
                .P_Parameters(5) = cPar6
                .P_Parameters(6) = cPar7
                .P_Parameters(7) = cPar8
                .P_Parameters(8) = cPar9
                .P_Parameters(9) = cPar10
                .P_ParentForm = oParentFrm
                ' Cargamos la definicion del formulario
                oFrmNew.M_LoadForm()
                ' When P_OkToLoad is False, the form is neither shown nor added to the Window
                ' menu, but it is still returned.
                If oFrmNew.P_OkToLoad Then
                    oFrmNew.Show()
                    RegistraVentana(oFrmNew)
                End If
                P_EspecialParametes.Clear()
            End With
            Return oFrmNew
        End If
    End Function

    Public Overrides Function M_App_DoModalForm(cForm As String, Optional cAssemblyName As String = "", Optional nId As Integer = 0, Optional cPar1 As String = "", Optional cPar2 As String = "", Optional cPar3 As String = "", Optional cPar4 As String = "", Optional cPar5 As String = "", Optional cPar6 As String = "", Optional cPar7 As String = "", Optional cPar8 As String = "", Optional cPar9 As String = "", Optional cPar10 As String = "") As ET_F_BaseClass
        ' The owner defaults to the active MDI child. It becomes Form.ActiveForm instead when that
        ' form's caption differs from this window's, so a dialog opened from another open dialog
        ' is owned by that dialog.
        Dim oParentFrm As Form = Me.ActiveMdiChild
        Dim cAct As Form = Form.ActiveForm
        If cAct IsNot Nothing Then
            Dim cTxt As String = cAct.Text
            If Not cTxt = Me.Text Then   ' Para que esto funcione debe estar vacio
                oParentFrm = cAct
            End If
        End If

        ' Spaces and hyphens become underscores as in M_App_DoForm. The name only forms the
        ' namespace prefix, because the lookup below uses Type.GetType and no Assembly.Load.
        If String.IsNullOrEmpty(cAssemblyName) Then cAssemblyName = System.Reflection.Assembly.GetEntryAssembly().GetName().Name.Replace(" ", "_").Replace("-", "_")
        ' No window key or ActiveWindow check is used here, so every call creates a new instance.
        Dim oFrmT As System.Type = System.Type.GetType(cAssemblyName & "." & cForm)
        If oFrmT Is Nothing Then
            MessageBox.Show("No se encuentra la definición del formulario " & cForm & ". Revise el nombre del formulario.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End If
        Dim oFrmNew As ET_F_BaseClass = Nothing
        Try
            oFrmNew = CType(Activator.CreateInstance(oFrmT), ET_F_BaseClass)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
        With oFrmNew
            ' With no MDI child and no other active dialog, oParentFrm is Nothing and the dialog
            ' has no owner.
            .Owner = CType(oParentFrm, Form)
            .P_App = Me
            .P_ParentForm = oParentFrm
            ' _DB_Setting is the only modal form opened without its own BrisaNex.
            If Not .Name.Equals("_DB_Setting") Then .P_Data = New BrisaNex.BrisaNex(P_App_AppCfg, P_App_DataBaseType)
            .ShowIcon = False
            .P_DBId = nId
            .P_Parameters(0) = cPar1
            .P_Parameters(1) = cPar2
            .P_Parameters(2) = cPar3
            .P_Parameters(3) = cPar4
            .P_Parameters(4) = cPar5
            .P_Parameters(5) = cPar6
            .P_Parameters(6) = cPar7
            .P_Parameters(7) = cPar8
            .P_Parameters(8) = cPar9
            .P_Parameters(9) = cPar10
        End With
        ' Cargamos la definicion del formulario
        oFrmNew.M_LoadForm()
        If oFrmNew.P_OkToLoad Then
            ' ShowDialog blocks until the dialog closes, so callers such as mn_Cfg_DB can read
            ' P_ReturnValue straight after this call returns.
            oFrmNew.ShowDialog()
        End If
        P_EspecialParametes.Clear()
        ' The closed form is still returned, so the caller can read its properties after the
        ' dialog ends.
        Return oFrmNew
    End Function

End Class
