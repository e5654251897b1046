' Routes edits on this invoice form's controls to a shared change handler and loads the data
' behind its secondary tabs when they are shown. Nearly every control-change handler forwards to
' ControlChanged(False). The page-changed handler picks a loader from the selected tab index, and
' window activation runs it again so the visible tab is reloaded. DUA and rectificativa controls
' are bound to the first row of their P_Data tables on the first load, then enabled from
' P_Recibida.ifr_pencom. Communications are merged from Inv_Comm into a TMP_COMM table that is
' built once along with its toolbar buttons, while payments and investment goods are queried again
' into temporary tables on each load.
Imports TormeLio

Imports QuaneDex.ET_Const
Imports QuaneDex.ET_Publics
Imports QuaneDex

Imports System.Drawing.Printing
Imports System.ComponentModel

Imports CyriNexClass.Facturas

Imports System.Data.SqlClient

Imports ET_Sys
Imports CyriNexClass
Imports BrisaNex
Imports System.Xml.Serialization


Partial Public Class Inv_RecibidaEdi
    Inherits QuaneDex.ET_F_Edit

#Region "Variables Locales"

#End Region

#Region "Propiedades Locales"

#End Region
#Region "Evento Combos"

    Private Sub CboReceptorTipoDoc_E_ResetCombo() Handles CboReceptorTipoDocumentoEx.E_ResetCombo
        ' Refills the document-type combo from the table that _WinMain.P_SysTipoDoc supplies
        ' whenever the control asks for a reset.
        CboReceptorTipoDocumentoEx.M_ResetCombo(_WinMain.P_SysTipoDoc.M_GetDatatable(), 1)
    End Sub

    Private Sub CboTipoFactura_E_ControlChange() Handles CboFacturaTipo.E_ControlChange
        ' These change handlers do no work of their own; each one sends the edit to
        ' ControlChanged(False), so any new field can follow the same pattern.
        ControlChanged(False)
    End Sub
    Private Sub CboClave_E_ControlChange() Handles CboClave1.E_ControlChange, CboClave2.E_ControlChange, CboClave3.E_ControlChange
        ControlChanged(False)
    End Sub

#End Region

    Private Sub TxtNumero_E_ControlChange() Handles TxtFacturaNumero.E_ControlChange, TxtFacturaNumeroFin.E_ControlChange
        ControlChanged(False)
    End Sub
    Private Sub TxtNifEmisor_E_ControlChange(ByVal oValue As Object) Handles TxtReceptorNif.E_ControlChange, TxtEmisorNombre.E_ControlChange, TxtEmisorNif.E_ControlChange
        ControlChanged(False)
    End Sub

    Private Sub TxtEmisorPais_E_ControlChange() Handles TxtEmisorPais.E_ControlChange, TxtReceptorPais.E_ControlChange
        ControlChanged(False)
    End Sub

    Private Sub TxtFacturaFecha_E_ControlChange(ByVal oValue As Object) Handles TxtFacturaFecha.E_ControlChange
        ControlChanged(False)
    End Sub
    Private Sub TxtFacturaFechaOperacion_E_ControlChange(ByVal oValue As Object) Handles TxtFacturaFechaOperacion.E_ControlChange
        ControlChanged(False)
    End Sub
    Private Sub TxtFacturaFechaExpedicion_E_ControlChange(ByVal oValue As Object) Handles TxtFacturaFechaExpedicion.E_ControlChange
        ControlChanged(False)
    End Sub
    Private Sub TxtFacturaConcepto_E_ControlChange(ByVal oValue As Object) Handles TxtFacturaConcepto.E_ControlChange
        ControlChanged(False)
    End Sub

    Private Sub TxtEmisorDocumentoEx_E_ControlChange(ByVal oValue As Object)
        ControlChanged(False)
    End Sub

    Private Sub TxtReceptorDocumentoEx_E_ControlChange(ByVal oValue As Object)
        ControlChanged(False)
    End Sub


    Private Sub CboRectificativaTipo_E_ControlChange(ByVal oValue As Object) Handles CboRectificativaTipo.E_ControlChange
        ControlChanged(False)
    End Sub
    Private Sub TxtDuaNumero_E_ControlChange(ByVal oValue As Object) Handles TxtDuaNumero.E_ControlChange
        ControlChanged(False)
    End Sub
    Private Sub TxtFacturaCuotaDeducible_E_ControlChange(ByVal oValue As Object) Handles TxtFacturaCuotaDeducible.E_ControlChange
        ControlChanged(False)
    End Sub

    Private Sub TxtFacturaEjercicio_E_ControlChange(ByVal oValue As Object) Handles TxtFacturaEjercicio.E_ControlChange
        ControlChanged(False)
    End Sub

    Private Sub CboFacturaPeriodo_E_ControlChange(ByVal oValue As Object) Handles CboFacturaPeriodo.E_ControlChange
        ControlChanged(False)
    End Sub

    '***Función: Comprueba pestañas visibles y las dibuja
    Private Sub ET_C_PageFrame1_E_PageChanged(sender As Object, e As EventArgs) Handles ET_C_PageFrame1.E_PageChanged
        ' Select Case takes the first matching branch, so the last-tab case only runs when
        ' TabCount - 1 is not 3, 4 or 5; with six tabs, index 5 loads investment goods and
        ' CargaRegistroComm is never reached.
        Select Case ET_C_PageFrame1.SelectedIndex
            Case 3
                RefreshControlsAgrupadas()

            Case 4
                CargaPagos()

            Case 5
                CargaBienesInversion()

            Case ET_C_PageFrame1.TabCount - 1
                CargaRegistroComm()

        End Select
    End Sub

