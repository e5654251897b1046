''' <summary>
''' Lists cash-collection records for the active company, lets the user narrow them with
''' checkbox-enabled criteria, deletes a record with its communication rows, and marks rows in red
''' by their latest AEAT status. E_GetSQL rebuilds P_SQL from the current filter controls each time
''' it is raised. After the grid is reset or sorted, Colorea restyles every data row. The incidence
''' and pending/sent checkbox pairs are kept mutually exclusive by their change handlers, so the
''' query never asks for both values of the same flag.
''' </summary>
Public Class Inv_CobroMetalicoBus

#Region "Grid"
    ''' <summary>
    ''' A reset rebuilds the rows with default styling, so the red marking has to be reapplied every
    ''' time.
    ''' </summary>
    Private Sub Inv_CobroMetalicoBus_E_AfterGridRefresh() Handles Me.E_GridAfterReset
        '-----------------------------------------------------------------------------
        ' 05/06/2018 - Coloreamos los registros con errores
        '------------------------------------------------------------------------------
        Colorea()
    End Sub

    ''' <summary>
    ''' Sorting reorders rows, and each row's style is set again so the red marking matches the
    ''' row's current data.
    ''' </summary>
    Private Sub Inv_CobroMetalicoBus_E_GridAfterSort() Handles Me.E_GridAfterSort
        '-----------------------------------------------------------------------------
        ' 03/04/2018 - Coloreamos los registros al ordenar los datos del grid
        '------------------------------------------------------------------------------
        Colorea()
    End Sub

    ''' <summary>
    ''' Compares each data row's estadoAEAT cell with a value read from system table 1001. Matching
    ''' rows get the red style and the rest get Normal, so a row whose status changed loses its red
    ''' colour.
    ''' </summary>
    Private Sub Colorea()
        '---------------------------------------------------------------------------
        ' 03/04/2018 - Coloreamos en rojo los registros con error
        '---------------------------------------------------------------------------
        Dim sEstado As String = P_App.M_GetSysTab2(Of String)(1001, 3, 3)    'Buscamos el valor del dato erróneo
        ' The column is found by name, so it keeps working if the select changes the column order.
        Dim nEstadoAEAT As Integer = P_ResultForm.grd_Datos.Cols.IndexOf("estadoAEAT")
        Dim Normal As C1.Win.C1FlexGrid.CellStyle = P_ResultForm.grd_Datos.Styles("Normal")
        Dim Rojo As C1.Win.C1FlexGrid.CellStyle = P_ResultForm.grd_Datos.Styles("StyleRechazado")
        ' The red style is created only the first time, copied from Normal so only the fore colour
        ' differs; later calls reuse it.
        If Rojo Is Nothing Then
            Rojo = P_ResultForm.grd_Datos.Styles.Add("StyleRechazado", Normal)
            Rojo.ForeColor = Color.Red
        End If
        For Each rowGrid As C1.Win.C1FlexGrid.Row In P_ResultForm.grd_Datos.Rows
            ' Row 0 is skipped so that only data rows are restyled.
            If rowGrid.Index > 0 Then
                If Not rowGrid(nEstadoAEAT).Equals(sEstado) Then rowGrid.Style = Normal Else rowGrid.Style = Rojo
            End If
        Next
    End Sub
#End Region

#Region "Metodos"

    ''' <summary>
    ''' Borra el cobro en metálico y sus partes de comunicación.
    ''' </summary>
    Private Sub Inv_CobroMetalicoBus_E_Delete(nId As Integer) Handles Me.E_Delete

        ' One parameter is bound to both statements of the batch.
        Dim daSqlParam(0) As SqlClient.SqlParameter

        daSqlParam(0) = New SqlClient.SqlParameter("loicmid", SqlDbType.Int)
        daSqlParam(0).Value = nId

        ' Communication rows are deleted before the main record, so none are left pointing at a
        ' removed id.
        P_Data.M_DBSQLWrite("delete from Inv_Comm where ifm_ifx_id = @loicmid" _
                            & " delete from Inv_CobroMetalico where icm_id = @loicmid", daSqlParam)

    End Sub

    ''' <summary>
    ''' estado and estadoAEAT each come from the newest Inv_Comm row by ifm_dat_cr. estadoAEAT falls
    ''' back to an empty string through isnull, and Colorea compares against that column.
    ''' </summary>
    Private Sub Inv_CobroMetalicoBus_E_GetSQL() Handles Me.E_GetSQL
        '---------------------------------------------------------------------------
        ' 2015.11.017 Estado de envio añadidas funcionalidades de auditora
        '---------------------------------------------------------------------------
        P_SQL = "select Inv_CobroMetalico.icm_id, Inv_CobroMetalico.icm_year, Inv_CobroMetalico.icm_factot, Inv_CobroMetalico.icm_recnif, Inv_CobroMetalico.icm_recnom, " _
              & "(select top 1 tb2_name from Inv_Comm inner join Sys_Tab2 as Status on Inv_Comm.ifm_001001 = Status.tb2_code and Status.tb2_tb1_id = 1001 and Inv_Comm.ifm_ifx_id = Inv_CobroMetalico.icm_id order by ifm_dat_cr desc) as estado, " _
              & "isnull((select top 1 tb2_name from Inv_Comm left join Sys_Tab2 as Status on Inv_Comm.ifm_01001r = Status.tb2_code and Status.tb2_tb1_id = 1001 and Status.tb2_code in (1,2,3) where Inv_Comm.ifm_ifx_id = Inv_CobroMetalico.icm_id order by ifm_dat_cr desc),'') as estadoAEAT, icm_pencom, icm_errfor " _
              & "from Inv_CobroMetalico " _
              & "where Inv_CobroMetalico.icm_acy_id = " & P_App.P_EmpresaActiva.ToString

        ' Each criterion is added only when its checkbox equals 1, and all are ANDed onto the
        ' company filter. Quotes are stripped from typed text before it is embedded, so O'Neil is
        ' searched as ONeil.
        If chk_ReceptorNif.P_CurrentValue = 1 Then
            P_SQL += " and icm_recnif = '" _
                   & CStr(ReceptorNif.P_CurrentValue).Replace("'", "") & "'"
        End If

        If chk_ReceptorNombre.P_CurrentValue = 1 Then
            ' The trailing % makes this a prefix match on the name.
            P_SQL += " and icm_recnom like '" _
                   & CStr(ReceptorNombre.P_CurrentValue).Replace("'", "") & "%'"
        End If

        If chk_YearDesde.P_CurrentValue = 1 Then
            ' Both year bounds are inclusive: from 2016 to 2018 keeps records of 2016 and 2018.
            P_SQL += " and icm_year >= " _
                   & YearDesde.P_CurrentValue.ToString
        End If

        If chk_YearHasta.P_CurrentValue = 1 Then
            P_SQL += " and icm_year <= " _
                   & YearHasta.P_CurrentValue.ToString
        End If

        If chk_Estado.P_CurrentValue = 1 Then
            ' Only the latest communication's code is compared, so a record with no communication
            ' gives a null subquery and is excluded.
            P_SQL += " and (select top 1 Inv_Comm.ifm_001001 from Inv_Comm " _
                 & "where Inv_Comm.ifm_ifx_id = Inv_CobroMetalico.icm_id order by ifm_dat_cr desc) = " & CStr(Estado.P_CurrentValue)
        End If

        If chk_EstadoAeat.P_CurrentValue = 1 Then
            P_SQL += " and (select top 1 Inv_Comm.ifm_01001r from Inv_Comm " _
                 & "where Inv_Comm.ifm_ifx_id = Inv_CobroMetalico.icm_id order by ifm_dat_cr desc) = " & CStr(EstadoAeat.P_CurrentValue)
        End If

        ' These conditions can't conflict, because the handlers below never leave both boxes of a
        ' pair checked.
        If chk_ConIncidencia.P_CurrentValue = 1 Then
            P_SQL += " and icm_errfor = 1"
        End If
        If chk_SinIncidencia.P_CurrentValue = 1 Then
            P_SQL += " and icm_errfor = 0"
        End If
        If chk_Pendiente.P_CurrentValue = 1 Then
            P_SQL += " and icm_pencom = 1"
        End If
        If chk_Enviado.P_CurrentValue = 1 Then
            P_SQL += " and icm_pencom = 0"
        End If

    End Sub

    ''' <summary>
    ''' Checking either box of a pair clears the other one. When the other box is already 0, nothing
    ''' is done.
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
#End Region

End Class
