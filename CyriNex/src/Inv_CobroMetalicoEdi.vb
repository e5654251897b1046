' An edit form for one record in P_DbTable, whose first row is wrapped in a CobroMetalico object
' that does the saving, builds new communication entries and reports incidences and flags. Load
' sets the company on new rows and then builds the wrapper. Setup fills TMP_COMM from Inv_Comm and
' binds it to GrdComm. The wrapper's E_Refresh event copies its state back into the controls and
' switches editability on icm_pencom. Field changes and grid toolbar buttons both call back into
' the wrapper, and successful new entries reload the grid table.
Imports BrisaNex.BrisaNex.E_FieldType
Imports TormeLio.ET_C_BaseControl
Imports CyriNexClass

Public Class Inv_CobroMetalicoEdi
    Inherits QuaneDex.ET_F_Edit

    Public WithEvents P_CobroMetalico As CyriNexClass.Facturas.CobroMetalico

    '****************************************************************************'
    '*********       EVENTOS DE LA CLASE EDICION PADRE ... ET_F_Edit    *********'
    '****************************************************************************'
    'Función que se ejecutará al crear/leer los datos del registro (Data.DataRow)
    '
    Private Sub Inv_CobroMetalicoEdi_E_LoadAfterDBCreate() Handles Me.E_LoadAfterDBCreate
        ' The company is written before the wrapper is constructed, so the row it receives already
        ' carries it. Existing rows keep their stored company.
        If P_IsNew Then
            With P_Data.Tables(P_DbTable).Rows(0)
                .Item("icm_acy_id") = _WinMain.P_EmpresaActiva
            End With
        End If

        ' The wrapper shares P_Data and the same row object, so edits made through it land
        ' directly in the form's data.
        P_CobroMetalico = New CyriNexClass.Facturas.CobroMetalico(P_Data, P_Data.Tables(P_DbTable).Rows(0))

    End Sub

    '-----------------------------------------------------------------------------------------------
    Private Sub Inv_CobroMetalicoEdi_E_SetUp() Handles Me.E_SetUp
        ' The grid table is built first. E_RefreshControls then dereferences P_CobroMetalico, so
        ' E_LoadAfterDBCreate must already have run.
        CargaRegistroComm()

        TxtIncidencias.P_StaticForeColor = System.Drawing.Color.Red
        ' Nothing is passed because the handler never reads its row argument.
        E_RefreshControls(Nothing)

        ActiveControl = TxtEmisorPais
        TxtEmisorPais.Focus()
    End Sub

    '-----------------------------------------------------------------------------------------------
    'Función de aceptación de edición del registro.
    Private Sub Inv_CobroMetalicoEdi_E_OkToSave() Handles Me.E_OkToSave
        P_OkToSave = P_CobroMetalico.M_Save()
    End Sub

    ''' <summary>
    ''' Each checkbox is set only when its current value differs from the wrapper's, which avoids
    ''' needless updates when the values already match.
    ''' </summary>
    Private Sub E_RefreshControls(ByRef oRow As DataRow) Handles P_CobroMetalico.E_Refresh

        TxtIncidencias.M_SetValue(P_CobroMetalico.P_Incidencias, False)
        If Not CBool(ChkConErrores.P_CurrentValue).Equals(P_CobroMetalico.icm_errfor) Then ChkConErrores.M_SetValue(P_CobroMetalico.icm_errfor, False)
        If Not CBool(ChkPendienteEnviar.P_CurrentValue).Equals(P_CobroMetalico.icm_pencom) Then ChkPendienteEnviar.M_SetValue(P_CobroMetalico.icm_pencom, False)

        RefreshControls()
    End Sub

    ''' <summary>
    ''' TxtEjercicio.P_Enabled serves as the record of the current edit state. For example, if
    ''' icm_pencom is False while TxtEjercicio is enabled, every control is disabled once; when they
    ''' already match, nothing is touched.
    ''' </summary>
    Private Sub RefreshControls()
        'Solo editables si está pendiente de enviar
        If Not P_CobroMetalico.icm_pencom.Equals(TxtEjercicio.P_Enabled) Then
            For Each oCtl As Control In Controls
                ' Controls with P_Enabled are switched through CYRINEX_SetEnabledControl. The
                ' rest, including GrdComm, get plain Enabled.
                If M_HasProperty(oCtl, "P_Enabled") AndAlso oCtl IsNot GrdComm Then
                    CYRINEX_SetEnabledControl(oCtl, P_CobroMetalico.icm_pencom)
                Else
                    oCtl.Enabled = P_CobroMetalico.icm_pencom
                End If
            Next
            ' The loop has just set GrdComm.Enabled to icm_pencom, so these lines keep both
            ' checkboxes read-only in every state and leave the grid usable even when the record
            ' is locked.
            ChkPendienteEnviar.P_Enabled = False
            ChkConErrores.P_Enabled = False
            GrdComm.Enabled = True
        End If
    End Sub

    Private Sub CboEmisorTipoDoc_E_ResetCombo() Handles CboEmisorTipoDocumentoEx.E_ResetCombo
        ' Both document type combos are reloaded from the same system table with the same
        ' argument.
        Me.CboEmisorTipoDocumentoEx.M_ResetCombo(_WinMain.P_SysTipoDoc.M_GetDatatable, 1)
    End Sub
    Private Sub CboReceptorTipoDoc_E_ResetCombo() Handles CboReceptorTipoDocumentoEx.E_ResetCombo
        Me.CboReceptorTipoDocumentoEx.M_ResetCombo(_WinMain.P_SysTipoDoc.M_GetDatatable, 1)
    End Sub

    ''' <summary>
    ''' Creates TMP_COMM and configures the grid only on the first call. Every call then upserts one
    ''' display row per Inv_Comm row, keyed on the first column. TMP_COMM rows without a matching
    ''' Inv_Comm row are left in place.
    ''' </summary>
    Private Sub CargaRegistroComm()
        Dim bCreada As Boolean

        If P_Data.Tables("TMP_COMM") Is Nothing Then
            With P_Data.Tables.Add("TMP_COMM").Columns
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

            ' Rows.Find below requires a primary key on the table; without it, Find throws.
            P_Data.Tables("TMP_COMM").PrimaryKey = New DataColumn() {P_Data.Tables("TMP_COMM").Columns(0)}

            GrdComm.M_GrdReset2(P_Data.Tables("TMP_COMM"))

            ' The standard New button is hidden and replaced by three named buttons, which
            ' GrdComm_E_ToolStripButtonClick dispatches by name.
            GrdComm.bt_New.Visible = False

            GrdComm.M_AddToolBarSeparator()
            GrdComm.M_AddToolBarButton("btNewParte", Etiquetas(1010004, New String() {}, P_App.P_ETLanguage), My.Resources.layout_add)
            GrdComm.M_AddToolBarButton("btNewBaja", Etiquetas(1010005, New String() {}, P_App.P_ETLanguage), My.Resources.layout_link)
            GrdComm.M_AddToolBarButton("btNewCancel", Etiquetas(1010006, New String() {}, P_App.P_ETLanguage), My.Resources.layout_delete)

            GrdComm.bt_Excel.MergeIndex = 5
            GrdComm.bt_Txt.MergeIndex = 6

            bCreada = True
        End If

        With P_Data.Tables("TMP_COMM")
            For Each oRow As DataRow In P_Data.Tables("Inv_Comm").Rows
                ' Assumes column 0 of Inv_Comm holds the same id as ifm_id, so repeated loads
                ' update rows instead of duplicating them.
                Dim oNew As Data.DataRow = .Rows.Find(oRow(0))
                If oNew Is Nothing Then
                    oNew = .NewRow
                    oNew(0) = oRow(0)
                    .Rows.Add(oNew)
                End If
                oNew("ifm_dat_cr") = oRow("ifm_dat_cr")
                ' The message text is looked up in system table 1001 using the code in ifm_001001,
                ' taking column 3.
                oNew("mensaje") = P_App.M_GetSysTab2(Of String)(1001, CShort(oRow("ifm_001001")), 3)
                ' Response fields are filled only when ifm_scm_id is positive. With 0, respuesta
                ' and ifm_respon become empty and fecha_comm becomes DBNull.
                If CInt(oRow("ifm_scm_id")) > 0 Then
                    oNew("respuesta") = P_App.M_GetSysTab2(Of String)(1001, CShort(oRow("ifm_01001r")), 3)
                    oNew("ifm_respon") = oRow("ifm_respon")
                    oNew("fecha_comm") = GetFechaComm(oRow.Field(Of Integer)("ifm_scm_id"))
                Else
                    oNew("respuesta") = String.Empty
                    oNew("ifm_respon") = String.Empty
                    oNew("fecha_comm") = DBNull.Value
                End If

                ' The state flags are copied so the display row mirrors the source row's new,
                ' updated or deleted status.
                oNew("Q_New") = oRow("Q_New")
                oNew("Q_Updated") = oRow("Q_Updated")
                oNew("Q_Deleted") = oRow("Q_Deleted")

            Next
        End With


        ' The refresh, descending sort on grid column 2 and selection of row 1 happen only on the
        ' call that created the table, and only when the grid has more than one row.
        If bCreada AndAlso GrdComm.grd_Datos.Rows.Count > 1 Then
            GrdComm.M_GrdRefresh(P_Data.Tables("TMP_COMM"))
            GrdComm.grd_Datos.Sort(C1.Win.C1FlexGrid.SortFlags.Descending, 2)
            GrdComm.grd_Datos.RowSel = 1
            GrdComm.grd_Datos.Select(1, 1, True)
        End If

    End Sub

    Private Sub GrdComm_E_ToolStripButtonClick(ByVal oButton As System.Windows.Forms.ToolStripButton) Handles GrdComm.E_ToolStripButtonClick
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
    ''' On success the grid table is reloaded and the form is marked updated. On failure a message
    ''' is shown and no data changes here. Each of the three actions uses its own message id.
    ''' </summary>
    Private Sub NuevoParteModificaion()
        If P_CobroMetalico.M_NuevoParteModificacion() = True Then
            CargaRegistroComm()
            P_Updated = True
        Else
            Pregunta(1010010, New String() {}, P_App.P_ETLanguage)
        End If
    End Sub

    Private Sub NuevoParteBaja()
        If P_CobroMetalico.M_NuevoParteBaja() = True Then
            CargaRegistroComm()
            P_Updated = True
        Else
            Pregunta(1010005, New String() {}, P_App.P_ETLanguage)
        End If
    End Sub

    Private Sub NuevoParteCancelacion()
        If P_CobroMetalico.M_NuevoParteCancelacion() = True Then
            CargaRegistroComm()
            P_Updated = True
        Else
            Pregunta(1010009, New String() {}, P_App.P_ETLanguage)
        End If
    End Sub

    ''' <summary>
    ''' The returned date is treated as missing unless its year is after 1980. For example, a
    ''' Date.MinValue with year 1 comes back as DBNull.
    ''' </summary>
    Private Function GetFechaComm(ByVal scm_id As Integer) As Object
        Dim dtFecha As Date = CYRINEXClass_GetFechaComm(P_Data, scm_id)

        If dtFecha.Year > 1980 Then
            Return dtFecha
        Else
            Return DBNull.Value
        End If

    End Function

    ''' <summary>
    ''' One handler serves four text fields. Each change asks the wrapper to recompute its state.
    ''' </summary>
    Private Sub TxtNifEmisor_E_ControlChange(ByVal oValue As Object) Handles TxtEmisorNif.E_ControlChange, TxtReceptorNif.E_ControlChange, TxtReceptorNombre.E_ControlChange, TxtFacturaNumero.E_ControlChange
        P_CobroMetalico.M_RefreshControls()
    End Sub

    ''' <summary>
    ''' The two country fields share this handler, which makes the same wrapper call without using
    ''' the changed value.
    ''' </summary>
    Private Sub TxtEmisorPais_E_ControlChange() Handles TxtEmisorPais.E_ControlChange, TxtReceptorPais.E_ControlChange
        P_CobroMetalico.M_RefreshControls()
    End Sub

    Private Sub CboReceptorTipoDocumentoEx_E_ControlChange(ByVal oValue As Object) Handles CboReceptorTipoDocumentoEx.E_ControlChange
        P_CobroMetalico.M_RefreshControls()
    End Sub

    Private Sub TxtReceptorDocumentoEx_E_ControlChange(ByVal oValue As Object)
        P_CobroMetalico.M_RefreshControls()
    End Sub
End Class
