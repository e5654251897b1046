' Partial edit form for an issued invoice that keeps its controls in step with the P_Emitida
' business object and loads the data for each tab page from the shared P_Data DataSet. Edits in
' the controls go through ControlChanged to P_Emitida.M_RefreshControls. The P_Emitida.E_Refresh
' handler then writes the object's values back into the controls and enables or disables them. Tab
' pages are loaded only when selected or when the window is activated. The payments, capital goods
' and intra-community grids are rebuilt from fresh SQL queries, while the communications and
' grouped-invoice grids merge rows into TMP_ tables that persist between calls.
Imports System.Data.SqlClient
Imports BrisaNex
Imports ET_Sys
Imports ET_System
Imports TormeLio
Imports QuaneDex
Imports CyriNexClass
Imports CyriNex._WinMain

Partial Public Class Inv_EmitidaEdi
    Inherits ET_F_Edit

#Region "Propiedades CyriNex"

#Region "Eventos CyriNex"

    ''' <summary>
    ''' Builds TMP_COMM and the grid toolbar only the first time, when the table is missing. Later
    ''' calls only merge the current Inv_Comm rows into it, so grid setup and toolbar buttons are
    ''' added once.
    ''' </summary>
    Private Sub CargaRegistroComm()
        Dim oTable As DataTable = DirectCast(P_Data, DataSet).Tables("TMP_COMM")
        Dim lNewTable As Boolean
        If oTable Is Nothing Then
            oTable = DirectCast(P_Data, DataSet).Tables.Add("TMP_COMM")
            With oTable.Columns
                .Add("ifm_id", GetType(Integer))
                .Add("ifm_dat_cr", GetType(DateTime))
                .Add("mensaje", GetType(String))
                .Add("respuesta", GetType(String))
                .Add("ifm_respon", GetType(String))
                .Add("fecha_comm", GetType(DateTime))
                .Add("Q_New", GetType(Boolean)).DefaultValue = False
                .Add("Q_Updated", GetType(Boolean)).DefaultValue = False
                .Add("Q_Deleted", GetType(Boolean)).DefaultValue = False
            End With
            ' The key on the first column (ifm_id) is what lets Rows.Find match Inv_Comm rows to
            ' existing TMP_COMM rows in the merge loop.
            oTable.PrimaryKey = {oTable.Columns(0)}
            GrdComm.M_GrdReset2(DirectCast(P_Data, DataSet).Tables("TMP_COMM"))
            ' The standard New button is hidden, so new communications come only from these three
            ' buttons. Their names must match the Select Case in GrdComm_E_ToolStripButtonClick.
            GrdComm.bt_New.Visible = False
            GrdComm.M_AddToolBarSeparator()
            GrdComm.M_AddToolBarButton("btNewParte", Etiquetas(1010004, New String() {}, P_App.P_ETLanguage), My.Resources.layout_add)
            GrdComm.M_AddToolBarButton("btNewBaja", Etiquetas(1010005, New String() {}, P_App.P_ETLanguage), My.Resources.layout_link)
            GrdComm.M_AddToolBarButton("btNewCancel", Etiquetas(1010006, New String() {}, P_App.P_ETLanguage), My.Resources.layout_delete)


            GrdComm.bt_Excel.MergeIndex = 5
            GrdComm.bt_Txt.MergeIndex = 6
            lNewTable = True
        End If
        Dim oRowC As DataRow
        ' Rows are matched on the first column's value. Existing rows are updated in place and
        ' unknown ones are appended. Nothing here removes a TMP_COMM row whose Inv_Comm row is
        ' gone, so the Q_Deleted flag is copied across instead.
        For Each oRowI As DataRow In DirectCast(P_Data, DataSet).Tables("Inv_Comm").Rows
            oRowC = oTable.Rows.Find(oRowI(0))
            If oRowC Is Nothing Then
                oRowC = oTable.NewRow
                oRowC(0) = oRowI(0)
                oTable.Rows.Add(oRowC)
            End If
            oRowC("ifm_dat_cr") = oRowI("ifm_dat_cr")
            ' The message text is looked up in system table 1001 by the code in ifm_001001, taking
            ' column 3 of the lookup.
            oRowC("mensaje") = P_App.M_GetSysTab2(Of String)(1001, CShort(oRowI("ifm_001001")), 3)
            ' A positive ifm_scm_id marks a communication that has a response. Without one, the
            ' response fields are blanked and the date is DBNull, so no stale values remain from
            ' an earlier merge.
            If CInt(oRowI("ifm_scm_id")) > 0 Then
                oRowC("respuesta") = P_App.M_GetSysTab2(Of String)(1001, CShort(oRowI("ifm_01001r")), 3)
                oRowC("ifm_respon") = oRowI("ifm_respon")
                oRowC("fecha_comm") = GetFechaComm(oRowI.Field(Of Integer)("ifm_scm_id"))
            Else
                oRowC("respuesta") = String.Empty
                oRowC("ifm_respon") = String.Empty
                oRowC("fecha_comm") = DBNull.Value
            End If
            oRowC("Q_New") = oRowI("Q_New")
            oRowC("Q_Updated") = oRowI("Q_Updated")
            oRowC("Q_Deleted") = oRowI("Q_Deleted")
        Next

        ' Sorting and selecting happen only on the first build and when the grid has a data row
        ' beyond its fixed row. For example, one communication gives Rows.Count = 2, so the grid
        ' is sorted descending on column 2 and row 1 is selected.
        If lNewTable = True AndAlso GrdComm.grd_Datos.Rows.Count > 1 Then
            GrdComm.M_GrdRefresh(DirectCast(P_Data, DataSet).Tables("TMP_COMM"))
            GrdComm.grd_Datos.Sort(C1.Win.C1FlexGrid.SortFlags.Descending, 2)
            GrdComm.grd_Datos.RowSel = 1
            GrdComm.grd_Datos.Select(1, 1, True)
        End If

    End Sub

    Private Sub GrdComm_E_ToolStripButtonClick(oButton As ToolStripButton) Handles GrdComm.E_ToolStripButtonClick
        Select Case oButton.Name
            Case "btNewParte"
                NuevoParteModificaion()
            Case "btNewBaja"
                NuevoParteBaja()
            Case "btNewCancel"
                NuevoParteCancelacion()
        End Select
    End Sub

    ''' <summary>
    ''' Each of the three new-part handlers follows one pattern. If P_Emitida creates the part, the
    ''' communications grid is reloaded and the form is marked as modified. Otherwise the message
    ''' with the given code is shown through Pregunta.
    ''' </summary>
    Private Sub NuevoParteModificaion()
        If P_Emitida.M_NuevoParteModificacion = True Then
            CargaRegistroComm()
            P_Updated = True
        Else
            Pregunta(1010010, New String() {}, P_App.P_ETLanguage)
        End If
    End Sub

    Private Sub NuevoParteBaja()
        If P_Emitida.M_NuevoParteBaja = True Then
            CargaRegistroComm()
            P_Updated = True
        Else
            Pregunta(1010005, New String() {}, P_App.P_ETLanguage)
        End If
    End Sub

    Private Sub NuevoParteCancelacion()
        If P_Emitida.M_NuevoParteCancelacion = True Then
            CargaRegistroComm()
            P_Updated = True
        Else
            Pregunta(1010009, New String() {}, P_App.P_ETLanguage)
        End If
    End Sub

    ''' <summary>
    ''' Turns the date returned for a communication into a grid value. Any date with a year of 1980
    ''' or earlier, such as DateTime.MinValue (year 1), becomes DBNull so the cell shows empty.
    ''' </summary>
    Private Function GetFechaComm(scm_id As Integer) As Object
        Dim result As DateTime = CYRINEXClass_GetFechaComm(P_Data, scm_id)
        If result.Year > 1980 Then
            Return result
        Else
            Return DBNull.Value
        End If
    End Function

    ''' <summary>
    ''' All field-change handlers funnel through here. The flag tells P_Emitida whether totals must
    ''' be recalculated: only M_CargaRegistroRectificativas passes True.
    ''' </summary>
    Private Sub ControlChanged(ByVal lCalculaTotales As Boolean)
        P_Emitida.M_RefreshControls(lCalculaTotales)
    End Sub

    ''' <summary>
    ''' Each control is written only when its value differs from P_Emitida, which avoids needless
    ''' updates. The rectificativa controls are bound first, so RefreshControlsRectificativa and
    ''' RefreshControls work on initialized controls.
    ''' </summary>
    Private Sub E_RefreshControls(ByRef oRow As System.Data.DataRow) Handles P_Emitida.E_Refresh
        CargaControlesRectificativa()
        TxtIncidencias.M_SetValue(P_Emitida.P_Incidencias, False)
        ' Check boxes hold a numeric value, so it is converted to Boolean with <> 0 before
        ' comparing with the Boolean field.
        If (ChkConErrores.P_CurrentValue <> 0) <> P_Emitida.ife_errfor Then
            ChkConErrores.M_SetValue(P_Emitida.ife_errfor, False)
        End If
        If (ChkPendienteEnviar.P_CurrentValue <> 0) <> P_Emitida.ife_pencom Then
            ChkPendienteEnviar.M_SetValue(P_Emitida.ife_pencom, False)
        End If
        If P_Emitida.ife_stg_id <> CByte(CboFacturaDesglose.P_CurrentValue) Then
            CboFacturaDesglose.M_SetValue(P_Emitida.ife_stg_id, False)
        End If
        ' The amount box is reinitialized rather than assigned when it no longer matches
        ' ife_factot.
        If CDbl(TxtFacturaImporte.P_CurrentValue) <> P_Emitida.ife_factot Then
            TxtFacturaImporte.M_InitializeControl()
        End If
        M_CargaRegistroIva(False)
        RefreshControlsRectificativa()
        RefreshControls()
        ' The final-number box is editable only when ife_stf_id equals 9 and the invoice is still
        ' pending sending.
        TxtFacturaNumeroFin.P_Enabled = P_Emitida.ife_stf_id = 9 AndAlso P_Emitida.ife_pencom
    End Sub

    ''' <summary>
    ''' Recalculates totals in P_Emitida, then updates the read-only amount box only if the total
    ''' changed.
    ''' </summary>
    Private Sub CalculaTotal()
        P_Emitida.M_CalculaTotal()
        If P_Emitida.ife_factot <> CDec(TxtFacturaImporte.P_CurrentValue) Then
            TxtFacturaImporte.M_SetValue(P_Emitida.ife_factot, False)
        End If
    End Sub

    ''' <summary>
    ''' TxtFacturaNumero's enabled state serves as the marker of the current form state. The full
    ''' enable/disable pass runs only when ife_pencom differs from it. For example, pencom True with
    ''' the number box disabled enables every top-level control.
    ''' </summary>
    Private Sub RefreshControls()
        If P_Emitida.ife_pencom <> TxtFacturaNumero.P_Enabled Then
            For Each oControl As Control In Me.Controls
                If M_HasProperty(oControl, "P_Enabled") = True Then
                    CYRINEX_SetEnabledControl(oControl, P_Emitida.ife_pencom)
                Else
                    oControl.Enabled = P_Emitida.ife_pencom
                End If
            Next
            ' These three controls stay read-only whatever the pending state, so they are reset
            ' after the blanket pass.
            ChkPendienteEnviar.P_Enabled = False
            ChkConErrores.P_Enabled = False
            TxtFacturaImporte.P_Enabled = False
            ' The page frame and every tab are re-enabled after the blanket pass, so the user can
            ' still browse tabs when editing is off.
            ET_C_PageFrame1.Enabled = True
            For Each oPage As C1.Win.C1Command.C1DockingTabPage In ET_C_PageFrame1.TabPages
                oPage.Enabled = True
            Next
            With GrdIvas
                .P_EnabledNew = P_Emitida.ife_pencom
                .P_EnabledDelete = P_Emitida.ife_pencom
            End With
            With GrdInmuebles
                .P_EnabledNew = P_Emitida.ife_pencom
                .P_EnabledDelete = P_Emitida.ife_pencom
            End With
            With GrdRectificativaNumeros
                .P_EnabledNew = P_Emitida.ife_pencom
                .P_EnabledDelete = P_Emitida.ife_pencom
            End With
            TxtEntidadSucedidaNif.P_Enabled = P_Emitida.ife_pencom
            TxtEntidadSucedidaNombre.P_Enabled = P_Emitida.ife_pencom
        End If
        ' Tab availability depends on the invoice kind and is set on every call, outside the state
        ' check. The indexes must match the tab order used in ET_C_PageFrame1_E_PageChanged.
        ET_C_PageFrame1.TabPages(1).Enabled = P_Emitida.P_EsRectificativa
        ET_C_PageFrame1.TabPages(2).Enabled = P_Emitida.P_EsInmuebles
        ET_C_PageFrame1.TabPages(3).Enabled = P_Emitida.P_HayCobros
        ET_C_PageFrame1.TabPages(6).Enabled = P_Emitida.P_EsResumen
        ' The invoice date stays editable only while no communication has response code 1 or 2.
        TxtFacturaFecha.P_Enabled = GetNoHaEnviado()
        CmdValidaNif.P_Enabled = True
    End Sub

    ''' <summary>
    ''' Returns True when the DataTable.Select filter matches no row, including when Inv_Comm is
    ''' empty.
    ''' </summary>
    Private Function GetNoHaEnviado() As Boolean
        Return DirectCast(P_Data, DataSet).Tables("Inv_Comm").Select("ifm_01001r = 1 or ifm_01001r = 2").Length = 0
    End Function

    ''' <summary>
    ''' Unlike RefreshControls, this runs on every refresh and applies ife_pencom to each child of
    ''' pRectificativa.
    ''' </summary>
    Private Sub RefreshControlsRectificativa()
        For Each oControl As Control In Me.pRectificativa.Controls
            If M_HasProperty(oControl, "P_Enabled") = True Then
                CYRINEX_SetEnabledControl(oControl, P_Emitida.ife_pencom)
            Else
                oControl.Enabled = P_Emitida.ife_pencom
            End If
        Next
    End Sub

    ''' <summary>
    ''' The combo reset handlers reload their lists from shared lookup tables on _WinMain, passing 1
    ''' as the second argument. The three Clave combos share one source.
    ''' </summary>
    Private Sub CboTipoFactura_E_ResetCombo() Handles CboFacturaTipo.E_ResetCombo
        CboFacturaTipo.M_ResetCombo(_WinMain.P_SysTipoEmit.M_GetDatatable, 1)
    End Sub

    Private Sub CboEmisorTipoDoc_E_ResetCombo() Handles CboEmisorTipoDocumentoEx.E_ResetCombo
        CboEmisorTipoDocumentoEx.M_ResetCombo(_WinMain.P_SysTipoDoc.M_GetDatatable, 1)
    End Sub

    Private Sub CboReceptorTipoDoc_E_ResetCombo() Handles CboReceptorTipoDocumentoEx.E_ResetCombo
        CboReceptorTipoDocumentoEx.M_ResetCombo(_WinMain.P_SysTipoDoc.M_GetDatatable, 1)
    End Sub

    Private Sub CboClave1_E_ResetCombo() Handles CboClave1.E_ResetCombo
        CboClave1.M_ResetCombo(_WinMain.P_SysTipoOp.M_GetDatatable, 1)
    End Sub

    Private Sub CboClave2_E_ResetCombo() Handles CboClave2.E_ResetCombo
        CboClave2.M_ResetCombo(_WinMain.P_SysTipoOp.M_GetDatatable, 1)
    End Sub

    Private Sub CboClave3_E_ResetCombo() Handles CboClave3.E_ResetCombo
        CboClave3.M_ResetCombo(_WinMain.P_SysTipoOp.M_GetDatatable, 1)
    End Sub

    Private Sub CboTipoDesglose_E_ResetCombo() Handles CboFacturaDesglose.E_ResetCombo
        CboFacturaDesglose.M_ResetCombo(_WinMain.P_SysTipoDesg.M_GetDatatable, 1)
    End Sub


    ''' <summary>
    ''' Panel visibility follows P_EsRectificativa. Binding happens once, guarded by an empty
    ''' P_DBField, and only when Inv_EmitidaRec exists. It reads Rows(0), so the table must hold at
    ''' least one row, and all four controls bind to that row's id.
    ''' </summary>
    Private Sub CargaControlesRectificativa()
        pRectificativa.Visible = P_Emitida.P_EsRectificativa
        LblRectificativaCaption.Visible = pRectificativa.Visible
        If DirectCast(P_Data, DataSet).Tables.IndexOf("Inv_EmitidaRec") > -1 AndAlso
            String.IsNullOrEmpty(CboRectificativaTipo.P_DBField) = True Then
            CboRectificativaTipo.P_DbTable = "Inv_EmitidaRec"
            CboRectificativaTipo.P_DBField = "ifr_str_id"
            CboRectificativaTipo.P_DBId = CInt(DirectCast(P_Data, DataSet).Tables("Inv_EmitidaRec").Rows(0)(0))
            CboRectificativaTipo.M_InitializeControl()
            CboRectificativaTipo.M_ResetCombo(_WinMain.P_SysTipoRec.M_GetDatatable, 1)
            TxtRectificativaBase.P_DbTable = "Inv_EmitidaRec"
            TxtRectificativaBase.P_DBField = "ifr_recbas"
            TxtRectificativaBase.P_DBId = CInt(DirectCast(P_Data, DataSet).Tables("Inv_EmitidaRec").Rows(0)(0))
            TxtRectificativaBase.M_InitializeControl()
            TxtRectificativaCuota.P_DbTable = "Inv_EmitidaRec"
            TxtRectificativaCuota.P_DBField = "ifr_reccuo"
            TxtRectificativaCuota.P_DBId = CInt(DirectCast(P_Data, DataSet).Tables("Inv_EmitidaRec").Rows(0)(0))
            TxtRectificativaCuota.M_InitializeControl()
            TxtRectificativaCuotaRecargo.P_DbTable = "Inv_EmitidaRec"
            TxtRectificativaCuotaRecargo.P_DBField = "ifr_recacu"
            TxtRectificativaCuotaRecargo.P_DBId = CInt(DirectCast(P_Data, DataSet).Tables("Inv_EmitidaRec").Rows(0)(0))
            TxtRectificativaCuotaRecargo.M_InitializeControl()
            ' The numbers grid is reset to the table's structure, then filled from it.
            GrdRectificativaNumeros.M_GrdReset2(DirectCast(P_Data, DataSet).Tables("Inv_EmitidaRecNum"))
            GrdRectificativaNumeros.M_GrdRefresh(DirectCast(P_Data, DataSet).Tables("Inv_EmitidaRecNum"))
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when lRefreshData is False. Otherwise it triggers a refresh that also
    ''' recalculates totals.
    ''' </summary>
    Public Sub M_CargaRegistroRectificativas(ByVal lRefreshData As Boolean)
        If lRefreshData = True Then
            ControlChanged(True)
        End If
    End Sub

#Region "Manejadores eventos controles"

#Region "Tab Factura"

    ''' <summary>
    ''' The handlers in this region react to edits in the invoice tab. Each one just calls
    ''' ControlChanged(False), so totals are not recalculated.
    ''' </summary>
    Private Sub TxtFecha_E_ControlChange(ByVal oValue As Object) Handles TxtFacturaFecha.E_ControlChange,
                                                                         TxtFacturaFechaOperacion.E_ControlChange
        ControlChanged(False)
    End Sub

    Private Sub CboClave_E_ControlChange(oValue As Object) Handles CboClave1.E_ControlChange,
                                             CboClave2.E_ControlChange,
                CboClave3.E_ControlChange
        ControlChanged(False)
    End Sub

    Private Sub CboTipoFactura_E_ControlChange() Handles CboFacturaTipo.E_ControlChange
        ControlChanged(False)
    End Sub

    Private Sub CboFacturaDesglose_E_ControlChange() Handles CboFacturaDesglose.E_ControlChange
        ControlChanged(False)
    End Sub

    Private Sub TxtNumero_E_ControlChange() Handles TxtFacturaNumero.E_ControlChange,
                                                    TxtFacturaNumeroFin.E_ControlChange
        ControlChanged(False)
    End Sub

    Private Sub TxtNifEmisor_E_ControlChange(oValue As Object) Handles TxtReceptorNif.E_ControlChange,
                                                                       TxtReceptorNombre.E_ControlChange,
                                                                       TxtEmisorNif.E_ControlChange
        ControlChanged(False)
    End Sub

    Private Sub TxtEmisorPais_E_ControlChange() Handles TxtEmisorPais.E_ControlChange,
                                                        TxtReceptorPais.E_ControlChange
        ControlChanged(False)
    End Sub

    Private Sub CboReceptorTipoDocumentoEx_E_ControlChange(oValue As Object) Handles CboEmisorTipoDocumentoEx.E_ControlChange,
                                         CboReceptorTipoDocumentoEx.E_ControlChange
        ControlChanged(False)
    End Sub

#End Region

#Region "Tab Rectificativa"

    Private Sub CboRectificativaTipo_E_ControlChange(oValue As Object) Handles CboRectificativaTipo.E_ControlChange
        ControlChanged(False)
    End Sub

#End Region

#Region "Tab cobros"


    ''' <summary>
    ''' Reloads payments for the current invoice each time the tab is shown. Any earlier TMP_COBROS
    ''' is closed first and the query is run again, joined to Sys_TipoMedio for the payment-method
    ''' text. The invoice id is passed to the grid's edit form.
    ''' </summary>
    Private Sub CargaCobros()
        Dim cSQL As String
        cSQL = "select Inv_CobroEmitida.ice_id, " &
               "Inv_CobroEmitida.ice_datope, " &
               "Inv_CobroEmitida.ice_total, " &
               "Sys_TipoMedio.stm_text " &
               "from Inv_CobroEmitida " &
               "Inner join Sys_TipoMedio on Inv_CobroEmitida.ice_stm_id = Sys_TipoMedio.stm_id " &
               "where Inv_CobroEmitida.ice_ife_id = " & P_DBId.ToString
        If DirectCast(P_Data, DataSet).Tables.IndexOf("TMP_COBROS") > -1 Then
            P_Data.M_DBClose("TMP_COBROS")
        End If
        P_Data.M_DBSQLExec(cSQL, "TMP_COBROS", False, True)
        GrdCobros.M_GrdReset2(DirectCast(P_Data, DataSet).Tables("TMP_COBROS"))
        GrdCobros.M_GrdRefresh(DirectCast(P_Data, DataSet).Tables("TMP_COBROS"))
        GrdCobros.P_EditFormParameters = {P_DBId.ToString}
    End Sub

