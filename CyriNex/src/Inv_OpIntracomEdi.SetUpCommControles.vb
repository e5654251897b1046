' Drives an edit form for an intra-community operation record that lives in row 0 of the form's
' data table, and keeps a read-only grid of its communication entries. On load, a new record can
' be prefilled from an issued or received invoice, and then a
' CyriNexClass.Facturas.OpIntracomunitaria object is built over that row; every later handler goes
' through that object. Field edits call its M_RefreshControls, and its E_Refresh event repaints
' incidences, checkboxes and the enabled state. Toolbar buttons on the grid ask the object for a
' new modification, removal or cancellation entry and then rebuild the grid from the Inv_Comm
' table.
Option Explicit On

Imports CyriNexClass

Partial Public Class Inv_OpIntracomEdi : Inherits QuaneDex.ET_F_Edit

    ''' <summary>
    ''' Declared WithEvents so that E_RefreshControls can handle its E_Refresh event; it stays
    ''' Nothing until E_LoadAfterDBCreate assigns it.
    ''' </summary>
    Public WithEvents P_OpIntracomunitaria As CyriNexClass.Facturas.OpIntracomunitaria

#Region " Form Code "

    ''' <summary>
    ''' For new records only, prefills row 0 with the active company and, when parameter 0 holds an
    ''' invoice id, copies that invoice's party and date fields. Parameter 1 chooses the source
    ''' table (1 = Inv_Emitida, 2 = Inv_Recibida). The model object is created at the end for both
    ''' new and existing records, after the row is filled, so it wraps the final values.
    ''' </summary>
    Private Sub Inv_OpIntracomEdi_E_LoadAfterDBCreate() Handles Me.E_LoadAfterDBCreate

        If Me.P_IsNew Then

            With DirectCast(Me.P_Data, DataSet).Tables(Me.P_DbTable).Rows(0)

                .Item("iop_acy_id") = Me.P_App.P_EmpresaActiva

                If Not String.IsNullOrEmpty(Me.P_Parameters(0)) Then

                    Dim oData As List(Of Object)

                    If CInt(Me.P_Parameters(1)) = 1 Then 'Emitidas
                        ' The reader returns the selected columns of the first matching row as a
                        ' flat list, and each index maps in select order to an iop_ field. For
                        ' issued invoices the issuer name (index 2) is the company's acy_name. In
                        ' the received branch, acy_name sits at index 7 and becomes the receiver
                        ' name.
                        oData = Me.P_Data.M_DBSQLExecReader("select ife_eminum, ife_eminif, acy_name, ife_ge1_em, ife_std_em, ife_facdat, ife_recnif, ife_recnom, ife_ge1_re, ife_std_re from Inv_Emitida Inner join Acc_Company on ife_acy_id = acy_id and ife_id = " & CInt(Me.P_Parameters(0)), Nothing)
                        ' When the invoice id matches no row, the list is empty and none of these
                        ' fields, including iop_ifx_id and iop_stl_id, are set.
                        If oData.Count > 0 Then
                            .Item("iop_ifx_id") = CInt(Me.P_Parameters(0))
                            .Item("iop_eminum") = oData(0)
                            .Item("iop_eminif") = oData(1)
                            .Item("iop_eminom") = oData(2)
                            .Item("iop_ge1_em") = oData(3)
                            .Item("iop_std_em") = oData(4)
                            .Item("iop_facdat") = oData(5)
                            .Item("iop_recnif") = oData(6)
                            .Item("iop_recnom") = oData(7)
                            .Item("iop_ge1_re") = oData(8)
                            .Item("iop_std_re") = oData(9)
                            .Item("iop_stl_id") = CByte(1) 'Emitida
                        End If
                    ElseIf CInt(Me.P_Parameters(1)) = 2 Then 'Recibidas
                        oData = Me.P_Data.M_DBSQLExecReader("select ifr_eminum, ifr_eminif, ifr_eminom, ifr_ge1_em, ifr_std_em, ifr_facdat, ifr_recnif, acy_name, ifr_ge1_re, ifr_std_re  from Inv_Recibida Inner join Acc_Company on ifr_acy_id = acy_id and ifr_id = " & CInt(Me.P_Parameters(0)), Nothing)
                        If oData.Count > 0 Then
                            .Item("iop_ifx_id") = CInt(Me.P_Parameters(0))
                            .Item("iop_eminum") = oData(0)
                            .Item("iop_eminif") = oData(1)
                            .Item("iop_eminom") = oData(2)
                            .Item("iop_ge1_em") = oData(3)
                            .Item("iop_std_em") = oData(4)
                            .Item("iop_facdat") = oData(5)
                            .Item("iop_recnif") = oData(6)
                            .Item("iop_recnom") = oData(7)
                            .Item("iop_ge1_re") = oData(8)
                            .Item("iop_std_re") = oData(9)
                            .Item("iop_stl_id") = CByte(2) 'Recibida
                        End If
                    End If

                    ' Runs after either branch and for any parameter 1 value, copying whatever
                    ' iop_ge1_re then holds.
                    .Item("iop_ge1_id") = .Item("iop_ge1_re")

                End If

            End With

        End If

        Me.P_OpIntracomunitaria = New CyriNexClass.Facturas.OpIntracomunitaria(Me.P_Data, DirectCast(Me.P_Data, DataSet).Tables(Me.P_DbTable).Rows(0))

    End Sub

    ''' <summary>
    ''' Order matters here: the grid is built first, then E_RefreshControls is called directly with
    ''' no row so that the checkboxes and enabled state match the model before the user gets focus.
    ''' </summary>
    Private Sub Inv_OpIntracomEdi_E_SetUp() Handles Me.E_SetUp

        Me.CargaRegistroComm()

        Me.TxtIncidencias.P_StaticForeColor = Color.Red

        Me.E_RefreshControls(Nothing)

        Me.ActiveControl = Me.TxtFacturaNumero
        Me.TxtFacturaNumero.Focus()

    End Sub

    Private Sub Inv_OpIntracomEdi_E_OkToSave() Handles Me.E_OkToSave

        ' Saving is allowed only when the model's M_Save returns True.
        Me.P_OkToSave = Me.P_OpIntracomunitaria.M_Save

    End Sub

    Private Sub CboIntracomTipoOperacion_E_ResetCombo() Handles CboIntracomTipoOperacion.E_ResetCombo

        Me.CboIntracomTipoOperacion.M_ResetCombo(_WinMain.P_SysTipoOpIn.M_GetDatatable, 1)

    End Sub

    Private Sub CboIntracomClaveDeclarado_E_ResetCombo() Handles CboIntracomClaveDeclarado.E_ResetCombo

        Me.CboIntracomClaveDeclarado.M_ResetCombo(_WinMain.P_SysTipoDecl.M_GetDatatable, 1)

    End Sub

    ''' <summary>
    ''' Both document-type combos reload from the same P_SysTipoDoc table, starting from the same
    ''' argument 1.
    ''' </summary>
    Private Sub CboEmisorTipoDoc_E_ResetCombo() Handles CboEmisorTipoDocumentoEx.E_ResetCombo

        Me.CboEmisorTipoDocumentoEx.M_ResetCombo(_WinMain.P_SysTipoDoc.M_GetDatatable, 1)

    End Sub

    Private Sub CboReceptorTipoDoc_E_ResetCombo() Handles CboReceptorTipoDocumentoEx.E_ResetCombo

        Me.CboReceptorTipoDocumentoEx.M_ResetCombo(_WinMain.P_SysTipoDoc.M_GetDatatable, 1)

    End Sub

    ''' <summary>
    ''' Mirrors the Inv_Comm rows into a TMP_COMM table kept inside the same DataSet. The table,
    ''' grid binding and toolbar buttons are created only on the first call, because later calls
    ''' find TMP_COMM already present. Every call then adds missing rows and refreshes existing ones
    ''' by key. Rows are never removed here.
    ''' </summary>
    Private Sub CargaRegistroComm()

        Dim oTable As DataTable = DirectCast(Me.P_Data, DataSet).Tables("TMP_COMM")
        Dim blReload As Boolean

        If oTable Is Nothing Then

            oTable = DirectCast(Me.P_Data, DataSet).Tables.Add("TMP_COMM")
            With oTable.Columns
                .Add("ifm_id", GetType(Integer))
                .Add("ifm_dat_cr", GetType(Date))
                .Add("mensaje", GetType(String))
                .Add("respuesta", GetType(String))
                .Add("ifm_respon", GetType(String))
                .Add("fecha_comm", GetType(DateTime))
                .Add("Q_New", GetType(Boolean)).DefaultValue = False
                .Add("Q_Updated", GetType(Boolean)).DefaultValue = False
                .Add("Q_Deleted", GetType(Boolean)).DefaultValue = False
            End With

            ' A primary key on ifm_id is required for Rows.Find in the loop below.
            oTable.PrimaryKey = New DataColumn() {oTable.Columns(0)}

            Me.GrdComm.M_GrdReset2(DirectCast(Me.P_Data, DataSet).Tables("TMP_COMM"))

            ' The grid's own New button is hidden. New entries come only from the three custom
            ' buttons, whose names are matched in GrdComm_E_ToolStripButtonClick.
            Me.GrdComm.bt_New.Visible = False

            Me.GrdComm.M_AddToolBarSeparator()
            Me.GrdComm.M_AddToolBarButton("btNewParte", Etiquetas(1010004, New String() {}, Me.P_App.P_ETLanguage), My.Resources.layout_add)
            Me.GrdComm.M_AddToolBarButton("btNewBaja", Etiquetas(1010005, New String() {}, Me.P_App.P_ETLanguage), My.Resources.layout_link)
            Me.GrdComm.M_AddToolBarButton("btNewCancel", Etiquetas(1010006, New String() {}, Me.P_App.P_ETLanguage), My.Resources.layout_delete)
            Me.GrdComm.bt_Excel.MergeIndex = 5
            Me.GrdComm.bt_Txt.MergeIndex = 6

            blReload = True

        End If

        For Each oRowComm As DataRow In DirectCast(Me.P_Data, DataSet).Tables("Inv_Comm").Rows

            Dim oRow As DataRow = oTable.Rows.Find(oRowComm(0))

            If oRow Is Nothing Then
                oRow = oTable.NewRow
                oRow(0) = oRowComm(0)
                oTable.Rows.Add(oRow)
            End If

            oRow("ifm_dat_cr") = oRowComm("ifm_dat_cr")
            ' The message text is column 3 of system table 1001, looked up by the entry's
            ' ifm_001001 code.
            oRow("mensaje") = Me.P_App.M_GetSysTab2(Of String)(1001, CShort(oRowComm("ifm_001001")), 3)
            ' An ifm_scm_id above zero means a response exists, so its text, ifm_respon and the
            ' date from GetFechaComm are filled. With 0, the response fields become empty strings
            ' and fecha_comm becomes DBNull.
            If CInt(oRowComm("ifm_scm_id")) > 0 Then
                oRow("respuesta") = Me.P_App.M_GetSysTab2(Of String)(1001, CShort(oRowComm("ifm_01001r")), 3)
                oRow("ifm_respon") = oRowComm("ifm_respon")
                oRow("fecha_comm") = Me.GetFechaComm(oRowComm.Field(Of Integer)("ifm_scm_id"))
            Else
                oRow("respuesta") = String.Empty
                oRow("ifm_respon") = String.Empty
                oRow("fecha_comm") = DBNull.Value
            End If
            ' The Q_New, Q_Updated and Q_Deleted flags are copied so that the mirror carries the
            ' same change state as Inv_Comm.
            oRow("Q_New") = oRowComm("Q_New")
            oRow("Q_Updated") = oRowComm("Q_Updated")
            oRow("Q_Deleted") = oRowComm("Q_Deleted")

        Next

        ' Refresh, descending sort on grid column 2 and selection of row 1 happen only on the
        ' first build, and only when the grid has more than one row.
        If blReload AndAlso Me.GrdComm.grd_Datos.Rows.Count > 1 Then

            Me.GrdComm.M_GrdRefresh(DirectCast(Me.P_Data, DataSet).Tables("TMP_COMM"))

            Me.GrdComm.grd_Datos.Sort(C1.Win.C1FlexGrid.SortFlags.Descending, 2)
            Me.GrdComm.grd_Datos.RowSel = 1
            Me.GrdComm.grd_Datos.Select(1, 1, True)

        End If

    End Sub

    ''' <summary>
    ''' Button names here must match those registered with M_AddToolBarButton in CargaRegistroComm.
    ''' </summary>
    Private Sub GrdComm_E_ToolStripButtonClick(oButton As ToolStripButton) Handles GrdComm.E_ToolStripButtonClick

        Select Case oButton.Name

            Case "btNewParte" : Me.NuevoParteModificaion()
            Case "btNewBaja" : Me.NuevoParteBaja()
            Case "btNewCancel" : Me.NuevoParteCancelacion()

        End Select

    End Sub

    ''' <summary>
    ''' Each of the three actions follows the same pattern. On success the grid is rebuilt and the
    ''' form is marked as changed. On failure a message is shown and nothing else is touched.
    ''' </summary>
    Private Sub NuevoParteModificaion()

        If Me.P_OpIntracomunitaria.M_NuevoParteModificacion Then
            Me.CargaRegistroComm()
            Me.P_Updated = True
        Else
            Call Pregunta(1010010, New String() {}, Me.P_App.P_ETLanguage)
        End If

    End Sub

    Private Sub NuevoParteBaja()

        If Me.P_OpIntracomunitaria.M_NuevoParteBaja Then
            Me.CargaRegistroComm()
            Me.P_Updated = True
        Else
            Call Pregunta(1010005, New String() {}, Me.P_App.P_ETLanguage)
        End If

    End Sub

    Private Sub NuevoParteCancelacion()

        If Me.P_OpIntracomunitaria.M_NuevoParteCancelacion Then
            Me.CargaRegistroComm()
            Me.P_Updated = True
        Else
            Call Pregunta(1010009, New String() {}, Me.P_App.P_ETLanguage)
        End If

    End Sub

    ''' <summary>
    ''' Years of 1980 or earlier count as "no date". For example, a returned value in year 1 gives
    ''' DBNull, so fecha_comm shows empty.
    ''' </summary>
    Private Function GetFechaComm(scm_id As Integer) As Object

        Dim dtFechaComm As DateTime

        dtFechaComm = CYRINEXClass_GetFechaComm(Me.P_Data, scm_id)

        If dtFechaComm.Year > 1980 Then
            Return dtFechaComm
        Else
            Return DBNull.Value
        End If

    End Function

    Private Sub ControlChanged()
        Me.P_OpIntracomunitaria.M_RefreshControls()
    End Sub

    ''' <summary>
    ''' Handles the model's E_Refresh event. The oRow argument is not used. The checkboxes are
    ''' written only when their value differs from the model's iop_errfor and iop_pencom flags.
    ''' </summary>
    Private Sub E_RefreshControls(ByRef oRow As DataRow) Handles P_OpIntracomunitaria.E_Refresh

        Me.TxtIncidencias.M_SetValue(Me.P_OpIntracomunitaria.P_Incidencias, False)
        If Not CBool(Me.ChkConErrores.P_CurrentValue).Equals(Me.P_OpIntracomunitaria.iop_errfor) Then Me.ChkConErrores.M_SetValue(Me.P_OpIntracomunitaria.iop_errfor, False)
        If Not CBool(Me.ChkPendienteEnviar.P_CurrentValue).Equals(Me.P_OpIntracomunitaria.iop_pencom) Then Me.ChkPendienteEnviar.M_SetValue(Me.P_OpIntracomunitaria.iop_pencom, False)

        Me.RefreshControls()

    End Sub

    ''' <summary>
    ''' TxtIntracomPais.P_Enabled serves as the current lock state. Controls are toggled only when
    ''' iop_pencom differs from it, so the record is editable only while iop_pencom is True. For
    ''' example, iop_pencom False with the field enabled disables every control except GrdComm.
    ''' </summary>
    Private Sub RefreshControls()

        Dim oControl As Control

        If Not Me.P_OpIntracomunitaria.iop_pencom.Equals(Me.TxtIntracomPais.P_Enabled) Then

            For Each oControl In Me.Controls
                If Not oControl Is Me.GrdComm Then
                    If Me.M_HasProperty(oControl, "P_Enabled") Then
                        ' Controls that expose P_Enabled go through CYRINEX_SetEnabledControl, and
                        ' the rest get the standard Enabled property.
                        Call CYRINEX_SetEnabledControl(oControl, Me.P_OpIntracomunitaria.iop_pencom)
                    Else
                        oControl.Enabled = Me.P_OpIntracomunitaria.iop_pencom
                    End If
                End If
            Next

            ' Forced after the loop on every toggle: both flag checkboxes stay read-only, and the
            ' invoice button is enabled only when iop_ifx_id is above zero.
            Me.ChkPendienteEnviar.P_Enabled = False
            Me.ChkConErrores.P_Enabled = False
            Me.CmdFacturaOpen.P_Enabled = CInt(DirectCast(Me.P_Data, DataSet).Tables(Me.P_DbTable).Rows(0).Item("iop_ifx_id")) > 0

        End If

    End Sub

    ''' <summary>
    ''' Each field change below is forwarded to the model's M_RefreshControls.
    ''' </summary>
    Private Sub TxtIntracomDescripcion_E_ControlChange(oValue As Object) Handles TxtIntracomDescripcion.E_ControlChange
        Me.P_OpIntracomunitaria.M_RefreshControls()
    End Sub

    Private Sub TxtIntracomDireccion_E_ControlChange(oValue As Object) Handles TxtIntracomDireccion.E_ControlChange
        Me.P_OpIntracomunitaria.M_RefreshControls()
    End Sub

    Private Sub TxtIntracomPais_E_ControlChange(oValue As Object) Handles TxtIntracomPais.E_ControlChange
        Me.P_OpIntracomunitaria.M_RefreshControls()
    End Sub

    Private Sub TxtFecha_E_ControlChange(oValue As Object) Handles TxtFacturaFecha.E_ControlChange
        Me.P_OpIntracomunitaria.M_RefreshControls()
    End Sub

    Private Sub TxtNumero_E_ControlChange() Handles TxtFacturaNumero.E_ControlChange
        Me.P_OpIntracomunitaria.M_RefreshControls()
    End Sub

    Private Sub TxtNifEmisor_E_ControlChange(oValue As Object) Handles TxtEmisorNif.E_ControlChange,
                                                                        TxtReceptorNif.E_ControlChange,
                                                                        TxtReceptorNombre.E_ControlChange
        Me.P_OpIntracomunitaria.M_RefreshControls()
    End Sub

    Private Sub TxtEmisorPais_E_ControlChange() Handles TxtEmisorPais.E_ControlChange,
                                                        TxtReceptorPais.E_ControlChange
        Me.P_OpIntracomunitaria.M_RefreshControls()
    End Sub

    Private Sub CboReceptorTipoDocumentoEx_E_ControlChange(oValue As Object) Handles CboEmisorTipoDocumentoEx.E_ControlChange,
                                                                                        CboReceptorTipoDocumentoEx.E_ControlChange
        Me.P_OpIntracomunitaria.M_RefreshControls()
    End Sub

    Private Sub TxtReceptorDocumentoEx_E_ControlChange(oValue As Object)
        Me.P_OpIntracomunitaria.M_RefreshControls()
    End Sub

    ''' <summary>
    ''' Opens the source invoice's edit form with iop_ifx_id as its id.
    ''' </summary>
    Private Sub CmdFacturaOpen_E_Click() Handles CmdFacturaOpen.E_Click
        Dim oRow As DataRow = DirectCast(Me.P_Data, DataSet).Tables(Me.P_DbTable).Rows(0)
        ' iop_stl_id 2 marks a record made from a received invoice (see the setup above).
        Me.P_App.M_App_DoForm(If(CInt(oRow.Item("iop_stl_id")) = 2, "Inv_RecibidaEdi", "Inv_EmitidaEdi"), String.Empty, CInt(oRow.Item("iop_ifx_id")), "", "", "", "", "", "", "", "", "", "")
    End Sub
#End Region

End Class
