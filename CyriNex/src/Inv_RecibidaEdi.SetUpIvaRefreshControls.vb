' Binds an edit form for a received invoice to a CyriNexClass.Facturas.Recibida object built over
' the form's dataset, and keeps the form's controls in step with that object. Loading creates the
' object, stamping the active company on new records. Setup builds the VAT grid and runs a first
' refresh. Saving is handed to the object. Each E_Refresh raised by the object re-syncs the
' checkboxes, amount fields, tab pages and the VAT grid, which shows TMP_IVAS, a table mirrored
' from Inv_RecibidaIva.
Imports MRG.Controls.UI
Imports TormeLio

Partial Public Class Inv_RecibidaEdi
    Inherits QuaneDex.ET_F_Edit

    ''' <summary>
    ''' Declared WithEvents so E_RefreshControls can handle its E_Refresh. It is only assigned on
    ''' load, so every later handler relies on it being set.
    ''' </summary>
    Public WithEvents P_Recibida As CyriNexClass.Facturas.Recibida

    Private Sub Inv_RecibidaEdi_E_LoadAfterDBCreate() Handles Me.E_LoadAfterDBCreate
        ' Only new records take the active company. Row 0 of P_DbTable is treated as the single
        ' record being edited.
        If P_IsNew Then
            With P_Data.Tables(P_DbTable).Rows(0)
                .Item("ifr_acy_id") = _WinMain.P_EmpresaActiva
            End With
        End If

        ' Built after the company is stamped, so the object wraps a row that already carries it.
        P_Recibida = New CyriNexClass.Facturas.Recibida(P_Data, P_Data.Tables(P_DbTable).Rows(0))
    End Sub

    Private Sub Inv_RecibidaEdi_E_SetUp() Handles Me.E_SetUp

        ' Creates TMP_IVAS and the grid layout before the first sync. False skips recalculating
        ' totals.
        M_CargaRegistroIva(False)

        TxtIncidencias.P_StaticForeColor = Color.Red

        ' Runs the same sync that E_Refresh triggers, called directly for the initial state.
        E_RefreshControls(Nothing)

        ActiveControl = TxtFacturaNumero
        TxtFacturaNumero.Focus()
    End Sub

    Private Sub Inv_RecibidaEdi_E_OkToSave() Handles Me.E_OkToSave
        P_OkToSave = P_Recibida.M_Save()
    End Sub

    ''' <summary>
    ''' Copies each Inv_RecibidaIva row into TMP_IVAS, matched on the first column and showing the
    ''' VAT type text instead of its id. Rows here are only added or updated, none removed.
    ''' </summary>
    Public Sub M_CargaRegistroIva(lRefreshData As Boolean)

        Dim lInit As Boolean
        Dim oTable As DataTable = P_Data.Tables("TMP_IVAS")


        ' The table is built once per dataset. lInit marks that first build so the grid layout is
        ' reset only then.
        If oTable Is Nothing Then
            oTable = P_Data.Tables.Add("TMP_IVAS")
            With oTable.Columns
                .Add("irv_id", GetType(Integer))
                .Add("irv_invsuj", GetType(Boolean))
                .Add("tipoiva", GetType(String))
                .Add("irv_base", GetType(Decimal))
                .Add("irv_cuota", GetType(Decimal))

                .Add("Q_New", GetType(Boolean)).DefaultValue = False
                .Add("Q_Updated", GetType(Boolean)).DefaultValue = False
                .Add("Q_Deleted", GetType(Boolean)).DefaultValue = False
            End With

            ' The key on irv_id is what lets Rows.Find below match source rows.
            oTable.PrimaryKey = New DataColumn() {oTable.Columns(0)}
            lInit = True
        End If

        ' With True, totals are recalculated through the object before the copy.
        If (lRefreshData) Then ControlChanged(True)

        Dim oRowDest As DataRow
        For Each oRowOrig As DataRow In P_Data.Tables("Inv_RecibidaIva").Rows

            oRowDest = oTable.Rows.Find(oRowOrig.Item(0))
            If oRowDest Is Nothing Then
                oRowDest = oTable.NewRow
                oRowDest.Item(0) = oRowOrig.Item(0)

                oTable.Rows.Add(oRowDest)
            End If

            oRowDest.Item("irv_invsuj") = oRowOrig.Item("irv_invsuj")
            ' Field(Of Byte) needs irv_stt_id to hold a non-null Byte, or the cast throws.
            oRowDest.Item("tipoiva") = _WinMain.P_SysTipoIva.M_GetText(oRowOrig.Field(Of Byte)("irv_stt_id"))
            oRowDest.Item("irv_base") = oRowOrig.Item("irv_base")
            oRowDest.Item("irv_cuota") = oRowOrig.Item("irv_cuota")

            oRowDest.Item("Q_New") = oRowOrig.Item("Q_New")
            oRowDest.Item("Q_Updated") = oRowOrig.Item("Q_Updated")
            oRowDest.Item("Q_Deleted") = oRowOrig.Item("Q_Deleted")

        Next

        If lInit Then
            ' The layout is reset only on first build, while the data refresh runs on every call.
            GrdIvas.M_GrdReset2(P_Data.Tables("TMP_IVAS"))
        End If

        GrdIvas.M_GrdRefresh(P_Data.Tables("TMP_IVAS"))
    End Sub

    Private Sub CalculaTotal()
        P_Recibida.M_CalculaTotal(True, True)
    End Sub

    Private Sub ControlChanged(lCalculaTotales As Boolean)
        P_Recibida.M_RefreshControls(lCalculaTotales)
    End Sub

    ''' <summary>
    ''' Each control is compared with the object before being written, so controls already in step
    ''' are left alone.
    ''' </summary>
    Private Sub E_RefreshControls(ByRef oRow As DataRow) Handles P_Recibida.E_Refresh

        'DUA
        CargaControlesDua()
        CargaControlesRectificativa()

        TxtIncidencias.M_SetValue(P_Recibida.P_Incidencias, False)
        If CBool(ChkConErrores.P_CurrentValue) <> P_Recibida.ifr_errfor Then
            ChkConErrores.M_SetValue(P_Recibida.ifr_errfor, False)
        End If
        If CBool(ChkPendienteEnviar.P_CurrentValue) <> P_Recibida.ifr_pencom Then
            ChkPendienteEnviar.M_SetValue(P_Recibida.ifr_pencom, False)
        End If


        ' A differing amount is reinitialised in the control rather than assigned.
        If P_Recibida.ifr_factot <> CDec(TxtFacturaImporte.P_CurrentValue) Then
            TxtFacturaImporte.M_InitializeControl()
        End If

        If P_Recibida.ifr_faccuo <> CDec(TxtFacturaCuotaDeducible.P_CurrentValue) Then
            TxtFacturaCuotaDeducible.M_InitializeControl()
        End If

        ' The end number is editable only while ifr_stc_id equals 9.
        TxtFacturaNumeroFin.P_Enabled = P_Recibida.ifr_stc_id = 9

        M_CargaRegistroIva(False)
        RefreshControls()
    End Sub

    Private Sub RefreshControls()
        ' TxtFacturaNumero's enabled state marks the last applied ifr_pencom, so the bulk pass
        ' runs only on a change. For example, pencom True with the field disabled enables every
        ' control, then forces both checkboxes off and re-enables the page frame and its tabs so
        ' the lines after this block decide them.
        If P_Recibida.ifr_pencom <> TxtFacturaNumero.P_Enabled Then
            For Each oCtrl As Control In Controls
                If M_HasProperty(oCtrl, "P_Enabled") Then
                    CYRINEX_SetEnabledControl(oCtrl, P_Recibida.ifr_pencom)
                Else
                    oCtrl.Enabled = P_Recibida.ifr_pencom
                End If
            Next

            ChkPendienteEnviar.P_Enabled = False
            ChkConErrores.P_Enabled = False


            ET_C_PageFrame1.Enabled = True
            For Each oPag As C1.Win.C1Command.C1DockingTabPage In ET_C_PageFrame1.TabPages
                oPag.Enabled = True
            Next

            With GrdIvas
                .P_EnabledNew = P_Recibida.ifr_pencom
                .P_EnabledDelete = P_Recibida.ifr_pencom
            End With

            With GrdRectificativaNumeros
                .P_EnabledNew = P_Recibida.ifr_pencom
                .P_EnabledDelete = P_Recibida.ifr_pencom
            End With

            TxtEntidadSucedidaNif.P_Enabled = P_Recibida.ifr_pencom
            TxtEntidadSucedidaNombre.P_Enabled = P_Recibida.ifr_pencom
        End If

        ' The tab flags are applied on every call, after any bulk pass.
        ET_C_PageFrame1.TabPages(1).Enabled = P_Recibida.P_EsDUA
        ET_C_PageFrame1.TabPages(2).Enabled = P_Recibida.P_EsRectificativa
        ET_C_PageFrame1.TabPages(3).Enabled = P_Recibida.P_EsAgrupada
        ET_C_PageFrame1.TabPages(4).Enabled = P_Recibida.P_HayPagos


        ' The issue date stays editable only while no Inv_Comm row has ifm_01001r equal to 1 or 2.
        TxtFacturaFechaExpedicion.P_Enabled = GetNoHaEnviado()

        CmdValidaNif.P_Enabled = True

    End Sub

    Private Function GetNoHaEnviado() As Boolean
        ' For example, rows with values 0 and 3 give no matches, so Length is 0 and the result is
        ' True.
        Return P_Data.Tables("Inv_Comm").Select("ifm_01001r = 1 or ifm_01001r = 2").Length = 0
    End Function

    Private Sub CboTipoFactura_E_ResetCombo() Handles CboFacturaTipo.E_ResetCombo
        ' Each combo refills from its lookup table with argument 1. Clave1 to Clave3 share one
        ' source.
        CboFacturaTipo.M_ResetCombo(_WinMain.P_SysTipoReci.M_GetDatatable(), 1)
    End Sub

    Private Sub CboClave1_E_ResetCombo() Handles CboClave1.E_ResetCombo
        CboClave1.M_ResetCombo(_WinMain.P_SysTipoOpRe.M_GetDatatable(), 1)
    End Sub

    Private Sub CboClave2_E_ResetCombo() Handles CboClave2.E_ResetCombo
        CboClave2.M_ResetCombo(_WinMain.P_SysTipoOpRe.M_GetDatatable(), 1)
    End Sub

    Private Sub CboClave3_E_ResetCombo() Handles CboClave3.E_ResetCombo
        CboClave3.M_ResetCombo(_WinMain.P_SysTipoOpRe.M_GetDatatable(), 1)
    End Sub

    Private Sub CboEmisorTipoDoc_E_ResetCombo() Handles CboEmisorTipoDocumentoEx.E_ResetCombo
        CboEmisorTipoDocumentoEx.M_ResetCombo(_WinMain.P_SysTipoDoc.M_GetDatatable(), 1)
    End Sub
End Class
