' Collects server and catalog names for two databases, builds integrated-security SQL connection
' strings from them, and stores each one as a value under HKEY_CURRENT_CONFIG\SyvoVan\ETServices.
' When shown, the form fixes its size and pre-fills both server boxes from P_AppInnit. The button
' handler checks the input and warns when not running as administrator. It then checks through
' GetConnectionStringVelvovex that the key exists, launching a .reg file to create it if not, and
' writes both strings through WriteToRegistry.
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports MetroFramework
Imports System.Security.Principal

Public Class AppExternalCfg
    Public P_AppInnit As AppInit
    ''' <summary>
    ''' Setting MaximumSize and MinimumSize to the current size stops resizing. P_AppInnit must be
    ''' assigned before the form is shown, or reading P_Server throws.
    ''' </summary>
    Private Sub AppExternalCfg_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Me.MaximumSize = Me.Size
        Me.MinimumSize = Me.Size
        If Not String.IsNullOrEmpty(P_AppInnit.P_Server) Then
            TxtCyriNexServer.Text = P_AppInnit.P_Server
            TxtVelvovexServer.Text = P_AppInnit.P_Server
        End If
    End Sub
    Private Sub MetroButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetroButton1.Click
        Dim sAlvirioServer, sAlvirioCatalog, sVelvovexServer, sVelvovexCatalog As String
        ' TrimEnd removes only trailing whitespace, so a field of just spaces becomes empty and
        ' fails the check below, while leading spaces are kept.
        sAlvirioServer = TxtCyriNexServer.Text.TrimEnd
        sAlvirioCatalog = TxtCyriNexCatalog.Text.TrimEnd
        sVelvovexServer = TxtVelvovexServer.Text.TrimEnd
        sVelvovexCatalog = TxtVelvovexCatalog.Text.TrimEnd
        If String.IsNullOrEmpty(sAlvirioServer) OrElse String.IsNullOrEmpty(sAlvirioCatalog) OrElse String.IsNullOrEmpty(sVelvovexServer) OrElse String.IsNullOrEmpty(sVelvovexCatalog) Then
            MetroMessageBox.Show(Me, "Debe completar los datos solicitados", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If Not New WindowsPrincipal(WindowsIdentity.GetCurrent()).IsInRole(WindowsBuiltInRole.Administrator) Then
            ' Only an explicit No stops the handler; Yes continues without elevation.
            If MetroMessageBox.Show(Me, "No está ejecutando como administrador. Si continua es posible que no se instalen los componentes correctamente. ¿Desea continua?", "Error", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If

        ' The Velvovex value serves as the marker that the registry keys exist.
        If String.IsNullOrEmpty(GetConnectionStringVelvovex()) Then
            MetroMessageBox.Show(Me, "No se han encontrado las claves de registro de configuración. A continuación se intentarán crear, pero se necesitan permisos especiales", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' The .reg file is opened through its shell association, using a path relative to the
            ' working directory. If it exits within 50 seconds and the value is still empty, the
            ' handler stops. If the wait times out, the writes go ahead anyway.
            Dim p = Process.Start("claves_cadenas_conexion.reg")
            If p.WaitForExit(50000) Then
                If String.IsNullOrEmpty(GetConnectionStringVelvovex()) Then
                    Exit Sub
                End If
            End If
        End If

        ' One builder is reused for both strings: the two flags set here carry over, and only
        ' DataSource and InitialCatalog change between the writes.
        Dim b As New SqlConnectionStringBuilder
        ' Result stays True only if both writes succeed, and each failed write has already shown
        ' its own error box.
        Dim Result As Boolean = True
        b.TrustServerCertificate = True
        b.IntegratedSecurity = True

        b.DataSource = sAlvirioServer
        b.InitialCatalog = sAlvirioCatalog
        If Not WriteToRegistry(RegistryHive.CurrentConfig, "SyvoVan\ETServices", "ConnectionStringCyriNex", b.ConnectionString) Then
            Result = False
        End If

        b.DataSource = sVelvovexServer
        b.InitialCatalog = sVelvovexCatalog
        If Not WriteToRegistry(RegistryHive.CurrentConfig, "SyvoVan\ETServices", "ConnectionStringVelvovex", b.ConnectionString) Then
            Result = False
        End If
        If Result Then
            MetroMessageBox.Show(Me, "Proceso terminado correctamente.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
    ''' <summary>
    ''' A missing value returns the default "", and a missing key returns Nothing;
    ''' String.IsNullOrEmpty treats both as empty, and any exception also yields String.Empty.
    ''' </summary>
    Public Function GetConnectionStringVelvovex() As String
        Try
            Return My.Computer.Registry.GetValue("HKEY_CURRENT_CONFIG\SyvoVan\ETServices", "ConnectionStringVelvovex", "")
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    Public Function WriteToRegistry(ByVal ParentKeyHive As RegistryHive, ByVal SubKeyName As String, ByVal ValueName As String, ByVal Value As Object) As Boolean
        Try
            Dim HiveKey As RegistryKey = Nothing

            ' DynData has an empty branch, so it leaves HiveKey as Nothing.
            Select Case ParentKeyHive
                Case RegistryHive.ClassesRoot : HiveKey = Registry.ClassesRoot
                Case RegistryHive.CurrentConfig : HiveKey = Registry.CurrentConfig
                Case RegistryHive.CurrentUser : HiveKey = Registry.CurrentUser
                Case RegistryHive.DynData
                Case RegistryHive.LocalMachine : HiveKey = Registry.LocalMachine
                Case RegistryHive.PerformanceData : HiveKey = Registry.PerformanceData
                Case RegistryHive.Users : HiveKey = Registry.Users
            End Select

            Dim ObjSubKey As RegistryKey

            If HiveKey IsNot Nothing Then
                ' The key is opened writable. CreateSubKey below runs only when OpenSubKey returns
                ' Nothing because the key does not exist.
                ObjSubKey = HiveKey.OpenSubKey(SubKeyName, True)
            Else : ObjSubKey = Nothing
            End If

            If ObjSubKey Is Nothing Then
                If HiveKey IsNot Nothing Then
                    ObjSubKey = HiveKey.CreateSubKey(SubKeyName)
                End If
            End If

            ' Finally closes the key whether or not SetValue succeeds. The exception then reaches
            ' the outer Catch, which shows its full text and returns False. A Nothing key also
            ' lands there.
            Try
                ObjSubKey.SetValue(ValueName, Value)
            Finally
                If ObjSubKey IsNot Nothing Then ObjSubKey.Close()
            End Try
            Return True
        Catch ex As Exception
            MetroMessageBox.Show(Me, ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

End Class
