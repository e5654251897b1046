' Shows and manages the communication records of an investment asset on an edit form, and keeps
' the form's controls in step with the P_BienInversion object. CargaRegistroComm copies rows from
' the Inv_Comm table into a local TMP_COMM table that feeds the GrdComm grid. The grid's custom
' toolbar buttons ask P_BienInversion to create new parts and then reload that table. Field change
' events are forwarded to P_BienInversion.M_RefreshControls, and its E_Refresh event syncs the
' check boxes and switches the form's controls on or off according to ibi_pencom.
Imports TormeLio
Imports QuaneDex
Imports CyriNexClass
Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms


Partial Public Class Inv_BienInversionEdi
    Inherits QuaneDex.ET_F_Edit

#Region "Objetos"

#End Region

#Region "Colecciones"

#End Region


#Region "Facturas Comunicaciones"
    ''' <summary>
    ''' The first call creates TMP_COMM, sets up the grid and adds the toolbar buttons; later calls
    ''' reuse the table and update rows in place, matched by their ifm_id in the first column.
    ''' </summary>
    Private Sub CargaRegistroComm()
        Dim _Docs As DataTable = P_Data.Tables("TMP_COMM")
        Dim bAddLines As Boolean
        Dim _cols As DataColumnCollection
        If _Docs Is Nothing Then
            _Docs = P_Data.Tables.Add("TMP_COMM")
            _cols = _Docs.Columns
            _cols.Add("ifm_id", GetType(Integer))
            _cols.Add("ifm_dat_cr", GetType(DateTime))
            _cols.Add("mensaje", GetType(String))
            _cols.Add("respuesta", GetType(String))
            _cols.Add("ifm_respon", GetType(String))
            _cols.Add("fecha_comm", GetType(DateTime))
            _cols.Add("Q_New", GetType(Boolean)).DefaultValue = False
            _cols.Add("Q_Updated", GetType(Boolean)).DefaultValue = False
            _cols.Add("Q_Deleted", GetType(Boolean)).DefaultValue = False
            _cols = Nothing
            ' The key on ifm_id is what lets Rows.Find below locate existing rows; without a
            ' primary key, DataRowCollection.Find throws.
            _Docs.PrimaryKey = New DataColumn() {_Docs.Columns(0)}
            GrdComm.M_GrdReset2(P_Data.Tables("TMP_COMM"))
            ' The built-in New button is hidden; the three buttons added next carry the names that
            ' GrdComm_E_ToolStripButtonClick dispatches on.
            GrdComm.bt_New.Visible = False
            'Ajustamos la nueva Barra de botones
            GrdComm.M_AddToolBarSeparator()
            GrdComm.M_AddToolBarButton("btNewParte", Etiquetas(1010004, New String() {}, P_App.P_ETLanguage), My.Resources.Resources.layout_add)
            GrdComm.M_AddToolBarButton("btNewBaja", Etiquetas(1010005, New String() {}, P_App.P_ETLanguage), My.Resources.Resources.layout_link)
            GrdComm.M_AddToolBarButton("btNewCancel", Etiquetas(1010006, New String() {}, P_App.P_ETLanguage), My.Resources.Resources.layout_delete)
            'Los de por defecto con un MergeIndex mayor
            GrdComm.bt_Excel.MergeIndex = 5
            GrdComm.bt_Txt.MergeIndex = 6
            ' bAddLines is set only when the table was just created, so the grid refresh, sort and
            ' selection further down happen once per form and not on every reload.
            bAddLines = True
        End If
        For Each _DRMaster As DataRow In P_Data.Tables("Inv_Comm").Rows
            Dim _DR As DataRow = _Docs.Rows.Find(_DRMaster.Item(0))
            If _DR Is Nothing Then
                _DR = _Docs.NewRow
                _DR.Item(0) = _DRMaster.Item(0)
                _Docs.Rows.Add(_DR)
            End If
            _DR.Item("ifm_dat_cr") = _DRMaster.Item("ifm_dat_cr")
            ' The message text is resolved through M_GetSysTab2 from system table 1001, keyed by
            ' the row's ifm_001001 code and read from column 3.
            _DR.Item("mensaje") = P_App.M_GetSysTab2(Of String)(1001, CShort(_DRMaster.Item("ifm_001001")), 3)
            ' Response fields are filled only when ifm_scm_id is positive; for zero or less they
            ' are set to empty or DBNull, so a reload clears any values left from an earlier pass.
            If CInt(_DRMaster.Item("ifm_scm_id")) > 0 Then
                _DR.Item("respuesta") = P_App.M_GetSysTab2(Of String)(1001, CShort(_DRMaster.Item("ifm_01001r")), 3)
                _DR.Item("ifm_respon") = _DRMaster.Item("ifm_respon")
                _DR.Item("fecha_comm") = GetFechaComm(_DRMaster.Field(Of Integer)("ifm_scm_id"))
            Else
                _DR.Item("respuesta") = String.Empty
                _DR.Item("ifm_respon") = String.Empty
                _DR.Item("fecha_comm") = DBNull.Value
            End If
            _DR.Item("Q_New") = _DRMaster.Item("Q_New")
            _DR.Item("Q_Updated") = _DRMaster.Item("Q_Updated")
            _DR.Item("Q_Deleted") = _DRMaster.Item("Q_Deleted")
        Next
        ' Count > 1 requires at least one data row beside the grid's fixed header row; after
        ' sorting column 2 descending, row 1 is the first data row and is selected.
        If bAddLines AndAlso GrdComm.grd_Datos.Rows.Count > 1 Then
            GrdComm.M_GrdRefresh(P_Data.Tables("TMP_COMM"))
            GrdComm.grd_Datos.Sort(SortFlags.Descending, 2)
            GrdComm.grd_Datos.RowSel = 1
            GrdComm.grd_Datos.Select(1, 1, True)
        End If
    End Sub
    ''' <summary>
    ''' Any button name other than the three added ones is ignored here.
    ''' </summary>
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
    ''' Each of the three New* methods follows this pattern: on success it reloads TMP_COMM and sets
    ''' P_Updated to mark the form as changed; on failure it shows the message with the given label
    ''' id.
    ''' </summary>
    Private Sub NuevoParteModificaion()
        If P_BienInversion.M_NuevoParteModificacion() Then
            Call CargaRegistroComm()
            P_Updated = True
        Else
            Pregunta(1010010, New String() {}, P_App.P_ETLanguage)
        End If
    End Sub
    Private Sub NuevoParteBaja()
        If P_BienInversion.M_NuevoParteBaja() Then
            Call CargaRegistroComm()
            P_Updated = True
        Else
            Pregunta(1010005, New String() {}, P_App.P_ETLanguage)
        End If
    End Sub
    Private Sub NuevoParteCancelacion()
        If P_BienInversion.M_NuevoParteCancelacion() Then
            Call CargaRegistroComm()
            P_Updated = True
        Else
            Pregunta(1010009, New String() {}, P_App.P_ETLanguage)
        End If
    End Sub
    ''' <summary>
    ''' A date whose year is 1980 or earlier, such as DateTime.MinValue with year 1, is turned into
    ''' DBNull so the grid shows an empty cell.
    ''' </summary>
    Private Function GetFechaComm(scm_id As Integer) As Object
        Dim _date As DateTime = CYRINEXClass_GetFechaComm(P_Data, scm_id)
        If _date.Year > 1980 Then
            Return _date
        End If
        Return DBNull.Value
    End Function
#End Region

#Region "P_BienInversion"
    Private Sub ControlChanged()
        P_BienInversion.M_RefreshControls()
    End Sub

    Private Sub E_RefreshControls(ByRef oRow As System.Data.DataRow) Handles P_BienInversion.E_Refresh
        TxtIncidencias.M_SetValue(P_BienInversion.P_Incidencias, False)
        ' The check box value is compared as a Boolean (non-zero means checked), and M_SetValue is
        ' called only when it differs from the object's flag.
        If Not (ChkConErrores.P_CurrentValue <> 0).Equals(P_BienInversion.ibi_errfor) Then ChkConErrores.M_SetValue(P_BienInversion.ibi_errfor, False)
        If Not (ChkPendienteEnviar.P_CurrentValue <> 0).Equals(P_BienInversion.ibi_pencom) Then ChkPendienteEnviar.M_SetValue(P_BienInversion.ibi_pencom, False)
        RefreshControls()
    End Sub

    Private Sub RefreshControls()
        ' TxtFacturaNumero.P_Enabled serves as the marker of the current state, so the loop over
        ' the controls runs only when ibi_pencom has changed.
        If Not P_BienInversion.ibi_pencom.Equals(TxtFacturaNumero.P_Enabled) Then
            For Each _Control As Control In Me.Controls
                ' GrdComm is skipped so its toolbar stays usable whatever the value of ibi_pencom;
                ' only the form's direct child controls are visited.
                If Not _Control Is GrdComm Then
                    If Me.M_HasProperty(_Control, "P_Enabled") Then
                        CYRINEX_SetEnabledControl(_Control, P_BienInversion.ibi_pencom)
                    Else
                        _Control.Enabled = P_BienInversion.ibi_pencom
                    End If
                End If
            Next
            'Controles comunes que no cumplen property
            ChkPendienteEnviar.P_Enabled = False
            ' Both check boxes stay disabled after the loop, because only code sets their values.
            ChkConErrores.P_Enabled = False
            'Boton de factura
            CmdFacturaOpen.P_Enabled = (CInt(P_Data.Tables(P_DbTable).Rows(0).Item("ibi_ifx_id")) > 0)
        End If
    End Sub

    ''' <summary>
    ''' Reloads the combo from the main window's document type table, passing 1 as the column
    ''' argument.
    ''' </summary>
    Private Sub CboEmisorTipoDoc_E_ResetCombo() Handles CboEmisorTipoDocumentoEx.E_ResetCombo
        CboEmisorTipoDocumentoEx.M_ResetCombo(My.Forms._WinMain.P_SysTipoDoc.M_GetDatatable, 1)
    End Sub

    Private Sub TxtBienIdentificacion_E_ControlChange(oValue As Object) Handles TxtBienIdentificacion.E_ControlChange
        P_BienInversion.M_RefreshControls()
    End Sub

    Private Sub TxtBienFechaInicio_E_ControlChange(oValue As Object) Handles TxtBienFechaInicio.E_ControlChange
        P_BienInversion.M_RefreshControls()
    End Sub

    Private Sub TxtBienNumero_E_ControlChange(oValue As Object)
        P_BienInversion.M_RefreshControls()
    End Sub

    Private Sub TxtBienProrrata_E_ControlChange(oValue As Object) Handles TxtBienProrrata.E_ControlChange, TxtBienRegularizacionAnual.E_ControlChange, TxtBienRegularizacionEfectuada.E_ControlChange
        P_BienInversion.M_RefreshControls()
    End Sub

    Private Sub TxtFecha_E_ControlChange(oValue As Object) Handles TxtFacturaFecha.E_ControlChange
        P_BienInversion.M_RefreshControls()
    End Sub

    Private Sub TxtNumero_E_ControlChange() Handles TxtFacturaNumero.E_ControlChange
        P_BienInversion.M_RefreshControls()
    End Sub

    Private Sub TxtNifEmisor_E_ControlChange(oValue As Object) Handles TxtEmisorNif.E_ControlChange
        P_BienInversion.M_RefreshControls()
    End Sub

    Private Sub TxtEmisorPais_E_ControlChange() Handles TxtEmisorPais.E_ControlChange
        P_BienInversion.M_RefreshControls()
    End Sub

    Private Sub CboEmisorTipoDocumentoEx_E_ControlChange(oValue As Object) Handles CboEmisorTipoDocumentoEx.E_ControlChange
        P_BienInversion.M_RefreshControls()
    End Sub

    Private Sub TxtReceptorDocumentoEx_E_ControlChange(oValue As Object)
        P_BienInversion.M_RefreshControls()
    End Sub

#End Region



    ''' <summary>
    ''' Opens the invoice linked through ibi_ifx_id. For example, with id 42 and a row whose ifr_id
    ''' is 42 in Inv_Recibida, Inv_RecibidaEdi opens; otherwise Inv_EmitidaEdi opens.
    ''' </summary>
    Private Sub CmdFacturaOpen_E_Click() Handles CmdFacturaOpen.E_Click
        Dim lId As Integer = CInt(P_Data.Tables(P_DbTable).Rows(0).Item("ibi_ifx_id"))
        Dim FormName As String = "Inv_EmitidaEdi"
        ' The id is passed as a SQL parameter, and the form choice depends only on whether the
        ' reader returns any rows.
        If P_Data.M_DBSQLExecReader("select ifr_id from Inv_Recibida where ifr_id = @ifr_id", New System.Data.SqlClient.SqlParameter() {New System.Data.SqlClient.SqlParameter("@ifr_id", lId)}).Count > 0 Then FormName = "Inv_RecibidaEdi"
        P_App.M_App_DoForm(FormName, String.Empty, lId, "", "", "", "", "", "", "", "", "", "")
    End Sub

End Class
