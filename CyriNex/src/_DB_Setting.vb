' Database settings form that drives ETSqlServer through a chain of background jobs. The
' find-server button starts instance discovery, the end of option 1 starts the database search,
' and the end of option 2 fills the server box and shows a result prompt. Plain progress text goes
' to the application status bar, and errors go to the error text box.
Imports QuaneDex

Public Class _DB_Setting
    Inherits QuaneDex.ET_F_DBSettings

    Private WithEvents oEtSqlServer As New ETSqlServer

    Private Sub CmdFindServer_E_Click() Handles CmdFindServer.E_Click
        If Not oEtSqlServer.M_IsBusy Then
            ' The name is captured now because the database search started later in the chain
            ' reads P_DDBB.
            oEtSqlServer.P_DDBB = CboBaseDatos.Text.TrimEnd
            ' Shows the spinner for the whole chain; it is hidden only when the search ends or
            ' when no servers are found.
            SetEnabled(True)
            oEtSqlServer.M_FindServer()
        End If
    End Sub

    Private Sub CmdCreateDDBB_E_Click()
        Dim cServer As String
        If Not String.IsNullOrEmpty(CboServidor.Text.TrimEnd) Then
            cServer = CboServidor.Text.TrimEnd
        Else
            cServer = String.Empty
        End If
        Dim cDDBB As String
        If Not String.IsNullOrEmpty(CboBaseDatos.Text.TrimEnd) Then
            cDDBB = CboBaseDatos.Text.TrimEnd
        Else
            cDDBB = String.Empty
        End If
        If Not String.IsNullOrEmpty(cDDBB) AndAlso Not String.IsNullOrEmpty(cServer) AndAlso Not oEtSqlServer.M_IsBusy Then
            Dim cFile As String = _WinMain.P_ExecutePath
            ' When the path points at an .exe, the file name is stripped so that only its folder
            ' remains.
            If cFile.ToLower.Contains(".exe") Then
                cFile = IO.Path.GetDirectoryName(cFile)
            End If
            If Not cFile.EndsWith("\") Then cFile &= "\"
            cFile &= "Script0.sql"
            oEtSqlServer.P_Server = cServer
            oEtSqlServer.P_DDBB = cDDBB
            oEtSqlServer.M_CreateDatabase()
        End If
    End Sub

    Private Sub SetEnabled(lEnabled As Boolean)
        LoadingCircle1.Active = lEnabled
        LoadingCircle1.Visible = lEnabled
        LoadingCircle1.Refresh()
    End Sub

    Private Sub oEtSqlServer_E_Message(cMessage As String) Handles oEtSqlServer.E_Message
        P_App.M_BarMessage(cMessage)
    End Sub

    Private Sub oEtSqlServer_E_Error(cMessage As String) Handles oEtSqlServer.E_Error
        txt_Error.M_SetValue(cMessage, False)
    End Sub

    Private Sub oEtSqlServer_E_WorkFinished(nOption As Integer) Handles oEtSqlServer.E_WorkFinished
        ' These option numbers match the arguments ETSqlServer passes to its worker.
        If nOption = 2 Then 'Buscar base de datos
            SetEnabled(False)
            If Not String.IsNullOrEmpty(oEtSqlServer.P_Server) Then
                CboServidor.Text = oEtSqlServer.P_Server
                Call Pregunta(1010001, Nothing, P_App.P_ETLanguage)
            Else
                Call Pregunta(1010003, Nothing, P_App.P_ETLanguage)
            End If
        ElseIf nOption = 3 Then 'Crear script
            If Not oEtSqlServer.P_Error Then
                MessageBox.Show("La base de datos ha sido creada con exito.", P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        ElseIf nOption = 1 Then 'Find instance server
            ' The chain continues only when discovery returned at least one instance, because the
            ' database search iterates dtInstances.
            If oEtSqlServer.dtInstances IsNot Nothing AndAlso oEtSqlServer.dtInstances.Rows.Count > 0 Then
                oEtSqlServer.M_FindDatabase()
            Else
                SetEnabled(False)
                Call Pregunta(1010002, Nothing, P_App.P_ETLanguage)
            End If
        End If
        ' Clears the status bar after every job, whatever its outcome.
        P_App.M_BarMessage(String.Empty)
    End Sub

    Private Sub _DB_Setting_E_SetUp() Handles Me.E_SetUp

    End Sub
End Class
