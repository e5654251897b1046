' Edits one record held in P_Data through a P_Seguro object built over the first row of P_DbTable,
' and lists that record's communications in a grid. Loading stamps new rows and creates P_Seguro,
' setup fills the TMP_COMM table behind the grid and syncs the controls, and saving is delegated
' to P_Seguro.M_Save. Field edits are forwarded to P_Seguro.M_RefreshControls, while P_Seguro's
' E_Refresh event drives the check boxes and which controls are enabled. Toolbar buttons ask
' P_Seguro to add a new entry and then reload the grid table.
Imports System.Data.SqlClient
Imports BrisaNex
Imports TormeLio
Imports QuaneDex
Imports ET_SysCfg
Imports ET_System
Imports CyriNexClass.CYRINEXModule
Imports CyriNexClass.CYRINEXCtes

Public Class Inv_OpSeguroEdi

#Region " Properties "

  ''' <summary>
  ''' Declared WithEvents so E_RefreshControls can handle its E_Refresh. It stays Nothing until
  ''' E_LoadAfterDBCreate runs, and every other handler here dereferences it without a check.
  ''' </summary>
  Public WithEvents P_Seguro As CyriNexClass.Facturas.OpSeguro

#End Region

  Public Sub New()
    MyBase.New()

    'Llamada necesaria para el Diseñador Windows Forms.
    InitializeComponent()

    'Añadir cualquier inicialización después de la llamada a InitializeComponent()
  End Sub

#Region " ET_F_Edit "

  '-----------------------------------------------------------------------------------------------------
  ' P_F_EditLoad
  '-----------------------------------------------------------------------------------------------------
  Private Sub Inv_OpSeguroEdi_E_LoadAfterDBCreate() Handles Me.E_LoadAfterDBCreate
    Dim oRow As DataRow

    ' Only a new record gets the active company written into ios_acy_id. This happens before
    ' P_Seguro wraps the row, so the object starts with the value already set.
    If P_IsNew Then
      oRow = P_Data.Tables(P_DbTable).Rows(0)
      oRow("ios_acy_id") = _WinMain.P_EmpresaActiva

      oRow = Nothing
    End If

    ' The object shares the form's DataSet and the very row the form edits, so its changes land in
    ' P_Data, which the form saves.
    P_Seguro = New CyriNexClass.Facturas.OpSeguro(P_Data, P_Data.Tables(P_DbTable).Rows(0))
  End Sub

  '-----------------------------------------------------------------------------------------------------
  ' P_F_EditSetUp
  '-----------------------------------------------------------------------------------------------------
  Private Sub Inv_OpSeguroEdi_E_SetUp() Handles Me.E_SetUp

    ' Builds or refreshes TMP_COMM and the grid first. The refresh that follows re-enables
    ' GrdComm, so the grid must already be set up.
    CargaRegistroComm()
    TxtIncidencias.P_StaticForeColor = Color.Red

    ' The row argument is never read by E_RefreshControls, so Nothing is enough to force a full
    ' sync at startup.
    Call E_RefreshControls(Nothing)
    ActiveControl = TxtEmisorPais
    TxtEmisorPais.Focus()
  End Sub

  '-----------------------------------------------------------------------------------------------------
  ' P_F_EditOkToSave
  '-----------------------------------------------------------------------------------------------------
  Private Sub Inv_OpSeguroEdi_E_OkToSave() Handles Me.E_OkToSave

    ' The save outcome comes entirely from P_Seguro; a False return sets P_OkToSave to False.
    P_OkToSave = P_Seguro.M_Save()

  End Sub

#End Region

