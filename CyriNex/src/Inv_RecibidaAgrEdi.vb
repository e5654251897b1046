' Child edit form that binds to its parent editor on load, reloads the parent's grouped records
' after a save, and on setup enables or disables its controls from the parent record's ifr_pencom
' flag.
Imports TormeLio
Imports QuaneDex
Public Class Inv_RecibidaAgrEdi
    Dim oInvRecibidaEdi As Inv_RecibidaEdi
   
    Private Sub Inv_RecibidaAgrEdi_E_DataHasBeenSavedInParent() Handles Me.E_DataHasBeenSavedInParent
        oInvRecibidaEdi.M_CargaRegistroAgrupadas(True)

    End Sub

    Private Sub Inv_RecibidaAgrEdi_E_LoadAfterDBCreate() Handles Me.E_LoadAfterDBCreate
        ' Both other handlers dereference this field, so it must be set before they run.
        oInvRecibidaEdi = Me.P_ParentForm


    End Sub
    Private Sub SetControlsEnabled()
        ' TxtNumero stands in for every control: if it already matches the flag, the loop is
        ' skipped.
        If oInvRecibidaEdi.P_Recibida.ifr_pencom.Equals(Me.TxtNumero.P_Enabled) Then Exit Sub
        For Each oCtrl As Control In Me.Controls
            If Me.M_HasProperty(oCtrl, "P_Enabled") Then
                CYRINEX_SetEnabledControl(oCtrl, oInvRecibidaEdi.P_Recibida.ifr_pencom)
            Else
                oCtrl.Enabled = oInvRecibidaEdi.P_Recibida.ifr_pencom
            End If
        Next
    End Sub



    Private Sub Inv_RecibidaAgrEdi_E_SetUp() Handles Me.E_SetUp
        SetControlsEnabled()

    End Sub
   
End Class
