Imports ET_SysCfg
Imports QuaneDex
Imports BrisaNex

''' <summary>
''' Builds the query for a filtered list of Inv_OpIntracom records of the active company and colours
''' the result grid. When E_GetSQL fires, the SQL is assembled from the checked filter controls and
''' stored in P_SQL. After the grid is reset or sorted, Colorea restyles the data rows, because
''' either event can change which row holds which record. The checkbox handlers stop the incidence
''' pair and the pending/sent pair from being ticked together, since that would add contradictory
''' conditions and return nothing. On setup, focus goes to the receptor NIF filter.
''' </summary>
Public Class Inv_OpIntracomBus

    Private Sub Inv_OpIntracomBus_E_AfterGridRefresh() Handles Me.E_GridAfterReset
        Colorea()
    End Sub

    Private Sub Inv_OpIntracomBus_E_GridAfterSort() Handles Me.E_GridAfterSort
        Colorea()
    End Sub

    ''' <summary>
    ''' Colours red each row whose estadoAEAT text equals the name read from system table 1001, and
    ''' resets every other data row to Normal, so colouring left over from before a sort is cleared.
    ''' </summary>
    Private Sub Colorea()
        Dim nEstado As String
        nEstado = P_App.M_GetSysTab2(Of String)(1001, 3S, 3)

        Dim nColIndex As Integer
        nColIndex = P_ResultForm.grd_Datos.Cols.IndexOf("estadoAEAT")

        Dim StyleNormal As C1.Win.C1FlexGrid.CellStyle
        StyleNormal = P_ResultForm.grd_Datos.Styles("Normal")

        Dim StyleCancelado As C1.Win.C1FlexGrid.CellStyle
        StyleCancelado = P_ResultForm.grd_Datos.Styles("StyleRechazado")
        ' The red style is created once as a copy of Normal. Later calls reuse it because it is
        ' found by name.
        If StyleCancelado Is Nothing Then
            StyleCancelado = P_ResultForm.grd_Datos.Styles.Add("StyleRechazado", StyleNormal)
            StyleCancelado.ForeColor = Color.Red
        End If

        For Each nRow As C1.Win.C1FlexGrid.Row In P_ResultForm.grd_Datos.Rows
            ' Row 0 is left alone; only rows from index 1 on are restyled.
            If nRow.Index > 0 Then
                ' Cells are compared as string values. The query turns a missing AEAT status into
                ' an empty string, so these cells hold text rather than DBNull.
                If Not nRow(nColIndex).Equals(nEstado) Then
                    nRow.Style = StyleNormal
                Else
                    nRow.Style = StyleCancelado
                End If
            End If
        Next
    End Sub

    Private Sub Inv_OpIntracomBus_E_GetSQL() Handles Me.E_GetSQL
        ' estado and estadoAEAT each take the name from the newest Inv_Comm row for the operation,
        ' ordered by ifm_dat_cr. estadoAEAT resolves only codes 1 to 3 through its left join and
        ' otherwise falls back to an empty string, which is the value Colorea compares.
        P_SQL = "select Inv_OpIntracom.iop_id, Inv_OpIntracom.iop_eminum, Inv_OpIntracom.iop_eminum, Inv_OpIntracom.iop_facdat, " +
                    "Inv_OpIntracom.iop_recnif, Inv_OpIntracom.iop_recnom, Inv_OpIntracom.iop_descri, " +
                    "(select top 1 tb2_name from Inv_Comm inner join Sys_Tab2 as Status on Inv_Comm.ifm_001001 = Status.tb2_code and Status.tb2_tb1_id = 1001 and Inv_Comm.ifm_ifx_id = Inv_OpIntracom.iop_id order by ifm_dat_cr desc) as estado, " +
                    "isnull((select top 1 tb2_name from Inv_Comm left join Sys_Tab2 as Status on Inv_Comm.ifm_01001r = Status.tb2_code and Status.tb2_tb1_id = 1001 and Status.tb2_code in (1,2,3) where Inv_Comm.ifm_ifx_id = Inv_OpIntracom.iop_id order by ifm_dat_cr desc),'') as estadoAEAT, " +
                    "Inv_OpIntracom.iop_pencom, Inv_OpIntracom.iop_errfor " +
                    "from Inv_OpIntracom " +
                    "where Inv_OpIntracom.iop_acy_id = " + P_App.P_EmpresaActiva.ToString
        ' Each filter is appended only when its checkbox value is 1. Single quotes are removed
        ' from free text rather than escaped, so a NIF such as O'X is searched as OX.
        If Me.chk_ReceptorNif.P_CurrentValue = 1 Then
            P_SQL += " and Inv_OpIntracom.iop_recnif = '" + CStr(Me.ReceptorNif.P_CurrentValue).Replace("'", "") + "'"
        End If
        If Me.chk_ReceptorNombre.P_CurrentValue = 1 Then
            ' The trailing % makes this a prefix search: "Ana" matches "Ana Lopez".
            P_SQL += " and Inv_OpIntracom.iop_recnom like '" + CStr(Me.ReceptorNombre.P_CurrentValue).Replace("'", "") + "%'"
        End If
        If Me.chk_FechaFacturaDesde.P_CurrentValue = 1 Then
            ' M_DtoC supplies the date literal, and both date bounds are inclusive.
            P_SQL += " and Inv_OpIntracom.iop_facdat >= " + BrisaNex.BrisaNex.M_DtoC(FechaFacturaDesde.P_CurrentValue)
        End If
        If Me.chk_FechaFacturaHasta.P_CurrentValue = 1 Then
            P_SQL += " and Inv_OpIntracom.iop_facdat <= " + BrisaNex.BrisaNex.M_DtoC(FechaFacturaHasta.P_CurrentValue)
        End If
        If Me.chk_NumeroFactura.P_CurrentValue = 1 Then
            P_SQL += " and Inv_OpIntracom.iop_eminum like '" + CStr(Me.NumeroFactura.P_CurrentValue).Replace("'", "") + "%'"
        End If
        If Me.chk_Estado.P_CurrentValue = 1 Then
            ' The status filters test the code of the newest communication, the same row the
            ' displayed columns come from, so a match on an older communication does not count.
            P_SQL += " and (select top 1 Inv_Comm.ifm_001001 from Inv_Comm where Inv_Comm.ifm_ifx_id = Inv_OpIntracom.iop_id order by ifm_dat_cr desc) = " + CStr(Me.Estado.P_CurrentValue)
        End If
        If Me.chk_EstadoAeat.P_CurrentValue = 1 Then
            P_SQL += " and (select top 1 Inv_Comm.ifm_01001r from Inv_Comm where Inv_Comm.ifm_ifx_id = Inv_OpIntracom.iop_id order by ifm_dat_cr desc) = " + CStr(Me.EstadoAeat.P_CurrentValue)
        End If
        If Me.chk_ConIncidencia.P_CurrentValue = 1 Then
            P_SQL += " and Inv_OpIntracom.iop_errfor = 1"
        End If
        If Me.chk_SinIncidencia.P_CurrentValue = 1 Then
            P_SQL += " and Inv_OpIntracom.iop_errfor = 0"
        End If
        If Me.chk_Pendiente.P_CurrentValue = 1 Then
            P_SQL += " and Inv_OpIntracom.iop_pencom = 1"
        End If
        If Me.chk_Enviado.P_CurrentValue = 1 Then
            P_SQL += " and Inv_OpIntracom.iop_pencom = 0"
        End If
    End Sub

    ''' <summary>
    ''' Ticking one box of the pair clears the other. Without this, both errfor = 1 and errfor = 0
    ''' could be appended and no row would match.
    ''' </summary>
    Private Sub chkConIncidencia_E_ControlChange(ByVal nValue As System.Int16) Handles chk_ConIncidencia.E_ControlChange
        If Me.chk_SinIncidencia.P_CurrentValue = 1 Then
            Me.chk_SinIncidencia.M_SetValue(0, True)
        End If
    End Sub

    Private Sub chkSinIncidencia_E_ControlChange(ByVal nValue As System.Int16) Handles chk_SinIncidencia.E_ControlChange
        If Me.chk_ConIncidencia.P_CurrentValue = 1 Then
            Me.chk_ConIncidencia.M_SetValue(0, True)
        End If
    End Sub

    ''' <summary>
    ''' The same exclusion applies to pending and sent, which filter on iop_pencom.
    ''' </summary>
    Private Sub chkPendiente_E_ControlChange(ByVal nValue As System.Int16) Handles chk_Pendiente.E_ControlChange
        If Me.chk_Enviado.P_CurrentValue = 1 Then
            Me.chk_Enviado.M_SetValue(0, True)
        End If
    End Sub

    Private Sub chkEnviado_E_ControlChange(ByVal nValue As System.Int16) Handles chk_Enviado.E_ControlChange
        If Me.chk_Pendiente.P_CurrentValue = 1 Then
            Me.chk_Pendiente.M_SetValue(0, True)
        End If
    End Sub

    Private Sub Inv_OpIntracomBus_E_SetUp() Handles Me.E_SetUp
        ' Puts the cursor in the receptor NIF filter when the form is set up.
        Me.ReceptorNif.Focus()
    End Sub
End Class
