Imports QuaneDex
Imports ET_SysCfg
Imports TormeLio
Imports BrisaNex
Imports System.Net
Imports System.IO
Imports System.ComponentModel
Imports System.Environment

Public Class Sys_Update
    Inherits ET_F_BaseClass
#Region " Atributos "

    ''' <summary>
    ''' Created lazily on the first Accept click and reused afterwards, so the closing handler and
    ''' later clicks can check whether a download is still running.
    ''' </summary>
    Dim client As WebClient

    ''' <summary>
    ''' Starts as the chosen installation folder, then gets the downloaded file name appended; it is
    ''' cleared when the download fails the size check, which stops the launch step.
    ''' </summary>
    Dim LocalFileUnzip As String
    ''' <summary>
    ''' Read from the n_version column of Sys_Cfg during setup; it stays 0 if nothing is read or the
    ''' value does not parse.
    ''' </summary>
    Dim nLocalVersion As Single
    ''' <summary>
    ''' Filled only when the remote version file downloads and parses; it is compared with
    ''' nLocalVersion to colour the current-version label.
    ''' </summary>
    Dim nRemoteVersion As Single
#End Region

#Region " Form "

    ''' <summary>
    ''' Cancelling here makes the completed handler see e.Cancelled, so a download cut short by
    ''' closing the form never launches the updater.
    ''' </summary>
    Private Sub Sys_Update_E_FormClosing() Handles Me.E_FormClosing
        If client IsNot Nothing Then
            If client.IsBusy Then
                client.CancelAsync()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The update ends by closing the main window, so loading is refused while any MDI child is
    ''' open.
    ''' </summary>
    Private Sub Sys_Update_E_Load() Handles Me.E_Load
        If P_App.MdiChildren.Count > 0 Then
            MessageBox.Show("Debe cerrar todas las ventanas " & _
                            "antes de actualizar, ya que la " & _
                            "aplicación se cerrrará para terminar la actualización.", _
                            P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            P_OkToLoad = False
        End If
    End Sub

    ''' <summary>
    ''' Fills the form: an optional default folder for debug runs, the local version from the
    ''' database, then the asynchronous check of the latest remote version.
    ''' </summary>
    Private Sub Sys_Update_E_SetUp() Handles Me.E_SetUp

        ' The share path is pre-filled only when the executable path contains DEBUG and that share
        ' can be reached.
        If _WinMain.P_ExecutePath.ToUpper.Contains("DEBUG") Then
            If Directory.Exists("\\fileserver.example\ftp2\Actualizacion_Otros\CyriNex") Then
                TxtInstala.M_SetValue("\\fileserver.example\ftp2\Actualizacion_Otros\CyriNex", False)
            End If
        End If

        LblMessage.Visible = False

        Dim lversion = P_Data.M_DBSQLExecReader("select n_version from Sys_Cfg", Nothing)
        If lversion IsNot Nothing Then
            ' Parsed with the current culture's number format, so the decimal separator must match
            ' the one stored in the table.
            Single.TryParse(CStr(lversion(0)), nLocalVersion)
            LblVersionActual.P_Text &= " " & nLocalVersion.ToString("N1")
        End If

        CompruebaUltimaVersion()

    End Sub

#End Region

    Private Sub CmdClose_E_Click() Handles CmdClose.E_Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The same button starts and cancels: while a download runs its caption is "Cancelar" and a
    ''' click only cancels. The completed handler then puts the caption back.
    ''' </summary>
    Private Sub CmdAccept_E_Click() Handles CmdAccept.E_Click

        Dim lCancel As Boolean

        If client Is Nothing Then
            client = New WebClient
        Else
            If client.IsBusy Then
                lCancel = True
                client.CancelAsync()
            End If
        End If

        If Not lCancel Then
            LblMessage.Visible = True
            ' TrimEnd removes trailing spaces so the "\" check sees the real last character.
            LocalFileUnzip = CStr(TxtInstala.M_GetValue).TrimEnd
            If Not LocalFileUnzip.EndsWith("\") Then
                LocalFileUnzip &= "\"
            End If

            ' The folder must exist, accept a test write and already contain appload.xml before
            ' anything is downloaded into it.
            If ValidaCarpetaInstalacion(LocalFileUnzip) Then
                LocalFileUnzip &= "Actualiza.exe"
                If client IsNot Nothing AndAlso client.IsBusy Then
                    client.CancelAsync()
                Else
                    ' The updater is saved straight into the installation folder, overwriting any
                    ' Actualiza.exe already there.
                    DownloadFile(My.Settings.ET_UpdateServer & "Actualiza.exe", LocalFileUnzip)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when three checks pass: the folder exists, a file can be created and then
    ''' deleted there, and appload.xml is present. Each failure shows its own message and returns
    ''' False.
    ''' </summary>
    Private Function ValidaCarpetaInstalacion(cDir As String) As Boolean
        ValidaCarpetaInstalacion = False
        Dim cArchivo As String
        Dim lPermisoWrite As Boolean

        If Directory.Exists(cDir) Then
            cArchivo = cDir
            If Not cArchivo.EndsWith("\") Then
                cDir &= "\"
            End If
            cArchivo = cDir & "actualiza.rar"
            Try
                ' Writing an empty probe file is how write permission is tested; any exception
                ' counts as no permission.
                File.WriteAllText(cArchivo, String.Empty)
                lPermisoWrite = True
            Catch ex As Exception
                MessageBox.Show(ex.ToString, _
                                P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


            ' The probe is deleted so nothing is left behind, and a failed delete also counts as
            ' no permission.
            If lPermisoWrite Then

                Try
                    File.Delete(cArchivo)
                Catch ex As Exception
                    lPermisoWrite = False
                    MessageBox.Show(ex.ToString, _
                                    P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

            End If

            cArchivo = cDir & "appload.xml"
            If Not lPermisoWrite Then
                ValidaCarpetaInstalacion = False
            ElseIf File.Exists(cArchivo) Then
                ValidaCarpetaInstalacion = True
            Else
                ' A writable folder without appload.xml is rejected, since it does not look like
                ' an existing installation.
                MessageBox.Show(Etiquetas(1010008, New String() {cArchivo}, P_App.P_ETLanguage), _
                                P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Else
            MessageBox.Show(Etiquetas(1010007, New String() {cDir}, P_App.P_ETLanguage), _
                                P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Function

    ''' <summary>
    ''' Does nothing if the client is already busy, so a second download never starts on the same
    ''' client.
    ''' </summary>
    Private Sub DownloadFile(cRemoteFile As String, cLocalFolder As String)
        If Not client.IsBusy Then

            ' Removing before adding keeps exactly one subscription per event when the same client
            ' is reused. Without the removal, each retry would add another handler and the
            ' completed logic would run several times.
            RemoveHandler client.DownloadProgressChanged, AddressOf client_ProgressChanged
            RemoveHandler client.DownloadFileCompleted, AddressOf client_DownloadCompleted
            AddHandler client.DownloadProgressChanged, AddressOf client_ProgressChanged
            AddHandler client.DownloadFileCompleted, AddressOf client_DownloadCompleted

            client.DownloadFileAsync(New Uri(cRemoteFile), cLocalFolder)
            CmdAccept.P_Text = "Cancelar"
            LblMessage.P_Text = "Descargando " & cRemoteFile
        End If
    End Sub

    ''' <summary>
    ''' ProgressPercentage runs from 0 to 100, which matches the progress bar range.
    ''' </summary>
    Private Sub client_ProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub client_DownloadCompleted(sender As Object, e As AsyncCompletedEventArgs)

        LblMessage.Visible = False

        CmdAccept.P_Text = "Actualizar"

        ' A cancelled download skips both the size check and the launch, so a partial file is
        ' never executed.
        If Not e.Cancelled Then

            If Not String.IsNullOrEmpty(LocalFileUnzip) AndAlso _
                    File.Exists(LocalFileUnzip) Then
                Try
                    Dim lInfo As New FileInfo(LocalFileUnzip)
                    ' The size window is a sanity check on the package: a 5,000,000-byte file is
                    ' rejected, and so is one of 10,000,000 bytes, because the upper bound is
                    ' strict.
                    If lInfo.Length > 6000000 AndAlso lInfo.Length < 10000000 Then
                        MessageBox.Show("La descarga del paquete de actualización a finalizado correctamente." & NewLine & _
                                        " A continuación la aplicación se cerrará. " & _
                                        "Por favor, descomprima el paquete en la ubicación seleccionada " & _
                                        "para terminar la actualización, reemplazando todos los archivos. Gracias", _
                                        P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Error al descargar el fichero de actualización. El tamaño del fichero es distinto al esperado. Reintente y si el problema persiste, revise los perimisos de esctitura y que no hay ningún firewall/antivirus bloqueando la descarga.", _
                                        P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Clearing the path makes the launch block below skip, while the rejected
                        ' file stays on disk.
                        LocalFileUnzip = String.Empty
                    End If

                Catch ex As Exception
                    MessageBox.Show("Error al obtener la información del " & ex.Message, _
                                    P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    LocalFileUnzip = String.Empty
                End Try
            End If

            ' This check is reached after the size check passes, or when that block was skipped
            ' because the file was missing.
            If Not String.IsNullOrEmpty(LocalFileUnzip) AndAlso _
                    File.Exists(LocalFileUnzip) Then
                Try
                    Dim lProceso As New ProcessStartInfo
                    lProceso.WorkingDirectory = Path.GetDirectoryName(LocalFileUnzip)
                    lProceso.FileName = LocalFileUnzip
                    Process.Start(lProceso)

                    ' The form and the main application close right after the updater starts, so
                    ' the installed files are no longer held open while they are replaced.
                    Me.Close()
                    P_App.Close()
                Catch ex As Exception
                    MessageBox.Show("Error al inciar el proceso de actualización: " & ex.Message, _
                                P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            End If


        End If

    End Sub

    Private Sub CmdFolder_E_Click() Handles CmdFolder.E_Click
        Dim lFBD As New FolderBrowserDialog

        If lFBD.ShowDialog = DialogResult.OK Then
            TxtInstala.M_SetValue(lFBD.SelectedPath, False)
        End If
        lFBD = Nothing
    End Sub

#Region " Comprobación de última versión "

    ''' <summary>
    ''' Downloads the remote version file with its own WebClient, separate from the update client,
    ''' so the check never makes the Accept button's client busy.
    ''' </summary>
    Public Sub CompruebaUltimaVersion()
        Dim cFIleNameRemote As String = CYRINEX_RemoteVersionFile()
        ' Only the file name is kept, so the copy lands in the process's current working
        ' directory. Any old copy is deleted first, and a failed delete is ignored.
        Dim lFileNameLocal As String = Path.GetFileName(cFIleNameRemote)
        Dim lClient As New WebClient

        If File.Exists(lFileNameLocal) Then
            Try
                File.Delete(lFileNameLocal)
            Catch ex As Exception

            End Try
        End If

        AddHandler lClient.DownloadFileCompleted, AddressOf CompruebaUltimaVersion_DownloadCompleted

        lClient.DownloadFileAsync(New Uri(cFIleNameRemote), lFileNameLocal)
    End Sub

    ''' <summary>
    ''' Rebuilds the local file name the same way CompruebaUltimaVersion does, so both must keep
    ''' using CYRINEX_RemoteVersionFile and GetFileName.
    ''' </summary>
    Private Sub CompruebaUltimaVersion_DownloadCompleted(sender As Object, e As AsyncCompletedEventArgs)
        Dim lFileNameLocal As String = CYRINEX_RemoteVersionFile()
        lFileNameLocal = Path.GetFileName(lFileNameLocal)
        If e.Error Is Nothing AndAlso Not e.Cancelled AndAlso File.Exists(lFileNameLocal) Then
            Dim cValorVersion As String
            Try
                cValorVersion = File.ReadAllText(lFileNameLocal)
            Catch ex As Exception
                cValorVersion = String.Empty
            End Try
            If Not String.IsNullOrEmpty(cValorVersion) Then
                If Single.TryParse(cValorVersion, nRemoteVersion) Then
                    ' The text is appended, so each extra call to the public check adds another
                    ' number to the label.
                    LblVersionDisponible.P_Text &= nRemoteVersion.ToString("N1")
                    ' Exact equality on Single values: any difference turns the label red,
                    ' including a remote version lower than the local one, such as local 2.1
                    ' against remote 2.0.
                    If nRemoteVersion = nLocalVersion Then
                        LblVersionActual.M_SetBackColorControl(Color.Green)
                    Else
                        LblVersionActual.M_SetBackColorControl(Color.Red)
                    End If
                End If
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Accept is enabled only while the folder box holds text. The folder itself is validated
    ''' later, on click.
    ''' </summary>
    Private Sub TxtInstala_E_ControlChange(oValue As Object) Handles TxtInstala.E_ControlChange
        CmdAccept.P_Enabled = Not String.IsNullOrEmpty(CStr(oValue))
    End Sub

End Class
