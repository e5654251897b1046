' Drives an edit form for one travel-agency invoice record. It hands saving and the creation of
' new messages to a Facturas.AgenciaViajes object built over the form's dataset and the first row
' of its main table. That object is created in the load step, so every later handler depends on it
' existing. Its E_Refresh event pushes the incidents and the two status flags back into the
' controls, and switches editing on or off with the pending-send flag. A TMP_COMM table mirrors
' the Inv_Comm rows for the communications grid, whose toolbar buttons request new messages and
' then rebuild that mirror.
Imports BrisaNex
Imports TormeLio.ET_C_GridCmd
Imports TormeLio.ET_C_Grid
Imports ET_SysCfg
Imports QuaneDex
Imports ET_Sys
Imports CyriNexClass
Imports CyriNexClass.ALVIRIO.AlvirioEnums

Public Class Inv_AgenciaViajesEdi

  ''' <summary>
  ''' WithEvents lets the object's E_Refresh reach E_RefreshControls. The field is replaced on every
  ''' load.
  ''' </summary>
  Public WithEvents P_AgenciaViajes As Facturas.AgenciaViajes

  Private Sub Inv_AgenciaViajesEdi_E_LoadAfterDBCreate() Handles Me.E_LoadAfterDBCreate
    ' A new record gets the active company before the wrapper is built, so the wrapper sees it.
    ' The main table is expected to hold at least row 0.
    If Me.P_IsNew Then
      Dim dRow As DataRow = Me.P_Data.Tables.Item(MyBase.P_DbTable).Rows.Item(0)
      dRow.Item("iav_acy_id") = _WinMain.P_EmpresaActiva
    End If

    Me.P_AgenciaViajes = New Facturas.AgenciaViajes(Me.P_Data, Me.P_Data.Tables.Item(MyBase.P_DbTable).Rows.Item(0))
  End Sub

  Private Sub Inv_AgenciaViajesEdi_E_SetUp() Handles Me.E_SetUp
    ' Builds the communications table and grid toolbar before the first refresh sets the controls'
    ' enabled state.
    Me.CargaRegistroComm()
    Me.TxtIncidencias.P_StaticForeColor = Color.Red
    Me.E_RefreshControls()
    Me.ActiveControl = Me.TxtEmisorPais
    Me.TxtEmisorPais.Focus()
  End Sub

  Private Sub Inv_AgenciaViajesEdi_E_OkToSave() Handles Me.E_OkToSave
    ' M_Save's result becomes P_OkToSave, so a False return blocks the save.
    Me.P_OkToSave = Me.P_AgenciaViajes.M_Save()
  End Sub

  Private Sub E_RefreshControls(Optional ByRef oRow As DataRow = Nothing) Handles P_AgenciaViajes.E_Refresh
    Me.TxtIncidencias.M_SetValue(Me.P_AgenciaViajes.P_Incidencias, False)
    ' P_CurrentValue is numeric, and any nonzero value counts as checked. The box is written only
    ' when it disagrees with the model; for example, a box at 1 with iav_errfor True is left
    ' alone.
    If Not (Me.ChkConErrores.P_CurrentValue <> 0).Equals(Me.P_AgenciaViajes.iav_errfor) Then
      Me.ChkConErrores.M_SetValue(Me.P_AgenciaViajes.iav_errfor, False)
    End If
    If Not (Me.ChkPendienteEnviar.P_CurrentValue <> 0).Equals(Me.P_AgenciaViajes.iav_pencom) Then
      Me.ChkPendienteEnviar.M_SetValue(Me.P_AgenciaViajes.iav_pencom, False)
    End If
    Me.RefreshControls()
  End Sub

  Private Sub RefreshControls()
    ' TxtEjercicio's enabled state stands for the form's current state. The loop runs only when it
    ' differs from iav_pencom, so fields are editable only while the record is pending to send,
    ' and refreshes with no change skip the loop.
    If Not Me.P_AgenciaViajes.iav_pencom.Equals(Me.TxtEjercicio.P_Enabled) Then
      For Each oCtrl As Control In MyBase.Controls
        ' Controls exposing P_Enabled go through CYRINEX_SetEnabledControl; the rest, and the
        ' grid, get the plain Enabled property.
        If Me.M_HasProperty(oCtrl, "P_Enabled") AndAlso Not oCtrl Is Me.GrdComm Then
          CYRINEX_SetEnabledControl(oCtrl, Me.P_AgenciaViajes.iav_pencom)
        Else
          oCtrl.Enabled = Me.P_AgenciaViajes.iav_pencom
        End If
      Next
      ' The status boxes stay read-only and the grid stays enabled whatever the flag, so the
      ' message toolbar remains reachable when the rest is locked.
      Me.ChkPendienteEnviar.P_Enabled = False
      Me.ChkConErrores.P_Enabled = False
      Me.GrdComm.Enabled = True
    End If
  End Sub

  Private Sub CboEmisorTipoDoc_E_ResetCombo() Handles CboEmisorTipoDocumentoEx.E_ResetCombo
    Me.CboEmisorTipoDocumentoEx.M_ResetCombo(_WinMain.P_SysTipoDoc.M_GetDatatable(), 1)
  End Sub

  Private Sub CboReceptorTipoDoc_E_ResetCombo() Handles CboReceptorTipoDocumentoEx.E_ResetCombo
    Me.CboReceptorTipoDocumentoEx.M_ResetCombo(_WinMain.P_SysTipoDoc.M_GetDatatable(), 1)
  End Sub

  Private Sub CargaRegistroComm()
    ' Runs at setup and after each new message. The table and toolbar are created only on the
    ' first call, which bFirst records.
    Dim dTable As DataTable = Me.P_Data.Tables("TMP_COMM")
    Dim bFirst As Boolean

    If dTable Is Nothing Then
      dTable = Me.P_Data.Tables.Add("TMP_COMM")
      With dTable.Columns
        .Add("ifm_id", GetType(Integer))
        .Add("ifm_dat_cr", GetType(Date))
        .Add("mensaje", GetType(String))
        .Add("respuesta", GetType(String))
        .Add("ifm_respon", GetType(String))
        .Add("fecha_comm", GetType(Date))
        .Add("Q_New", GetType(Boolean)).DefaultValue = False
        .Add("Q_Updated", GetType(Boolean)).DefaultValue = False
        .Add("Q_Deleted", GetType(Boolean)).DefaultValue = False
      End With

      ' Keying on column 0 (ifm_id) lets Rows.Find match source rows on later calls and update
      ' them in place instead of duplicating them.
      dTable.PrimaryKey = New DataColumn() {dTable.Columns.Item(0)}
      Me.GrdComm.M_GrdReset2(Me.P_Data.Tables("TMP_COMM"))
      Me.GrdComm.bt_New.Visible = False
      Me.GrdComm.M_AddToolBarSeparator()
      ' These button names must match the cases in GrdComm_E_ToolStripButtonClick.
      Me.GrdComm.M_AddToolBarButton("btNewParte", Etiquetas(1010004, New String() {}, Me.P_App.P_ETLanguage), My.Resources.layout_add)
      Me.GrdComm.M_AddToolBarButton("btNewBaja", Etiquetas(1010005, New String() {}, Me.P_App.P_ETLanguage), My.Resources.layout_link)
      Me.GrdComm.M_AddToolBarButton("btNewCancel", Etiquetas(1010006, New String() {}, Me.P_App.P_ETLanguage), My.Resources.layout_delete)

      Me.GrdComm.bt_Excel.MergeIndex = 5
      Me.GrdComm.bt_Txt.MergeIndex = 6
      bFirst = True
    End If

    ' Each Inv_Comm row is found by id or added, then every display column is overwritten. Rows
    ' are never removed here.
    For Each iRow As DataRow In Me.P_Data.Tables("Inv_Comm").Rows
      Dim dRowT As DataRow = dTable.Rows.Find(iRow.Item(0))
      If dRowT Is Nothing Then
        dRowT = dTable.NewRow
        dRowT.Item(0) = iRow.Item(0)
        dTable.Rows.Add(dRowT)
      End If

      dRowT.Item("ifm_dat_cr") = iRow.Item("ifm_dat_cr")
      ' The message text is the column-3 lookup of code ifm_001001 in system table 1001.
      dRowT.Item("mensaje") = (Me.P_App.M_GetSysTab2(Of String)(1001, iRow.Item("ifm_001001"), 3))
      ' An ifm_scm_id above zero marks a message with a response. Zero or less clears the response
      ' fields and leaves the date null.
      If CInt(iRow.Item("ifm_scm_id")) > 0 Then
        dRowT.Item("respuesta") = (Me.P_App.M_GetSysTab2(Of String)(1001, iRow.Item("ifm_01001r"), 3))
        dRowT.Item("ifm_respon") = iRow.Item("ifm_respon")
        dRowT.Item("fecha_comm") = Me.GetFechaComm(iRow.Field(Of Integer)("ifm_scm_id"))
      Else
        dRowT.Item("respuesta") = String.Empty
        dRowT.Item("ifm_respon") = String.Empty
        dRowT.Item("fecha_comm") = DBNull.Value
      End If
      dRowT.Item("Q_New") = iRow.Item("Q_New")
      dRowT.Item("Q_Updated") = iRow.Item("Q_Updated")
      dRowT.Item("Q_Deleted") = iRow.Item("Q_Deleted")
    Next

    ' Sorting and selection happen only on the first build and only when the grid has a row beyond
    ' row 0. Later reloads do not re-sort or move the selection.
    If bFirst AndAlso Me.GrdComm.grd_Datos.Rows.Count > 1 Then
      Me.GrdComm.M_GrdRefresh(Me.P_Data.Tables("TMP_COMM"))
      Me.GrdComm.grd_Datos.Sort(C1.Win.C1FlexGrid.SortFlags.Descending, 2)
      Me.GrdComm.grd_Datos.RowSel = 1
      Me.GrdComm.grd_Datos.Select(1, 1, True)
    End If
  End Sub

  Private Sub GrdComm_E_ToolStripButtonClick(ByVal oButton As System.Windows.Forms.ToolStripButton) Handles GrdComm.E_ToolStripButtonClick
    ' Any other button name falls through unhandled.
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
    ' On success the mirror is reloaded and the form is marked as changed; on failure a message is
    ' shown instead. The two methods below follow the same pattern.
    If Me.P_AgenciaViajes.M_NuevoParteModificacion() Then
      Me.CargaRegistroComm()
      Me.P_Updated = True
    Else
      Pregunta(1010010, New String() {}, Me.P_App.P_ETLanguage)
    End If
  End Sub

  Private Sub NuevoParteBaja()
    If Me.P_AgenciaViajes.M_NuevoParteBaja() Then
      Me.CargaRegistroComm()
      Me.P_Updated = True
    Else
      Pregunta(1010005, New String() {}, Me.P_App.P_ETLanguage)
    End If
  End Sub

  Private Sub NuevoParteCancelacion()
    If Me.P_AgenciaViajes.M_NuevoParteCancelacion() Then
      Me.CargaRegistroComm()
      Me.P_Updated = True
    Else
      Pregunta(1010009, New String() {}, Me.P_App.P_ETLanguage)
    End If
  End Sub

  Private Function GetFechaComm(ByVal scm_id As Integer) As Object
    Dim dFecha As Date = CYRINEXClass_GetFechaComm(Me.P_Data, scm_id)
    ' Dates up to 1980 count as unset. Year 1 (Date.MinValue) returns DBNull, so fecha_comm stays
    ' empty in the grid.
    If dFecha.Year > 1980 Then Return dFecha
    Return DBNull.Value
  End Function

  Private Sub TxtNifEmisor_E_ControlChange(ByVal oValue As Object) Handles TxtEmisorNif.E_ControlChange, _
  TxtFacturaNumero.E_ControlChange, TxtReceptorNif.E_ControlChange, TxtReceptorNombre.E_ControlChange
    ' Edits to the issuer, receiver and invoice-number fields each ask the model to re-evaluate
    ' through M_RefreshControls.
    Me.P_AgenciaViajes.M_RefreshControls()
  End Sub

  Private Sub TxtEmisorPais_E_ControlChange() Handles TxtEmisorPais.E_ControlChange, TxtReceptorPais.E_ControlChange
    Me.P_AgenciaViajes.M_RefreshControls()
  End Sub

  Private Sub CboReceptorTipoDocumentoEx_E_ControlChange(ByVal oValue As Object) Handles CboReceptorTipoDocumentoEx.E_ControlChange
    Me.P_AgenciaViajes.M_RefreshControls()
  End Sub

  Private Sub TxtReceptorDocumentoEx_E_ControlChange(ByVal oValue As Object)
    Me.P_AgenciaViajes.M_RefreshControls()
  End Sub
End Class
