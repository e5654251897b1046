' Links this sub-form to its parent received-invoice editor. It stores the parent once the form
' loads, reloads the parent's rectification records after the parent saves, and on setup enables
' or disables every control to match the invoice's ifr_pencom flag.
Option Strict Off

Imports BrisaNex
Imports QuaneDex
Imports TormeLio
Imports ET_Sys

Public Class Inv_RecibidaRecEdi

    ''' <summary>
    ''' Set only in E_LoadAfterDBCreate, so the other handlers rely on that event firing first.
    ''' </summary>
    Private oInvRecibidaEdi As Inv_RecibidaEdi

    Private Sub Inv_RecibidaRecEdi_E_DataHasBeenSavedInParent() Handles Me.E_DataHasBeenSavedInParent
        oInvRecibidaEdi.M_CargaRegistroRectificativas(True)
    End Sub

    Private Sub Inv_RecibidaRecEdi_E_LoadAfterDBCreate() Handles Me.E_LoadAfterDBCreate
        oInvRecibidaEdi = Me.P_ParentForm
    End Sub

    Private Sub SetControlsEnabled()

        ' TxtRectificativaNumero's current state acts as a marker: if it already equals
        ' ifr_pencom, the loop is skipped.
        If Not oInvRecibidaEdi.P_Recibida.ifr_pencom.Equals(TxtRectificativaNumero.P_Enabled) Then
            For Each x As Control In Me.Controls
                ' Controls with P_Enabled go through the helper; the rest use the standard Enabled
                ' property.
                If M_HasProperty(x, "P_Enabled") Then
                    CYRINEX_SetEnabledControl(x, oInvRecibidaEdi.P_Recibida.ifr_pencom)
                Else
                    x.Enabled = oInvRecibidaEdi.P_Recibida.ifr_pencom
                End If
            Next
        End If

    End Sub

    Private Sub Inv_RecibidaRecEdi_E_SetUp() Handles Me.E_SetUp
        Call SetControlsEnabled()
    End Sub
End Class
