''' <summary>
''' Edits one VAT line of a received invoice inside its parent invoice form. After the database
''' load, the first row of the form's table is wrapped in a RecibidaIva object. That object's
''' E_Refresh event drives RefreshControls, which flags disallowed VAT types in red, shows
''' incidences and matches the enabled state of the controls to the parent invoice's ifr_pencom
''' flag. Control changes ask the object to refresh, and changes to the base or rates recompute the
''' quota and surcharge quota. After a save, the parent form reloads its VAT register.
''' </summary>
Public Class Inv_RecibidaIvaEdi

#Region "Variables y Propiedades"
    Dim oInvRecibidaEdi As Inv_RecibidaEdi

    Private WithEvents P_RecibidaIva As CyriNexClass.Facturas.Recibida.RecibidaIva
#End Region

#Region "Inicializaciones"

    Private Sub Inv_RecibidaIvaEdi_E_DataHasBeenSavedInParent() Handles Me.E_DataHasBeenSavedInParent
        ' Assumes the parent form is an Inv_RecibidaEdi; the cast throws otherwise.
        With CType(Me.P_ParentForm, Inv_RecibidaEdi)
            .M_CargaRegistroIva(True)
        End With
    End Sub

    Private Sub Inv_RecibidaIvaEdi_E_LoadAfterDBCreate() Handles Me.E_LoadAfterDBCreate
        oInvRecibidaEdi = CType(Me.P_ParentForm, Inv_RecibidaEdi)
        With Me
            ' Requires at least one row in P_DbTable, because only row 0 is bound to the VAT
            ' object.
            P_RecibidaIva = New CyriNexClass.Facturas.Recibida.RecibidaIva(Me.P_Data, Me.P_Data.Tables(Me.P_DbTable).Rows(0))
        End With
    End Sub

    Private Sub Inv_RecibidaIvaEdi_E_OkToSave() Handles Me.E_OkToSave

    End Sub

    Private Sub Inv_RecibidaIvaEdi_E_SetUp() Handles Me.E_SetUp
        TxtIncidencias.P_StaticForeColor = Drawing.Color.Red
        ' Relies on E_LoadAfterDBCreate having already set P_RecibidaIva and oInvRecibidaEdi,
        ' since RefreshControls dereferences both.
        Me.RefreshControls()
    End Sub

    Private Sub RefreshControls() Handles P_RecibidaIva.E_Refresh
        ' Array.IndexOf returns -1 when the selected type, converted to Byte, is not in the
        ' allowed list, so the combo turns red.
        If Array.IndexOf(P_RecibidaIva.P_TiposIvaPermitidos, CType(CboTipoIva.P_CurrentValue, Byte)) = -1 Then
            CboTipoIva.P_StaticForeColor = Drawing.Color.Red
        Else
            CboTipoIva.P_StaticForeColor = Nothing
        End If
        CboTipoIva.M_ActualizaColores()
        ChkInversionSujetoPasivo.M_ActualizaColores()
        TxtIncidencias.M_SetValue(P_RecibidaIva.P_Incidencias, False)
        SetControlsEnabled()
    End Sub

    Private Sub SetControlsEnabled()
        ' The VAT type combo's enabled state acts as a marker for the whole form; controls are
        ' only toggled when it differs from ifr_pencom. For example, with ifr_pencom True and the
        ' combo disabled, every control gets enabled.
        If Not oInvRecibidaEdi.P_Recibida.ifr_pencom.Equals(CboTipoIva.P_Enabled) Then
            Dim oControl As Windows.Forms.Control
            For Each oControl In Me.Controls
                ' Custom controls exposing P_Enabled go through the shared helper; plain controls
                ' use the standard Enabled property.
                If Me.M_HasProperty(oControl, "P_Enabled") Then
                    CYRINEX_SetEnabledControl(oControl, oInvRecibidaEdi.P_Recibida.ifr_pencom)
                Else
                    oControl.Enabled = oInvRecibidaEdi.P_Recibida.ifr_pencom
                End If
            Next
        End If
    End Sub

    Private Sub CboTipoExento_E_ControlChange(oValue As Object)
        P_RecibidaIva.M_RefreshControls()
    End Sub

    Private Sub CboTipoIva_E_ResetCombo() Handles CboTipoIva.E_ResetCombo
        With CboTipoIva
            .M_ResetCombo(_WinMain.P_SysTipoIva.M_GetDatatable(Nothing), 1)
        End With
    End Sub

    Private Sub CboTipoOperacion_E_ControlChange(oValue As Object)
        P_RecibidaIva.M_RefreshControls()
    End Sub

    Private Sub CboClave_E_ControlChange(oValue As Object)
        P_RecibidaIva.M_RefreshControls()
    End Sub

    Private Sub CboRecargoTipoIva_E_ResetCombo() Handles CboRecargoTipoIva.E_ResetCombo
        With CboRecargoTipoIva
            .M_ResetCombo(_WinMain.P_SysTipoIvaRec.M_GetDatatable(Nothing), 1)
        End With
    End Sub
    Private Sub CalculaMiCuota()
        ' The quota is derived from the base and the selected type, looked up in the system VAT
        ' type table.
        TxtCuota.M_SetValue(CYRINEX_CalculaCuota(CType(TxtBase.P_CurrentValue, Decimal), CType(CboTipoIva.P_CurrentValue, Byte), _WinMain.P_SysTipoIva), False)
    End Sub
    Private Sub CalculaMiRecargoCuota()
        ' Same calculation as the quota, but using the surcharge type and the surcharge table.
        TxtRecargoCuota.M_SetValue(CYRINEX_CalculaCuotaRecargo(CType(TxtBase.P_CurrentValue, Decimal), CType(CboRecargoTipoIva.P_CurrentValue, Byte), _WinMain.P_SysTipoIvaRec), False)
    End Sub
#End Region

    Private Sub CboTipoIva_E_ControlChange(oValue As Object) Handles CboTipoIva.E_ControlChange
        ' Refreshes the object's state before recomputing the quota for the new type.
        P_RecibidaIva.M_RefreshControls()
        CalculaMiCuota()
    End Sub

    Private Sub CboRecargoTipoIva_E_ControlChange(oValue As Object) Handles CboRecargoTipoIva.E_ControlChange
        P_RecibidaIva.M_RefreshControls()
        CalculaMiRecargoCuota()
    End Sub

    Private Sub CboTipoNoSujeto_E_ControlChange(oValue As Object)
        P_RecibidaIva.M_RefreshControls()
    End Sub

    Private Sub ChkInversionSujetoPasivo_E_ControlChange(nValue As Short) Handles ChkInversionSujetoPasivo.E_ControlChange
        P_RecibidaIva.M_RefreshControls()
    End Sub
    Private Sub TxtBase_E_ControlChange() Handles TxtBase.E_ControlChange
        ' Both quotas depend on the base, so both are recomputed.
        CalculaMiCuota()
        CalculaMiRecargoCuota()
    End Sub
    Private Sub TxtIvaREAGYP_E_ControlChange(oValue As Object) Handles TxtIvaREAGYP.E_ControlChange
        P_RecibidaIva.M_RefreshControls()
    End Sub
    Private Sub TxtImporteREAGYP_E_ControlChange(oValue As Object) Handles TxtImporteREAGYP.E_ControlChange
        P_RecibidaIva.M_RefreshControls()
    End Sub
End Class
