''' <summary>
''' Sub-form bound to an Inv_EmitidaEdi parent, taken after database creation. It asks the parent to
''' reload its rectificativa records once the parent saves, and on setup enables every control only
''' when the parent's emitida has ife_pencom set.
''' </summary>
Public Class Inv_EmitidaRecEdi
    'Declaracion de variables
    Dim oInvEmitidaEdi As Inv_EmitidaEdi

#Region "Events"
    Private Sub Inv_EmitidaRecEdi_E_DataHasBeenSavedInParent() Handles Me.E_DataHasBeenSavedInParent
        oInvEmitidaEdi?.M_CargaRegistroRectificativas(True)
    End Sub
    Private Sub Inv_EmitidaRecEdi_E_LoadAfterDBCreate() Handles Me.E_LoadAfterDBCreate
        ' Nothing when the import review opens the form, which then shows the data read-only.
        oInvEmitidaEdi = TryCast(Me.P_ParentForm, Inv_EmitidaEdi)
    End Sub
#End Region
#Region "Methods"
    Private Sub SetControlsEnabled()
        ' Without a parent, lEnabled is False, so the controls stay disabled.
        Dim lEnabled As Boolean = oInvEmitidaEdi IsNot Nothing AndAlso oInvEmitidaEdi.P_Emitida.ife_pencom
        ' TxtRectificativaNumero's current state stands for all controls, so the loop runs only
        ' when the state changes.
        If lEnabled <> TxtRectificativaNumero.P_Enabled Then
            For Each oControl As Control In Me.Controls
                If Me.M_HasProperty(oControl, "P_Enabled") Then
                    CYRINEX_SetEnabledControl(oControl, lEnabled)
                Else
                    oControl.Enabled = lEnabled
                End If
            Next
        End If
    End Sub
#End Region
#Region "Events"
    Private Sub Inv_EmitidaRecEdi_E_SetUp() Handles Me.E_SetUp
        SetControlsEnabled()
    End Sub
#End Region
End Class
