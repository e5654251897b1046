' Edits the property data tied to an issued invoice, enabling its controls only when the parent is
' the invoice edit form and that invoice's ife_pencom flag is true. After the parent saves, it
' asks that form to reload its property records.
Imports QuaneDex
Imports TormeLio

Public Class Inv_EmitidaInmEdi



    Dim oInvEmitidaEdi As Inv_EmitidaEdi

    Private Sub Inv_EmitidaInmEdi_E_LoadAfterDBCreate() Handles Me.E_LoadAfterDBCreate

        ' Nothing when the import review opens the form, which then shows the data read-only.
        oInvEmitidaEdi = TryCast(Me.P_ParentForm, Inv_EmitidaEdi)

    End Sub

    Private Sub Inv_EmitidaInmEdi_E_DataHasBeenSavedInParent() Handles Me.E_DataHasBeenSavedInParent
        ' The null-conditional call skips the reload when there is no invoice parent.
        oInvEmitidaEdi?.M_CargaRegistroInmuebles()
    End Sub

    Private Sub Inv_EmitidaInmEdi_E_SetUp() Handles Me.E_SetUp
        Call SetControlsEnabled()
    End Sub

    Private Sub CboInmueblesSituacion_E_ResetCombo() Handles CboInmueblesSituacion.E_ResetCombo
        CboInmueblesSituacion.M_ResetCombo(_WinMain.P_SysTipoInm.M_GetDatatable, 1)
    End Sub

    Private Sub SetControlsEnabled()

        '' Para deshabilitar los controles en modo de sólo lectura
      
        Dim lEnabled As Boolean = oInvEmitidaEdi IsNot Nothing AndAlso oInvEmitidaEdi.P_Emitida.ife_pencom
        ' The combo's current state stands for all controls, so the loop runs only when the
        ' enabled state actually changes.
        If Not lEnabled = CboInmueblesSituacion.P_Enabled Then
            For Each ctr As Control In Me.Controls
                ' Controls exposing P_Enabled go through the shared helper; others use the
                ' standard Enabled property.
                If M_HasProperty(ctr, "P_Enabled") Then
                    CYRINEX_SetEnabledControl(ctr, lEnabled)
                Else
                    ctr.Enabled = lEnabled
                End If
            Next
        End If
    End Sub
End Class
