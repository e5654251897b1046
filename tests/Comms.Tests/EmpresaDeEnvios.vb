Imports Xunit
Imports CyriNexClass.Aeat
Imports CyriNexClass.Facturas

''' <summary>
''' What the send tests share: a company of the test's own, with the seed company's certificate and
''' endpoints (the local stand-in, scripts/standins.sh; the certificate, scripts/cert.sh), the send, and the
''' issued invoices they send.
''' </summary>
Friend NotInheritable Class EmpresaDeEnvios

    Public Shared Sub Crea(oData As BrisaNex.BrisaNex, nEmpresa As Integer, cNombre As String, Optional nAgencia As Integer = 1)
        ' As _WinMain_E_App_Init: the agency's dd-MM-yyyy dates are read in the program's culture.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        Dim cRaiz As String = AppContext.BaseDirectory
        While Not IO.File.Exists(IO.Path.Combine(cRaiz, "scripts", "cert.sh"))
            cRaiz = IO.Path.GetDirectoryName(cRaiz.TrimEnd(IO.Path.DirectorySeparatorChar))
        End While
        For Each cScript In {"cert.sh", "standins.sh"}
            Using oProc = Process.Start(New ProcessStartInfo("bash", IO.Path.Combine(cRaiz, "scripts", cScript)) With {.UseShellExecute = False})
                oProc.WaitForExit()
                Assert.Equal(0, oProc.ExitCode)
            End Using
        Next
        Dim aKey() As SqlClient.SqlParameter = {Database.P("@acy", nEmpresa), Database.P("@nombre", cNombre), Database.P("@agencia", nAgencia)}
        Assert.True(oData.M_DBSQLWrite("insert into Acc_Company (acy_id, acy_code, acy_name, acy_certyp, acy_cerfil, acy_cerpas) select @acy, 'A00000000', @nombre, acy_certyp, acy_cerfil, acy_cerpas from Acc_Company where acy_id = 1", aKey), oData.P_ErrorDescription)
        Assert.True(oData.M_DBSQLWrite("insert into Sys_CommCfg (scc_id, scc_acy_id, scc_code, scc_name, scc_mode, scc_agenci) values (@acy, @acy, 'A00000000', @nombre, 2, @agencia)", aKey), oData.P_ErrorDescription)
        Assert.True(oData.M_DBSQLWrite("insert into Sys_EndPoint (sep_id, sep_scc_id, sep_002001, sep_demo, sep_endpoi) select @acy * 100 + sep_id, @acy, sep_002001, sep_demo, sep_endpoi from Sys_EndPoint where sep_scc_id = 1", aKey), oData.P_ErrorDescription)
    End Sub

    ''' <summary>The company's sends and setup; its records go first, in each test's Dispose.</summary>
    Public Shared Sub Borra(oData As BrisaNex.BrisaNex, nEmpresa As Integer)
        Dim aKey() As SqlClient.SqlParameter = {Database.P("@acy", nEmpresa)}
        oData.M_DBSQLWrite("delete from Sys_Comm where scm_acy_id = @acy", aKey)
        oData.M_DBSQLWrite("delete from Sys_EndPoint where sep_scc_id = @acy", aKey)
        oData.M_DBSQLWrite("delete from Sys_CommCfg where scc_acy_id = @acy", aKey)
        oData.M_DBSQLWrite("delete from Acc_Company where acy_id = @acy", aKey)
    End Sub

    ''' <summary>
    ''' Com_Envio: fEnviar loads what is pending of the company and sends it, as BtEnviar does, with
    ''' every kind prepared; the program reports no error.
    ''' </summary>
    Public Shared Function Envia(Of T)(nEmpresa As Integer, fEnviar As Func(Of ETAeat, T)) As T
        Dim oComm As New ETAeat(Database.NewData(), nEmpresa, IntPtr.Zero)
        Dim cAviso As String = String.Empty
        AddHandler oComm.E_Message, Sub(cMsg As String, nTipo As EventLogEntryType) If nTipo = EventLogEntryType.Error Then cAviso &= cMsg
        For Each pInfo In GetType(ETAeat.PreparaDatos).GetProperties
            pInfo.SetValue(oComm.P_PreparaDatos, True, Nothing)
        Next
        Dim oEnvio = fEnviar(oComm)
        Assert.Equal(String.Empty, cAviso)
        Return oEnvio
    End Function

    ''' <summary>Inv_EmitidaEdi: a new invoice with one VAT line, saved as its E_OkToSave and ET_F_Edit do.</summary>
    Public Shared Function Emitida(nEmpresa As Integer, cNumero As String, dFecha As Date, cNifEmisor As String, Optional nTipo As Integer = 1, Optional cFin As String = "",
                                   Optional nClave As Integer = 1, Optional nBase As Decimal = 100D) As Integer
        Dim oEdit = Database.NewData()
        oEdit.M_DBCreate("Inv_Emitida")
        Dim oRow As DataRow = oEdit.M_DBAppend("Inv_Emitida", True)
        For Each oPar In {("ife_acy_id", CObj(nEmpresa)), ("ife_stf_id", nTipo), ("ife_numend", cFin), ("ife_sto_1", nClave), ("ife_eminum", cNumero), ("ife_facdat", dFecha), ("ife_facope", dFecha),
                          ("ife_eminif", cNifEmisor), ("ife_ge1_em", 64), ("ife_recnif", "12345678Z"), ("ife_recnom", "Cliente"), ("ife_ge1_re", 64)}
            oRow(oPar.Item1) = oPar.Item2
        Next
        Dim oEmi As New Emitida(oEdit, oRow)
        Dim oIva As DataRow = oEdit.M_DBAppend("Inv_EmitidaIva", True)
        For Each oPar In {("ifv_ife_id", oRow("ife_id")), ("ifv_stv_id", CObj(1)), ("ifv_stt_id", 4), ("ifv_sts_id", 1), ("ifv_sujeta", 1), ("ifv_base", nBase), ("ifv_cuota", nBase * 0.21D)}
            oIva(oPar.Item1) = oPar.Item2
        Next
        oEmi.M_RefreshControls(True)
        Assert.Equal(String.Empty, oEmi.M_Save())
        Assert.True(oEdit.M_DBSave(""), oEdit.P_ErrorDescription)
        Return CInt(oRow("ife_id"))
    End Function

End Class
