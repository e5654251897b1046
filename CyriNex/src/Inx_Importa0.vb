' Runs an invoice import from one of three sources (a Velvovex connection, an XML file or a text
' file) on a BackgroundWorker, and later saves the imported data through the same worker.
' Continuar confirms the active company, keeps the chosen option in nInterfaz and starts the
' worker with that option as the run code. DoWork calls the matching Procesa routine, which
' prepares its component, calls M_Start and records lHayError. Messages from the components go to
' the status label (information) or to a message box (anything else). When the worker finishes,
' RunWorkerCompleted resets the form and ContinuaProceso decides the next step: close after a
' save, stay after an error, or open Inx_Importa1.
Option Strict On
Option Explicit On
Public Class Inx_Importa0

#Region "Definiciones de interface"
    ''' <summary>
    ''' Carries a message's text and severity as one object, so E_MuestraMensaje can be passed to
    ''' Invoke with a single argument.
    ''' </summary>
    Public Class BackGroundShowMessage
        Public Property MensajeTexto As String
        Public Property MensajeTipo As EventLogEntryType
    End Class
    ''' <summary>
    ''' Created on the first Continuar and reused for every later import and for the save. Code that
    ''' may run before that point checks it for Nothing.
    ''' </summary>
    Private WithEvents oBackGround As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Reset and written on the worker thread by DoWork and the Procesa routines. Read on the UI
    ''' thread in ContinuaProceso after the run completes.
    ''' </summary>
    Private lHayError As Boolean
    ''' <summary>
    ''' Each component is built once on demand and reset before each run. It stays alive after the
    ''' import so GuardaResultados can save what it loaded.
    ''' </summary>
    Public WithEvents oVelvovex As CyriNexClass.Interfaces.Velvovex
    Public WithEvents oAeat As CyriNexClass.Interfaces.AeatFile
    Public WithEvents oCsv As CyriNexClass.Interfaces.CsvFile
    ''' <summary>
    ''' Run code of the current worker run. The value 9 marks a save run, which makes
    ''' ContinuaProceso close the form.
    ''' </summary>
    Private nProceso As Integer
    ''' <summary>
    ''' DoWork writes only nProceso, so a save run (code 9) leaves this value unchanged.
    ''' </summary>
    Private nInterfaz As Short
    Delegate Sub MuestraMensaje(oParam As BackGroundShowMessage)
#End Region
#Region "Set up"

    Private Sub Inx_Importa0_E_SetUp() Handles Me.E_SetUp
        SetEnabled(False)
    End Sub

#End Region
#Region "Botones formulario"
    ''' <summary>
    ''' While a run is active, this button requests cancellation and does not close the form. When
    ''' idle, it closes the form.
    ''' </summary>
    Private Sub CmdCancel_E_Click() Handles CmdCancel.E_Click

        If oBackGround IsNot Nothing AndAlso oBackGround.IsBusy Then
            oBackGround.CancelAsync()
            Select Case RdoInterfaz.P_CurrentValue
                Case 1
                    ' Velvovex also gets its own cancel flag. For the XML and text-file sources
                    ' only the worker flag is set, and DoWork reads it once the import returns.
                    oVelvovex.P_Cancel = True
                Case 2
                Case 3
            End Select


        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Refuses to start while the worker is busy. Otherwise it loads the active company so the user
    ''' can confirm which company will receive the import.
    ''' </summary>
    Private Sub CmdContinuar_E_Click() Handles CmdContinuar.E_Click
        Dim dt As DataTable

        If oBackGround IsNot Nothing AndAlso oBackGround.IsBusy Then
            MessageBox.Show(Me, "El proceso está ocupado actualmente realizando el proceso. Espere a que este termine.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If


        ' Column 0 is acy_name and column 1 is acy_code, so the question reads "(code) name". For
        ' example, code 001 and name Demo give "(001) Demo".
        dt = P_Data.M_DBSQLExec("select acy_name, acy_code from Acc_Company where acy_id = @acy_id", "_ACCOMPANY", False, False,
                                New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@acy_id", P_App.P_EmpresaActiva)})
        If dt Is Nothing Then Return
        If dt.Rows.Count = 0 Then
            MessageBox.Show(Me, "Error al obtener la información de la empresa activa!!!.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If MessageBox.Show(Me, "Antención, se dispone a realizar un proceso de importación para la empresa (" + dt.Rows(0)(1).ToString.TrimEnd + ") " + dt.Rows(0)(0).ToString.TrimEnd + " ¿Desea continuar?",
                           Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        dt.Dispose()

        ' Locks the form before the run starts, so neither Continuar nor closing the form is
        ' possible while the worker runs.
        SetEnabled(True)
        If oBackGround Is Nothing Then
            oBackGround = New System.ComponentModel.BackgroundWorker
            ' Both flags are required. Without them, the ReportProgress calls in the message
            ' handlers and CancelAsync in Cancel throw InvalidOperationException.
            oBackGround.WorkerReportsProgress = True
            oBackGround.WorkerSupportsCancellation = True
        End If

        ' The selected option (1 Velvovex, 2 XML, 3 text file) is the run code that DoWork reads.
        ' It is kept in nInterfaz, so that the save uses the component of this import.
        nInterfaz = RdoInterfaz.P_CurrentValue
        oBackGround.RunWorkerAsync(nInterfaz)
    End Sub

#End Region
#Region "Proceso general"

    ''' <summary>
    ''' True means a run is in progress: the status label and a marquee bar are shown, and Continuar
    ''' and closing are disabled. False restores the idle state. Both cases clear the status text.
    ''' </summary>
    Private Sub SetEnabled(lEnabled As Boolean)

        StatusLabel1.Visible = lEnabled
        StatusLabel1.Text = String.Empty
        StatusLabel1.BackColor = Color.Transparent
        ProgressBar1.Enabled = lEnabled
        If lEnabled Then
            P_FormClosable = False
            CmdContinuar.P_Enabled = False
            ProgressBar1.Style = ProgressBarStyle.Marquee
            ProgressBar1.MarqueeAnimationSpeed = 50

        Else
            P_FormClosable = True
            CmdContinuar.P_Enabled = True
            ProgressBar1.Style = ProgressBarStyle.Blocks
            ProgressBar1.MarqueeAnimationSpeed = 1
        End If
        ProgressBar1.Visible = lEnabled
    End Sub

    ''' <summary>
    ''' The order of checks matters. A save run closes the form even if it failed. An import error
    ''' leaves the form open. Only a clean import opens Inx_Importa1.
    ''' </summary>
    Private Sub ContinuaProceso()
        If nProceso = 9 Then
            Me.Close()
            Exit Sub
        End If
        If lHayError Then
            Exit Sub
        End If
        P_App.M_App_DoForm("Inx_Importa1", String.Empty, P_DBId, "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Any code other than 1, 2, 3 or 9 does nothing. Cancellation is
    ''' checked only after the routine returns, so a cancelled run is reported as cancelled even if
    ''' the import finished.
    ''' </summary>
    Private Sub oBackGround_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles oBackGround.DoWork
        lHayError = False
        nProceso = CInt(e.Argument)
        Select Case nProceso
            Case 1
                ProcesaVelvovex()
            Case 2
                ProcesaXmlAeat()
            Case 3
                ProcesaCsv()
            Case 9
                GuardaResultados()
        End Select

        ' Setting e.Cancel makes RunWorkerCompleted see Cancelled, which skips ContinuaProceso
        ' entirely.
        If oBackGround.CancellationPending Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. UserState is the message text that the handlers pass with a
    ''' percentage of 0.
    ''' </summary>
    Private Sub oBackGround_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles oBackGround.ProgressChanged
        StatusLabel1.Text = e.UserState.ToString
    End Sub

    ''' <summary>
    ''' Called from the worker thread by the handlers and catch blocks. Invoke is synchronous, so
    ''' the worker waits until the user closes the box. Error uses the error icon; every other type,
    ''' warnings included, uses the information icon.
    ''' </summary>
    Private Sub E_MuestraMensaje(oParam1 As BackGroundShowMessage)
        Dim cText As String
        Dim eImage As MessageBoxIcon

        If InvokeRequired Then
            Invoke(New MuestraMensaje(AddressOf E_MuestraMensaje), oParam1)

        Else
            Select Case oParam1.MensajeTipo

                Case EventLogEntryType.Error
                    eImage = MessageBoxIcon.Error
                Case Else
                    eImage = MessageBoxIcon.Information
            End Select

            'Se cortan los textos a más de 1024 caracteres
            cText = oParam1.MensajeTexto
            ' For example, a 3000-character exception text shows only its first 1024 characters.
            If cText.Length > 1024 Then cText = cText.Substring(0, 1024)
            MessageBox.Show(cText, P_App.Text, MessageBoxButtons.OK, eImage)

        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread and unlocks the form first, whatever the outcome. A cancelled run
    ''' shows message 1010008 and stops before ContinuaProceso.
    ''' </summary>
    Private Sub oBackGround_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles oBackGround.RunWorkerCompleted
        SetEnabled(False)
        If e.Cancelled Then
            Pregunta(1010008, New String() {}, P_App.P_ETLanguage)
            Exit Sub
        End If
        ' An exception outside the routines' own Try blocks ends the run as an error.
        If e.Error IsNot Nothing Then
            E_MuestraMensaje(New BackGroundShowMessage With {.MensajeTexto = e.Error.ToString, .MensajeTipo = EventLogEntryType.Error})
            lHayError = True
        End If
        ContinuaProceso()
    End Sub


#End Region
#Region "Proceso interfaz madre"
    ''' <summary>
    ''' Builds the component once with P_Data and the connection string, then resets it on every
    ''' call. Each option is parsed as P_x = (1 = checkbox value), so only the value 1 gives True.
    ''' </summary>
    Private Sub CreaInterfazVelvovex()
        If oVelvovex Is Nothing Then
            oVelvovex = New CyriNexClass.Interfaces.Velvovex(P_Data)
            oVelvovex.P_CyriNexStringConnection = P_App.P_App_Data.P_ConnString
        End If
        oVelvovex.M_Reset()
        oVelvovex.P_FacturasEmitidas = 1 = ChkVelvovexEmitidas.P_CurrentValue
        oVelvovex.P_FacturasRecibidas = 1 = ChkVelvovexRecibidas.P_CurrentValue
        oVelvovex.P_CobrosEmitidas = 1 = ChkVelvovexCobros.P_CurrentValue
        oVelvovex.P_PagosRecibidas = 1 = ChkVelvovexPagos.P_CurrentValue


    End Sub
    ''' <summary>
    ''' The component's P_HayError becomes the run's error state. An exception is shown to the user
    ''' and also counts as an error.
    ''' </summary>
    Private Sub ProcesaVelvovex()
        CreaInterfazVelvovex()
        Try
            oVelvovex.M_Start(P_App.P_EmpresaActiva)
            lHayError = oVelvovex.P_HayError
        Catch ex As Exception
            E_MuestraMensaje(New BackGroundShowMessage With {.MensajeTexto = ex.ToString, .MensajeTipo = EventLogEntryType.Error})
            lHayError = True
        End Try
    End Sub

    ''' <summary>
    ''' Raised on the worker thread during a run, so information text goes through ReportProgress.
    ''' Outside a run, such as during the connection test, it is written directly to the label.
    ''' </summary>
    Private Sub oVelvovex_E_Message(cMessage As String, MessageType As EventLogEntryType) Handles oVelvovex.E_Message
        If MessageType = EventLogEntryType.Information Then
            If oBackGround IsNot Nothing AndAlso oBackGround.IsBusy Then
                oBackGround.ReportProgress(0, cMessage)
            Else
                StatusLabel1.Text = cMessage
            End If
        Else
            E_MuestraMensaje(New BackGroundShowMessage With {.MensajeTexto = cMessage, .MensajeTipo = MessageType})
        End If
    End Sub

    ''' <summary>
    ''' A null or empty result from the connection test means success and shows OK. Any other text
    ''' is shown as the error.
    ''' </summary>
    Private Sub CmdVelvovexStringConn_E_Click() Handles CmdVelvovexStringConn.E_Click
        Dim cMessage As String

        CreaInterfazVelvovex()
        cMessage = oVelvovex.PruebaConexionVelvovex(P_App.P_EmpresaActiva)
        If String.IsNullOrEmpty(cMessage) Then
            MessageBox.Show("OK", Me.P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show(cMessage, Me.P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
#End Region
#Region "Facturas emitidas xml"

    ''' <summary>
    ''' Routes messages the same way as the Velvovex handler.
    ''' </summary>
    Private Sub oAEAT_E_Message(cMessage As String, MessageType As EventLogEntryType) Handles oAeat.E_Message
        If MessageType = EventLogEntryType.Information Then
            If oBackGround.IsBusy Then
                oBackGround.ReportProgress(0, cMessage)
            Else
                StatusLabel1.Text = cMessage
            End If
        Else
            E_MuestraMensaje(New BackGroundShowMessage With {.MensajeTexto = cMessage, .MensajeTipo = MessageType})
        End If
    End Sub

    ''' <summary>
    ''' The selected path, with trailing spaces trimmed, is set after the reset and before M_Start.
    ''' </summary>
    Private Sub ProcesaXmlAeat()
        CreaInterfazAeat()
        oAeat.P_File = CStr(TxtAeatSelectedFile.P_CurrentValue).TrimEnd
        Try
            oAeat.M_Start(P_App.P_EmpresaActiva)
            lHayError = oAeat.P_HayError
        Catch ex As Exception
            E_MuestraMensaje(New BackGroundShowMessage With {.MensajeTexto = ex.ToString, .MensajeTipo = EventLogEntryType.Error})
            lHayError = True
        End Try
    End Sub

#End Region
#Region "Facturas emitidas Aeat en Xml"

    ''' <summary>
    ''' Builds the component once and resets it on every call; it has no extra options to set.
    ''' </summary>
    Private Sub CreaInterfazAeat()
        If oAeat Is Nothing Then
            oAeat = New CyriNexClass.Interfaces.AeatFile(P_Data)
            oAeat.P_CyriNexStringConnection = P_App.P_App_Data.P_ConnString
        End If
        oAeat.M_Reset()
    End Sub


    ''' <summary>
    ''' When the user confirms a file, the path is stored and option 2 is selected, so Continuar
    ''' runs the XML import. Cancelling the dialog leaves both values unchanged.
    ''' </summary>
    Private Sub CmdSelectFile_E_Click() Handles CmdAeatSelectFile.E_Click
        Dim cFile As String

        cFile = String.Empty
        With New OpenFileDialog
            .DefaultExt = "Xml"
            If .ShowDialog = DialogResult.OK Then
                cFile = .FileName
            End If
        End With
        If String.IsNullOrEmpty(cFile) = False Then
            TxtAeatSelectedFile.M_SetValue(cFile, False)
            RdoInterfaz.M_SetValue(CShort(2), False)
        End If

    End Sub

