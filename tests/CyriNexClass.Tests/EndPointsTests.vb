Imports System.Net
Imports System.Net.Sockets
Imports CyriNexClass
Imports CyriNexClass.Aeat
Imports Xunit

''' <summary>
''' CargaEndPoints: a company's Sys_EndPoint rows (joined to its Sys_CommCfg) become the endpoints
''' of the web-service clients, and the client the send and query code builds posts there.
''' </summary>
<Collection("Database")>
Public Class EndPointsTests

    ''' <summary>
    ''' A fixed id owned by these tests. Borra deletes its rows before and after each run, so a run
    ''' left unfinished cannot make the next run's inserts fail on duplicate keys.
    ''' </summary>
    Private Const IdEmpresa As Integer = 910301

    ''' <summary>scc_agenci 1 = AEAT, 4 = Bizkaia; each posts its own request to the company's URL.</summary>
    <Theory>
    <InlineData(1, "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>
    <InlineData(4, "http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>
    Public Sub ConsultaEmitidas_VaALaUrlDeLaEmpresa(nAgencia As Integer, cXmlNs As String)
        ' The port is chosen at run time, and the certificate folder is named after it, so
        ' separate runs use separate folders. The Finally block deletes the folder.
        Dim nPort As Integer = PuertoLibre()
        Dim cRuta As String = "/empresa" & nAgencia & "/fe"
        Dim oData = Database.NewData()
        Dim aKey = {Database.P("@acy", IdEmpresa)}
        Dim cDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "cyrinex-endpoints-" & nPort)
        Dim oListener As New HttpListener()
        oListener.Prefixes.Add("http://127.0.0.1:" & nPort & "/")
        oListener.Start()
        Try
            ' The certificate is created before the company row because that row stores the PFX
            ' path and the encrypted password.
            Dim cPfx As String = CertificadoDePrueba(cDir, "prueba")
            Borra(oData, aKey)
            Assert.True(oData.M_DBSQLWrite("insert into Acc_Company (acy_id, acy_code, acy_name, acy_certyp, acy_cerfil, acy_cerpas) values (@acy, 'B99999999', 'Empresa de endpoints', 1, @fil, @pas)",
                {Database.P("@acy", IdEmpresa), Database.P("@fil", cPfx), Database.P("@pas", CYRINEXClass_EncryptPass("prueba"))}), oData.P_ErrorDescription)
            Assert.True(oData.M_DBSQLWrite("insert into Sys_CommCfg (scc_id, scc_acy_id, scc_code, scc_name, scc_mode, scc_agenci) values (@acy, @acy, 'B99999999', 'Empresa de endpoints', 2, @agencia)",
                {Database.P("@acy", IdEmpresa), Database.P("@agencia", nAgencia)}), oData.P_ErrorDescription)
            ' Modo 2 (pruebas) reads the sep_demo = 1 rows only: the production row must be ignored.
            Dim cIns = "insert into Sys_EndPoint (sep_id, sep_scc_id, sep_002001, sep_demo, sep_endpoi) values (@id, @acy, 1, @demo, @url)"
            ' The trailing blanks after the test path matter: the request must still arrive at
            ' exactly cRuta. This checks that the stored URL is trimmed when the endpoints are
            ' loaded.
            Assert.True(oData.M_DBSQLWrite(cIns, {Database.P("@id", IdEmpresa), Database.P("@acy", IdEmpresa), Database.P("@demo", 1), Database.P("@url", "http://127.0.0.1:" & nPort & cRuta & "   ")}), oData.P_ErrorDescription)
            ' This production row (sep_demo 0) points to /produccion. If mode 2 read it, cRecibida
            ' would end in /produccion and the assertion on the path would fail.
            Assert.True(oData.M_DBSQLWrite(cIns, {Database.P("@id", IdEmpresa + 1), Database.P("@acy", IdEmpresa), Database.P("@demo", 0), Database.P("@url", "http://127.0.0.1:" & nPort & "/produccion")}), oData.P_ErrorDescription)

            ' The accept is started before the client call so the request is taken whenever it
            ' arrives. The thread then waits up to 60 s, so a client that never posts fails the
            ' assertions instead of hanging the test.
            Dim oPeticion = oListener.BeginGetContext(Nothing, Nothing)
            Dim cRecibida As String = Nothing
            Dim cCuerpo As String = Nothing
            Dim oAtiende As New Threading.Thread(
                Sub()
                    Try
                        ' On timeout the thread returns with cRecibida still Nothing, and the
                        ' first assertion reports it.
                        If Not oPeticion.AsyncWaitHandle.WaitOne(60000) Then Return
                        Dim ctx = oListener.EndGetContext(oPeticion)
                        cRecibida = ctx.Request.HttpMethod & " " & ctx.Request.Url.AbsolutePath
                        Using oLector As New IO.StreamReader(ctx.Request.InputStream)
                            cCuerpo = oLector.ReadToEnd()
                        End Using
                        ' The agency refuses it: the client records the fault and stops paging.
                        Dim aFalta = Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><soap:Fault><faultcode>soap:Server</faultcode><faultstring>[4102].Prueba</faultstring></soap:Fault></soap:Body></soap:Envelope>")
                        ' A SOAP fault is returned with HTTP 500. The client must read the fault
                        ' from that error response.
                        ctx.Response.StatusCode = 500
                        ctx.Response.ContentType = "text/xml; charset=utf-8"
                        ctx.Response.OutputStream.Write(aFalta, 0, aFalta.Length)
                        ctx.Response.Close()
                    Catch ex As Exception When TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is HttpListenerException
                        ' The test ended before any request came: the listener was closed.
                    End Try
                End Sub) With {.IsBackground = True}
            oAtiende.Start()

            Dim oAeat As New ETAeat(oData, IdEmpresa, IntPtr.Zero)
            Dim oParams = oAeat.M_ConsultaFacturasEmitidas(IdEmpresa, 2024, 1)
            ' Join makes sure the thread has written cRecibida and cCuerpo before they are read.
            oAtiende.Join()

            Assert.Equal("POST " & cRuta, cRecibida)
            ' The namespace of the request element depends on the agency code in the InlineData,
            ' so each agency is checked against its own value.
            Assert.Contains("ConsultaLRFacturasEmitidas xmlns=""" & cXmlNs & """", cCuerpo)
            Assert.Contains("<NIF>B99999999</NIF>", cCuerpo)
            ' The fault string "[4102].Prueba" comes back as errCode " 4102", with a leading
            ' space, exactly as the client builds it.
            Assert.Equal(" 4102", oParams.errCode)
        Finally
            ' Closing the listener ends any accept still pending, which the thread catches. Borra
            ' then removes the rows whether or not the assertions passed.
            oListener.Close()
            Borra(oData, aKey)
            If IO.Directory.Exists(cDir) Then IO.Directory.Delete(cDir, True)
        End Try
    End Sub

    ''' <summary>A company without communications setup gets the notice, not an exception.</summary>
    <Fact>
    Public Sub SinConfiguracion_AvisaYNoConsulta()
        Dim oData = Database.NewData()
        ' Removing the setup leaves this id with no Sys_CommCfg row, which is the case being
        ' tested.
        Borra(oData, {Database.P("@acy", IdEmpresa)})
        Dim oAeat As New ETAeat(oData, IdEmpresa, IntPtr.Zero)
        Dim cAviso As String = Nothing
        AddHandler oAeat.E_Message, Sub(cMessage As String, nTipo As EventLogEntryType) cAviso = cMessage
        ' The query returns Nothing and reports the notice through E_Message instead of throwing.
        Assert.Null(oAeat.M_ConsultaFacturasEmitidas(IdEmpresa, 2024, 1))
        Assert.Equal("Debe configurar las comuniacaciones antes de poder enviar/consultar", cAviso)
    End Sub

    Private Shared Sub Borra(oData As BrisaNex.BrisaNex, aKey() As SqlClient.SqlParameter)
        ' Endpoints go first, then the setup they reference through sep_scc_id, then the company,
        ' so no row is left pointing at a deleted one.
        oData.M_DBSQLWrite("delete from Sys_EndPoint where sep_scc_id = @acy", aKey)
        oData.M_DBSQLWrite("delete from Sys_CommCfg where scc_acy_id = @acy", aKey)
        oData.M_DBSQLWrite("delete from Acc_Company where acy_id = @acy", aKey)
    End Sub

    Private Shared Function PuertoLibre() As Integer
        ' Port 0 makes the system pick a free loopback port. The port is read and released so
        ' HttpListener can bind it.
        Dim oTcp As New TcpListener(IPAddress.Loopback, 0)
        oTcp.Start()
        Dim nPort = CType(oTcp.LocalEndpoint, IPEndPoint).Port
        oTcp.Stop()
        Return nPort
    End Function

    ''' <summary>A self-signed certificate in a PKCS#12 file, made with openssl, as the company's file.</summary>
    Private Shared Function CertificadoDePrueba(cDir As String, cPass As String) As String
        IO.Directory.CreateDirectory(cDir)
        Dim cPfx = IO.Path.Combine(cDir, "empresa.pfx")
        ' The first command makes a 2-day self-signed certificate with the company code as CN,
        ' with its key unencrypted (-nodes). The second packs both into empresa.pfx under cPass,
        ' using SHA1/3DES algorithms instead of openssl's defaults.
        For Each cArgs In {"req -x509 -newkey rsa:2048 -nodes -days 2 -subj /CN=B99999999 -keyout clave.pem -out cert.pem",
                           "pkcs12 -export -in cert.pem -inkey clave.pem -out empresa.pfx -passout pass:" & cPass & " -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1"}
            Using oProc = Process.Start(New ProcessStartInfo("openssl", cArgs) With {.WorkingDirectory = cDir, .UseShellExecute = False, .RedirectStandardError = True})
                ' Standard error is read to the end before waiting. Otherwise a full redirected
                ' pipe could block openssl, and WaitForExit would never return.
                oProc.StandardError.ReadToEnd()
                oProc.WaitForExit()
                Assert.Equal(0, oProc.ExitCode)
            End Using
        Next
        Return cPfx
    End Function

End Class