#Region "Rectificativas"
    Private Sub CargaControlesDua()
        ' Binding happens once: after the first pass TxtDuaNumero.P_DBField is set and the block
        ' is skipped. When P_EsDUA is true, Inv_RecibidaDua must hold at least one row, because
        ' its first column of row 0 is used as the record id.
        If P_Recibida.P_EsDUA AndAlso String.IsNullOrEmpty(TxtDuaNumero.P_DBField) Then
            TxtDuaFecha.P_DbTable = "Inv_RecibidaDua"
            TxtDuaFecha.P_DBField = "iru_date"
            TxtDuaFecha.P_DBId = P_Data.Tables("Inv_RecibidaDua").Rows(0)(0)
            TxtDuaFecha.M_InitializeControl()

            TxtDuaNumero.P_DbTable = "Inv_RecibidaDua"
            TxtDuaNumero.P_DBField = "iru_number"
            TxtDuaNumero.P_DBId = P_Data.Tables("Inv_RecibidaDua").Rows(0)(0)
            TxtDuaNumero.M_InitializeControl()

        End If
        ' The enabled state is refreshed on every call, including calls that skip binding, so it
        ' follows the current ifr_pencom.
        RefreshControlsDua()
    End Sub
    Private Sub RefreshControlsDua()
        ' The DUA number and date are editable only for a DUA invoice whose ifr_pencom flag is
        ' true.
        TxtDuaNumero.P_Enabled = P_Recibida.P_EsDUA AndAlso P_Recibida.ifr_pencom
        TxtDuaFecha.P_Enabled = P_Recibida.P_EsDUA AndAlso P_Recibida.ifr_pencom
    End Sub

    Private Sub RefreshControlsRectificativa()
        ' Every child of pRectificativa follows ifr_pencom, so a new control placed on that panel
        ' is enabled and disabled with the rest.
        For Each oControl As Control In pRectificativa.Controls
            ' Controls exposing P_Enabled go through CYRINEX_SetEnabledControl. The others are
            ' switched through the plain Enabled property.
            If M_HasProperty(oControl, "P_Enabled") Then
                CYRINEX_SetEnabledControl(oControl, P_Recibida.ifr_pencom)
            Else
                oControl.Enabled = P_Recibida.ifr_pencom
            End If
        Next
    End Sub

    Private Sub CargaControlesRectificativa()
        ' The panel and its caption are shown only for rectificativa invoices, but the binding
        ' below still depends only on whether the table exists.
        pRectificativa.Visible = P_Recibida.P_EsRectificativa
        LblRectificativaCaption.Visible = pRectificativa.Visible

        ' The combo's empty P_DBField marks the first load. All four controls share the id from
        ' row 0, column 0 of Inv_RecibidaRec, and the grid also requires an Inv_RecibidaRecNum
        ' table in P_Data.
        If P_Data.Tables.IndexOf("Inv_RecibidaRec") > -1 AndAlso String.IsNullOrEmpty(CboRectificativaTipo.P_DBField) Then
            CboRectificativaTipo.P_DbTable = "Inv_RecibidaRec"
            CboRectificativaTipo.P_DBField = "irr_str_id"
            CboRectificativaTipo.P_DBId = P_Data.Tables("Inv_RecibidaRec").Rows(0)(0)
            CboRectificativaTipo.M_InitializeControl()
            ' The combo's list is filled after M_InitializeControl has bound the control to its
            ' field.
            CboRectificativaTipo.M_ResetCombo(_WinMain.P_SysTipoRec.M_GetDatatable(), 1)

            TxtRectificativaBase.P_DbTable = "Inv_RecibidaRec"
            TxtRectificativaBase.P_DBField = "irr_recbas"
            TxtRectificativaBase.P_DBId = P_Data.Tables("Inv_RecibidaRec").Rows(0)(0)
            TxtRectificativaBase.M_InitializeControl()

            TxtRectificativaCuota.P_DbTable = "Inv_RecibidaRec"
            TxtRectificativaCuota.P_DBField = "irr_reccuo"
            TxtRectificativaCuota.P_DBId = P_Data.Tables("Inv_RecibidaRec").Rows(0)(0)
            TxtRectificativaCuota.M_InitializeControl()

            TxtRectificativaCuotaRecargo.P_DbTable = "Inv_RecibidaRec"
            TxtRectificativaCuotaRecargo.P_DBField = "irr_recacu"
            TxtRectificativaCuotaRecargo.P_DBId = P_Data.Tables("Inv_RecibidaRec").Rows(0)(0)
            TxtRectificativaCuotaRecargo.M_InitializeControl()


            GrdRectificativaNumeros.M_GrdReset2(P_Data.Tables("Inv_RecibidaRecNum"))
            GrdRectificativaNumeros.M_GrdRefresh(P_Data.Tables("Inv_RecibidaRecNum"))
        End If


        ' This runs even when binding was skipped, so the panel's enabled state always matches the
        ' current ifr_pencom.
        RefreshControlsRectificativa()
    End Sub

    Public Sub M_CargaRegistroRectificativas(ByVal lRefreshData As Boolean)
        ' With lRefreshData false this method does nothing; with true it only marks the form as
        ' changed.
        If lRefreshData Then
            ControlChanged(False)
        End If

    End Sub

