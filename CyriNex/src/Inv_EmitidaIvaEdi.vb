' Edits one IVA line of an issued invoice inside a parent Inv_EmitidaEdi form. On load it binds an
' EmitidaIva object to the first row of its own table, and nearly every control change asks that
' object to refresh. The object's E_Refresh event runs RefreshControls, which paints disallowed
' values red, shows incidences and switches editing on or off. Base and rate changes recompute the
' quota fields, and a save in the parent makes the parent reload its IVA records.
Imports BrisaNex.BrisaNex
Imports CyriNexClass
Imports CyriNexClass.Facturas.Emitida

Public Class Inv_EmitidaIvaEdi
    Inherits QuaneDex.ET_F_Edit

#Region "Atributos"
    ''' <summary>
    ''' Parent edit form, assigned in E_LoadAfterDBCreate; handlers that use it depend on that event
    ''' having run first.
    ''' </summary>
    Private oInvEmitidaEdi As Inv_EmitidaEdi

    ''' <summary>
    ''' Declared WithEvents so its E_Refresh event drives RefreshControls.
    ''' </summary>
    Private WithEvents P_EmitidaIva As CyriNexClass.Facturas.Emitida.EmitidaIva
    ''' <summary>
    ''' Holds the inverse of the parent's ife_pencom column.
    ''' </summary>
    Private ReadOnlyForm As Boolean
#End Region