#Region " Seguro "

  '-----------------------------------------------------------------------------------------------------
  ' E_RefreshControls
  '-----------------------------------------------------------------------------------------------------
  Private Sub E_RefreshControls(ByRef oRow As System.Data.DataRow) Handles P_Seguro.E_Refresh

    TxtIncidencias.M_SetValue(P_Seguro.P_Incidencias, False)
    ' P_CurrentValue is numeric, so it is turned into a Boolean (non-zero means checked) before
    ' comparing with the flag. The value is written only when the two differ, which avoids
    ' redundant sets.
    If Not (ChkConErrores.P_CurrentValue <> 0).Equals(P_Seguro.ios_errfor) Then ChkConErrores.M_SetValue(P_Seguro.ios_errfor, False)
    If Not (ChkPendienteEnviar.P_CurrentValue <> 0).Equals(P_Seguro.ios_pencom) Then ChkPendienteEnviar.M_SetValue(P_Seguro.ios_pencom, False)

    Call RefreshControls()

  End Sub

  '-----------------------------------------------------------------------------------------------------
  ' RefreshControls
  '-----------------------------------------------------------------------------------------------------
  Private Sub RefreshControls()

    ' TxtEjercicio's enabled state serves as the marker of the form's current lock state. The loop
    ' runs only when ios_pencom differs from it, so repeated refreshes with no change do nothing.
    If Not P_Seguro.ios_pencom.Equals(TxtEjercicio.P_Enabled) Then
      For Each oControl As Control In Controls
        ' Controls exposing P_Enabled go through CYRINEX_SetEnabledControl and the rest get plain
        ' Enabled. GrdComm is excluded so it falls to the plain branch.
        If M_HasProperty(oControl, "P_Enabled") AndAlso oControl IsNot GrdComm Then
          CYRINEX_SetEnabledControl(oControl, P_Seguro.ios_pencom)
        Else
          oControl.Enabled = P_Seguro.ios_pencom
        End If
      Next
      ' Whatever ios_pencom is, the two status check boxes end up disabled and the communications
      ' grid ends up enabled, overriding what the loop set.
      ChkPendienteEnviar.P_Enabled = False
      ChkConErrores.P_Enabled = False

      GrdComm.Enabled = True
    End If
  End Sub

  '-----------------------------------------------------------------------------------------------------
  ' CboEmisorTipoDoc_E_ResetCombo
  '-----------------------------------------------------------------------------------------------------
  Private Sub CboEmisorTipoDoc_E_ResetCombo() Handles CboEmisorTipoDocumentoEx.E_ResetCombo
    ' Both document-type combos are filled from the same system table, with 1 passed as the second
    ' argument in each case.
    CboEmisorTipoDocumentoEx.M_ResetCombo(_WinMain.P_SysTipoDoc.M_GetDatatable, 1)
  End Sub

  '-----------------------------------------------------------------------------------------------------
  ' CboReceptorTipoDoc_E_ResetCombo
  '-----------------------------------------------------------------------------------------------------
  Private Sub CboReceptorTipoDoc_E_ResetCombo() Handles CboReceptorTipoDocumentoEx.E_ResetCombo
    CboReceptorTipoDocumentoEx.M_ResetCombo(_WinMain.P_SysTipoDoc.M_GetDatatable, 1)
  End Sub

  '-----------------------------------------------------------------------------------------------------
  ' CboClave_E_ResetCombo
  '-----------------------------------------------------------------------------------------------------
  Private Sub CboClave_E_ResetCombo() Handles CboClave.E_ResetCombo
    CboClave.M_ResetCombo(_WinMain.P_SysTipoSeg.M_GetDatatable(Nothing), 1)
  End Sub

#End Region

#Region " Comunicaciones "

