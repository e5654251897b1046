Imports System.Data.SqlClient
Imports Xunit

''' <summary>
''' The Database collection makes xUnit build the shared fixture, which runs scripts/db.sh, before
''' these tests and keeps them from running in parallel with the other classes that share the same
''' database.
''' </summary>
<Collection("Database")>
Public Class BrisaNexTests

    <Fact>
    Public Sub Configuration_ReachesPostgreSQL()
        Dim oData = Database.NewData()
        Assert.True(oData.M_PruebaConexion())
        ' M_DBSQLExecReader returns the row's column values as a list in select order, so index 0
        ' is the first column; when no row matches the list is empty, as the round-trip test's
        ' last check relies on.
        Dim oVersion As List(Of Object) = oData.M_DBSQLExecReader("select n_version from Sys_Cfg")
        Assert.Equal(2.8D, CDec(oVersion(0)))
        Assert.Equal(1, CInt(oData.M_DBSQLExecReader("select spr_int from Sys_Parameters where spr_id = 1254")(0)))
    End Sub

    <Fact>
    Public Sub Configuration_WrongServerFails()
        ' Nothing is expected to listen on port 1, so opening the connection fails; ThrowsAny
        ' accepts any exception type, but M_PruebaConexion must throw rather than return False.
        Assert.ThrowsAny(Of Exception)(Sub() Database.NewData("127.0.0.1:1").M_PruebaConexion())
    End Sub

    <Fact>
    Public Sub TopSubQueries_RunAsTheSearchScreenWritesThem()
        Dim oData = Database.NewData()
        ' The deletes run before the inserts as well as in Finally, so rows left under these high
        ' ids by an interrupted run cannot make the inserts fail.
        Dim aKey = {Database.P("@id", 910001)}
        oData.M_DBSQLWrite("delete from Inv_Comm where ifm_ifx_id = @id", aKey)
        oData.M_DBSQLWrite("delete from Inv_Emitida where ife_id = @id", aKey)
        Try
            ' The second argument of Assert.True is the failure message, here the library's last
            ' error text.
            Assert.True(oData.M_DBSQLWrite("insert into Inv_Emitida (ife_id, ife_acy_id, ife_stf_id, ife_eminum) values (@id, 1, 1, 'T-1')", aKey), oData.P_ErrorDescription)
            Dim cInsComm = "insert into Inv_Comm (ifm_id, ifm_ifx_id, ifm_001001, ifm_01001r, ifm_dat_cr) values (@comm, @id, @state, @aeat, @date)"
            ' Two parts of one invoice: the earlier has state 1 and answer 1, the later has state
            ' 3 and answer 2. Each subquery orders by ifm_dat_cr desc and takes the first row, so
            ' the later part decides estado, estadoAEAT and the filter.
            Assert.True(oData.M_DBSQLWrite(cInsComm, {Database.P("@comm", 910002), Database.P("@id", 910001), Database.P("@state", 1), Database.P("@aeat", 1), Database.P("@date", New Date(2024, 1, 1))}), oData.P_ErrorDescription)
            Assert.True(oData.M_DBSQLWrite(cInsComm, {Database.P("@comm", 910003), Database.P("@id", 910001), Database.P("@state", 3), Database.P("@aeat", 2), Database.P("@date", New Date(2024, 2, 1))}), oData.P_ErrorDescription)

            ' Inv_EmitidaBus.vb: the search statement and the state filter.
            Dim cSql As String = "select Inv_Emitida.ife_id," &
                " Inv_Emitida.ife_eminum," &
                " Inv_Emitida.ife_facdat," &
                " Inv_Emitida.ife_factot," &
                " Inv_Emitida.ife_recnif," &
                " Inv_Emitida.ife_recnom," &
                " Sys_TipoEmit.stf_text," &
                "(select top 1 tb2_name from Inv_Comm inner join Sys_Tab2 as Status on Inv_Comm.ifm_001001 = Status.tb2_code and Status.tb2_tb1_id = 1001 and Inv_Comm.ifm_ifx_id = Inv_Emitida.ife_id order by ifm_dat_cr desc) as estado," &
                " isnull(EstadoAEAT.tb2_name,'') as estadoAEAT," &
                " ife_faccon," &
                " ife_pencom," &
                " ife_errfor" &
                " from Inv_Emitida" &
                " Inner join Sys_TipoEmit on Inv_Emitida.ife_stf_id = Sys_TipoEmit.stf_id" &
                " left outer join Sys_Tab2 as EstadoAEAT on EstadoAEAT.tb2_tb1_id = 1001 and EstadoAEAT.tb2_code in (1,2,3) and EstadoAEAT.tb2_code = (select top 1 ifm_01001r from Inv_Comm where Inv_Comm.ifm_ifx_id = Inv_Emitida.ife_id order by ifm_dat_cr desc)" &
                " where Inv_Emitida.ife_acy_id = 1"
            ' The later part has state 3, so the test invoice passes; a single row also needs no
            ' other company-1 invoice whose latest part has state 3.
            cSql &= " and (select top 1 Inv_Comm.ifm_001001 from Inv_Comm where Inv_Comm.ifm_ifx_id = Inv_Emitida.ife_id order by ifm_dat_cr desc) = " & "3"

            ' The statement keeps SQL Server syntax (top 1, isnull) although the connection is
            ' configured for PostgreSQL; a failure gives Nothing, with the reason in
            ' P_ErrorDescription.
            Dim oTable As DataTable = oData.M_DBSQLExec(cSql, "SQLRESULT", False, False, Nothing)
            Assert.True(oTable IsNot Nothing, oData.P_ErrorDescription)
            Assert.Equal(1, oTable.Rows.Count)
            ' Both texts are Sys_Tab2 names of table 1001: code 3 for estado and code 2 for
            ' estadoAEAT, the later part's values.
            Assert.Equal("Incorrecto", oTable.Rows(0)("estado"))
            Assert.Equal("Aceptado con errores", oTable.Rows(0)("estadoAEAT"))
        Finally
            oData.M_DBSQLWrite("delete from Inv_Comm where ifm_ifx_id = @id", aKey)
            oData.M_DBSQLWrite("delete from Inv_Emitida where ife_id = @id", aKey)
        End Try
    End Sub

    <Fact>
    Public Sub TextValue_ComparesWithANumberColumn()
        ' Inv_BienInversionEdi.vb: the invoice id comes as the form's text parameter.
        Dim oData = Database.NewData()
        Dim aKey = {Database.P("@id", 910011)}
        oData.M_DBSQLWrite("delete from Inv_Emitida where ife_id = @id", aKey)
        Try
            Assert.True(oData.M_DBSQLWrite("insert into Inv_Emitida (ife_id, ife_acy_id, ife_eminum) values (@id, 1, 'T-11')", aKey), oData.P_ErrorDescription)
            ' The id goes in as the string "910011" against the numeric ife_id; the inner join
            ' also needs company 1 in Acc_Company for a row to come back.
            Dim lst = oData.M_DBSQLExecReader("select ife_eminum, ife_eminif, acy_name, ife_ge1_em, ife_std_em, ife_facdat from Inv_Emitida Inner join Acc_Company on ife_acy_id = acy_id and ife_id = @ife_id", {Database.P("@ife_id", "910011")})
            Assert.True(lst.Count > 0, oData.P_ErrorDescription)
            Assert.Equal("T-11", lst(0))
        Finally
            oData.M_DBSQLWrite("delete from Inv_Emitida where ife_id = @id", aKey)
        End Try
    End Sub

    <Fact>
    Public Sub BracketedNames_RunAsTheUpgradeWritesThem()
        Dim oData = Database.NewData()
        ' _WinMain.Version_2_8, on the row the schema already holds.
        Assert.True(oData.M_DBSQLWrite("update Sys_TipoIvaRec set [stq_code] = '0.62', [stq_text] = '0.62%' where [stq_id] = 10"), oData.P_ErrorDescription)
        ' The update writes fixed values, so no cleanup follows: a second run leaves the row as
        ' the first left it.
        Assert.Equal("0.62%", CStr(oData.M_DBSQLExecReader("select stq_text from Sys_TipoIvaRec where stq_id = 10")(0)))
    End Sub

    <Fact>
    Public Sub CodeTableIds_ComeBackAsBytes()
        ' SysTipos reads the ids with Field(Of Byte), as SqlClient returns tinyint.
        Dim oTable As DataTable = Database.NewData().M_DBSQLExec("select stn_id, stn_code, stn_text from Sys_TipoNoSuj", "TMP_TIPONOSUJ", False, False, Nothing)
        ' Field(Of Byte) throws InvalidCastException when the column holds another integer type,
        ' so this checks the column's type as well as the value 1.
        Assert.Equal(CByte(1), oTable.Select("stn_code = 'N1'")(0).Field(Of Byte)(0))
    End Sub

    <Fact>
    Public Sub CreateAppendSave_RoundTripOnSysTab2()
        Dim oData = Database.NewData()
        ' In every test here M_DBCreate creates the table in the set before M_DBAppend adds rows
        ' to it by the same name.
        Dim oTable As DataTable = oData.M_DBCreate("Sys_Tab2", "tb2_tb1_id = @lotab", {Database.P("lotab", 22)})
        Assert.True(oTable IsNot Nothing, oData.P_ErrorDescription)
        ' With True the new row already has a positive tb2_id before any save; with False, as in
        ' the rolled-back save test, the caller sets the id.
        Dim oRow As DataRow = oData.M_DBAppend("Sys_Tab2", True)
        Dim nId As Integer = CInt(oRow("tb2_id"))
        Assert.True(nId > 0)
        oRow("tb2_tb1_id") = 22
        oRow("tb2_code") = 5
        oRow("tb2_name") = "Informes de prueba"
        Assert.True(oData.M_DBSave("Sys_Tab2"), oData.P_ErrorDescription)

        ' The test never sets tb2_syu_cr or tb2_dat_cr; the checks expect the save to fill them
        ' with user 1 and today's date.
        Dim oSaved As List(Of Object) = oData.M_DBSQLExecReader("select tb2_name, tb2_syu_cr, tb2_dat_cr from Sys_Tab2 where tb2_id = @id", {Database.P("@id", nId)})
        Assert.Equal("Informes de prueba", oSaved(0))
        Assert.Equal(1, CInt(oSaved(1)))
        Assert.Equal(Date.Today, CDate(oSaved(2)).Date)

        oRow("tb2_name") = "Informes"
        ' The edited row is marked with Q_Updated before saving, as the Sys_User and Sys_CommCfg
        ' tests also do.
        oRow("Q_Updated") = True
        Assert.True(oData.M_DBSave("Sys_Tab2"), oData.P_ErrorDescription)
        Assert.Equal("Informes", oData.M_DBSQLExecReader("select tb2_name from Sys_Tab2 where tb2_id = @id", {Database.P("@id", nId)})(0))

        ' M_DBDelete only marks the row by id; it leaves the database on the next M_DBSave, which
        ' the empty final query confirms.
        oData.M_DBDelete("Sys_Tab2", nId)
        Assert.True(oData.M_DBSave("Sys_Tab2"), oData.P_ErrorDescription)
        Assert.Empty(oData.M_DBSQLExecReader("select tb2_name from Sys_Tab2 where tb2_id = @id", {Database.P("@id", nId)}))
    End Sub

    <Fact>
    Public Sub Save_WritesColumnsNamedWithAt()
        ' The user screen edits Sys_User's mail columns (syu_@serve, syu_@ssl ...).
        Dim oData = Database.NewData()
        ' Rows.Find throws without a primary key, so this overload taking id 1 must give the
        ' loaded table one; user 1 must exist.
        Assert.True(oData.M_DBCreate("SYS_USER", 1) IsNot Nothing, oData.P_ErrorDescription)
        Dim oRow As DataRow = oData.Tables("SYS_USER").Rows.Find(1)
        ' The current value is written back in Finally with a plain update, so the user row ends
        ' as it started even if the save fails.
        Dim cServer As String = CStr(oRow("syu_@serve"))
        Try
            oRow("syu_@serve") = "smtp.example"
            oRow("Q_Updated") = True
            Assert.True(oData.M_DBSave("SYS_USER"), oData.P_ErrorDescription)
            Assert.Equal("smtp.example", oData.M_DBSQLExecReader("select syu_@serve from Sys_User where syu_id = 1")(0))
        Finally
            oData.M_DBSQLWrite("update Sys_User set syu_@serve = @serve where syu_id = 1", {Database.P("@serve", cServer)})
        End Try
    End Sub

    <Fact>
    Public Sub Save2_CreatesTheCommunicationsRowOfANewCompany()
        ' _WinMain's mn_Comunicaciones_Configurar, for a company without a Sys_CommCfg row.
        Dim oData = Database.NewData()
        Dim aKey = {Database.P("@acy", 910200)}
        ' Deleting first leaves company 910200 without a Sys_CommCfg row, the case where M_DBSave2
        ' has to insert.
        oData.M_DBSQLWrite("delete from Sys_CommCfg where scc_acy_id = @acy", aKey)
        Try
            oData.M_DBCreate("Sys_CommCfg")
            Dim oRow As DataRow = oData.M_DBAppend("Sys_CommCfg", True)
            oRow("scc_acy_id") = 910200
            oRow("scc_mode") = 2
            oRow("Q_Updated") = True
            Assert.True(oData.M_DBSave2("Sys_CommCfg"), oData.P_ErrorDescription)
            Dim oSaved As List(Of Object) = oData.M_DBSQLExecReader("select scc_id, scc_mode from Sys_CommCfg where scc_acy_id = @acy", aKey)
            ' scc_id is read from the row after the save, so the check holds whether the row kept
            ' M_DBAppend's id or M_DBSave2 wrote one back.
            Assert.Equal(CInt(oRow("scc_id")), CInt(oSaved(0)))
            Assert.Equal(2, CInt(oSaved(1)))
        Finally
            oData.M_DBSQLWrite("delete from Sys_CommCfg where scc_acy_id = @acy", aKey)
        End Try
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub Save_KeepsTheRowsNewWhenAnotherRowFails(lSave2 As Boolean)
        Dim oData = Database.NewData()
        oData.M_DBCreate("Sys_Tab2", "tb2_tb1_id = @lotab", {Database.P("lotab", 23)})
        Dim oRow As DataRow = oData.M_DBAppend("Sys_Tab2", False)
        oRow("tb2_id") = 910301
        oRow("tb2_tb1_id") = 23
        Dim oDup As DataRow = oData.M_DBAppend("Sys_Tab2", False)
        ' Id 1 (Enero) exists, so this insert fails and the save is rolled back.
        oDup("tb2_id") = 1
        oDup("tb2_tb1_id") = 23
        Try
            Assert.False(If(lSave2, oData.M_DBSave2("Sys_Tab2"), oData.M_DBSave("Sys_Tab2")))
            ' The first row's insert is rolled back with the duplicate, and its Q_New flag must
            ' stay True.
            Assert.True(CBool(oRow("Q_New")))
        Finally
            oData.M_DBSQLWrite("delete from Sys_Tab2 where tb2_id = 910301")
        End Try
    End Sub

    <Fact>
    Public Sub SQLExecMulti_AddsEachResultAsATable()
        Dim oData = Database.NewData()
        ' Both selects go in one batch; each result set becomes a table under the name at the same
        ' position, so tb2_id 2 lands in TMP_FEB.
        Assert.True(oData.M_DBSQLExecMulti("select tb2_name from Sys_Tab2 where tb2_id = 1; select tb2_name from Sys_Tab2 where tb2_id = 2", {"TMP_ENE", "TMP_FEB"}))
        Assert.Equal("Febrero", oData.Tables("TMP_FEB").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Delete_ReportsATableWithoutTheDeletedFlag()
        Dim oData = Database.NewData()
        oData.M_DBSQLExec("select tb2_id from Sys_Tab2 where tb2_id = 1", "TMP_DEL")
        ' TMP_DEL comes from a plain select, without the deleted-flag column, and M_DBDelete
        ' returns -1 for such a table.
        Assert.Equal(-1, oData.M_DBDelete("TMP_DEL", 1))
    End Sub

End Class