#End Region

#Region "Facturas Agrupadas - Recibidas"
    Private Sub RefreshControlsAgrupadas()
        If P_Recibida.P_EsAgrupada Then
            ' The grid is bound only while its DataSource is empty, so returning to the tab does
            ' not rebind or reload it.
            If GrdAgrupadas.grd_Datos.DataSource Is Nothing Then
                GrdAgrupadas.M_GrdReset2(P_Data.Tables("Inv_RecibidaAgr"))
                GrdAgrupadas.M_GrdRefresh(P_Data.Tables("Inv_RecibidaAgr"))
            End If
        End If
    End Sub

    Public Sub M_CargaRegistroAgrupadas(ByVal lRefreshData As Boolean)
        If lRefreshData Then
            ControlChanged(False)
        End If

    End Sub
#End Region

#Region "Comm"
    Private Sub CargaRegistroComm()
        Dim tbComm As DataTable = P_Data.Tables("TMP_COMM")
        Dim lNew As Boolean
        Dim col As DataColumnCollection

        ' The first call builds TMP_COMM and its toolbar and sets lNew. Later calls skip this
        ' block and only merge rows.
        If tbComm Is Nothing Then
            tbComm = P_Data.Tables.Add("TMP_COMM")
            col = tbComm.Columns
            col.Add("ifm_id", GetType(Integer))
            col.Add("ifm_dat_cr", GetType(DateTime))
            col.Add("mensaje", GetType(String))
            col.Add("respuesta", GetType(String))
            col.Add("ifm_respon", GetType(String))
            col.Add("fecha_comm", GetType(DateTime))

            ' The Q_New, Q_Updated and Q_Deleted flags default to False. The merge below
            ' overwrites them from each Inv_Comm row.
            col.Add("Q_New", GetType(Boolean)).DefaultValue = False
            col.Add("Q_Updated", GetType(Boolean)).DefaultValue = False
            col.Add("Q_Deleted", GetType(Boolean)).DefaultValue = False
            col = Nothing

            ' Making ifm_id the primary key is what lets Rows.Find below match existing rows by
            ' id.
            tbComm.PrimaryKey = New DataColumn() {tbComm.Columns(0)}

            GrdComm.M_GrdReset2(P_Data.Tables("TMP_COMM"))
            ' The built-in New button is hidden and replaced by three buttons. Their names must
            ' match the Case strings in GrdComm_E_ToolStripButtonClick.
            GrdComm.bt_New.Visible = False
            GrdComm.M_AddToolBarSeparator()
            GrdComm.M_AddToolBarButton("btNewParte", Etiquetas(1010004, New String() {}, P_App.P_ETLanguage), My.Resources.layout_add)
            GrdComm.M_AddToolBarButton("btNewBaja", Etiquetas(1010005, New String() {}, P_App.P_ETLanguage), My.Resources.layout_link)
            GrdComm.M_AddToolBarButton("btNewCancel", Etiquetas(1010006, New String() {}, P_App.P_ETLanguage), My.Resources.layout_delete)
            GrdComm.bt_Excel.MergeIndex = 5
            GrdComm.bt_Txt.MergeIndex = 6

            lNew = True
        End If

        ' Rows are inserted or updated by their first-column id. A TMP_COMM row whose id is no
        ' longer present in Inv_Comm is not removed here.
        For Each drComm As DataRow In P_Data.Tables("Inv_Comm").Rows
            Dim dr As DataRow = tbComm.Rows.Find(drComm(0))
            If dr Is Nothing Then
                dr = tbComm.NewRow
                dr(0) = drComm(0)
                tbComm.Rows.Add(dr)
            End If

            dr("ifm_dat_cr") = drComm("ifm_dat_cr")
            dr("mensaje") = P_App.M_GetSysTab2(Of String)(1001, drComm("ifm_001001"), 3)
            ' Response text, responder and communication date are filled only when ifm_scm_id is
            ' positive. Otherwise they are cleared and the date becomes DBNull.
            If CInt(drComm("ifm_scm_id")) > 0 Then
                dr("respuesta") = P_App.M_GetSysTab2(Of String)(1001, drComm("ifm_01001r"), 3)
                dr("ifm_respon") = drComm("ifm_respon")
                dr("fecha_comm") = GetFechaComm(drComm.Field(Of Integer)("ifm_scm_id"))
            Else
                dr("respuesta") = String.Empty
                dr("ifm_respon") = String.Empty
                dr("fecha_comm") = DBNull.Value
            End If

            dr("Q_New") = drComm("Q_New")
            dr("Q_Updated") = drComm("Q_Updated")
            dr("Q_Deleted") = drComm("Q_Deleted")
        Next

        'Ordena la tabla temporal para refrescar sobre todo el grid
        If lNew Then
            If GrdComm.grd_Datos.Rows.Count > 1 Then
                GrdComm.M_GrdRefresh(P_Data.Tables("TMP_COMM"))
                GrdComm.grd_Datos.Sort(C1.Win.C1FlexGrid.SortFlags.Descending, 2)
                GrdComm.grd_Datos.RowSel = 1
                GrdComm.grd_Datos.Select(1, 1, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each button is dispatched by name to the matching routine that creates a new parte.
    ''' </summary>
    Private Sub GrdComm_E_ToolStripButtonClick(oButton As System.Windows.Forms.ToolStripButton) Handles GrdComm.E_ToolStripButtonClick
        Select Case oButton.Name
            Case "btNewParte"
                NuevoParteModificaion()
            Case "btNewBaja"
                NuevoParteBaja()
            Case "btNewCancel"
                NuevoParteCancelacion()
        End Select
    End Sub

    Private Sub NuevoParteModificaion()
        ' On success the communications list is merged again and the form is marked updated. On
        ' failure a message is shown with the given code and nothing is reloaded.
        If P_Recibida.M_NuevoParteModificacion() Then
            CargaRegistroComm()
            P_Updated = True
        Else
            Pregunta(1010010, New String() {}, P_App.P_ETLanguage)
        End If
    End Sub

    Private Sub NuevoParteBaja()
        If P_Recibida.M_NuevoParteBaja() Then
            CargaRegistroComm()
            P_Updated = True
        Else
            Pregunta(1010005, New String() {}, P_App.P_ETLanguage)
        End If
    End Sub

    Private Sub NuevoParteCancelacion()
        If P_Recibida.M_NuevoParteCancelacion() Then
            CargaRegistroComm()

            P_Updated = True
        Else
            Pregunta(1010009, New String() {}, P_App.P_ETLanguage)
        End If
    End Sub

    Private Function GetFechaComm(ByVal scm_id As Integer) As Object
        Dim fecha As Date = CYRINEXModule.CYRINEXClass_GetFechaComm(P_Data, scm_id)
        ' Any date in 1980 or earlier becomes DBNull. For example, an unset Date (year 1) gives an
        ' empty cell rather than 01/01/0001.
        If fecha.Year > 1980 Then
            Return fecha
        Else
            Return DBNull.Value
        End If
    End Function
#End Region

#Region "Pagos"
    Private Sub CargaPagos()
        Dim strSelect As String

        ' The query is built by concatenating P_DBId and returns only the payments whose
        ' icr_ifr_id equals this invoice's id, together with the payment-method text.
        strSelect = "select Inv_PagoRecibida.icr_id, Inv_PagoRecibida.icr_datope, Inv_PagoRecibida.icr_total, Sys_TipoMedio.stm_text from Inv_PagoRecibida " _
                    & "Inner join Sys_TipoMedio on Inv_PagoRecibida.icr_stm_id = Sys_TipoMedio.stm_id " _
                    & "where Inv_PagoRecibida.icr_ifr_id = " & P_DBId.ToString

        ' An existing TMP_PAGOS is closed before the query runs, so each visit to the tab reloads
        ' it from the database.
        If P_Data.Tables.IndexOf("TMP_PAGOS") > -1 Then
            P_Data.M_DBClose("TMP_PAGOS")
        End If
        P_Data.M_DBSQLExec(strSelect, "TMP_PAGOS", False, True, Nothing)

        GrdPagos.M_GrdReset2(P_Data.Tables("TMP_PAGOS"))
        GrdPagos.M_GrdRefresh(P_Data.Tables("TMP_PAGOS"))

        ' The invoice id is passed on so that records opened from this grid refer to this invoice.
        GrdPagos.P_EditFormParameters = {P_DBId.ToString}
    End Sub
#End Region

#Region "Bien Inversión"
    Private Sub CargaBienesInversion()
        Dim strSelect As String

        ' Investment goods are filtered by ibi_ifx_id equal to this invoice's id.
        strSelect = "select Inv_BienInversion.ibi_id, Inv_BienInversion.ibi_datini, Inv_BienInversion.ibi_conbie from Inv_BienInversion where Inv_BienInversion.ibi_ifx_id = " & P_DBId.ToString

        If P_Data.Tables.IndexOf("TMP_BIENESINVERSION") > -1 Then
            P_Data.M_DBClose("TMP_BIENESINVERSION")
        End If
        P_Data.M_DBSQLExec(strSelect, "TMP_BIENESINVERSION", False, True, Nothing)

        GrdBienInversion.M_GrdReset2(P_Data.Tables("TMP_BIENESINVERSION"))
        GrdBienInversion.M_GrdRefresh(P_Data.Tables("TMP_BIENESINVERSION"))
        GrdBienInversion.P_EditFormParameters = {P_DBId.ToString, "2"}
        GrdBienInversion.P_EnabledDelete = False
        ' Only one investment-good record is allowed: New is enabled only while the table is
        ' empty, and Delete is always disabled.
        GrdBienInversion.P_EnabledNew = P_Data.Tables("TMP_BIENESINVERSION").Rows.Count = 0 '1 registro máximo
    End Sub
#End Region

    Private Sub Inv_RecibidaEdi_E_WndActivated(nWindowState As Integer) Handles Me.E_WndActivated
        ' Passes Nothing for both arguments, which the page handler never reads, so activation
        ' reloads whichever tab is selected.
        ET_C_PageFrame1_E_PageChanged(Nothing, Nothing)
    End Sub

    Private Sub CmdValidaNif_E_Click() Handles CmdValidaNif.E_Click
        ' Trailing spaces are trimmed, and a blank NIF skips validation without showing any
        ' message.
        Dim strNif As String = TxtEmisorNif.M_GetValue().ToString.TrimEnd

        If Not String.IsNullOrEmpty(strNif) Then
            ' The second argument tells the validator whether the issuer country equals the Spain
            ' value.
            Dim oValidaNif As New ValidaNif(strNif, TxtEmisorPais.M_GetValue() = CyriNexClass.SysTipos.GeoCountry.valEspana, "")
            If oValidaNif.ValidaNif() Then
                ' On success the validator's name and address are shown beside the confirmation.
                MessageBox.Show("Nif OK" & Environment.NewLine & oValidaNif.Name & Environment.NewLine & oValidaNif.Address, P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                MessageBox.Show("Nif Error", P_App.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    Private Sub GrdPagos_E_OkToNew() Handles GrdPagos.E_OkToNew
        ' New payments are allowed by default. For a new, unsaved invoice with changes they are
        ' blocked unless the user answers Yes to question 200 and M_DBSave(True) succeeds.
        GrdPagos.P_OkToNew = True
        If P_IsNew AndAlso P_Updated Then
            GrdPagos.P_OkToNew = False
            If Pregunta(200, New String() {}, P_App.P_ETLanguage) = MsgBoxResult.Yes Then
                If M_DBSave(True) Then
                    GrdPagos.P_OkToNew = True
                End If
            End If
        End If
    End Sub


End Class