#End Region

#Region "Tab Bienes Inversion"

    ''' <summary>
    ''' Shows at most one capital-goods record. Delete is always off, and New is enabled only while
    ''' the query returns no row. For example, 0 rows turns New on and 1 row turns it off.
    ''' </summary>
    Private Sub CargaBienesInversion()
        Dim cSQL As String
        cSQL = "select Inv_BienInversion.ibi_id, " &
               "Inv_BienInversion.ibi_datini, " &
               "Inv_BienInversion.ibi_conbie " &
               "from Inv_BienInversion " &
               "where Inv_BienInversion.ibi_ifx_id = " & P_DBId.ToString
        If DirectCast(P_Data, DataSet).Tables.IndexOf("TMP_BIENESINVERSION") > -1 Then
            P_Data.M_DBClose("TMP_BIENESINVERSION")
        End If
        P_Data.M_DBSQLExec(cSQL, "TMP_BIENESINVERSION", False, True)
        GrdBienInversion.M_GrdReset2(DirectCast(P_Data, DataSet).Tables("TMP_BIENESINVERSION"))
        GrdBienInversion.M_GrdRefresh(DirectCast(P_Data, DataSet).Tables("TMP_BIENESINVERSION"))
        GrdBienInversion.P_EditFormParameters = {P_DBId.ToString, "1"}
        GrdBienInversion.P_EnabledDelete = False
        GrdBienInversion.P_EnabledNew = DirectCast(P_Data, DataSet).Tables("TMP_BIENESINVERSION").Rows.Count = 0
    End Sub