#Region " Carga Grid de Comunicaciones "

  '-----------------------------------------------------------------------------------------------------
  ' CargaRegistroComm
  '-----------------------------------------------------------------------------------------------------
  Private Sub CargaRegistroComm()
    ' TMP_COMM lives inside P_Data, so it survives between calls. Its absence is what marks the
    ' first call.
    Dim oTmpTable As DataTable = P_Data.Tables("TMP_COMM")
    Dim bInit As Boolean
    Dim oRow As DataRow
    Dim oRowTmp As DataRow

    If oTmpTable Is Nothing Then
      oTmpTable = P_Data.Tables.Add("TMP_COMM")

      With oTmpTable.Columns
        .Add("ifm_id", GetType(Int32))
        .Add("ifm_dat_cr", GetType(Date))
        .Add("mensaje", GetType(String))
        .Add("respuesta", GetType(String))
        .Add("ifm_respon", GetType(String))
        .Add("fecha_comm", GetType(Date))
        .Add("Q_New", GetType(Boolean)).DefaultValue = False
        .Add("Q_Updated", GetType(Boolean)).DefaultValue = False
        .Add("Q_Deleted", GetType(Boolean)).DefaultValue = False
      End With
      ' The key on ifm_id (column 0) lets Rows.Find below match each Inv_Comm row to its display
      ' row.
      oTmpTable.PrimaryKey = New DataColumn() {oTmpTable.Columns(0)}

      GrdComm.M_GrdReset2(P_Data.Tables("TMP_COMM"))
      ' The stock New button is hidden and three custom buttons take its place. Their names must
      ' match the cases in GrdComm_E_ToolStripButtonClick.
      GrdComm.bt_New.Visible = False
      GrdComm.M_AddToolBarSeparator()
      GrdComm.M_AddToolBarButton("btNewParte", Etiquetas(1010004, New String() {}, P_App.P_ETLanguage), My.Resources.layout_add)
      GrdComm.M_AddToolBarButton("btNewBaja", Etiquetas(1010005, New String() {}, P_App.P_ETLanguage), My.Resources.layout_link)
      GrdComm.M_AddToolBarButton("btNewCancel", Etiquetas(1010006, New String() {}, P_App.P_ETLanguage), My.Resources.layout_delete)
      GrdComm.bt_Excel.MergeIndex = 5
      GrdComm.bt_Txt.MergeIndex = 6

      bInit = True

    End If

    ' Existing display rows are updated in place and missing ones are added, so calling this again
    ' after a new entry does not duplicate rows.
    For Each oRow In P_Data.Tables("Inv_Comm").Rows
      oRowTmp = oTmpTable.Rows.Find(oRow(0))
      If oRowTmp Is Nothing Then
        oRowTmp = oTmpTable.NewRow
        oRowTmp(0) = oRow(0)
        oTmpTable.Rows.Add(oRowTmp)
      End If
      oRowTmp("ifm_dat_cr") = oRow("ifm_dat_cr")
      ' Message and response texts are looked up in system table 1001 from the coded columns,
      ' always asking for field 3.
      oRowTmp("mensaje") = P_App.M_GetSysTab2(Of String)(1001, CType(oRow("ifm_001001"), Int16), 3)
      ' Response text, responder and communication date are filled only when ifm_scm_id is
      ' positive. A row with ifm_scm_id 0 gets empty strings and a DBNull date.
      If CType(oRow("ifm_scm_id"), Int32) > 0 Then
        oRowTmp("respuesta") = P_App.M_GetSysTab2(Of String)(1001, CType(oRow("ifm_01001r"), Int16), 3)
        oRowTmp("ifm_respon") = oRow("ifm_respon")
        oRowTmp("fecha_comm") = GetFechaComm(oRow.Field(Of Int32)("ifm_scm_id"))
      Else
        oRowTmp("respuesta") = String.Empty
        oRowTmp("ifm_respon") = String.Empty
        oRowTmp("fecha_comm") = DBNull.Value
      End If
      ' The Q_ state flags are copied across so the display row mirrors the source row's new,
      ' updated and deleted status.
      oRowTmp("Q_New") = oRow("Q_New")
      oRowTmp("Q_Updated") = oRow("Q_Updated")
      oRowTmp("Q_Deleted") = oRow("Q_Deleted")
    Next

    ' Refresh, sort and first-row selection happen only on the call that created the table, and
    ' only when the grid has more than one row, so row 1 exists to select. Later calls only update
    ' the table.
    If bInit AndAlso GrdComm.grd_Datos.Rows.Count > 1 Then
      Call GrdComm.M_GrdRefresh(P_Data.Tables("TMP_COMM"))
      GrdComm.grd_Datos.Sort(C1.Win.C1FlexGrid.SortFlags.Descending, 2)
      GrdComm.grd_Datos.RowSel = 1
      GrdComm.grd_Datos.Select(1, 1, True)
    End If

  End Sub

#End Region

