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

End Class