#End Region

#Region "Tab OpIntracom"

    ''' <summary>
    ''' Same reload pattern as capital goods, joining the operation type, declaration type and
    ''' country names. New is allowed only while no operation exists.
    ''' </summary>
    Private Sub CargaOpIntracom()
        Dim cSQL As String
        cSQL = "select Inv_OpIntracom.iop_id, " &
               "Inv_OpIntracom.iop_descri, " &
               "Sys_TipoOpIn.stz_text, " &
               "Sys_TipoDecl.stl_text," &
                "Geo_Country.ge1_name1 " &
               "from Inv_OpIntracom " &
               "Inner join Sys_TipoOpIn on Inv_OpIntracom.iop_stz_id = Sys_TipoOpIn.stz_id " &
               "Inner join Sys_TipoDecl on Inv_OpIntracom.iop_stl_id = Sys_TipoDecl.stl_id " &
               "Inner join Geo_Country on Inv_OpIntracom.iop_ge1_id = Geo_Country.ge1_id " &
               "where Inv_OpIntracom.iop_ifx_id = " & P_DBId.ToString
        If DirectCast(P_Data, DataSet).Tables.IndexOf("TMP_OPINTRACOM") > -1 Then
            P_Data.M_DBClose("TMP_OPINTRACOM")
        End If
        P_Data.M_DBSQLExec(cSQL, "TMP_OPINTRACOM", False, True)
        GrdOpIntracom.M_GrdReset2(DirectCast(P_Data, DataSet).Tables("TMP_OPINTRACOM"))
        GrdOpIntracom.M_GrdRefresh(DirectCast(P_Data, DataSet).Tables("TMP_OPINTRACOM"))
        GrdOpIntracom.P_EditFormParameters = {P_DBId.ToString, "1"}
        GrdOpIntracom.P_EnabledDelete = False
        GrdOpIntracom.P_EnabledNew = DirectCast(P_Data, DataSet).Tables("TMP_OPINTRACOM").Rows.Count = 0

    End Sub