#Region " Grid comunicaciones "

  '-----------------------------------------------------------------------------------------------------
  ' GrdComm_E_ToolStripButtonClick
  '-----------------------------------------------------------------------------------------------------
  Private Sub GrdComm_E_ToolStripButtonClick(ByVal oButton As System.Windows.Forms.ToolStripButton) Handles GrdComm.E_ToolStripButtonClick

    ' The cases use the button names given when the toolbar was built in CargaRegistroComm.
    Select Case oButton.Name
      Case "btNewParte"
        Call NuevoParteModificaion()
      Case "btNewBaja"
        NuevoParteBaja()
      Case "btNewCancel"
        NuevoParteCancelacion()
    End Select

  End Sub

  '-----------------------------------------------------------------------------------------------------
  ' NuevoParteModificaion
  '-----------------------------------------------------------------------------------------------------
  Private Sub NuevoParteModificaion()

    ' On success the grid table is rebuilt from Inv_Comm and P_Updated is set, so the form counts
    ' as changed. On failure a message is shown and nothing is reloaded.
    If P_Seguro.M_NuevoParteModificacion() Then

      CargaRegistroComm()

      P_Updated = True
    Else
      Pregunta(1010010, New String() {}, P_App.P_ETLanguage)
    End If

  End Sub

  '-----------------------------------------------------------------------------------------------------
  ' NuevoParteBaja
  '-----------------------------------------------------------------------------------------------------
  Private Sub NuevoParteBaja()

    ' Same success and failure pattern as NuevoParteModificaion, with a different message code.
    If P_Seguro.M_NuevoParteBaja() Then

      CargaRegistroComm()

      P_Updated = True
    Else
      Pregunta(1010005, New String() {}, P_App.P_ETLanguage)
    End If

  End Sub

  '-----------------------------------------------------------------------------------------------------
  ' NuevoParteCancelacion
  '-----------------------------------------------------------------------------------------------------
  Private Sub NuevoParteCancelacion()

    ' Same success and failure pattern again; only the P_Seguro method and the message code
    ' differ.
    If P_Seguro.M_NuevoParteCancelacion() Then

      CargaRegistroComm()

      P_Updated = True
    Else
      Pregunta(1010009, New String() {}, P_App.P_ETLanguage)
    End If

  End Sub

  '-----------------------------------------------------------------------------------------------------
  ' GetFechaComm
  '-----------------------------------------------------------------------------------------------------
  Private Function GetFechaComm(ByVal scm_id As Int32)
    ' There is no declared return type, so the function returns Object, which lets it give back
    ' either a Date or DBNull.Value for the fecha_comm column.
    Dim t_Fecha As Date = CYRINEXClass_GetFechaComm(P_Data, scm_id)
    ' Dates in 1980 or earlier count as no date. Date.MinValue, whose year is 1, gives DBNull,
    ' while a later year returns the date unchanged.
    If t_Fecha.Year > 1980 Then
      Return t_Fecha
    Else
      Return DBNull.Value
    End If
  End Function

#End Region

#End Region

#Region " Control Q_Updated "

  '-----------------------------------------------------------------------------------------------------
  ' TxtNifEmisor_E_ControlChange
  '-----------------------------------------------------------------------------------------------------
  Private Sub TxtNifEmisor_E_ControlChange(ByVal oValue As Object) Handles TxtEmisorNif.E_ControlChange, _
                                                                           TxtFacturaNumero.E_ControlChange, _
                                                                           TxtReceptorNombre.E_ControlChange, _
                                                                           TxtReceptorNif.E_ControlChange

    ' One handler serves four text fields. Any change to them asks P_Seguro to re-evaluate its
    ' state.
    P_Seguro.M_RefreshControls()

  End Sub

  '-----------------------------------------------------------------------------------------------------
  ' TxtEmisorPais_E_ControlChange
  '-----------------------------------------------------------------------------------------------------
  Private Sub TxtEmisorPais_E_ControlChange() Handles TxtEmisorPais.E_ControlChange, _
                                                      TxtReceptorPais.E_ControlChange

    ' This handler takes no parameter, unlike the others, and covers both country fields.
    P_Seguro.M_RefreshControls()

  End Sub

  '-----------------------------------------------------------------------------------------------------
  ' CboReceptorTipoDocumentoEx_E_ControlChange
  '-----------------------------------------------------------------------------------------------------
  Private Sub CboReceptorTipoDocumentoEx_E_ControlChange(ByVal oValue As Object) Handles CboReceptorTipoDocumentoEx.E_ControlChange

    ' A change of receptor document type is passed to P_Seguro in the same way as the text fields.
    P_Seguro.M_RefreshControls()

  End Sub

  '----------------------------------------------------------------------------------------------------
  ' TxtReceptorDocumentoEx_E_ControlChange
  '-----------------------------------------------------------------------------------------------------
  Private Sub TxtReceptorDocumentoEx_E_ControlChange(ByVal oValue As Object)

    P_Seguro.M_RefreshControls()

  End Sub

  '-----------------------------------------------------------------------------------------------------
  ' TxtFacturaImporte_E_ControlChange
  '-----------------------------------------------------------------------------------------------------
  Private Sub TxtFacturaImporte_E_ControlChange(ByVal oValue As Object) Handles TxtFacturaImporte.E_ControlChange

    ' A change to the amount is passed to P_Seguro the same way.
    P_Seguro.M_RefreshControls()

  End Sub

  '-----------------------------------------------------------------------------------------------------
  ' CboClave_E_ControlChange
  '-----------------------------------------------------------------------------------------------------
  Private Sub CboClave_E_ControlChange(ByVal oValue As Object) Handles CboClave.E_ControlChange

    ' A change to the key combo is passed to P_Seguro the same way; its list comes from
    ' CboClave_E_ResetCombo.
    P_Seguro.M_RefreshControls()

  End Sub

#End Region


End Class
