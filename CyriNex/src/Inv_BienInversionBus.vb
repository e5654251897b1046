''' <summary>
''' Builds the search query for Inv_BienInversion records and colours the resulting grid. When
''' E_GetSQL is raised, the handler starts from a query limited to the active company and appends
''' one condition for each ticked filter checkbox. Both status columns come from the most recent
''' Inv_Comm row by ifm_dat_cr. After the grid is reset or sorted, Colorea restyles every data row
''' and paints red those whose estadoAEAT matches a Sys_Tab2 value. Opposing checkbox pairs untick
''' each other.
''' </summary>
Public Class Inv_BienInversionBus

#Region "Métodos"

    ' Coloramos las filas en color rojo si el estado AEAT es rechazado
    Private Sub Inv_BienInversionBus_E_AfterGridRefresh() Handles Me.E_GridAfterReset
        Colorea()
    End Sub

    ''' <summary>
    ''' Sorting runs the same colouring as a reset, so the red styling follows the rows in their new
    ''' order.
    ''' </summary>
    Private Sub Inv_BienInversionBus_E_GridAfterSort() Handles Me.E_GridAfterSort
        Colorea()
    End Sub

    Private Sub Colorea()
        ' The comparison below uses exact string equality, so this value must match the tb2_name
        ' text that the query writes into estadoAEAT for table 1001.
        Dim EstadoAeat_rechazado As String = P_App.M_GetSysTab2(Of String)(1001, 3, 3)

        '*COLOREAMOS TODOS LOS QUE SEAN RECHAZADOS
        Dim nColErrorAeat As Integer = P_ResultForm.grd_Datos.Cols.IndexOf("estadoAEAT")

        Dim StyleNormal As C1.Win.C1FlexGrid.CellStyle = P_ResultForm.grd_Datos.Styles("Normal")
        Dim StyleRechazado As C1.Win.C1FlexGrid.CellStyle = P_ResultForm.grd_Datos.Styles("StyleRechazado")

        ' The style is created only on the first call, as a copy of Normal with red text, and
        ' later calls reuse it by name.
        If StyleRechazado Is Nothing Then 'Si no existe creamos el CellStyle
            StyleRechazado = P_ResultForm.grd_Datos.Styles.Add("StyleRechazado", StyleNormal)
            StyleRechazado.ForeColor = Color.Red
        End If

        Dim linea As C1.Win.C1FlexGrid.Row
        For Each linea In P_ResultForm.grd_Datos.Rows
            ' Row 0 is the header row, so only data rows are restyled.
            If linea.Index > 0 Then
                ' Every data row is given a style explicitly, so a row that was red reverts to
                ' Normal once its status no longer matches.
                If Not linea.Item(nColErrorAeat).Equals(EstadoAeat_rechazado) Then
                    linea.Style = StyleNormal
                Else
                    linea.Style = StyleRechazado
                End If
            End If
        Next

    End Sub

    Private Sub Inv_BienInversionBus_E_GetSQL() Handles Me.E_GetSQL

        ' Both subqueries take the latest Inv_Comm row for the record. estado shows its status
        ' name, and estadoAEAT shows the name only for codes 1, 2 or 3, otherwise an empty string.
        P_SQL = "select Inv_BienInversion.ibi_id, Inv_BienInversion.ibi_eminum, Inv_BienInversion.ibi_eminum, Inv_BienInversion.ibi_facdat, " &
                "Inv_BienInversion.ibi_eminif, Inv_BienInversion.ibi_eminom, Inv_BienInversion.ibi_conbie, " &
                "(select top 1 tb2_name from Inv_Comm inner join Sys_Tab2 as Status on Inv_Comm.ifm_001001 = Status.tb2_code " &
                "and Status.tb2_tb1_id = 1001 and Inv_Comm.ifm_ifx_id = Inv_BienInversion.ibi_id order by ifm_dat_cr desc) as estado, " &
                "isnull((select top 1 case when Status.tb2_code in (1,2,3) then tb2_name end from Inv_Comm left join Sys_Tab2 as Status on Inv_Comm.ifm_01001r = Status.tb2_code " &
                "and Status.tb2_tb1_id = 1001 where Inv_Comm.ifm_ifx_id = Inv_BienInversion.ibi_id order by ifm_dat_cr desc),'') as estadoAEAT, " &
                "Inv_BienInversion.ibi_pencom, Inv_BienInversion.ibi_errfor " &
                "from Inv_BienInversion where Inv_BienInversion.ibi_acy_id = " & P_App.P_EmpresaActiva.ToString

        If chk_EmisorNif.P_CurrentValue = 1 Then
            ' Single quotes are removed before the text is placed inside a literal, so O'Brien
            ' becomes OBrien. The NIF filter is an exact match, while name and invoice number are
            ' prefix matches through the trailing %.
            P_SQL = P_SQL & " and Inv_BienInversion.ibi_eminif = " & "'" & CStr(EmisorNif.P_CurrentValue).Replace("'", "") & "'"
        End If

        If chk_EmisorNombre.P_CurrentValue = 1 Then
            P_SQL = P_SQL & " and Inv_BienInversion.ibi_eminom like " & "'" & CStr(EmisorNombre.P_CurrentValue).Replace("'", "") & "%'"
        End If

        If chk_FechaFacturaDesde.P_CurrentValue = 1 Then
            ' Both date bounds are inclusive. M_DtoC turns the date into SQL text.
            P_SQL = P_SQL & " and Inv_BienInversion.ibi_facdat >= " & BrisaNex.BrisaNex.M_DtoC(FechaFacturaDesde.P_CurrentValue)
        End If

        If chk_FechaFacturaHasta.P_CurrentValue = 1 Then
            P_SQL = P_SQL & " and Inv_BienInversion.ibi_facdat <= " & BrisaNex.BrisaNex.M_DtoC(FechaFacturaHasta.P_CurrentValue)
        End If

        If chk_NumeroFactura.P_CurrentValue = 1 Then
            P_SQL = P_SQL & " and Inv_BienInversion.ibi_eminum like " & "'" & CStr(NumeroFactura.P_CurrentValue).Replace("'", "") & "%'"
        End If

        If chk_Estado.P_CurrentValue = 1 Then
            ' The state code is inserted unquoted, so it is compared as a number against the
            ' latest Inv_Comm row.
            P_SQL = P_SQL & " and " & "(select top 1 Inv_Comm.ifm_001001 from Inv_Comm where Inv_Comm.ifm_ifx_id = " &
                    "Inv_BienInversion.ibi_id order by ifm_dat_cr desc) = " & CStr(Estado.P_CurrentValue)
        End If

        If chk_EstadoAeat.P_CurrentValue = 1 Then
            ' Unlike the estadoAEAT column, this filter is not restricted to codes 1 to 3.
            P_SQL = P_SQL & " and " & "(select top 1 Inv_Comm.ifm_01001r from Inv_Comm where Inv_Comm.ifm_ifx_id = " &
                    "Inv_BienInversion.ibi_id order by ifm_dat_cr desc) = " & CStr(EstadoAeat.P_CurrentValue)
        End If

        ' If both incidence boxes were ticked, no row could match, so the change handlers below
        ' keep at most one ticked.
        If chk_ConIncidencia.P_CurrentValue = 1 Then
            P_SQL = P_SQL & " and Inv_BienInversion.ibi_errfor = 1"
        End If

        If chk_SinIncidencia.P_CurrentValue = 1 Then
            P_SQL = P_SQL & " and Inv_BienInversion.ibi_errfor = 0"
        End If

        If chk_Pendiente.P_CurrentValue = 1 Then
            P_SQL = P_SQL & " and Inv_BienInversion.ibi_pencom = 1"
        End If
        If chk_Enviado.P_CurrentValue = 1 Then
            P_SQL = P_SQL & " and Inv_BienInversion.ibi_pencom = 0"
        End If
    End Sub

    ''' <summary>
    ''' Ticking either box of a pair clears the other. Unticking does nothing, because the other box
    ''' is then already 0.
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
    ''' On setup, focus goes to the NIF filter field.
    ''' </summary>
    Private Sub Inv_BienInversionBus_E_SetUp() Handles Me.E_SetUp
        EmisorNif.Focus()
    End Sub

#End Region


End Class
