' Edits one CobroEmitida record tied to an issued invoice and shows its communication log in a
' grid. On load, the first row of P_DbTable is wrapped in a CobroEmitida object, and E_SetUp later
' reads that object, so the load handler must run first. Saving and creating new parts are passed
' to that object. After a part is created, the grid is rebuilt through CargaRegistroComm. Control
' edits call M_RefreshControls, and the object's E_Refresh event feeds back into
' E_RefreshControls, which syncs the checkboxes and enables or disables the form from ice_pencom.
Imports ET_SysCfg
Imports QuaneDex
Imports TormeLio
Imports CyriNexClass.Facturas
Imports CyriNexClass
Imports BrisaNex

Public Class Inv_CobroEmitidaEdi
  Inherits ET_F_Edit

  ''' <summary>
  ''' WithEvents routes this object's E_Refresh event to E_RefreshControls.
  ''' </summary>
  Public WithEvents P_CobroEmitida As CobroEmitida

  Public Sub New()
    MyBase.New
    InitializeComponent()
  End Sub

  Private Sub Inv_CobroEmitidaEdi_E_LoadAfterDBCreate() Handles Me.E_LoadAfterDBCreate
    ' A new record gets its invoice id from the first form parameter; CInt throws if that
    ' parameter is not numeric.
    If P_IsNew Then
      With P_Data.Tables(P_DbTable).Rows(0)
        .Item("ice_ife_id") = CInt(P_Parameters(0))
      End With
    End If
    Me.P_CobroEmitida = New CobroEmitida(P_Data, P_Data.Tables(P_DbTable).Rows(0))
  End Sub
  Private Sub Inv_CobroEmitidaEdi_E_SetUp() Handles Me.E_SetUp

    If Me.P_CobroEmitida.P_FacturaEmitida.ife_eminum IsNot Nothing Then
      Me.TxtCobroFacturaNumero.M_SetValue(Me.P_CobroEmitida.P_FacturaEmitida.ife_eminum, False)
    End If

    CargaRegistroComm()


    TxtIncidencias.P_StaticForeColor = Color.Red

    ' Nothing is passed because the handler never reads oRow.
    E_RefreshControls(Nothing)
    Me.ActiveControl = Me.TxtCobroFechaOperacion
    Me.TxtCobroFechaOperacion.Focus()

  End Sub
  Private Sub Inv_CobroEmitidaEdi_E_OkToSave() Handles Me.E_OkToSave
    ' The form's save proceeds only if the record object's own save returns True.
    P_OkToSave = Me.P_CobroEmitida.M_Save()
  End Sub

#Region "Controles y variabelsde la pantalla"

  Private Sub CboMedio_E_ResetCombo() Handles CboCobroMedio.E_ResetCombo
    Me.CboCobroMedio.M_ResetCombo(_WinMain.P_SysTipoMedio.M_GetDatatable(Nothing), 1)
  End Sub
  ''' <summary>
  ''' Mirrors Inv_Comm into the display table TMP_COMM. The table, its grid and its toolbar are
  ''' built only on the first call. Later calls reuse the existing TMP_COMM rows, matched by key,
  ''' and overwrite their values.
  ''' </summary>
  Private Sub CargaRegistroComm()
    Dim oTable As DataTable
    Dim oDataColumnCollection As DataColumnCollection
    Dim bPrimera As Boolean

    oTable = P_Data.Tables("TMP_COMM")
    If oTable Is Nothing Then

      oTable = P_Data.Tables.Add("TMP_COMM")
      oDataColumnCollection = oTable.Columns
      oDataColumnCollection.Add("ifm_id", GetType(Integer))
      oDataColumnCollection.Add("ifm_dat_cr", GetType(DateTime))
      oDataColumnCollection.Add("mensaje", GetType(String))
      oDataColumnCollection.Add("respuesta", GetType(String))
      oDataColumnCollection.Add("ifm_respon", GetType(String))
      oDataColumnCollection.Add("fecha_comm", GetType(DateTime))
      oDataColumnCollection.Add("Q_New", GetType(Boolean)).DefaultValue = False
      oDataColumnCollection.Add("Q_Updated", GetType(Boolean)).DefaultValue = False
      oDataColumnCollection.Add("Q_Deleted", GetType(Boolean)).DefaultValue = False
      oDataColumnCollection = Nothing
      ' The primary key on ifm_id is what lets Rows.Find below match existing rows, so repeated
      ' calls update rows instead of duplicating them.
      oTable.PrimaryKey = New DataColumn() {oTable.Columns(0)}

      ' The grid's built-in New button is hidden and replaced by three named buttons, whose names
      ' are matched in GrdComm_E_ToolStripButtonClick.
      Me.GrdComm.M_GrdReset2(P_Data.Tables("TMP_COMM")) : Me.GrdComm.bt_New.Visible = False : Me.GrdComm.M_AddToolBarSeparator()
      Me.GrdComm.M_AddToolBarButton("btNewParte", Etiquetas(1010004, New String() {}, Me.P_App.P_ETLanguage), My.Resources.layout_add)
      Me.GrdComm.M_AddToolBarButton("btNewBaja", Etiquetas(1010005, New String() {}, Me.P_App.P_ETLanguage), My.Resources.layout_link)
      Me.GrdComm.M_AddToolBarButton("btNewCancel", Etiquetas(1010006, New String() {}, Me.P_App.P_ETLanguage), My.Resources.layout_delete)
      Me.GrdComm.bt_Excel.MergeIndex = 5 : Me.GrdComm.bt_Txt.MergeIndex = 6

      ' Marks the first build so the sort and initial selection below happen only once.
      bPrimera = True
    End If

    For Each oRegComm As DataRow In P_Data.Tables("Inv_Comm").Rows

      Dim oRow As DataRow = oTable.Rows.Find(oRegComm(0))

      If oRow Is Nothing Then
        oRow = oTable.NewRow : oRow(0) = oRegComm(0)
        oTable.Rows.Add(oRow)
      End If

      oRow("ifm_dat_cr") = oRegComm("ifm_dat_cr")
      oRow("mensaje") = Me.P_App.M_GetSysTab2(Of String)(1001, CShort(oRegComm("ifm_001001")), 3)
      ' A positive ifm_scm_id fills the response columns. Otherwise they are blanked and the date
      ' is set to DBNull.
      If CInt(oRegComm("ifm_scm_id")) > 0 Then
        oRow("respuesta") = Me.P_App.M_GetSysTab2(Of String)(1001, CShort(oRegComm("ifm_01001r")), 3)
        oRow("ifm_respon") = oRegComm("ifm_respon")
        oRow("fecha_comm") = GetFechaComm(oRegComm.Field(Of Integer)("ifm_scm_id"))
      Else
        oRow("respuesta") = String.Empty
        oRow("ifm_respon") = String.Empty
        oRow("fecha_comm") = System.DBNull.Value
      End If
      ' The Q_ flags are copied so the display rows carry the same new, updated or deleted state
      ' as their source.
      oRow("Q_New") = oRegComm("Q_New")
      oRow("Q_Updated") = oRegComm("Q_Updated")
      oRow("Q_Deleted") = oRegComm("Q_Deleted")

    Next

    ' Runs only on the first build and only when the grid has more than one row. It then sorts
    ' descending on grid column 2 and selects row 1.
    If bPrimera AndAlso Me.GrdComm.grd_Datos.Rows.Count > 1 Then
      Me.GrdComm.M_GrdRefresh(P_Data.Tables("TMP_COMM"))
      Me.GrdComm.grd_Datos.Sort(C1.Win.C1FlexGrid.SortFlags.Descending, 2)
      Me.GrdComm.grd_Datos.RowSel = 1
      Me.GrdComm.grd_Datos.Select(1, 1, True)
    End If


  End Sub
  Private Sub GrdComm_E_ToolStripButtonClick(ByVal oButton As System.Windows.Forms.ToolStripButton) Handles GrdComm.E_ToolStripButtonClick

    ' The names match those given in M_AddToolBarButton; any other button falls through and does
    ' nothing.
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

    ' On success the log grid is reloaded and the form is flagged as changed. On failure only a
    ' message is shown.
    If Me.P_CobroEmitida.M_NuevoParteModificacion() Then
      Me.CargaRegistroComm()
      Me.P_Updated = True
    Else
      Pregunta(1010010, New String() {}, Me.P_App.P_ETLanguage)
    End If

  End Sub
  Private Sub NuevoParteBaja()

    If Me.P_CobroEmitida.M_NuevoParteBaja() Then
      Me.CargaRegistroComm()
      Me.P_Updated = True
    Else
      Pregunta(1010005, New String() {}, Me.P_App.P_ETLanguage)
    End If

  End Sub
  Private Sub NuevoParteCancelacion()

    If Me.P_CobroEmitida.M_NuevoParteCancelacion() Then
      Me.CargaRegistroComm()
      Me.P_Updated = True
    Else
      Pregunta(1010009, New String() {}, Me.P_App.P_ETLanguage)
    End If

  End Sub
  ''' <summary>
  ''' Dates with a year of 1980 or earlier count as missing. For example, DateTime.MinValue (year 1)
  ''' returns DBNull, which leaves the grid cell empty.
  ''' </summary>
  Private Function GetFechaComm(scm_id As Integer) As Object

    Dim oFecha As DateTime = CYRINEXClass_GetFechaComm(P_Data, scm_id)
    If oFecha.Year > 1980 Then Return oFecha
    Return System.DBNull.Value
  End Function

  Private Sub ControlChanged()
    Me.P_CobroEmitida.M_RefreshControls()
  End Sub
  Private Sub E_RefreshControls(ByRef oRow As System.Data.DataRow) Handles P_CobroEmitida.E_Refresh

    Me.TxtIncidencias.M_SetValue(Me.P_CobroEmitida.P_Incidencias, False)
    ' Each checkbox is written only when its nonzero state differs from the record's Boolean,
    ' which avoids needless updates.
    If Not (Me.ChkConErrores.P_CurrentValue <> 0).Equals(Me.P_CobroEmitida.ice_errfor) Then Me.ChkConErrores.M_SetValue(Me.P_CobroEmitida.ice_errfor, False)
    If Not (Me.ChkPendienteEnviar.P_CurrentValue <> 0).Equals(Me.P_CobroEmitida.ice_pencom) Then Me.ChkPendienteEnviar.M_SetValue(Me.P_CobroEmitida.ice_pencom, False)

    RefreshControls()

  End Sub
  Private Sub RefreshControls()
    ' TxtCobroFechaOperacion's enabled state is the marker here, so the loop runs only when
    ' ice_pencom has changed relative to it. With ice_pencom False and the date enabled, every
    ' control except GrdComm is disabled.
    If Not Me.P_CobroEmitida.ice_pencom.Equals(Me.TxtCobroFechaOperacion.P_Enabled) Then
      For Each oCtrl As Control In Me.Controls
        If Not oCtrl Is Me.GrdComm Then
          ' Controls that expose P_Enabled go through the helper; plain controls get their Enabled
          ' property set directly.
          If Me.M_HasProperty(oCtrl, "P_Enabled") Then CYRINEX_SetEnabledControl(oCtrl, Me.P_CobroEmitida.ice_pencom) Else oCtrl.Enabled = Me.P_CobroEmitida.ice_pencom
        End If
      Next
      ' Whatever ice_pencom is, these flags and the amount always stay read-only, and the invoice
      ' button stays usable.
      ChkPendienteEnviar.P_Enabled = False : Me.ChkConErrores.P_Enabled = False
      TxtCobroImporte.P_Enabled = False : Me.CmdFacturaOpen.P_Enabled = True
    End If
  End Sub

  ''' <summary>
  ''' Each edit asks the record object to recompute; the form is updated through its E_Refresh
  ''' event.
  ''' </summary>
  Private Sub TxtFecha_E_ControlChange(ByVal oValue As Object) Handles TxtCobroFechaOperacion.E_ControlChange
    Me.P_CobroEmitida.M_RefreshControls()
  End Sub
  Private Sub TxtCobroImporte_E_ControlChange(ByVal oValue As Object) Handles TxtCobroImporte.E_ControlChange
    Me.P_CobroEmitida.M_RefreshControls()
  End Sub
  Private Sub CboMedio_E_ControlChange(ByVal oValue As Object) Handles CboCobroMedio.E_ControlChange
    Me.P_CobroEmitida.M_RefreshControls()
  End Sub
  Private Sub TxtCuenta_E_ControlChange(ByVal oValue As Object) Handles TxtCobroCuenta.E_ControlChange, TxtCobroNumero.E_ControlChange
    Me.P_CobroEmitida.M_RefreshControls()
  End Sub

  Private Sub CmdFacturaOpen_E_Click() Handles CmdFacturaOpen.E_Click
    ' Opens the invoice editor for the invoice id stored in the current row's ice_ife_id.
    Me.P_App.M_App_DoForm("Inv_EmitidaEdi", String.Empty, CInt(P_Data.Tables(P_DbTable).Rows(0).Item("ice_ife_id")), "", "", "", "", "", "", "", "", "", "")
  End Sub

#End Region

End Class
