Imports Xunit

<Collection("Database")>
Public Class StartTests

    ''' <summary>
    ''' Runs in the program's own application domain: the state of its main window once started.
    ''' </summary>
    Private Shared Sub Probe()
        Dim oMain As CyriNex._WinMain = Application.OpenForms.OfType(Of CyriNex._WinMain)().FirstOrDefault()
        If oMain Is Nothing OrElse Not oMain.IsHandleCreated Then Return
        ' Read on the window's own thread, which handles it once the start sequence is done.
        oMain.Invoke(New MethodInvoker(
            Sub()
                AppDomain.CurrentDomain.SetData("Start", String.Join("|", oMain.P_App_AppCfg.P_DBType, oMain.P_EmpresaActiva,
                    oMain.P_App_UsrCfg.P_UsrId, oMain.Text.ToUpper().Contains("EMPRESA: " & oMain.P_EmpresaActivaNombre.Trim().ToUpper()), oMain.P_SysTipoIva.lstSysTipoIva.Count > 0))
                Application.Exit()
            End Sub))
    End Sub

    <Fact>
    Public Sub MainWindow_OpensConnectedToPostgreSQLWithTheSeededCompany()
        ' The program starts as its start command starts it: CyriNex.exe as the entry assembly, in
        ' its folder, which holds config\SQLConfig.xml. It takes its first argument (here the test
        ' host's) as the name of a stored connection, so that one is stored.
        Dim cDir As String = AppContext.BaseDirectory
        Environment.CurrentDirectory = cDir
        Dim oCfg As New QuaneDex.ETConenctionsCfg
        oCfg.dtGrdConexiones.Rows.Add(1, Environment.GetCommandLineArgs()(1), "127.0.0.1:55432", "cyrinex", False, "cyrinex", "cyrinex", "")
        oCfg.SaveFile(cDir)
        Dim oDomain As AppDomain = AppDomain.CreateDomain("CyriNex", Nothing,
            New AppDomainSetup With {.ApplicationBase = cDir, .ConfigurationFile = IO.Path.Combine(cDir, "CyriNex.exe.config")})
        Dim oThread As New Threading.Thread(Sub() oDomain.ExecuteAssembly(IO.Path.Combine(cDir, "CyriNex.exe")))
        oThread.SetApartmentState(Threading.ApartmentState.STA)
        oThread.Start()
        Dim cResult As String = Nothing
        For i As Integer = 1 To 120
            Threading.Thread.Sleep(500)
            oDomain.DoCallBack(AddressOf Probe)
            cResult = CStr(oDomain.GetData("Start"))
            If cResult IsNot Nothing Then Exit For
        Next
        oThread.Join(30000)
        Assert.Equal("PostgreSQL|1|1|True|True", cResult)
    End Sub

End Class
