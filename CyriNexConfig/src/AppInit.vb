' Main setup window that opens the new-database dialog, writes the AppLoad.xml launcher file with
' an optional desktop shortcut, and runs a registration batch script. While a child dialog is
' shown modally, oActiveForm holds it so that activating this window passes focus back to the
' child. For the AppLoad step, the working folder is turned into a UNC path through WMI, then cut
' back to its parent folder, where appload.exe must exist. A fixed XML template is filled with
' that parent's Instala subfolder and written beside it. The shortcut is then made through the
' late-bound WScript.Shell COM object.
Imports System.IO
Imports System.Management
Imports System.Text
Public Class AppInit
    Public P_Server As String
    ''' <summary>
    ''' Child dialog currently shown modally, or Nothing. It is set just before ShowDialog and read
    ''' by the Activated handler.
    ''' </summary>
    Dim oActiveForm As MetroFramework.Forms.MetroForm
    ''' <summary>
    ''' When the user clicks this window while a child dialog is open, focus is handed back to the
    ''' child so it stays in front.
    ''' </summary>
    Private Sub AppInit_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If Not oActiveForm Is Nothing Then
            oActiveForm.Activate()
        End If
    End Sub

    Private Sub AppInit_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Moves the window 100 pixels up and left, then pins the minimum and maximum size to the
        ' current size so the window cannot be resized.
        Me.Top -= 100
        Me.Left -= 100
        Me.MaximumSize = Me.Size
        Me.MinimumSize = Me.Size
    End Sub
    Private Sub BtNewDataBase_Click(sender As Object, e As EventArgs) Handles BtNewDataBase.Click
        Dim [oF] As New AppNewDatabase
        oActiveForm = [oF]
        [oF].P_AppInit = Me
        [oF].ShowDialog()
        ' ShowDialog blocks until the child closes, so the reference is cleared only after the
        ' dialog is gone.
        oActiveForm = Nothing
    End Sub

    Private Sub BtExternalConfig_Click(sender As Object, e As EventArgs)
        Dim [oF] As New AppExternalCfg
        oActiveForm = [oF]
        [oF].P_AppInnit = Me
        [oF].ShowDialog()
    End Sub

    Private Sub BtConfigAppLoad_Click(sender As Object, e As EventArgs) Handles BtConfigAppLoad.Click
        ConfiguraAppLoad()
    End Sub
    ''' <summary>
    ''' Worked example: a current directory of Z:\Apps\Config, with Z: mapped to \\srv\share,
    ''' becomes \\srv\share\Apps\Config and then \\srv\share\Apps\. appload.exe is looked for there,
    ''' and InstPath_ becomes \\srv\share\Apps\Instala\.
    ''' </summary>
    Private Sub ConfiguraAppLoad()
        Dim sXml As String
        Dim sCyriNexExeName As String = "appload.exe"
        ' This path is relative to the current directory, so the XML lands in the same parent
        ' folder as appload.exe, reached through the local path rather than the UNC one.
        Dim sAppLoadXmlPath As String = "..\AppLoad.Xml"
        Dim sAppPath As String = "Instala"
        Dim sCurrentDirectory As String

        'generamos el fichero appload.xml
        'devuelve ruta actual
        sCurrentDirectory = Directory.GetCurrentDirectory
        'si es unidad de red en un ordenador lo corregimos
        sCurrentDirectory = ConvertToUncPath(sCurrentDirectory)
        ' Drops a trailing separator so that LastIndexOf finds the backslash before the last
        ' folder name rather than the final character.
        If sCurrentDirectory.EndsWith("\") Then sCurrentDirectory = sCurrentDirectory.Substring(0, sCurrentDirectory.Length - 1)
        'saca nombre instaladores
        sCurrentDirectory = sCurrentDirectory.Substring(0, sCurrentDirectory.LastIndexOf("\"c) + 1)

        'si no existe el fichero appload.exe
        If Not System.IO.File.Exists(sCurrentDirectory & sCyriNexExeName) Then
            MetroFramework.MetroMessageBox.Show(Me, "No se encontró AppLoad.exe", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        Dim sCyriNexPath As String = sCurrentDirectory & sAppPath
        Dim bResultado As Boolean

        sXml = ""
        If String.IsNullOrEmpty(sXml) Then
            sXml = GetAppLoadXml()
            sXml = sXml.Replace("#CURRENTDIRECTORY#", sCyriNexPath)
        End If
        Try
            ' Writes in the system default ANSI encoding. Any failure leaves bResultado False, so
            ' no shortcut is offered.
            File.WriteAllText(sAppLoadXmlPath, sXml, Encoding.Default)
            bResultado = True
        Catch ex As Exception
            MetroFramework.MetroMessageBox.Show(Me, "No se pudo escribir el fichero AppLoad.xml" + Environment.NewLine + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        If bResultado Then
            If MetroFramework.MetroMessageBox.Show(Me, "Fichero AppLoad.xml generado correctamente. ¿Desea crear un acceso directo en su escritorio?", "Pregunta", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The shortcut starts appload.exe from the shared folder, not CyriNex.exe.
                CreateShortCut(sCurrentDirectory & sCyriNexExeName, "", "CyriNex", sCurrentDirectory, sCyriNexPath & "\CyriNex.exe, 0")
            End If
        End If
    End Sub
    Private Function GetAppLoadXml() As String
        Dim sXml As String

        sXml = "<?xml version=""1.0"" encoding=""Windows-1252"" standalone=""yes""?>" + Environment.NewLine
        sXml &= " <SysData>" + Environment.NewLine
        sXml &= "    <AppLoad>" + Environment.NewLine
        sXml &= "        <Drive_></Drive_>" + Environment.NewLine
        sXml &= "        <Resource_></Resource_>" + Environment.NewLine
        sXml &= "        <InstPath_>#CURRENTDIRECTORY#\</InstPath_>" + Environment.NewLine
        sXml &= "        <AppPath_>c:\SyvoVan\CyriNex</AppPath_>" + Environment.NewLine
        sXml &= "        <Exe_Name_>CyriNex.exe</Exe_Name_>" + Environment.NewLine
        sXml &= "        <Params_></Params_>" + Environment.NewLine
        sXml &= "    </AppLoad>" + Environment.NewLine
        sXml &= "</SysData>"

        Return sXml
    End Function
    ''' <summary>
    ''' Creates a .lnk file on the current user's desktop through late-bound WScript.Shell calls. If
    ''' any COM call throws, it shows the error and returns False.
    ''' </summary>
    Public Function CreateShortCut(ByVal ShortCutTarget As String, ByVal ShortcutKey As String, ByVal ShortCutDescription As String, ByVal WorkingDir As String, ByVal iconpath As String) As Boolean
        Try
            Dim wsh As Object
            Dim shortcut As Object
            Dim DesktopShortCuts As String

            wsh = CreateObject("WScript.Shell")
            DesktopShortCuts = wsh.SpecialFolders.Item("Desktop") 'Get the Desktop path  
            ' "-" is removed from the file name, so "CyriNex" gives CyriNex.lnk.
            shortcut = wsh.CreateShortcut(DesktopShortCuts & "\" & ShortCutDescription.Replace("-", "") & ".lnk")
            shortcut.TargetPath = ShortCutTarget 'full path of the exe  
            shortcut.WindowStyle = 2
            shortcut.IconLocation = iconpath
            shortcut.Description = ShortCutDescription
            shortcut.WorkingDirectory = WorkingDir
            shortcut.Save()
            Return True
        Catch ex As Exception
            MetroFramework.MetroMessageBox.Show(Me, "The ShortCut unfortunately could not be created on your Desktop." + Environment.NewLine + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Replaces a mapped network drive letter at the start of the path with its UNC share, found
    ''' through WMI. Local drives and roots with no network match come back unchanged.
    ''' </summary>
    Public Shared Function ConvertToUncPath(ByVal filePath As String) As String
        ' Root with its separators removed, so Z:\ becomes Z:, which matches the Caption format of
        ' Win32_LogicalDisk.
        Dim pathRoot As String = Path.GetPathRoot(filePath).Replace("\", "")
        Dim uncRoot As String = pathRoot

        Dim query As New ObjectQuery("select * from Win32_LogicalDisk")

        Using searcher As New ManagementObjectSearcher(query)
            For Each drive As ManagementObject In searcher.Get()
                If drive("DriveType").ToString() = "4" Then
                    ' A value of 4 indicates a network drive  
                    If pathRoot = drive("Caption").ToString() Then
                        uncRoot = drive("ProviderName").ToString()
                        Exit For
                    End If
                End If
            Next
        End Using

        ' With no network match, uncRoot still equals pathRoot and the path is returned as it was.
        Return filePath.Replace(pathRoot, uncRoot)
    End Function

    Private Sub MetroTile1_Click_1(sender As Object, e As EventArgs) Handles MetroTile1.Click

        ' The batch path is relative to the process's current directory, not to the executable's
        ' folder.
        If IO.File.Exists(".\Registrar_DynamiCube3\install.bat") Then
            Dim Info As ProcessStartInfo = New ProcessStartInfo(".\Registrar_DynamiCube3\install.bat")
            ' The constructor's relative path is replaced by the bare file name. WorkingDirectory
            ' points at the script's folder, so the script starts from there.
            Info.FileName = "install.bat"
            Info.WorkingDirectory = Path.GetDirectoryName(".\Registrar_DynamiCube3\install.bat")
            Process.Start(Info)
        Else
            MetroFramework.MetroMessageBox.Show(Me, "No se encontró \Registrar_DynamiCube3\install.bat", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
End Class