#End Region
#Region "Facturas emitidas Csv"

    Private Sub oCsv_E_Message(cMessage As String, MessageType As EventLogEntryType) Handles oCsv.E_Message
        If MessageType = EventLogEntryType.Information Then
            If oBackGround.IsBusy Then
                oBackGround.ReportProgress(0, cMessage)
            Else
                StatusLabel1.Text = cMessage
            End If
        Else
            E_MuestraMensaje(New BackGroundShowMessage With {.MensajeTexto = cMessage, .MensajeTipo = MessageType})
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the XML import, but for the text-file component and its own path box.
    ''' </summary>
    Private Sub ProcesaCsv()
        CreaInterfazCsv()
        oCsv.P_File = CStr(TxtCsvSelectedFile.P_CurrentValue).TrimEnd
        Try
            oCsv.M_Start(P_App.P_EmpresaActiva)
            lHayError = oCsv.P_HayError
        Catch ex As Exception
            E_MuestraMensaje(New BackGroundShowMessage With {.MensajeTexto = ex.ToString, .MensajeTipo = EventLogEntryType.Error})
            lHayError = True
        End Try
    End Sub
    Private Sub CreaInterfazCsv()
        If oCsv Is Nothing Then
            oCsv = New CyriNexClass.Interfaces.CsvFile(P_Data)
            oCsv.P_CyriNexStringConnection = P_App.P_App_Data.P_ConnString
        End If
        oCsv.M_Reset()
    End Sub
    ''' <summary>
    ''' When the user confirms a file, the path is stored and option 3 is selected. Cancelling the
    ''' dialog leaves both values unchanged.
    ''' </summary>
    Private Sub CmdCsvSelectFile_E_Click() Handles CmdCsvSelectFile.E_Click
        Dim cFile As String

        cFile = String.Empty
        With New OpenFileDialog
            .DefaultExt = "csv"
            If .ShowDialog = DialogResult.OK Then
                cFile = .FileName
            End If
        End With
        If String.IsNullOrEmpty(cFile) = False Then
            TxtCsvSelectedFile.M_SetValue(cFile, False)
            RdoInterfaz.M_SetValue(CShort(3), False)
        End If
    End Sub

#End Region
#Region "Gabar resultados"
    ''' <summary>
    ''' Runs the save on the worker with code 9. The worker must already exist and must not be busy.
    ''' Cancel is disabled, so the save cannot be interrupted.
    ''' </summary>
    Public Sub M_Save()
        SetEnabled(True)
        CmdCancel.P_Enabled = False
        oBackGround.RunWorkerAsync(9)

    End Sub
    ''' <summary>
    ''' All three components are assigned to the InxFacturas type. A save exception is shown but
    ''' does not set lHayError, so the form still closes afterwards.
    ''' </summary>
    Private Sub GuardaResultados()
        Dim oFile As CyriNexClass.Interfaces.InxFacturas
        ' The source is the option of the last import, kept by Continuar, so a later change of
        ' the option group does not change what is saved. Any other value saves nothing.
        Select Case nInterfaz
            Case 1
                oFile = oVelvovex
            Case 2
                oFile = oAeat
            Case 3
                oFile = oCsv
            Case Else
                oFile = Nothing
        End Select
        If oFile IsNot Nothing Then
            Try
                oFile.M_Save()
            Catch ex As Exception
                E_MuestraMensaje(New BackGroundShowMessage With {.MensajeTexto = ex.ToString, .MensajeTipo = EventLogEntryType.Error})
            End Try
        End If
    End Sub
#End Region



    ''' <summary>
    ''' Creates or resets the text-file component before opening the help form with the "Csv"
    ''' argument.
    ''' </summary>
    Private Sub CmdCsvHelp_E_Click() Handles CmdCsvHelp.E_Click
        CreaInterfazCsv()
        P_App.M_App_DoForm("Inx_ImportaHelp", "", P_DBId, "Csv", "", "", "", "", "", "", "", "", "")
    End Sub

End Class
