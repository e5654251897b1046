''' <summary>
''' Limits the invoice lookup to rows of the active company with ife_stf_id 2, and asks the parent
''' Inv_EmitidaEdi form to reload its grouped invoices once the parent has saved.
''' </summary>
Public Class Inv_EmitidaAgrEdi
    Private Sub TxtFactura_E_SetUp() Handles TxtFactura.E_SetUp
        Me.TxtFactura.P_SourceFilter = "ife_acy_id = " + Me.P_App.P_EmpresaActiva.ToString() + " and ife_stf_id = 2"
    End Sub

    Private Sub Inv_EmitidaAgrEdi_E_DataHasBeenSavedInParent() Handles Me.E_DataHasBeenSavedInParent
        ' The parent form is expected to be an Inv_EmitidaEdi.
        Dim frmPadre As Inv_EmitidaEdi = TryCast(Me.P_ParentForm, Inv_EmitidaEdi)
        frmPadre.CargaFacturasAgrupadas()
    End Sub
End Class
