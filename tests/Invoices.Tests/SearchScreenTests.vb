Imports Xunit

''' <summary>
''' Each search of the Facturas menu runs its SQL, written for SQL Server, on the program's
''' PostgreSQL database, with every filter of the screen ticked or without any.
''' </summary>
<Collection("Database")>
Public Class SearchScreenTests

    <Theory>
    <InlineData("Inv_EmitidaBus")>
    <InlineData("Inv_CobroEmitidaBus")>
    <InlineData("Inv_BienInversionBus")>
    <InlineData("Inv_OpIntracomBus")>
    <InlineData("Inv_RecibidaBus")>
    <InlineData("Inv_PagoRecibidaBus")>
    <InlineData("Inv_CobroMetalicoBus")>
    <InlineData("Inv_OpSeguroBus")>
    <InlineData("Inv_AgenciaViajesBus")>
    Public Sub Busqueda_SinFiltrosYConTodos_SeEjecuta(cForm As String)
        Using s As New Screens
            Dim oBus = CType(s.Main.M_App_DoForm(cForm, "CyriNex", 1), QuaneDex.ET_F_MultiSearch)
            Application.DoEvents()
            s.Check()
            oBus.bt_Search.PerformClick()
            Application.DoEvents()
            s.Check()
            Assert.NotNull(oBus.P_ResultForm.P_TmpTable)

            ' Every filter: a date, a text or the first entry of a list, which ticks its check box.
            For Each oChk In oBus.Controls.OfType(Of TormeLio.ET_C_CheckBox).Where(Function(c) c.Name.StartsWith("chk_")).ToList
                Dim oCtl As Object = oBus.Controls(oChk.Name.Substring(4))
                Select Case True
                    Case oCtl Is Nothing : oChk.M_SetValue(1)
                    Case TypeOf oCtl Is TormeLio.ET_C_Date : oCtl.M_SetValue(New Date(2024, 1, 1))
                    Case TypeOf oCtl Is TormeLio.ET_C_TextBox : oCtl.M_SetValue("1")
                    Case Else : oCtl.M_SetValue(1) : oChk.M_SetValue(1)
                End Select
            Next
            s.Messages.Clear()
            oBus.bt_Search.PerformClick()
            Application.DoEvents()
            s.Check()
            Assert.Equal("", s.Texto)
            Assert.NotNull(oBus.P_ResultForm.P_TmpTable)
        End Using
    End Sub

    ''' <summary>
    ''' The agency's state shown is that of the newest communication: an older "Correcto" does not
    ''' show once a newer communication has no answer yet.
    ''' </summary>
    <Theory>
    <InlineData("Inv_AgenciaViajesBus", "Inv_AgenciaViajes", "iav_")>
    <InlineData("Inv_BienInversionBus", "Inv_BienInversion", "ibi_")>
    <InlineData("Inv_CobroMetalicoBus", "Inv_CobroMetalico", "icm_")>
    <InlineData("Inv_OpSeguroBus", "Inv_OpSeguro", "ios_")>
    <InlineData("Inv_OpIntracomBus", "Inv_OpIntracom", "iop_")>
    Public Sub Busqueda_EstadoAeat_EsElDeLaUltimaComunicacion(cForm As String, cTabla As String, cPfx As String)
        Using s As New Screens
            Dim oData = Database.NewData()
            Dim nId = oData.M_DBGetId()
            Dim aPar = {Database.P("@id", nId), Database.P("@acy", CInt(s.Main.P_EmpresaActiva))}
            Assert.True(oData.M_DBSQLWrite("insert into " & cTabla & " (" & cPfx & "id, " & cPfx & "acy_id) values (@id, @acy)", aPar), oData.P_ErrorDescription)
            ' Answered "Correcto" (1) on 1 June; sent again on 2 June, not answered yet (0).
            For Each oCom In {(1, New Date(2024, 6, 1)), (0, New Date(2024, 6, 2))}
                Assert.True(oData.M_DBSQLWrite("insert into Inv_Comm (ifm_id, ifm_ifx_id, ifm_01001r, ifm_dat_cr) values (@ifm, @id, @r, @d)",
                    {Database.P("@ifm", oData.M_DBGetId()), Database.P("@id", nId), Database.P("@r", oCom.Item1), Database.P("@d", oCom.Item2)}), oData.P_ErrorDescription)
            Next
            Try
                Dim oBus = CType(s.Main.M_App_DoForm(cForm, "CyriNex", 1), QuaneDex.ET_F_MultiSearch)
                Application.DoEvents()
                oBus.bt_Search.PerformClick()
                Application.DoEvents()
                s.Check()
                Dim oRow = oBus.P_ResultForm.P_TmpTable.Rows.Cast(Of DataRow).Single(Function(r) CInt(r(0)) = nId)
                Assert.Equal("", CStr(oRow("estadoAEAT")).TrimEnd)
            Finally
                oData.M_DBSQLWrite("delete from Inv_Comm where ifm_ifx_id = @id", {Database.P("@id", nId)})
                oData.M_DBSQLWrite("delete from " & cTabla & " where " & cPfx & "id = @id", {Database.P("@id", nId)})
            End Try
        End Using
    End Sub

End Class