#End Region

#End Region

#End Region

#End Region

    ''' <summary>
    ''' Loads a tab's data only when it is selected. Select Case takes the first matching case, so
    ''' the last tab loads communications only when its index is not 2 to 6. With 8 tabs, index 7
    ''' loads communications. Tabs 0 and 1 load nothing here.
    ''' </summary>
    Private Sub ET_C_PageFrame1_E_PageChanged(sender As Object, e As EventArgs) Handles ET_C_PageFrame1.E_PageChanged
        Select Case ET_C_PageFrame1.SelectedIndex
            Case 2
                M_CargaRegistroInmuebles()
            Case 3
                CargaCobros()
            Case 4
                CargaBienesInversion()
            Case 5
                CargaOpIntracom()
            Case 6
                CargaFacturasAgrupadas()
            Case ET_C_PageFrame1.TabCount - 1
                CargaRegistroComm()
        End Select
    End Sub

    ''' <summary>
    ''' Running the page handler on activation reloads the data of the current tab each time the
    ''' window is activated.
    ''' </summary>
    Private Sub Inv_EmitidaEdi_E_WndActivated(ByVal nWindowState As Integer) Handles Me.E_WndActivated
        ET_C_PageFrame1_E_PageChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The first call, detected by the grid having no DataSource, creates TMP_AGRUPADO and calls
    ''' M_DBCreate for Inv_EmitidaAgr before the loop reads that table. Later calls reuse the
    ''' existing table. The loop merges rows by their first column, as in CargaRegistroComm.
    ''' </summary>
    Public Sub CargaFacturasAgrupadas()
        Dim oTable As DataTable
        Dim oRowC As DataRow
        Dim lNew As Boolean
        Dim oValues As List(Of Object)
        If GrdResumenAgrupado.grd_Datos.DataSource Is Nothing Then
            oTable = New DataTable("TMP_AGRUPADO")
            With oTable.Columns
                .Add("ifg_id", GetType(Integer))
                .Add("ifg_ife_as", GetType(Integer))
                .Add("ife_eminum", GetType(String))
                .Add("ife_facdat", GetType(Date))
                .Add("ife_factot", GetType(Decimal))
            End With
            oTable.PrimaryKey = {oTable.Columns(0)}
            P_Data.M_DBCreate("Inv_EmitidaAgr", "ifg_ife_id", P_DBId)
            DirectCast(P_Data, DataSet).Tables.Add(oTable)
            GrdResumenAgrupado.M_GrdReset2(oTable)
        Else
            oTable = DirectCast(P_Data, DataSet).Tables("TMP_AGRUPADO")
        End If
        For Each oRowI As DataRow In DirectCast(P_Data, DataSet).Tables("Inv_EmitidaAgr").Rows
            oRowC = oTable.Rows.Find(oRowI(0))
            lNew = False
            If oRowC Is Nothing Then
                oRowC = oTable.NewRow
                oRowC(0) = oRowI(0)
                oTable.Rows.Add(oRowC)
                lNew = True
            End If
            ' Only newly added rows or rows flagged Q_Updated are looked up again. The values come
            ' back in the select's column order: number, date, total.
            If oRowI.Field(Of Boolean)("Q_Updated") = True OrElse lNew = True Then
                oValues = P_Data.M_DBSQLExecReader("select ife_eminum, ife_facdat, ife_factot from Inv_Emitida where ife_id = " & CStr(oRowI("ifg_ife_as")))
                ' When the lookup returns Nothing, the grid row keeps only its key, with the other
                ' columns left empty.
                If oValues IsNot Nothing Then
                    oRowC("ifg_ife_as") = oRowI("ifg_ife_as")
                    oRowC("ife_eminum") = oValues(0)
                    oRowC("ife_facdat") = oValues(1)
                    oRowC("ife_factot") = oValues(2)
                End If
            End If
        Next
        GrdResumenAgrupado.M_GrdRefresh(oTable)
    End Sub

