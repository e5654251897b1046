' Edits one record held in row 0 of the form's main table, wrapping it in a PagoRecibida object
' that shares the form's DataSet, and shows its communication parts in a grid. The load handler
' must create that object before the setup handler runs, because setup, refresh, save and every
' change handler go through it. Setup fills the controls, builds the TMP_COMM grid from the
' Inv_Comm table and runs the enable/disable logic once. Toolbar buttons ask the object to create
' new parts and then reload the grid. Saving is left entirely to the object's M_Save.
Imports TormeLio.ET_C_BaseControl
Imports TormeLio.ET_C_GridCmd
Imports CyriNexClass
Imports TormeLio.ET_C_Grid
Imports QuaneDex.ET_F_BaseClass

Public Class Inv_PagoRecibidaEdi
    Inherits QuaneDex.ET_F_Edit

#Region "CONTROL EVENTS"
    ''' <summary>
    ''' Declared WithEvents so the object's E_Refresh event reaches E_RefreshControls. It is Nothing
    ''' until the load handler assigns it.
    ''' </summary>
    Public WithEvents P_PagoRecibida As CyriNexClass.Facturas.PagoRecibida

    Private Sub Inv_PagoRecibidaEdi_E_LoadAfterDBCreate() Handles Me.E_LoadAfterDBCreate
        '--------------------------------------------------------------
        ' Carga el formulario
        '

        If Me.P_IsNew = True Then
            ' On a new record, the first form parameter becomes icr_ifr_id. CInt throws if that
            ' parameter is not numeric.
            With Me.P_Data.Tables(Me.P_DbTable).Rows(0)
                .Item("icr_ifr_id") = CInt(P_Parameters(0))

            End With
        End If

        ' The object gets the same DataSet and row the form edits, so changes it makes land
        ' directly in P_Data.
        Me.P_PagoRecibida = New CyriNexClass.Facturas.PagoRecibida(Me.P_Data, Me.P_Data.Tables(Me.P_DbTable).Rows(0))
    End Sub

    Private Sub Inv_PagoRecibidaEdi_E_SetUp() Handles Me.E_SetUp
        '--------------------------------------------------------------
        ' Prepara los controles del formulario
        '

        TxtPagoFacturaNumero.M_SetValue(Me.P_PagoRecibida.P_FacturaRecibida.ifr_eminum, False)

        ' The grid is built before the refresh below, which locks controls but always skips
        ' GrdComm.
        CargaRegistroComm()


        ' Seteamos aquí el color del texto asociado a incidencias
        ' para evitar que sobrecargue la carga inicial
        Me.TxtIncidencias.P_StaticForeColor = Color.Red

        ' E_RefreshControls ignores its row argument, so Nothing is passed. Calling it here syncs
        ' the incidencias text and the two checkboxes at startup.
        Dim oRow As DataRow = Nothing
        E_RefreshControls(oRow)

        ' Controles de entrada de datos
        Me.ActiveControl = Me.TxtPagoFechaOperacion
        Me.TxtPagoFechaOperacion.Focus()
    End Sub

    ''' <summary>
    ''' The form's save permission is whatever M_Save returns.
    ''' </summary>
    Private Sub Inv_PagoRecibidaEdi_E_OkToSave() Handles Me.E_OkToSave
        '--------------------------------------------------------------
        ' Guarda el pago
        '
        '
        ' Output Param:
        '           P_OkToSave 
        '

        Me.P_OkToSave = Me.P_PagoRecibida.M_Save
    End Sub
#End Region

#Region "CONTROL CHANGE"
    Private Sub CboMedio_E_ResetCombo() Handles CboPagoMedio.E_ResetCombo
        '--------------------------------------------------------------
        ' Carga el combo de medion
        '
        '

        CboPagoMedio.M_ResetCombo(My.Forms._WinMain.P_SysTipoMedio.M_GetDatatable(Nothing), 1)

    End Sub
#End Region

#Region "COMM"

    ''' <summary>
    ''' Runs at setup and again after every new part. The first call creates TMP_COMM and configures
    ''' the grid; later calls only update rows in the existing table.
    ''' </summary>
    Private Sub CargaRegistroComm()
        '--------------------------------------------------------------
        ' Carga el registro para la grid de partes de comunicacion
        '
        '
        Dim bNew As Boolean

        ' Crea la tabla para cargar los datos de los partes de comunicación
        Dim tb As DataTable = Me.P_Data.Tables("TMP_COMM")
        ' Tables(name) returns Nothing only when the table is absent. Because TMP_COMM stays in
        ' P_Data, the columns and the three toolbar buttons are added just once.
        If tb Is Nothing Then
            tb = Me.P_Data.Tables.Add("TMP_COMM")

            With tb.Columns
                .Add("ifm_id", GetType(System.Int32))
                .Add("ifm_dat_cr", GetType(System.DateTime))
                .Add("mensaje", GetType(System.String))
                .Add("respuesta", GetType(System.String))
                .Add("ifm_respon", GetType(System.String))
                .Add("fecha_comm", GetType(System.DateTime))

                ' These three flags are copied from each Inv_Comm row on every load.
                .Add("Q_New", GetType(System.Boolean)).DefaultValue = False
                .Add("Q_Updated", GetType(System.Boolean)).DefaultValue = False
                .Add("Q_Deleted", GetType(System.Boolean)).DefaultValue = False
            End With

            ' A key on ifm_id is required for Rows.Find below, which throws without a primary key.
            tb.PrimaryKey = New DataColumn() {tb.Columns(0)}

            Me.GrdComm.M_GrdReset2(Me.P_Data.Tables("TMP_COMM"))

            ' Hemos de anular el botón de New de la grid porque solo vemos los partes de comunicación,
            ' no se pueden crear nuevos directamente
            Me.GrdComm.bt_New.Visible = False

            ' Personalizamos la botonera con los tipos de partes de comunicación
            Me.GrdComm.M_AddToolBarSeparator()
            Me.GrdComm.M_AddToolBarButton("btNewParte", Etiquetas(1010004, New String() {}, Me.P_App.P_ETLanguage), My.Resources.layout_add)
            Me.GrdComm.M_AddToolBarButton("btNewBaja", Etiquetas(1010005, New String() {}, Me.P_App.P_ETLanguage), My.Resources.layout_link)
            Me.GrdComm.M_AddToolBarButton("btNewCancel", Etiquetas(1010006, New String() {}, Me.P_App.P_ETLanguage), My.Resources.layout_delete)

            Me.GrdComm.bt_Excel.MergeIndex = 5
            Me.GrdComm.bt_Txt.MergeIndex = 6
            bNew = True
        End If

        ' Carga los datos
        For Each oRow1 As DataRow In Me.P_Data.Tables("Inv_Comm").Rows
            ' Rows are matched by ifm_id: existing rows are updated and unknown ids are added. A
            ' row that disappears from Inv_Comm stays in TMP_COMM.
            Dim oRow2 As DataRow = tb.Rows.Find(oRow1(0))
            If oRow2 Is Nothing Then
                oRow2 = tb.NewRow
                oRow2(0) = oRow1(0)
                tb.Rows.Add(oRow2)
            End If

            oRow2("ifm_dat_cr") = oRow1("ifm_dat_cr")
            oRow2("mensaje") = Me.P_App.M_GetSysTab2(Of String)(1001, CShort(oRow1("ifm_001001")), 3)
            ' Only a positive ifm_scm_id fills the response columns. For example, an ifm_scm_id of
            ' 0 leaves empty strings and a null fecha_comm.
            If CInt(oRow1("ifm_scm_id")) > 0 Then
                oRow2("respuesta") = Me.P_App.M_GetSysTab2(Of String)(1001, CShort(oRow1("ifm_01001r")), 3)
                oRow2("ifm_respon") = oRow1("ifm_respon")
                oRow2("fecha_comm") = GetFechaComm(oRow1.Field(Of Integer)("ifm_scm_id"))
            Else
                oRow2("respuesta") = String.Empty
                oRow2("ifm_respon") = String.Empty
                oRow2("fecha_comm") = DBNull.Value
            End If

            oRow2("Q_New") = oRow1("Q_New")
            oRow2("Q_Updated") = oRow1("Q_Updated")
            oRow2("Q_Deleted") = oRow1("Q_Deleted")
        Next

        ' Refresh, sort and selection happen only on the first build, and only when the grid has
        ' more than its row 0. Later reloads change TMP_COMM without calling M_GrdRefresh here.
        If bNew AndAlso Me.GrdComm.grd_Datos.Rows.Count > 1 Then
            Me.GrdComm.M_GrdRefresh(Me.P_Data.Tables("TMP_COMM"))

            Me.GrdComm.grd_Datos.Sort(CType(2, C1.Win.C1FlexGrid.SortFlags), 2)

            ' Row 1 is the first row after sorting, so that row becomes the selection.
            Me.GrdComm.grd_Datos.RowSel = 1
            Me.GrdComm.grd_Datos.Select(1, 1, True)
        End If
    End Sub

    ''' <summary>
    ''' Case labels must match the names passed to M_AddToolBarButton in CargaRegistroComm.
    ''' </summary>
    Private Sub GrdComm_E_ToolStripButtonClick(oButton As ToolStripButton) Handles GrdComm.E_ToolStripButtonClick
        '-----------------------------------------------
        ' Evento que controla los botones del los distitos tipos
        '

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
    ''' Each of the three part creators follows the same pattern. On success the grid is reloaded
    ''' and P_Updated is set so the form treats the record as changed. On failure the given message
    ''' number is shown and nothing else changes.
    ''' </summary>
    Private Sub NuevoParteModificaion()
        '---------------------------------------------------------
        ' Crea un nuevo parte de modificación
        '


        If Me.P_PagoRecibida.M_NuevoParteModificacion = True Then
            Me.CargaRegistroComm()
            Me.P_Updated = True
        Else
            Pregunta(1010010, New String() {}, Me.P_App.P_ETLanguage)
        End If


    End Sub

    ''' <summary>
    ''' Uses the same success and failure handling as NuevoParteModificaion, with its own message
    ''' number.
    ''' </summary>
    Private Sub NuevoParteBaja()
        '---------------------------------------------------------
        ' Crea un nuevo parte de baja
        '


        If Me.P_PagoRecibida.M_NuevoParteBaja = True Then
            Me.CargaRegistroComm()
            Me.P_Updated = True
        Else
            Pregunta(1010005, New String() {}, Me.P_App.P_ETLanguage)
        End If

    End Sub

    ''' <summary>
    ''' Uses the same success and failure handling as NuevoParteModificaion, with its own message
    ''' number.
    ''' </summary>
    Private Sub NuevoParteCancelacion()
        '---------------------------------------------------------
        ' Crea un nuevo parte de cancelación
        '


        If Me.P_PagoRecibida.M_NuevoParteCancelacion = True Then
            Me.CargaRegistroComm()
            Me.P_Updated = True
        Else
            Pregunta(1010009, New String() {}, Me.P_App.P_ETLanguage)
        End If

    End Sub

    ''' <summary>
    ''' Returns Object so callers can store the result straight into a DataRow.
    ''' </summary>
    Private Function GetFechaComm(scm_id As Integer) As Object
        '------------------------------------------------------------------
        ' Obtenemos la fecha del envío a través del objeto SubContrato de
        ' inv_comm. Esta información está en scm_comm
        '
        Dim oTime As Date = CYRINEXClass_GetFechaComm(Me.P_Data, scm_id)

        ' Years up to 1980 count as "no date". For example, a default Date (year 1) returns DBNull
        ' and leaves fecha_comm empty.
        If oTime.Year > 1980 Then
            Return oTime
        Else
            Return DBNull.Value
        End If

    End Function

#End Region

#Region "COMM"
    Private Sub ControlChanged()
        'Carga valores iniciales
        Me.P_PagoRecibida.M_RefreshControls()
    End Sub

    ''' <summary>
    ''' Each checkbox is rewritten only when its checked state (any non-zero value) differs from the
    ''' object's flag. For example, a value of 1 with icr_errfor True is left untouched. The False
    ''' argument to M_SetValue follows the note above about avoiding automatic updates.
    ''' </summary>
    Private Sub E_RefreshControls(ByRef oRow As DataRow) Handles P_PagoRecibida.E_Refresh

        ' No hacer updates automáticos, porque falla al actualizar como cadena
        Me.TxtIncidencias.M_SetValue(Me.P_PagoRecibida.P_Incidencias, False)
        If (Me.ChkConErrores.P_CurrentValue <> 0).Equals(Me.P_PagoRecibida.icr_errfor) = False Then Me.ChkConErrores.M_SetValue(Me.P_PagoRecibida.icr_errfor, False)
        If (Me.ChkPendienteEnviar.P_CurrentValue <> 0).Equals(Me.P_PagoRecibida.icr_pencom) = False Then Me.ChkPendienteEnviar.M_SetValue(Me.P_PagoRecibida.icr_pencom, False)

        RefreshControls()
    End Sub

    ''' <summary>
    ''' TxtPagoFechaOperacion's enabled state marks the current lock state. The loop runs only when
    ''' icr_pencom differs from it, and it then sets every control except GrdComm to Enabled =
    ''' icr_pencom.
    ''' </summary>
    Private Sub RefreshControls()
        '-----------------------------------------------
        ' Ajusta los controles
        '

        If Me.P_PagoRecibida.icr_pencom.Equals(Me.TxtPagoFechaOperacion.P_Enabled) = False Then
            ' Ajusta los controles a no editar siempre que cierto evento esté activo (parte enviado)
            For Each oControl As Control In Me.Controls
                ' This branch is empty, so the grid is never enabled or disabled here.
                If oControl Is Me.GrdComm Then
                ElseIf M_HasProperty(oControl, "P_Enabled") AndAlso oControl IsNot Me.GrdComm Then
                    ' Controls with a P_Enabled property go through CYRINEX_SetEnabledControl; the
                    ' rest use the plain Enabled property.
                    CYRINEX_SetEnabledControl(oControl, Me.P_PagoRecibida.icr_pencom)
                Else
                    oControl.Enabled = Me.P_PagoRecibida.icr_pencom
                End If
            Next

            ' Siempre no editar los siguientes campos
            Me.ChkPendienteEnviar.P_Enabled = False
            Me.ChkConErrores.P_Enabled = False

            Me.TxtPagoImporte.P_Enabled = False


            Me.CmdFacturaOpen.P_Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Date, amount, medium, number and account changes all do the same thing: call the object's
    ''' M_RefreshControls.
    ''' </summary>
    Private Sub TxtFecha_E_ControlChange(oValue As Object) Handles TxtPagoFechaOperacion.E_ControlChange
        '----------------------------------------------------------------------
        ' Cambio de valor en el control
        '

        Me.P_PagoRecibida.M_RefreshControls()

    End Sub
    Private Sub TxtPagoImporte_E_ControlChange(oValue As Object) Handles TxtPagoImporte.E_ControlChange
        '----------------------------------------------------------------------
        ' Cambio de valor en el control
        '

        Me.P_PagoRecibida.M_RefreshControls()

    End Sub

    Private Sub CboMedio_E_ControlChange(oValue As Object) Handles CboPagoMedio.E_ControlChange
        '----------------------------------------------------------------------
        ' Cambio de valor en el control
        '

        Me.P_PagoRecibida.M_RefreshControls()
    End Sub

    Private Sub TxtCuenta_E_ControlChange(oValue As Object) Handles TxtPagoNumero.E_ControlChange, TxtPagoCuenta.E_ControlChange
        '----------------------------------------------------------------------
        ' Cambio de valor en el control
        '

        Me.P_PagoRecibida.M_RefreshControls()
    End Sub

    Private Sub CmdFacturaOpen_E_Click() Handles CmdFacturaOpen.E_Click
        ' Opens the Inv_RecibidaEdi form with the stored icr_ifr_id as its numeric argument and
        ' blanks for the remaining parameters.
        Me.P_App.M_App_DoForm("Inv_RecibidaEdi", String.Empty, CInt(Me.P_Data.Tables(Me.P_DbTable).Rows(0).Item("icr_ifr_id")), "", "", "", "", "", "", "", "", "", "")
    End Sub

#End Region

End Class
