''' <summary>
''' Builds and runs a search over travel agency operations for the active company, then colours the
''' result grid. The SQL handler assembles a query from the checked filters, the colouring runs
''' after every grid reset and sort, and the delete handler removes an operation together with its
''' communication rows. The check box handlers keep the paired incident and sent/pending filters
''' mutually exclusive.
''' </summary>
Public Class Inv_AgenciaViajesBus
    Inherits QuaneDex.ET_F_MultiSearch

    Private Sub Inv_AgenciaViajesBus_E_AfterGridRefresh() Handles Me.E_GridAfterReset
        Colorea()
    End Sub
    Private Sub Inv_AgenciaViajesBus_E_GridAfterSort() Handles Me.E_GridAfterSort
        Colorea()
    End Sub
    Private Sub Colorea()
        ' The grid's estadoAEAT cells hold status names, so this value from the system table is
        ' compared against the displayed text, not a code.
        Dim sStatusValid As String = P_App.M_GetSysTab2(Of String)(1001, 3, 3)
        Dim nStatusAEATColumn As Integer = P_ResultForm.grd_Datos.Cols.IndexOf("estadoAEAT")

        Dim cellNormal As C1.Win.C1FlexGrid.CellStyle = P_ResultForm.grd_Datos.Styles("Normal")
        ' The style is created from Normal only the first time, so later refreshes reuse the same
        ' red style instead of adding duplicates.
        Dim cellRechazado As C1.Win.C1FlexGrid.CellStyle = P_ResultForm.grd_Datos.Styles("StyleRechazado")
        If cellRechazado Is Nothing Then
            cellRechazado = P_ResultForm.grd_Datos.Styles.Add("StyleRechazado", cellNormal)
            cellRechazado.ForeColor = Color.Red
        End If

        For Each fil As C1.Win.C1FlexGrid.Row In P_ResultForm.grd_Datos.Rows
            ' Row 0 is the grid header and is never restyled.
            If fil.Index > 0 Then
                ' Rows whose AEAT status equals the system table value get the red style and every
                ' other data row is reset to Normal, so a re-sorted row never keeps a stale
                ' colour.
                If Not fil(nStatusAEATColumn).Equals(sStatusValid) Then
                    fil.Style = cellNormal
                Else
                    fil.Style = cellRechazado
                End If

            End If
        Next
    End Sub
    ''' <summary>
    ''' Borra la operación de la agencia de viajes y sus partes de comunicación.
    ''' </summary>
    Private Sub Inv_AgenciaViajesBus_E_Delete(nId As Integer) Handles Me.E_Delete

        Dim daSqlParam(0) As SqlClient.SqlParameter

        daSqlParam(0) = New SqlClient.SqlParameter("loiavid", SqlDbType.Int)
        daSqlParam(0).Value = nId

        ' Both deletes run in one batch with the same parameter, and the Inv_Comm rows are removed
        ' before their parent operation.
        P_Data.M_DBSQLWrite("delete from Inv_Comm where ifm_ifx_id = @loiavid" _
                            & " delete from Inv_AgenciaViajes where iav_id = @loiavid", daSqlParam)

    End Sub

    Private Sub Inv_AgenciaViajesBus_E_GetSQL() Handles Me.E_GetSQL


        ' Both status columns take the most recent Inv_Comm row by ifm_dat_cr. The AEAT column
        ' only maps codes 1 to 3 and falls back to an empty string when there is no row or no
        ' match.
        P_SQL = "select Inv_AgenciaViajes.iav_id, Inv_AgenciaViajes.iav_year, Inv_AgenciaViajes.iav_factot," &
             " Inv_AgenciaViajes.iav_recnif, Inv_AgenciaViajes.iav_recnom, " &
             " (select top 1 tb2_name" &
             " from Inv_Comm inner join Sys_Tab2 as Status " &
             " on Inv_Comm.ifm_001001 = Status.tb2_code and Status.tb2_tb1_id = 1001 " &
             " and Inv_Comm.ifm_ifx_id = Inv_AgenciaViajes.iav_id" &
             " order by ifm_dat_cr desc) as estado," &
             " isnull((select top 1 tb2_name" &
             " from Inv_Comm left join Sys_Tab2 as Status " &
             " on Inv_Comm.ifm_01001r = Status.tb2_code and Status.tb2_tb1_id = 1001 and Status.tb2_code in (1,2,3)" &
             " where Inv_Comm.ifm_ifx_id = Inv_AgenciaViajes.iav_id" &
             " order by ifm_dat_cr desc),'') as estadoAEAT," &
             " iav_pencom, iav_errfor" &
             " from Inv_AgenciaViajes" &
             " where Inv_AgenciaViajes.iav_acy_id = " & P_App.P_EmpresaActiva.ToString

        ' Single quotes are stripped from the text filters before they are embedded, and the name
        ' filter matches as a prefix.
        If chk_ReceptorNif.P_CurrentValue = 1 Then P_SQL = P_SQL & " and Inv_AgenciaViajes.iav_recnif = '" & CStr(ReceptorNif.P_CurrentValue).Replace("'", "") & "'"
        If chk_ReceptorNombre.P_CurrentValue = 1 Then P_SQL = P_SQL & " and Inv_AgenciaViajes.iav_recnom like '" & CStr(ReceptorNombre.P_CurrentValue).Replace("'", "") & "%'"
        If chk_YearDesde.P_CurrentValue = 1 Then P_SQL = P_SQL & " and Inv_AgenciaViajes.iav_year >= " & YearDesde.P_CurrentValue.ToString
        If chk_YearHasta.P_CurrentValue = 1 Then P_SQL = P_SQL & " and Inv_AgenciaViajes.iav_year <= " & YearHasta.P_CurrentValue.ToString
        ' The status filters compare raw codes of the latest communication row, not the names
        ' shown in the grid.
        If chk_Estado.P_CurrentValue = 1 Then P_SQL = P_SQL & " and (select top 1 Inv_Comm.ifm_001001 from Inv_Comm where Inv_Comm.ifm_ifx_id = Inv_AgenciaViajes.iav_id order by ifm_dat_cr desc) = " & Estado.P_CurrentValue
        If chk_EstadoAeat.P_CurrentValue = 1 Then P_SQL = P_SQL & " and (select top 1 Inv_Comm.ifm_01001r from Inv_Comm where Inv_Comm.ifm_ifx_id = Inv_AgenciaViajes.iav_id order by ifm_dat_cr desc) = " & EstadoAeat.P_CurrentValue

        ' If both boxes of a pair were checked, the conditions would exclude every row, which the
        ' change handlers below prevent.
        If chk_ConIncidencia.P_CurrentValue = 1 Then P_SQL = P_SQL & " and Inv_AgenciaViajes.iav_errfor = 1"
        If chk_SinIncidencia.P_CurrentValue = 1 Then P_SQL = P_SQL & " and Inv_AgenciaViajes.iav_errfor = 0"

        If chk_Pendiente.P_CurrentValue = 1 Then P_SQL = P_SQL & " and Inv_AgenciaViajes.iav_pencom = 1"
        If chk_Enviado.P_CurrentValue = 1 Then P_SQL = P_SQL & " and Inv_AgenciaViajes.iav_pencom = 0"

    End Sub

    ''' <summary>
    ''' Checking either box of a pair clears the other one.
    ''' </summary>
    Private Sub chkConIncidencia_E_ControlChange(nValue As Short) Handles chk_ConIncidencia.E_ControlChange
        If chk_SinIncidencia.P_CurrentValue = 1 Then chk_SinIncidencia.M_SetValue(0, True)
    End Sub

    Private Sub chkSinIncidencia_E_ControlChange(nValue As Short) Handles chk_SinIncidencia.E_ControlChange
        If chk_ConIncidencia.P_CurrentValue = 1 Then chk_ConIncidencia.M_SetValue(0, True)
    End Sub

    Private Sub chkPendiente_E_ControlChange(nValue As Short) Handles chk_Pendiente.E_ControlChange
        If chk_Enviado.P_CurrentValue = 1 Then chk_Enviado.M_SetValue(0, True)
    End Sub

    Private Sub chkEnviado_E_ControlChange(nValue As Short) Handles chk_Enviado.E_ControlChange
        If chk_Pendiente.P_CurrentValue = 1 Then chk_Pendiente.M_SetValue(0, True)

    End Sub

End Class
