Imports CyriNexClass
Imports CyriNexClass.Facturas
Imports Xunit

''' <summary>
''' The import jobs of CyriNexClass Interfaces: a CSV or AEAT XML file, or the ERP Velvovex over ODBC, read
''' into the lists the review shows, checked for duplicates and saved into the Inv_* tables with
''' their import process (Inx_Proc, Inx_X). Each test works on a company of its own.
''' </summary>
<Collection("Database")>
Public Class ImportTests

    ''' <summary>
    ''' Every row the tests read or write belongs to this company id. The constructor wipes the
    ''' company and creates it again, so each test starts with no invoices, processes or notices of
    ''' its own.
    ''' </summary>
    Private Const IdEmpresa As Integer = 910401
    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so each test gets this connection
    ''' and the constructor's cleanup. The Database collection keeps these tests from running in
    ''' parallel with one another.
    ''' </summary>
    Private ReadOnly oData As BrisaNex.BrisaNex = Database.NewData()
    ''' <summary>
    ''' This collects what the import objects report through E_Message. The assertions join it into
    ''' their failure text, so a failed test shows the import's own messages.
    ''' </summary>
    Private ReadOnly lstMensajes As New List(Of String)

    Public Sub New()
        Dim aKey = {Database.P("@acy", IdEmpresa)}
        ' The statements run in order, children before parents: VAT lines, collections and
        ' payments before their invoices. Inv_Comm goes before Inx_X because its subquery finds
        ' the invoices through Inx_X; with Inx_X gone first, those notices would no longer be
        ' found. Inx_X goes before Inx_Proc for the same reason. The company is inserted last,
        ' with the same name in acy_odbcro that the ERP test opens as its ODBC data source.
        Dim aSql = {
            "delete from Inv_EmitidaIva where ifv_ife_id in (select ife_id from Inv_Emitida where ife_acy_id = @acy)",
            "delete from Inv_CobroEmitida where ice_ife_id in (select ife_id from Inv_Emitida where ife_acy_id = @acy)",
            "delete from Inv_RecibidaIva where irv_ifr_id in (select ifr_id from Inv_Recibida where ifr_acy_id = @acy)",
            "delete from Inv_PagoRecibida where icr_ifr_id in (select ifr_id from Inv_Recibida where ifr_acy_id = @acy)",
            "delete from Inv_Emitida where ife_acy_id = @acy",
            "delete from Inv_Recibida where ifr_acy_id = @acy",
            "delete from Inv_CobroMetalico where icm_acy_id = @acy",
            "delete from Inv_Comm where ifm_ifx_id in (select ixx_ifx_id from Inx_X inner join Inx_Proc on ixx_ixp_id = ixp_id where ixp_acy_id = @acy)",
            "delete from Inx_X where ixx_ixp_id in (select ixp_id from Inx_Proc where ixp_acy_id = @acy)",
            "delete from Inx_Proc where ixp_acy_id = @acy",
            "delete from Acc_Company where acy_id = @acy",
            "insert into Acc_Company (acy_id, acy_code, acy_name, acy_odbcro) values (@acy, 'B00000000', 'Empresa de importación', 'Velvovex')"}
        For Each cSql In aSql
            ' Each statement must succeed, and a failure reports the connection's error text. A
            ' failure here stops the test before it runs on stale rows.
            Assert.True(oData.M_DBSQLWrite(cSql, aKey), oData.P_ErrorDescription)
        Next
    End Sub

    Private Function Fichero(cNombre As String) As String
        ' The test files are expected in a Data folder beside the test assembly.
        Return IO.Path.Combine(AppContext.BaseDirectory, "Data", cNombre)
    End Function

    ''' <summary>
    ''' The signature matches the E_Message event. The entry type becomes a prefix, so an error is
    ''' stored as "Error: ...", which is the form the invalid-date test looks for.
    ''' </summary>
    Private Sub Mensaje(cMessage As String, nType As EventLogEntryType)
        lstMensajes.Add(nType.ToString & ": " & cMessage)
    End Sub

    ''' <summary>
    ''' oConData lets a second import read through another connection, as the duplicate test does.
    ''' The handler is attached before M_Start so that messages raised while reading are kept. The
    ''' helper fails the test at once if reading set P_HayError.
    ''' </summary>
    Private Function Csv(cNombre As String, Optional oConData As BrisaNex.BrisaNex = Nothing) As Interfaces.CsvFile
        Dim oCsv As New Interfaces.CsvFile(If(oConData, oData)) With {.P_File = Fichero(cNombre)}
        AddHandler oCsv.E_Message, AddressOf Mensaje
        oCsv.M_Start(IdEmpresa)
        Assert.False(oCsv.P_HayError, String.Join(Environment.NewLine, lstMensajes))
        Return oCsv
    End Function

    ' The stored connection that the import screens read from the working folder.
    Private Sub GuardaConexiones()
        Dim oCfg As New QuaneDex.ETConenctionsCfg
        ' The row's second value is the test host's first command-line argument. The rest describe
        ' the local server at port 55432 as written.
        oCfg.dtGrdConexiones.Rows.Add(1, Environment.GetCommandLineArgs()(1), "127.0.0.1:55432", "cyrinex", False, "cyrinex", "cyrinex", "")
        oCfg.SaveFile(AppContext.BaseDirectory)
    End Sub

    Private Function Valor(cSql As String) As Object
        Dim lst = oData.M_DBSQLExecReader(cSql, {Database.P("@acy", IdEmpresa)})
        Assert.True(lst IsNot Nothing AndAlso lst.Count > 0, cSql & " " & oData.P_ErrorDescription)
        Return lst(0)
    End Function

    <Fact>
    Public Sub CsvEmitidas_SeGuardanConSusIvasYSuProceso()
        ' Both invoices are NotFound because the constructor left the company with no invoices to
        ' match.
        Dim oCsv = Csv("FacturasEmitidas.txt")
        Assert.Equal(2, oCsv.lstFacturasEmitidas.Count)
        Assert.All(oCsv.lstFacturasEmitidas, Sub(f) Assert.Equal(FacturaImportacion.Statuses.NotFound, CType(f.P_StatusComm, FacturaImportacion.Statuses)))

        oCsv.M_Save()
        Assert.False(oCsv.P_HayError, String.Join(Environment.NewLine, lstMensajes))

        ' The total of 121 is the base of 100 plus the quota of 21 checked two lines below. Rate
        ' id 4 is 21 %, as the quota tests also use it.
        Assert.Equal(121D, CDec(Valor("select ife_factot from Inv_Emitida where ife_acy_id = @acy and ife_eminum = 'CSV-E-1'")))
        ' TrimEnd removes the padding that the text columns return.
        Assert.Equal("Cliente Uno, S.A.", CStr(Valor("select ife_recnom from Inv_Emitida where ife_acy_id = @acy and ife_eminum = 'CSV-E-1'")).TrimEnd)
        Assert.Equal(21D, CDec(Valor("select ifv_cuota from Inv_EmitidaIva inner join Inv_Emitida on ifv_ife_id = ife_id where ife_acy_id = @acy and ife_eminum = 'CSV-E-1'")))
        Assert.Equal(4, CInt(Valor("select ifv_stt_id from Inv_EmitidaIva inner join Inv_Emitida on ifv_ife_id = ife_id where ife_acy_id = @acy and ife_eminum = 'CSV-E-1'")))
        ' One CSV process (type 3) linking both invoices (Inx_X type 1).
        Assert.Equal(3, CInt(Valor("select ixp_003001 from Inx_Proc where ixp_acy_id = @acy")))
        ' Joining Inx_X to Inv_Emitida through ixx_ifx_id counts only links of this company's
        ' process that point at issued invoices.
        Assert.Equal(2L, CLng(Valor("select count(*) from Inx_X inner join Inx_Proc on ixx_ixp_id = ixp_id inner join Inv_Emitida on ixx_ifx_id = ife_id where ixp_acy_id = @acy and ixx_001001 = 1")))
    End Sub

    <Fact>
    Public Sub CsvRecibidas_SeGuardanConSusIvas()
        ' The file holds exactly one received invoice; Single fails otherwise.
        Dim oCsv = Csv("FacturasRecibidas.txt")
        ' Without PERIODO/EJERCICIO columns the period comes from the accounting date (FECHA_CONT).
        Assert.Equal(2026, oCsv.lstFacturasRecibidas.Single.ifr_ejerci)

        oCsv.M_Save()
        Assert.False(oCsv.P_HayError, String.Join(Environment.NewLine, lstMensajes))

        Assert.Equal("B22222222", CStr(Valor("select ifr_eminif from Inv_Recibida where ifr_acy_id = @acy and ifr_eminum = 'CSV-R-1'")).TrimEnd)
        Assert.Equal(60.5D, CDec(Valor("select ifr_factot from Inv_Recibida where ifr_acy_id = @acy and ifr_eminum = 'CSV-R-1'")))
        ' Together with the total of 60.5, the base of 50 leaves a quota of 10.5, which is 21 % of
        ' 50.
        Assert.Equal(50D, CDec(Valor("select irv_base from Inv_RecibidaIva inner join Inv_Recibida on irv_ifr_id = ifr_id where ifr_acy_id = @acy")))
    End Sub

    ''' <summary>A second import of a saved file finds each record and marks it for modification.</summary>
    <Fact>
    Public Sub CsvCobrosMetalico_SeGuardanYLaSegundaImportacionEsDuplicada()
        Dim oCsv = Csv("CobrosMetalico.txt")
        Assert.Equal(FacturaImportacion.Statuses.NotFound, CType(oCsv.lstCobrosMetalico.Single.P_StatusComm, FacturaImportacion.Statuses))
        oCsv.M_Save()
        Assert.False(oCsv.P_HayError, String.Join(Environment.NewLine, lstMensajes))
        ' This id is kept to compare with the one the second import reports as its duplicate.
        Dim nId As Integer = CInt(Valor("select icm_id from Inv_CobroMetalico where icm_acy_id = @acy and icm_recnif = 'A11111111' and icm_year = 2026"))
        Assert.Equal(7500D, CDec(Valor("select icm_factot from Inv_CobroMetalico where icm_acy_id = @acy")))

        ' The second read goes through a connection of its own, so its duplicate check finds the
        ' rows the first import saved in the database.
        Dim oOtra = Csv("CobrosMetalico.txt", Database.NewData())
        Dim oCobro = oOtra.lstCobrosMetalico.Single
        Assert.Equal(FacturaImportacion.Statuses.Found, CType(oCobro.P_StatusComm, FacturaImportacion.Statuses))
        ' The list of duplicates holds exactly the saved cash collection, and nothing more.
        Assert.Equal({nId}, oCobro.P_CobrosMetalicoDuplidados.ToArray)
    End Sub

    ''' <summary>
    ''' The ERP over ODBC (data source Velvovex made by scripts/erp.sh): its pending issued and
    ''' received invoices, collections and payments are read, saved, and their batch is no longer
    ''' pending in the ERP.
    ''' </summary>
    <Fact>
    Public Sub Velvovex_LeeElErpPorOdbcYGuarda()
        Dim cDir As String = AppContext.BaseDirectory
        ' The loop climbs from the output folder to the first folder that has scripts/erp.sh.
        While Not IO.File.Exists(IO.Path.Combine(cDir, "scripts", "erp.sh"))
            cDir = IO.Path.GetDirectoryName(cDir.TrimEnd(IO.Path.DirectorySeparatorChar))
        End While
        ' The script runs through bash with no shell, and the test waits for it to finish. A
        ' nonzero exit fails the test before the ERP is opened.
        Using oProc As Process = Process.Start(New ProcessStartInfo("bash", IO.Path.Combine(cDir, "scripts", "erp.sh")) With {.UseShellExecute = False})
            oProc.WaitForExit()
            Assert.Equal(0, oProc.ExitCode)
        End Using
        Dim oErp As New Interfaces.Velvovex.BrisaNexOdbc("Velvovex")
        ' Every ERP batch is flagged pending again. A previous run cleared the flag (see the last
        ' assertion), and without pending batches nothing would be read.
        Assert.True(oErp.M_DBSQLWrite("update EDI_ENVI_ALVIRIO set eds_siipen = 1"), oErp.P_ErrorDescription)

        ' Each flag turns on one of the four lists that M_Start fills.
        Dim oVelvovex As New Interfaces.Velvovex(oData) With {.P_FacturasEmitidas = True, .P_FacturasRecibidas = True, .P_CobrosEmitidas = True, .P_PagosRecibidas = True}
        AddHandler oVelvovex.E_Message, AddressOf Mensaje
        ' An empty string from the connection check means the company's ERP link works.
        Assert.Equal(String.Empty, oVelvovex.PruebaConexionVelvovex(IdEmpresa))
        oVelvovex.M_Start(IdEmpresa)
        Assert.False(oVelvovex.P_HayError, String.Join(Environment.NewLine, lstMensajes))
        ' The numbers are sorted first, so the order in which the ERP returns rows does not
        ' matter.
        Assert.Equal({"A0001", "A0002"}, oVelvovex.lstFacturasEmitidas.Select(Function(f) f.ife_eminum).OrderBy(Function(x) x).ToArray)
        ' A0002's receiver has a foreign identifier, and this is why its document type is stored
        ' as 5 further down.
        Assert.Equal("FR12345678901", oVelvovex.lstFacturasEmitidas.Single(Function(f) f.ife_eminum = "A0002").ife_recnif)
        Assert.Equal("F-77", oVelvovex.lstFacturasRecibidas.Single.ifr_eminum)
        Assert.Equal(121D, oVelvovex.lstCobrosEmitidas.Single.ice_total)
        Assert.Equal("P-1", oVelvovex.lstPagosRecibidas.Single.icr_eminum)
        ' Clean ERP lines (S1 at 21 %, E2 at 0 %) come in without notices.
        Assert.All(oVelvovex.lstFacturasEmitidas, Sub(f) Assert.True(String.IsNullOrEmpty(f.P_Incidencias), f.P_Incidencias))

        ' M_Save writes the four lists and one import process, and it clears the ERP batch's
        ' pending flag.
        oVelvovex.M_Save()
        Assert.False(oVelvovex.P_HayError, String.Join(Environment.NewLine, lstMensajes))
        Assert.Equal(21D, CDec(Valor("select ifv_cuota from Inv_EmitidaIva inner join Inv_Emitida on ifv_ife_id = ife_id where ife_acy_id = @acy and ife_eminum = 'A0001'")))
        ' Document types: NIF-IVA (1) for the Spanish client and supplier, another document (5) abroad.
        Assert.Equal(1, CInt(Valor("select ife_std_re from Inv_Emitida where ife_acy_id = @acy and ife_eminum = 'A0001'")))
        Assert.Equal(5, CInt(Valor("select ife_std_re from Inv_Emitida where ife_acy_id = @acy and ife_eminum = 'A0002'")))
        Assert.Equal(1, CInt(Valor("select ifr_std_em from Inv_Recibida where ifr_acy_id = @acy and ifr_eminum = 'F-77'")))
        Assert.Equal(121D, CDec(Valor("select ice_total from Inv_CobroEmitida inner join Inv_Emitida on ice_ife_id = ife_id where ife_acy_id = @acy and ife_eminum = 'A0001'")))
        Assert.Equal(60.5D, CDec(Valor("select icr_total from Inv_PagoRecibida inner join Inv_Recibida on icr_ifr_id = ifr_id where ifr_acy_id = @acy and ifr_eminum = 'F-77'")))
        ' The process type of the ERP import is 1, while the CSV import gets 3.
        Assert.Equal(1, CInt(Valor("select ixp_003001 from Inx_Proc where ixp_acy_id = @acy")))
        ' No saved invoice carries a format error.
        Assert.Equal(0L, CLng(Valor("select count(*) from Inv_Emitida where ife_acy_id = @acy and ife_errfor <> 0")))
        Assert.Equal(0, CInt(oErp.M_DBSQLExec("select eds_siipen from EDI_ENVI_ALVIRIO where eds_id = 1", "T_PENDIENTE").Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' An AEAT SuministroLRFacturasEmitidas document (in its SOAP envelope) read by AeatFile, with the
    ''' program's es-ES dates; its F4 summary invoice keeps the end of its range.
    ''' </summary>
    <Fact>
    Public Sub AeatXml_FacturasEmitidas()
        ' The culture is kept and restored in Finally, so the tests that follow on this thread do
        ' not run under es-ES.
        Dim oCultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        Try
            Dim oAeat As New Interfaces.AeatFile(oData) With {.P_File = Fichero("SuministroFacturasEmitidas.xml")}
            AddHandler oAeat.E_Message, AddressOf Mensaje
            oAeat.M_Start(IdEmpresa)
            Assert.False(oAeat.P_HayError, String.Join(Environment.NewLine, lstMensajes))
            Assert.Equal(2, oAeat.lstFacturasEmitidas.Count)
            Dim oFactura = oAeat.lstFacturasEmitidas(0)
            Assert.Equal("XML-E-1", oFactura.ife_eminum)
            Assert.Equal(New Date(2026, 3, 15), oFactura.ife_facdat)
            ' Period 3 matches the March invoice date.
            Assert.Equal(CByte(3), oFactura.ife_period)
            ' The total of 242 with a quota of 42 leaves a base of 200, which is 21 % at rate id
            ' 4.
            Assert.Equal(242D, oFactura.ife_factot)
            Assert.Equal("A11111111", oFactura.ife_recnif)
            Dim oIva = oFactura.P_Ivas.Single
            Assert.Equal(42D, oIva.ifv_cuota)
            Assert.Equal(CByte(4), oIva.ifv_stt_id)
            Assert.Equal(FacturaImportacion.Statuses.NotFound, CType(oFactura.P_StatusComm, FacturaImportacion.Statuses))
            Dim oResumen = oAeat.lstFacturasEmitidas(1)
            ' The summary invoice is stored with type id 9, and ife_numend holds the last number
            ' of its range.
            Assert.Equal(CByte(9), oResumen.ife_stf_id)
            Assert.Equal("XML-F4-9", oResumen.ife_numend)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = oCultura
        End Try
    End Sub

    ''' <summary>The same document with its payload right after the Body tag, on the same line.</summary>
    <Fact>
    Public Sub AeatXml_CuerpoSinSaltoDeLinea()
        ' A temporary folder keyed by the company id holds a copy with the same file name as the
        ' original.
        Dim cDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "aeatxml" & IdEmpresa)
        IO.Directory.CreateDirectory(cDir)
        Dim cFile As String = IO.Path.Combine(cDir, "SuministroFacturasEmitidas.xml")
        ' Removing the line feed after the Body tag puts the payload on the same line as that tag.
        IO.File.WriteAllText(cFile, IO.File.ReadAllText(Fichero("SuministroFacturasEmitidas.xml")).Replace("<soapenv:Body>" & vbLf, "<soapenv:Body>"))
        Dim oAeat As New Interfaces.AeatFile(oData) With {.P_File = cFile}
        AddHandler oAeat.E_Message, AddressOf Mensaje
        oAeat.M_Start(IdEmpresa)
        Assert.False(oAeat.P_HayError, String.Join(Environment.NewLine, lstMensajes))
        ' Both invoices are still read, so the reader does not need a line break after Body.
        Assert.Equal(2, oAeat.lstFacturasEmitidas.Count)
    End Sub

    ''' <summary>
    ''' A collection or payment whose invoice date is not yyyyMMdd finds no invoice, and was left out of
    ''' the save without a word: the file is refused instead.
    ''' </summary>
    <Theory>
    <InlineData("Cobros.txt", "COBRO")>
    <InlineData("Pagos.txt", "PAGO")>
    Public Sub Csv_CobroOPagoConFechaDeFacturaNoValida_EsError(cNombre As String, cTipo As String)
        Dim cDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "csvfecha" & IdEmpresa)
        IO.Directory.CreateDirectory(cDir)
        Dim cFile As String = IO.Path.Combine(cDir, cNombre)
        ' Only the last three column names depend on cTipo, so one body builds both the
        ' collections file and the payments file. In the data row, FECHA_EXP is dd/MM/yyyy while
        ' FECHA_OPER is yyyyMMdd. The issued date therefore cannot match the invoice that the file
        ' names.
        IO.File.WriteAllText(cFile, String.Join(vbTab, {"ID_CAB", "NIF_FACT_EMI", "ID_PAIS_EMI", "TIPO_DOC_EMI", "NUM_FACT", "FECHA_EXP", "FECHA_OPER", "IMPT_TOT", "MEDIO_" & cTipo, "CUENTA_" & cTipo, "NUM_" & cTipo}) & vbCrLf &
                                    String.Join(vbTab, {"1", "B00000000", "ES", "02", "CSV-E-1", "10/01/2026", "20260120", "121.00", "01", "", "C-1"}) & vbCrLf)
        Dim oCsv As New Interfaces.CsvFile(oData) With {.P_File = cFile}
        AddHandler oCsv.E_Message, AddressOf Mensaje
        oCsv.M_Start(IdEmpresa)
        ' Reading must refuse the file. It must not pass and then drop the row when saving.
        Assert.True(oCsv.P_HayError, String.Join(Environment.NewLine, lstMensajes))
        ' The prefix comes from Mensaje, and the message names the data line.
        Assert.Contains(lstMensajes, Function(m) m.StartsWith("Error: La línea 1 "))
    End Sub

    <Fact>
    Public Sub Csv_NombreNoReconocido_EsError()
        ' The kind of data is chosen from the file name. A name outside the recognized ones sets
        ' P_HayError, and the lists are not checked here.
        Dim oCsv As New Interfaces.CsvFile(oData) With {.P_File = Fichero("Otros.txt")}
        AddHandler oCsv.E_Message, AddressOf Mensaje
        oCsv.M_Start(IdEmpresa)
        Assert.True(oCsv.P_HayError)
    End Sub

    ''' <summary>
    ''' Interfaces > Buscar proceso de importación, in the company of the import: the saved CSV process
    ''' is listed, opens with its invoices, "No enviar" takes them out of the pending sends, and
    ''' deleting it takes its records with it.
    ''' </summary>
    <Fact>
    Public Sub ProcesoImportacion_SeBuscaSeAbreNoSeEnviaYSeBorra()
        ' This saves one CSV process with its two issued invoices, which the screens then search,
        ' open and delete.
        Csv("FacturasEmitidas.txt").M_Save()
        Dim nProceso As Integer = CInt(Valor("select ixp_id from Inx_Proc where ixp_acy_id = @acy"))
        ' The ids of the linked invoices are kept as @ifx parameters before the delete. Once the
        ' links are gone, they are the only way to check that nothing of each invoice remains.
        Dim aFacturas = oData.M_DBSQLExec("select ixx_ifx_id from Inx_X where ixx_ixp_id = @ixp", "T_FACTURAS", False, False, {Database.P("@ixp", nProceso)}).Rows.Cast(Of DataRow).Select(Function(r) Database.P("@ifx", r(0))).ToArray
        ' The connection file must exist before Screens starts, because the screens read it from
        ' the working folder.
        GuardaConexiones()
        Using s As New Screens
            ' The main window switches to the test company, so the search runs in that company.
            s.Main.M_CompanyChanged(IdEmpresa)
            Dim oBus = s.Open(Of CyriNex.Inx_ProcesoBus)(0)
            oBus.P_AssemblyName = "CyriNex"
            oBus.bt_Search.PerformClick()
            ' DoEvents lets the queued window work of the search finish before s.Check looks at
            ' what was shown.
            Application.DoEvents()
            s.Check()
            ' Exactly one process is found: the one just saved.
            Assert.Equal({nProceso}, oBus.P_ResultForm.P_TmpTable.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("ixp_id"))).ToArray)

            oBus.M_Open(nProceso)
            Dim oEdi = CType(s.Main.ActiveMdiChild, CyriNex.Inx_ProcesoEdi)
            s.Check()
            Assert.Equal(2, oEdi.P_Data.Tables("TMP_EMITIDAS").Rows.Count)
            ' This is the "No enviar" action on the open process. It applies to each of its
            ' invoices.
            Screens.Ctl(Of TormeLio.ET_C_Button)(oEdi, "btNewCancel").PerformClick()
            Application.DoEvents()
            s.Check()
            ' Each of the two invoices gets a notice in state 9, the same state the invoice tests
            ' see after "No enviar".
            Assert.Equal(2L, CLng(Valor("select count(*) from Inv_Comm inner join Inv_Emitida on ifm_ifx_id = ife_id where ife_acy_id = @acy and ifm_001001 = 9")))
            ' No invoice of the company is left pending to send.
            Assert.Equal(0L, CLng(Valor("select count(*) from Inv_Emitida where ife_acy_id = @acy and ife_pencom <> 0")))
            ' The edit window is closed before the delete so the process is no longer open.
            oEdi.Close()

            ' Deleting from the search must remove the process together with its invoices.
            oBus.M_Delete(nProceso)
            s.Check()
        End Using
        Assert.Equal(0L, CLng(Valor("select count(*) from Inx_Proc where ixp_acy_id = @acy")))
        Assert.Equal(0L, CLng(Valor("select count(*) from Inv_Emitida where ife_acy_id = @acy")))
        For Each oFactura In aFacturas
            ' The three counts are added into one value, so any remaining link, VAT line or notice
            ' of an invoice makes it nonzero.
            Assert.Equal(0L, CLng(oData.M_DBSQLExecReader("select (select count(*) from Inx_X where ixx_ifx_id = @ifx) + (select count(*) from Inv_EmitidaIva where ifv_ife_id = @ifx) + (select count(*) from Inv_Comm where ifm_ifx_id = @ifx)", {oFactura})(0)))
        Next
    End Sub

    ''' <summary>
    ''' The review of a CSV import of cash collections (Inx_Importa1, opened over Inx_Importa0): with a
    ''' row of its cash collections grid selected, the active record is that cash collection.
    ''' </summary>
    <Fact>
    Public Sub RevisionImportacion_CobroMetalicoActivo()
        ' The cash collections are read but not saved. The review works on the lists held in
        ' memory.
        Dim oCsv = Csv("CobrosMetalico.txt")
        GuardaConexiones()
        Using s As New Screens
            s.Main.M_CompanyChanged(IdEmpresa)
            Dim oImporta0 = s.Open(Of CyriNex.Inx_Importa0)(0)
            ' The read import is handed to the first screen, as if that screen had just run it.
            oImporta0.oCsv = oCsv
            ' Option 3 is the CSV import, the same value the last test sets before pressing
            ' Continuar.
            Screens.Ctl(Of TormeLio.ET_C_Rdo)(oImporta0, "RdoInterfaz").M_SetValue(CShort(3), False)
            Dim oImporta1 = s.Open(Of CyriNex.Inx_Importa1)(0)
            s.Check()
            ' The grid is reached late-bound through Object, and row 1, column 0 is selected.
            Screens.Ctl(Of Object)(oImporta1, "GrdMetalico").Select(1, 0)
            Dim oActivo As Object = oImporta1.M_GetCobroMetalicoActiva()
            ' The active record is the file's one cash collection, with the same NIF the save test
            ' looks for.
            Assert.Equal("A11111111", CType(oActivo, CobroMetalico).icm_recnif)
        End Using
    End Sub

    ''' <summary>
    ''' Interfaces > Importar Datos: a CSV file imported with Continuar, then the XML option picked
    ''' (as choosing an XML file does) before the review's Guardar. The CSV import is what is saved.
    ''' </summary>
    <Fact>
    Public Sub Importacion_OtraOpcionAntesDeGuardar_GuardaLaImportada()
        GuardaConexiones()
        Using s As New Screens
            s.Main.M_CompanyChanged(IdEmpresa)
            Dim oImporta0 = s.Open(Of CyriNex.Inx_Importa0)(0)
            Dim oRdo = Screens.Ctl(Of TormeLio.ET_C_Rdo)(oImporta0, "RdoInterfaz")
            oRdo.M_SetValue(CShort(3), False)
            Screens.Ctl(Of TormeLio.ET_C_TextBox)(oImporta0, "TxtCsvSelectedFile").M_SetValue(Fichero("FacturasEmitidas.txt"), False)
            Dim oContinuar = Screens.Ctl(Of TormeLio.ET_C_Button)(oImporta0, "CmdContinuar")
            ' Continuar starts the import, and the button stays disabled while it runs.
            oContinuar.Button.PerformClick()
            ' Both waits share this one limit, so the test allows 60 seconds in all before it
            ' gives up.
            Dim dFin = Date.Now.AddSeconds(60)
            ' Messages are pumped until Continuar is enabled again, which marks the end of the
            ' import.
            Do While Not oContinuar.P_Enabled AndAlso Date.Now < dFin
                Application.DoEvents()
            Loop
            ' The review, which the program opens when the import ends (the test host names its assembly).
            Dim oImporta1 = s.Open(Of CyriNex.Inx_Importa1)(0)
            s.Check()
            ' Option 2 is the XML import. It is picked after the review opens and before Guardar,
            ' as choosing an XML file would do.
            oRdo.M_SetValue(CShort(2), False)
            Screens.Ctl(Of ToolStripButton)(oImporta1, "btSave").PerformClick()
            ' A successful save closes the import window, and the test waits for it to be
            ' disposed.
            Do While Not oImporta0.IsDisposed AndAlso Date.Now < dFin
                Application.DoEvents()
            Loop
            s.Check()
            ' If the window is still open, the failure shows the messages the screens collected.
            Assert.True(oImporta0.IsDisposed, s.Texto)
        End Using
        ' The two invoices of the CSV file are saved. Switching the option did not change which
        ' import was written.
        Assert.Equal(2L, CLng(Valor("select count(*) from Inv_Emitida where ife_acy_id = @acy")))
    End Sub

End Class
