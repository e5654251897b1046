' Search screen for issued invoices. It builds a filtered SQL query from criteria that are each
' switched on by a check box. After every grid reset or sort it colours in red the rows whose AEAT
' status matches a configured text. It deletes an invoice together with its dependent rows. A list
' of invoice numbers loaded from a CSV file is held in aNumerosFacturas, and the load presses the
' search button. E_GetSQL uses that list once and then clears it, so later searches are not
' restricted by it.
Imports BrisaNex.BrisaNex
Imports ET_SysCfg.ET_SysCfg
Imports TormeLio
Imports ET_Sys.ET_Sys
Imports C1.Win.C1FlexGrid
Public Class Inv_EmitidaBus

    ''' <summary>
    ''' Invoice numbers read from the CSV file. Nothing means no restriction. Only
    ''' CmdLoadCsv_E_Click sets it, and E_GetSQL sets it back to Nothing after one use.
    ''' </summary>
    Private aNumerosFacturas() As String

#Region " Rutinas de pantalla "

    Private Sub Inv_EmitidaBus_E_AfterGridRefresh() Handles Me.E_GridAfterReset
        Colorea()

    End Sub

    Private Sub Inv_EmitidaBus_E_GridAfterSort() Handles Me.E_GridAfterSort
        Colorea()

    End Sub

    ''' <summary>
    ''' Gives each data row either the Normal style or a red copy of it. The choice depends on
    ''' whether its estadoAEAT cell exactly equals the text returned by M_GetSysTab2 for 1001, 3, 3.
    ''' Row 0 is skipped, so the grid's first (fixed) row keeps its own style.
    ''' </summary>
    Private Sub Colorea()

        ' Colorear los rejectados

        Dim idx As Integer
        Dim celStyleN As CellStyle
        Dim celStyleR As CellStyle
        Dim sMensaje As String

        sMensaje = P_App.M_GetSysTab2(Of String)(1001, 3, 3)

        idx = P_ResultForm.grd_Datos.Cols.IndexOf("estadoAEAT")
        celStyleN = P_ResultForm.grd_Datos.Styles.Item("Normal")
        celStyleR = P_ResultForm.grd_Datos.Styles.Item("StyleRechazado")

        ' The red style is created only the first time, copied from Normal, and reused by later
        ' calls.
        If celStyleR Is Nothing Then
            celStyleR = P_ResultForm.grd_Datos.Styles.Add("StyleRechazado", celStyleN)
            celStyleR.ForeColor = Color.Red
        End If

        For Each oRow As Row In P_ResultForm.grd_Datos.Rows

            If oRow.Index > 0 Then

                ' Invoices without a status in codes 1 to 3 carry '' from the query, so they
                ' always get the Normal style.
                If Not oRow.Item(idx).Equals(sMensaje) Then
                    oRow.Style = celStyleN
                Else
                    oRow.Style = celStyleR
                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' Borra la factura con sus tablas de detalle, sus cobros y los partes de comunicación
    ''' de ambos.
    ''' </summary>
    Private Sub Inv_EmitidaBus_E_Delete(nId As Integer) Handles Me.E_Delete

        ' Inv_Comm is deleted first because its subquery finds the invoice's collection ids
        ' through Inv_CobroEmitida. If the collections were removed first, their communication
        ' rows would be left behind. The header row Inv_Emitida goes last, after all child tables.
        ' The whole batch shares the single @loifeid parameter.
        Dim daSqlParam(0) As SqlClient.SqlParameter

        daSqlParam(0) = New SqlClient.SqlParameter("loifeid", SqlDbType.Int)
        daSqlParam(0).Value = nId

        P_Data.M_DBSQLWrite("delete from Inv_Comm where ifm_ifx_id = @loifeid or ifm_ifx_id in (select ice_id from Inv_CobroEmitida where ice_ife_id = @loifeid)" _
                            & " delete from Inv_CobroEmitida where ice_ife_id = @loifeid" _
                            & " delete from Inv_EmitidaIva where ifv_ife_id = @loifeid" _
                            & " delete from Inv_EmitidaRec where ifr_ife_id = @loifeid" _
                            & " delete from Inv_EmitidaRecNum where irt_ife_id = @loifeid" _
                            & " delete from Inv_EmitidaInm where ifi_ife_id = @loifeid" _
                            & " delete from Inv_EmitidaAgr where ifg_ife_id = @loifeid" _
                            & " delete from Inv_Emitida where ife_id = @loifeid", daSqlParam)

    End Sub

    Private Sub Inv_EmitidaBus_E_GetSQL() Handles Me.E_GetSQL

        ' estado is the Sys_Tab2 name (table 1001) for the ifm_001001 code of the invoice's newest
        ' Inv_Comm row by ifm_dat_cr. estadoAEAT uses the newest ifm_01001r code, but only when it
        ' is 1, 2 or 3; otherwise it is ''. Rows are limited to the active company.
        P_SQL = "select Inv_Emitida.ife_id," & _
            " Inv_Emitida.ife_eminum," & _
            " Inv_Emitida.ife_facdat," & _
            " Inv_Emitida.ife_factot," & _
            " Inv_Emitida.ife_recnif," & _
            " Inv_Emitida.ife_recnom," & _
            " Sys_TipoEmit.stf_text," & _
            "(select top 1 tb2_name from Inv_Comm inner join Sys_Tab2 as Status on Inv_Comm.ifm_001001 = Status.tb2_code and Status.tb2_tb1_id = 1001 and Inv_Comm.ifm_ifx_id = Inv_Emitida.ife_id order by ifm_dat_cr desc) as estado," & _
            " isnull(EstadoAEAT.tb2_name,'') as estadoAEAT," & _
            " ife_faccon," & _
            " ife_pencom," & _
            " ife_errfor" & _
            " from Inv_Emitida" & _
            " Inner join Sys_TipoEmit on Inv_Emitida.ife_stf_id = Sys_TipoEmit.stf_id" & _
            " left outer join Sys_Tab2 as EstadoAEAT on EstadoAEAT.tb2_tb1_id = 1001 and EstadoAEAT.tb2_code in (1,2,3) and EstadoAEAT.tb2_code = (select top 1 ifm_01001r from Inv_Comm where Inv_Comm.ifm_ifx_id = Inv_Emitida.ife_id order by ifm_dat_cr desc)" & _
            " where Inv_Emitida.ife_acy_id = " & P_App.P_EmpresaActiva.ToString

        ' Text criteria have single quotes removed, not escaped. For example, a name of O'Brien
        ' becomes like 'OBrien%'. NIF must match exactly, while name and number match by prefix.
        If chk_ReceptorNif.P_CurrentValue = 1 Then
            P_SQL &= " And ife_recnif = '" & CType(ReceptorNif.P_CurrentValue, String).Replace("'", "") & "'"
        End If

        If chk_ReceptorNombre.P_CurrentValue = 1 Then
            P_SQL &= " and ife_recnom like '" & CType(ReceptorNombre.P_CurrentValue, String).Replace("'", "") & "%'"
        End If

        ' Both date bounds are inclusive and are formatted by M_DtoC.
        If chk_FechaFacturaDesde.P_CurrentValue = 1 Then
            P_SQL &= " and ife_facdat >= " & M_DtoC(FechaFacturaDesde.P_CurrentValue)
        End If

        If chk_FechaFacturaHasta.P_CurrentValue = 1 Then
            P_SQL &= " and ife_facdat <= " & M_DtoC(FechaFacturaHasta.P_CurrentValue)
        End If

        If chk_NumeroFactura.P_CurrentValue = 1 Then
            P_SQL &= " and ife_eminum like '" & CType(NumeroFactura.P_CurrentValue, String).Replace("'", "") & "%'"
        End If

        If aNumerosFacturas IsNot Nothing Then

            ' Each number has its quotes doubled and is prefixed with a comma, and Substring(1)
            ' drops the first comma. For example, {"A1", "B'2"} gives ",'A1','B''2'" and then in
            ' ('A1','B''2'). An empty array adds no clause.
            Dim sNums = String.Empty
            For Each iNumero In aNumerosFacturas
                sNums &= ",'" & Replace(iNumero, "'", "''") & "'"
            Next

            If Not String.IsNullOrEmpty(sNums) Then
                P_SQL &= " and ife_eminum in (" & sNums.Substring(1) & ")"
            End If

            aNumerosFacturas = Nothing

        End If

        ' Combo values are concatenated as numbers without quotes.
        If chk_TipoFactura.P_CurrentValue = 1 Then
            P_SQL &= " and ife_stf_id = " & TipoFactura.P_CurrentValue
        End If

        If chk_ClaveOperacion.P_CurrentValue = 1 Then
            P_SQL &= " and ife_sto_1 = " & ClaveOperacion.P_CurrentValue
        End If

        ' The filter compares against the newest communication only. An invoice with no Inv_Comm
        ' row gives NULL and is excluded.
        If chk_Estado.P_CurrentValue = 1 Then
            P_SQL &= " and (select top 1 Inv_Comm.ifm_001001 from Inv_Comm where Inv_Comm.ifm_ifx_id = Inv_Emitida.ife_id order by ifm_dat_cr desc) = " & Estado.P_CurrentValue
        End If

        If chk_EstadoAeat.P_CurrentValue = 1 Then
            P_SQL &= " and (select top 1 Inv_Comm.ifm_01001r from Inv_Comm where Inv_Comm.ifm_ifx_id = Inv_Emitida.ife_id order by ifm_dat_cr desc) = " & EstadoAeat.P_CurrentValue
        End If

        ' Checking both Con and Sin would return nothing. The change handlers below keep each such
        ' pair exclusive.
        If chk_ConIncidencia.P_CurrentValue = 1 Then
            P_SQL &= " and ife_errfor = 1"
        End If

        If chk_SinIncidencia.P_CurrentValue = 1 Then
            P_SQL &= " and ife_errfor = 0"
        End If

        If chk_Pendiente.P_CurrentValue = 1 Then
            P_SQL &= " and ife_pencom = 1"
        End If

        If chk_Enviado.P_CurrentValue = 1 Then
            P_SQL &= " and ife_pencom = 0"
        End If

    End Sub

    ''' <summary>
    ''' Unchecks the opposite option whenever this box changes while the other is checked. The same
    ''' pattern applies to Pendiente and Enviado.
    ''' </summary>
    Private Sub chkConIncidencia_E_ControlChange(ByVal nValue As Short) Handles chk_ConIncidencia.E_ControlChange
        If chk_SinIncidencia.P_CurrentValue = 1 Then
            chk_SinIncidencia.M_SetValue(0, True)
        End If
    End Sub

    Private Sub chkSinIncidencia_E_ControlChange(ByVal nValue As Short) Handles chk_SinIncidencia.E_ControlChange
        If chk_ConIncidencia.P_CurrentValue = 1 Then
            chk_ConIncidencia.M_SetValue(0, True)
        End If
    End Sub

    Private Sub chkPendiente_E_ControlChange(ByVal nValue As Short) Handles chk_Pendiente.E_ControlChange
        If chk_Enviado.P_CurrentValue = 1 Then
            chk_Enviado.M_SetValue(0, True)
        End If
    End Sub

    Private Sub chkEnviado_E_ControlChange(ByVal nValue As Short) Handles chk_Enviado.E_ControlChange
        If chk_Pendiente.P_CurrentValue = 1 Then
            chk_Pendiente.M_SetValue(0, True)
        End If
    End Sub

    ''' <summary>
    ''' Both combos are refilled from data tables held by the main form.
    ''' </summary>
    Private Sub CboTipoFactura_E_ResetCombo() Handles TipoFactura.E_ResetCombo
        TipoFactura.M_ResetCombo(My.Forms._WinMain.P_SysTipoEmit.M_GetDatatable, 1)
    End Sub

    Private Sub CboClave_E_ResetCombo() Handles ClaveOperacion.E_ResetCombo
        ClaveOperacion.M_ResetCombo(My.Forms._WinMain.P_SysTipoOp.M_GetDatatable, 1)
    End Sub

#End Region

    Private oToolTip As ToolTip

    ''' <summary>
    ''' Adds the CSV button's tooltip and puts the initial focus on the NIF field.
    ''' </summary>
    Private Sub Inv_EmitidaBus_E_SetUp() Handles MyBase.E_SetUp
        oToolTip = New ToolTip
        oToolTip.SetToolTip(CmdLoadCsv.Button, "Cargar facturas desde CSV")
        ReceptorNif.Focus()
    End Sub

    ''' <summary>
    ''' If the loader returns Nothing, no search runs and the field stays Nothing. Otherwise the
    ''' search is triggered, and E_GetSQL applies the list.
    ''' </summary>
    Private Sub CmdLoadCsv_E_Click() Handles CmdLoadCsv.E_Click
        aNumerosFacturas = CYRINEX_GetListOfAeatFile()
        If aNumerosFacturas IsNot Nothing Then
            bt_Search.PerformClick()
        End If
    End Sub

End Class