#Region "Funciones Privadas"

    Private Sub Inv_EmitidaIvaEdi_E_DataHasBeenSavedInParent() Handles Me.E_DataHasBeenSavedInParent
        ' Once the parent has saved, the parent reloads its IVA records, passing True.
        oInvEmitidaEdi.M_CargaRegistroIva(True)
    End Sub

    Private Sub Inv_EmitidaIvaEdi_E_LoadAfterDBCreate() Handles Me.E_LoadAfterDBCreate
        oInvEmitidaEdi = P_ParentForm
        ' Binds to Rows(0) of this form's table, so that table must already hold a row when this
        ' event fires.
        P_EmitidaIva = New EmitidaIva(P_Data, P_Data.Tables(P_DbTable).Rows(0), oInvEmitidaEdi.P_Emitida)
        ReadOnlyForm = Not CBool(P_ParentForm.P_Data.Tables("Inv_Emitida").Rows(0)("ife_pencom"))
    End Sub

    Private Sub Inv_EmitidaIvaEdi_E_OkToSave() Handles Me.E_OkToSave
        ' Before saving, every row of Inv_EmitidaInm gets the parent's id; IndexOf returns -1 when
        ' that table is absent, and the loop is skipped.
        If P_Data.Tables.IndexOf("Inv_EmitidaInm") > -1 Then
            For Each oRow As DataRow In P_Data.Tables("Inv_EmitidaInm").Rows
                oRow("ifi_ife_id") = P_ParentForm.P_DBId
            Next
        End If
    End Sub

    Private Sub Inv_EmitidaIvaEdi_E_SetUp() Handles Me.E_SetUp
        ' Pintamos los datos que no nos estan permitidos
        TxtIncidencias.P_StaticForeColor = Color.Red
        ' Runs once at setup so the colours and enabled state match the loaded data before any
        ' user change.
        RefreshControls()
    End Sub

    ''' <summary>
    ''' Each combo turns red when its byte value is not in the matching allowed array; for example,
    ''' with P_TiposIvaPermitidos holding 1 and 2, a rate of 3 gives IndexOf -1 and red. Nothing
    ''' clears the colour.
    ''' </summary>
    Private Sub RefreshControls() Handles P_EmitidaIva.E_Refresh

        ' Color del tipo de operación
        CboTipoOperacion.P_StaticForeColor = If(Array.IndexOf(P_EmitidaIva.P_TiposOperacionPermitidos, CByte(CboTipoOperacion.P_CurrentValue)) = -1, Color.Red, Nothing)
        CboTipoOperacion.M_ActualizaColores()

        ' Color del tipo IVA
        CboTipoIva.P_StaticForeColor = If(Array.IndexOf(P_EmitidaIva.P_TiposIvaPermitidos, CByte(CboTipoIva.P_CurrentValue)) = -1, Color.Red, Nothing)
        CboTipoIva.M_ActualizaColores()

        ' Color del tipo sujeta
        ChkSujeta.P_StaticForeColor = If((P_EmitidaIva.P_DebeSerSujeta = 1 AndAlso ChkSujeta.P_CurrentValue = 0) OrElse
                                         (P_EmitidaIva.P_DebeSerSujeta = 0 AndAlso ChkSujeta.P_CurrentValue),
                                         Color.Red, Nothing)
        ' The check box is red when P_DebeSerSujeta is 1 and the box is unchecked, or 0 and
        ' checked; any other P_DebeSerSujeta value leaves it uncoloured. ChkExenta follows the
        ' same rule.
        ChkSujeta.M_ActualizaColores()

        ' Color del tipo exento
        ChkExenta.P_StaticForeColor = If((P_EmitidaIva.P_DebeSerExenta = 1 AndAlso ChkExenta.P_CurrentValue = 0) OrElse
                                         (P_EmitidaIva.P_DebeSerExenta = 0 AndAlso ChkExenta.P_CurrentValue),
                                         Color.Red, Nothing)
        ChkExenta.M_ActualizaColores()

        ' Color del tipo de exención
        CboTipoExento.P_NoSaveIfEmpty = P_EmitidaIva.ifv_exenta
        CboTipoExento.P_StaticForeColor = If(Array.IndexOf(P_EmitidaIva.P_TiposExentoPermitidos, CByte(CboTipoExento.P_CurrentValue)) = -1, Color.Red, Nothing)
        CboTipoExento.M_ActualizaColores()

        ' Color tipo no sujeto
        CboTipoNoSujeto.P_StaticForeColor = If(P_EmitidaIva.ifv_sujeta AndAlso P_EmitidaIva.ifv_stn_id > 0, Color.Red, Nothing)
        ' A subject line with a non-subject type id above 0 is shown in red.
        CboTipoNoSujeto.M_ActualizaColores()

        ' Incidencia
        TxtIncidencias.M_SetValue(P_EmitidaIva.P_Incidencias, False)

        SetControlsEnabled()
    End Sub

    Private Sub SetControlsEnabled()
        ' CboTipoIva's P_Enabled serves as the current state, so the loop runs only when that
        ' state differs from ife_pencom, not on every refresh.
        If Not oInvEmitidaEdi.P_Emitida.ife_pencom.Equals(CboTipoIva.P_Enabled) Then
            For Each oCtrl As Control In Me.Controls
                ' Controls with a P_Enabled property go through CYRINEX_SetEnabledControl. Any
                ' other control gets the plain Enabled flag.
                If M_HasProperty(oCtrl, "P_Enabled") Then
                    ' Controls with a P_Enabled property take the ife_pencom flag through
                    ' CYRINEX_SetEnabledControl; the rest take it through their Enabled property.
                    CYRINEX_SetEnabledControl(oCtrl, oInvEmitidaEdi.P_Emitida.ife_pencom)
                Else
                    oCtrl.Enabled = oInvEmitidaEdi.P_Emitida.ife_pencom
                End If
            Next
        End If
    End Sub

    Private Sub ChkSujeta_E_ControlChange(nValue As Short) Handles ChkSujeta.E_ControlChange
        ' The refresh runs before the value resets below. Checking subject sets a non-zero
        ' non-subject type back to 0, and unchecking sets it to 2. Exempt is then unchecked, and
        ' the exemption type becomes 0 when not subject or 1 when subject.
        P_EmitidaIva.M_RefreshControls()
        If ChkSujeta.P_CurrentValue Then
            If CByte(CboTipoNoSujeto.P_CurrentValue) > 0 Then CboTipoNoSujeto.M_SetValue(0, False)
        Else
            CboTipoNoSujeto.M_SetValue(2, False)
        End If

        ChkExenta.M_SetValue(False, False)
        If ChkSujeta.P_CurrentValue = 0 Then
            CboTipoExento.M_SetValue(0, False)
        Else
            CboTipoExento.M_SetValue(1, False)
        End If

    End Sub

    Private Sub ChkExenta_E_ControlChange(nValue As Short) Handles ChkExenta.E_ControlChange
        P_EmitidaIva.M_RefreshControls()
        ' The exemption combo is reinitialised first. A subject line then gets type 3 when exempt
        ' and 1 when not, and a non-subject line is forced to 0.
        CboTipoExento.M_InitializeControl()

        If P_EmitidaIva.ifv_sujeta Then
            If ChkExenta.P_CurrentValue Then
                CboTipoExento.M_SetValue(3, False)
            Else
                CboTipoExento.M_SetValue(1, False)
            End If
        Else
            If CInt(CboTipoExento.P_CurrentValue) <> 0 Then CboTipoExento.M_SetValue(0, False)
        End If
    End Sub

    Private Sub CboTipoIva_E_ControlChange(oValue As Object) Handles CboTipoIva.E_ControlChange
        P_EmitidaIva.M_RefreshControls()
        ' A rate change recomputes only the main quota; the surcharge depends on its own rate
        ' combo.
        CalulaMiCuota()
    End Sub

    Private Sub CboRecargoTipoIva_E_ControlChange(oValue As Object) Handles CboRecargoTipoIva.E_ControlChange
        P_EmitidaIva.M_RefreshControls()
        CalulaMiRecargoCuota()
    End Sub

    Private Sub CboTipoExento_E_ControlChange(oValue As Object) Handles CboTipoExento.E_ControlChange
        P_EmitidaIva.M_RefreshControls()
    End Sub

    Private Sub CboTipoNoSujeto_E_ControlChange(oValue As Object) Handles CboTipoNoSujeto.E_ControlChange
        P_EmitidaIva.M_RefreshControls()
    End Sub

    Private Sub CboTipoIva_E_ResetCombo() Handles CboTipoIva.E_ResetCombo
        ' The combo list is reloaded from the system IVA table each time the combo is reset.
        CboTipoIva.M_ResetCombo(_WinMain.P_SysTipoIva.M_GetDatatable(Nothing), 1)
    End Sub

    Private Sub CboTipoOperacion_E_ControlChange(oValue As Object) Handles CboTipoOperacion.E_ControlChange
        P_EmitidaIva.M_RefreshControls()
    End Sub

    Private Sub TxtRecargoCuota_E_ControlChange(oValue As Object) Handles TxtRecargoCuota.E_ControlChange
        P_EmitidaIva.M_RefreshControls()
    End Sub

    Private Sub CboTipoOperacion_E_ResetCombo() Handles CboTipoOperacion.E_ResetCombo
        CboTipoOperacion.M_ResetCombo(_WinMain.P_SysTipoServ.M_GetDatatable(Nothing), 1)
    End Sub

    Private Sub CboClave_E_ControlChange(oValue As Object)
        P_EmitidaIva.M_RefreshControls()
    End Sub

    Private Sub CboTipoExento_E_ResetCombo() Handles CboTipoExento.E_ResetCombo
        CboTipoExento.M_ResetCombo(_WinMain.P_SysTipoExen.M_GetDatatable(Nothing), 1)
    End Sub

    Private Sub CboTipoNoSujeta_E_ResetCombo() Handles CboTipoNoSujeto.E_ResetCombo
        CboTipoNoSujeto.M_ResetCombo(_WinMain.P_SysTipoNoSuj.M_GetDatatable, 1)
    End Sub

    Private Sub CboRecargoTipoIva_E_ResetCombo() Handles CboRecargoTipoIva.E_ResetCombo
        CboRecargoTipoIva.M_ResetCombo(_WinMain.P_SysTipoIvaRec.M_GetDatatable(Nothing), 1)
    End Sub

    Private Sub TxtBase_E_ControlChange() Handles TxtBase.E_ControlChange
        ' The base feeds both quotas, so both are recomputed.
        CalulaMiCuota()
        CalulaMiRecargoCuota()
    End Sub


    Private Sub CalulaMiCuota()
        Dim dBase As Decimal = CDec(TxtBase.P_CurrentValue)
        Dim byTipoIva As Byte = CByte(CboTipoIva.P_CurrentValue)

        ' The quota comes from the base and the selected rate, looked up in the system IVA table.
        TxtCuota.M_SetValue(CYRINEX_CalculaCuota(dBase, byTipoIva, _WinMain.P_SysTipoIva), False)
    End Sub

    Private Sub CalulaMiRecargoCuota()
        Dim dBase As Decimal = CDec(TxtBase.P_CurrentValue)
        Dim byTipoIva As Byte = CByte(CboRecargoTipoIva.P_CurrentValue)

        ' Uses the same base, but the surcharge rate and the surcharge table.
        TxtRecargoCuota.M_SetValue(CYRINEX_CalculaCuotaRecargo(dBase, byTipoIva, _WinMain.P_SysTipoIvaRec), False)
    End Sub
#End Region

End Class
