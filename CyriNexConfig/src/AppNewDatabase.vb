Imports Microsoft.VisualBasic.FileIO
Imports MetroFramework
Imports System.Threading.Thread
Imports System.Data
Imports System.Management

Public Class AppNewDatabase

	''' <summary>
	''' Both delegates match the signatures of the ETSqlServer event handlers below. Each handler
	''' uses its delegate to call itself again on the form's UI thread.
	''' </summary>
	Delegate Sub E_Error_Delegate(ByVal cMessage As String)
	Delegate Sub E_Message_Delegate(ByVal cMessage As String, ByVal MessageType As EventLogEntryType)

	''' <summary>
	''' The selection handler writes the chosen server into this, so it must be assigned before the
	''' combo box selection can change.
	''' </summary>
	Public P_AppInit As AppInit
	''' <summary>
	''' This flag guards network discovery. It becomes True on the first drop-down, and it is reset
	''' only if a job was already running.
	''' </summary>
	Private lSearched As Boolean
	''' <summary>
	''' One instance is created lazily and shared by every button and the drop-down. WithEvents
	''' connects its events to the handlers in the region below.
	''' </summary>
	Private WithEvents oEtSqlServer As ETSqlServer
	''' <summary>
	''' This is set to True whenever a job starts and cleared in oEtSqlServer_E_WorkFinished.
	''' </summary>
	Private lBusy As Boolean


	''' <summary>
	''' The progress bar and status label stay hidden until a server search starts.
	''' </summary>
	Private Sub AppNewDatabase_Shown(sender As Object, e As EventArgs) Handles Me.Shown
		SetEnabled(False)
	End Sub

	Private Sub BtNewDataBase_Click(sender As Object, e As EventArgs) Handles BtNewDataBase.Click

		lBusy = True

		If oEtSqlServer Is Nothing Then
			oEtSqlServer = New ETSqlServer
		End If

		With oEtSqlServer
			' SelectedItem is set whenever a server is selected, which is also the only time this
			' button is enabled.
			.P_Server = MetroComboBox1.SelectedItem.ToString.TrimEnd()
			.P_DDBB = MetroTextBox1.Text.TrimEnd()
		End With

		'Agregamos el script para la nueva base de datos
		GetScriptNewDatabase()

		'Creamos la nueva base de datos			
		If Not String.IsNullOrEmpty(oEtSqlServer.P_ScriptNewDatabase) Then
			' The database is created only when a script was actually loaded. Cancelling the file
			' dialog, a non-.sql file or a read error all leave the script empty.
			oEtSqlServer.M_CreateDatabase()
		End If

	End Sub

	Private Sub BtOnlyScript_Click(sender As Object, e As EventArgs) Handles BtOnlyScript.Click

		lBusy = True

		If oEtSqlServer Is Nothing Then
			oEtSqlServer = New ETSqlServer
		End If

		With oEtSqlServer
			.P_Server = MetroComboBox1.SelectedItem.ToString.TrimEnd()
			.P_DDBB = MetroTextBox1.Text.TrimEnd()
		End With

		'Agregamos el script para la nueva base de datos
		GetScriptNewDatabase()

		'Ejecutamos el script sobre la base de datos
		If Not String.IsNullOrEmpty(oEtSqlServer.P_ScriptNewDatabase) Then
			' This uses the same script as database creation but passes it to M_ExecuteScript
			' instead of M_CreateDatabase.
			oEtSqlServer.M_ExecuteScript()
		End If

	End Sub

	''' <summary>
	''' Looks for Script0.sql in four places, relative to the current working directory: here,
	''' ..\Instala\, ..\, then ..\..\..\CyriNex\. The first match wins. If none is found the user
	''' picks a file, and cancelling leaves the script empty so the caller does nothing.
	''' </summary>
	Private Sub GetScriptNewDatabase()

		Dim cMessage As String = "Script0.sql"
		Dim cFileName As String = String.Empty
		If IO.File.Exists(cMessage) Then
			cFileName = cMessage
		Else
			If IO.File.Exists("..\Instala\" & cMessage) Then
				cFileName = "..\Instala\" & cMessage
			Else
				If IO.File.Exists("..\" & cMessage) Then
					cFileName = "..\" & cMessage
				Else
					If IO.File.Exists("..\..\..\CyriNex\" & cMessage) Then
						cFileName = "..\..\..\CyriNex\" & cMessage
					End If
				End If

			End If

		End If

		If String.IsNullOrEmpty(cFileName) Then
			MetroFramework.MetroMessageBox.Show(Me, _
												"Fichero " & cMessage & " no se pudo encontrar. Seleccione su ubicación.", _
												"", _
												MessageBoxButtons.OK, _
												MessageBoxIcon.Exclamation)

			' The dialog has no filter, so any file can be picked.
			Using oFileDialog As OpenFileDialog = New OpenFileDialog()
			If oFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
				cFileName = oFileDialog.FileName
			Else
				' Clearing the script here makes the caller's IsNullOrEmpty check skip the job.
				oEtSqlServer.P_ScriptNewDatabase = String.Empty
				Return
			End If
			End Using

		End If

		' The script is cleared before reading, so a failed read or a wrong extension cannot leave
		' an earlier run's script in place.
		oEtSqlServer.P_ScriptNewDatabase = String.Empty
		If Not String.IsNullOrEmpty(cFileName) Then
			Dim cScript As String
			' The check ignores case, so a chosen file ending in ".SQL" is read as well; any other
			' extension gives an empty script and nothing runs.
			If cFileName.EndsWith(".sql", StringComparison.OrdinalIgnoreCase) Then
				Try
					' The file is read as text in the system's default encoding.
					cScript = IO.File.ReadAllText(cFileName,
												  System.Text.Encoding.Default)
				Catch ex As Exception
					cScript = String.Empty
					MetroFramework.MetroMessageBox.Show(Me,
														ex.ToString,
														"Error",
														MessageBoxButtons.OK,
														MessageBoxIcon.Exclamation)
				End Try
			Else
				cScript = String.Empty
			End If
			oEtSqlServer.P_ScriptNewDatabase = cScript
		Else
			MetroFramework.MetroMessageBox.Show(Me,
												"Fichero Script0.zip no encontrado",
												"Error",
												MessageBoxButtons.OK,
												MessageBoxIcon.Exclamation)
		End If

	End Sub

	Private Sub BtAddServer_Click(sender As Object, e As EventArgs) Handles BtAddServer.Click

		Dim cNewServer As String = String.Empty

		' The new name is taken from the dialog's text box only when P_DialogResponse is OK, with
		' trailing spaces trimmed.
		Using oNewValue As New AppNewValue
		With oNewValue
			.Text = "Nuevo servidor Sql server"
			.ShowDialog()
			If .P_DialogResponse = Windows.Forms.DialogResult.OK Then
				cNewServer = .MetroTextBox1.Text.TrimEnd
			End If
		End With
		End Using

		If Not String.IsNullOrEmpty(cNewServer) Then
			' Names already in the list are ignored and not reselected. Selecting a new name fires
			' SelectedIndexChanged, which enables both buttons and updates P_AppInit.
			If Not MetroComboBox1.Items.Contains(cNewServer) Then
				MetroComboBox1.Items.Add(cNewServer)
				MetroComboBox1.SelectedItem = cNewServer
			End If
		End If

	End Sub

	Private Sub MetroComboBox1_DropDown(sender As Object, e As EventArgs) Handles MetroComboBox1.DropDown

		' Network discovery runs only once per form, on the first drop-down while no job is running. Servers found later
		' are added with "+".
		If lSearched Then
			Return
		End If
		lSearched = True

		'Display progress
		SetEnabled(True)

		lBusy = True
		If oEtSqlServer Is Nothing Then
			oEtSqlServer = New ETSqlServer
		End If

		If oEtSqlServer.M_IsBusy Then
			lSearched = False
			Return
		End If

		' The found servers come back through E_WorkFinished with option 1, which calls
		' FillServers.
		oEtSqlServer.M_FindServer()

	End Sub

	Private Sub FillServers(ByVal dtServers As DataTable)

		Dim nServers As Integer
		If Not dtServers Is Nothing Then
			For Each oRow As DataRow In dtServers.Rows
				' Only column 0 of each row is used, and values already listed are skipped. For
				' example, three rows with one already listed add two items and log "Encontrados
				' 2".
				If Not MetroComboBox1.Items.Contains(oRow.Item(0)) Then
					MetroComboBox1.Items.Add(oRow.Item(0))
					nServers += 1
				End If
			Next

			AddNewLog("Encontrados " & nServers.ToString & " servidores Sql-Server")

		End If

	End Sub

	Private Sub SetEnabled(ByVal lEnabled As Boolean)

		' The label is cleared in both cases. Its visibility follows the progress bar.
		MetroLabel3.Text = String.Empty
		MetroLabel3.Visible = lEnabled
		If lEnabled Then
			MetroProgressBar1.Show()
		Else
			MetroProgressBar1.Hide()
		End If

	End Sub

	Private Sub AddNewLog(ByVal cLog As String)

		MetroListView1.Items.Add(cLog)

	End Sub

#Region "oEtSQLServer Implements"
	Private Sub oEtSqlServer_E_Error(cMessage As String) Handles oEtSqlServer.E_Error
		If Me.InvokeRequired Then
			' Invoke blocks until the UI thread has shown the message box.
			Me.Invoke(New E_Error_Delegate(AddressOf oEtSqlServer_E_Error),
					  cMessage)
		Else
			MetroFramework.MetroMessageBox.Show(Me,
												cMessage,
												"Error",
												MessageBoxButtons.OK,
												MessageBoxIcon.Exclamation)
		End If
	End Sub

	Private Sub oEtSqlServer_E_Message(cMessage As String, MessageType As EventLogEntryType) Handles oEtSqlServer.E_Message
		If Me.InvokeRequired Then
			Me.Invoke(New E_Message_Delegate(AddressOf oEtSqlServer_E_Message),
					  cMessage,
					  MessageType)
		Else
			' Each progress message replaces the label text and is also appended to the log list.
			MetroLabel3.Text = cMessage
			AddNewLog(cMessage)
		End If
	End Sub

	Private Sub oEtSqlServer_E_WorkFinished(nOption As Integer, lCorrect As Boolean) Handles oEtSqlServer.E_WorkFinished

		' After any job finishes, lBusy is cleared and the progress display hidden, whatever the
		' option. For options 3 and 5, a success box appears only when lCorrect is True.
		Select Case nOption
			Case 1
				'Servidores encontrados
				FillServers(oEtSqlServer.dtInstances)

			Case 3, 5
				If lCorrect Then
					MetroFramework.MetroMessageBox.Show(Me,
														"Proceso finalizado correctamente",
														"Correcto",
														MessageBoxButtons.OK,
														MessageBoxIcon.Information)
				End If
		End Select

		lBusy = False
		SetEnabled(False)

	End Sub
#End Region

	Private Sub MetroComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MetroComboBox1.SelectedIndexChanged

		' Both action buttons are enabled only while a server is selected, because their handlers
		' read SelectedItem.
		BtNewDataBase.Enabled = MetroComboBox1.SelectedIndex > -1
		BtOnlyScript.Enabled = BtNewDataBase.Enabled
		P_AppInit.P_Server = MetroComboBox1.Text

	End Sub


End Class
