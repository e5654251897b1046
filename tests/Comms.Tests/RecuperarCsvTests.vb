Imports System.Reflection
Imports Xunit

''' <summary>
''' Com_RecuperarCSV, opened by Com_Consultar's Recuperar CSV with the query's rows: a send kept
''' without CSV takes, once ticked and saved (Archivo > Guardar y cerrar), the CSV the agency gives
''' for its records.
''' </summary>
<Collection("Database")>
Public Class RecuperarCsvTests

    Private Const IdEnvio As Integer = 910911
    Private Const IdFactura As Integer = 910912

    <Fact>
    Public Sub RecuperarCsv_EnvioMarcado_GuardaElCsvDeLaConsulta()
        Dim oData = Database.NewData()
        Dim aKey() As SqlClient.SqlParameter = {Database.P("@scm", IdEnvio), Database.P("@ifx", IdFactura)}
        Borra(oData)
        Assert.True(oData.M_DBSQLWrite("insert into Sys_Comm (scm_id, scm_acy_id, scm_002001, scm_csv) values (@scm, 1, 1, '')", aKey), oData.P_ErrorDescription)
        Assert.True(oData.M_DBSQLWrite("insert into Inv_Comm (ifm_id, ifm_ifx_id, ifm_scm_id, ifm_001001) values (@scm, @ifx, @scm, 10)", aKey), oData.P_ErrorDescription)
        Dim cCsv = "R" & Guid.NewGuid.ToString("N").Substring(0, 15).ToUpper

        ' The main window takes the test host's first argument as the name of a stored connection.
        Dim oCfg As New QuaneDex.ETConenctionsCfg
        oCfg.dtGrdConexiones.Rows.Add(1, Environment.GetCommandLineArgs()(1), "127.0.0.1:55432", "cyrinex", False, "cyrinex", "cyrinex", "")
        oCfg.SaveFile(AppContext.BaseDirectory)
        Using s As New Screens
            ' Com_Consultar.BtRecoverCSV: the query's rows (local record id and CSV) and the book.
            Dim dtConsulta As New DataTable("TMP_CONSULTA")
            dtConsulta.Columns.Add("id", GetType(Integer))
            dtConsulta.Columns.Add("aeatCSV", GetType(String))
            dtConsulta.Rows.Add(IdFactura, cCsv)
            s.Main.P_EspecialParametes.Add(dtConsulta)
            Dim oForm = s.Open(Of CyriNex.Com_RecuperarCSV)(1, "1")

            ' The user ticks the send's Marca cell.
            Dim oGrd = Screens.Ctl(Of TormeLio.ET_C_Grid)(oForm, "GrdDatos").grd_Datos
            Dim nFila = Enumerable.Range(oGrd.Rows.Fixed, oGrd.Rows.Count - oGrd.Rows.Fixed).First(Function(r) CStr(oGrd(r, oGrd.Cols.IndexOf("scm_csv"))) = cCsv)
            Dim oView = CType(GetType(C1.Win.C1FlexGrid.C1FlexGrid).GetProperty("View", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(oGrd, Nothing), DataGridView)
            oView(oGrd.Cols.IndexOf("marca"), nFila - oGrd.Rows.Fixed).Value = True
            Application.DoEvents()
            s.Check()

            s.Main.M_App_Save(False)
            Application.DoEvents()
            s.Check()
            Assert.True(oForm.IsDisposed, s.Texto)
        End Using

        Assert.Equal(cCsv, CStr(oData.M_DBSQLExecReader("select scm_csv from Sys_Comm where scm_id = @scm", {Database.P("@scm", IdEnvio)})(0)))
        Borra(oData)
    End Sub

    Private Shared Sub Borra(oData As BrisaNex.BrisaNex)
        oData.M_DBSQLWrite("delete from Inv_Comm where ifm_scm_id = @scm", {Database.P("@scm", IdEnvio)})
        oData.M_DBSQLWrite("delete from Sys_Comm where scm_id = @scm", {Database.P("@scm", IdEnvio)})
    End Sub

End Class
