Imports Xunit
Imports TormeLio
Imports CyriNex

<Collection("Database")>
Public Class EmitidaScreenTests

    <Fact>
    Public Sub Probe()
        Using s As New Screens
            Dim oEdi = s.Open(Of Inv_EmitidaEdi)(0)
            s.Check()
            Screens.Ctl(Of ET_C_TextBox)(oEdi, "TxtFacturaNumero").M_SetValue("P-" & Guid.NewGuid.ToString("N").Substring(0, 8))
            Screens.GridNew(oEdi, "GrdIvas")
            Dim oIva = CType(s.Main.ActiveMdiChild, Inv_EmitidaIvaEdi)
            Screens.Ctl(Of ET_C_CboDb)(oIva, "CboTipoOperacion").M_SetValue(1)
            Screens.Ctl(Of ET_C_CheckBox)(oIva, "ChkSujeta").M_SetValue(True)
            Screens.Ctl(Of ET_C_TextBox)(oIva, "TxtBase").M_SetValue(100D)
            Screens.Ctl(Of ET_C_CboDb)(oIva, "CboTipoIva").M_SetValue(4)
            Console.WriteLine("iva updated " & oIva.P_Updated)
            Console.WriteLine("active " & s.Main.ActiveMdiChild.Name)
            s.Main.M_App_Save(False)
            Application.DoEvents()
            s.Check()
            Console.WriteLine("rows " & CType(oEdi.P_Data, DataSet).Tables("Inv_EmitidaIva").Rows.Count)
            Console.WriteLine("tmp rows " & CType(oEdi.P_Data, DataSet).Tables("TMP_IVAS").Rows.Count)
        End Using
    End Sub

End Class