#Region "Totales Factura"

    ''' <summary>
    ''' The two simplified-invoice check boxes exclude each other. Checking one clears the other,
    ''' and unchecking one leaves the other as it is.
    ''' </summary>
    Private Sub ChkFacturaSimplificadaArticulos72_73_E_ControlChange(nValue As Short) Handles ChkFacturaSimplificadaArticulos72_73.E_ControlChange
        If nValue = 1 AndAlso ChkFacturaSinIdentifDestinatarioAritculo61d.P_CurrentValue = 1 Then
            ChkFacturaSinIdentifDestinatarioAritculo61d.M_SetValue(False, False)
        End If
    End Sub

    Private Sub ChkFacturaSinIdentifDestinatarioAritculo61d_E_ControlChange(nValue As Short) Handles ChkFacturaSinIdentifDestinatarioAritculo61d.E_ControlChange
        If nValue = 1 AndAlso ChkFacturaSimplificadaArticulos72_73.P_CurrentValue = 1 Then
            ChkFacturaSimplificadaArticulos72_73.M_SetValue(False, False)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Trailing spaces are trimmed and an empty NIF does nothing. The second ValidaNif argument is
    ''' True only when the issuer country is Spain. On success the returned name and address are
    ''' shown.
    ''' </summary>
    Private Sub CmdValidaNif_E_Click() Handles CmdValidaNif.E_Click
        Dim cNif As String = TxtReceptorNif.P_CurrentValue.ToString.TrimEnd
        If String.IsNullOrEmpty(cNif) = False Then
            Dim oVN As New ValidaNif(cNif, TxtEmisorPais.M_GetValue = CyriNexClass.SysTipos.GeoCountry.valEspana, "")
            If oVN.ValidaNif Then
                MessageBox.Show("Nif OK " & System.Environment.NewLine & oVN.Name & System.Environment.NewLine & oVN.Address, Me.P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Nif Error", Me.P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    ''' <summary>
    ''' New payments are allowed by default. For a new invoice with unsaved changes, the user is
    ''' asked to save first, and a new payment is allowed only after a Yes answer and a successful
    ''' M_DBSave.
    ''' </summary>
    Private Sub GrdCobros_E_OkToNew() Handles GrdCobros.E_OkToNew
        GrdCobros.P_OkToNew = True
        If P_IsNew = True AndAlso P_Updated = True Then
            GrdCobros.P_OkToNew = False
            If Pregunta(200, New String() {}, P_App.P_ETLanguage) = MsgBoxResult.Yes Then
                If M_DBSave(True) = True Then
                    GrdCobros.P_OkToNew = True
                End If
            End If
        End If
    End Sub

End Class
