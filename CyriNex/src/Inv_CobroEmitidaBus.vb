' Lists collections recorded against issued invoices for the active company, with filters chosen
' on the form, and colors grid rows by their AEAT status. E_GetSQL builds P_SQL from the fixed
' select plus one condition for each ticked checkbox. Paired checkbox handlers keep opposite
' filters from being ticked together. After the grid is reset or sorted, Colorea restyles every
' data row by comparing its estadoAEAT cell with a value looked up in the system table.
Imports System.Drawing.Color
Imports TormeLio

Public Class Inv_CobroEmitidaBus

#Region "Propietats" '###################################################################################################################################

    ''' <summary>
    ''' Runs Colorea when the grid is rebuilt, so fresh rows get their colors.
    ''' </summary>
    Private Sub Inv_CobroEmitidaBus_E_AfterGridRefresh() Handles Me.E_GridAfterReset
        Colorea()
    End Sub

    ''' <summary>
    ''' Sorting reorders the rows, so the colors are worked out again for the new order.
    ''' </summary>
    Private Sub Inv_CobroEmitidaBus_E_GridAfterSort() Handles Me.E_GridAfterSort
        Colorea()
    End Sub

    Private Sub Colorea()
        ' The text to match is fetched on each call. It is compared as a string with the
        ' estadoAEAT cell text, which comes from tb2_name in the query.
        Dim ncco_Rechazado As String = P_App.M_GetSysTab2(Of String)(1001, 3, 3)
        Dim nccn_estadoAEAT As Integer = P_ResultForm.grd_Datos.Cols.IndexOf("estadoAEAT")
        Dim style As C1.Win.C1FlexGrid.CellStyle = P_ResultForm.grd_Datos.Styles("Normal")
        Dim rojo As C1.Win.C1FlexGrid.CellStyle = P_ResultForm.grd_Datos.Styles("StyleRechazado")
        ' The red style is made only once, copied from Normal with only the fore color changed.
        ' Later calls find it by name.
        If rojo Is Nothing Then
            rojo = P_ResultForm.grd_Datos.Styles.Add("StyleRechazado", style)
            rojo.ForeColor = System.Drawing.Color.Red
        End If

        For Each row As C1.Win.C1FlexGrid.Row In P_ResultForm.grd_Datos.Rows
            ' Index 0 is skipped, so the header row keeps its own style.
            If row.Index > 0 Then
                ' Rows that do not match are set back to Normal. This also clears red left from an
                ' earlier pass. Example: a matching cell turns red, and after a re-sort any row
                ' that no longer matches turns back to normal.
                If Not row(nccn_estadoAEAT).Equals(ncco_Rechazado) Then
                    row.Style = style
                Else
                    row.Style = rojo
                End If
            End If
        Next
    End Sub
#End Region ' Propietats

#Region "Métodes Públics"

    Private Sub Inv_CobroEmitidaBus_E_GetSQL() Handles MyBase.E_GetSQL
        ' estado is the tb2_name of the newest Inv_Comm row by ifm_dat_cr. estadoAEAT does the
        ' same through ifm_01001r, limited to codes 1, 2 and 3. isnull turns no match into '' so
        ' the column is never null.
        P_SQL = "select Inv_CobroEmitida.ice_id, " +
            "Inv_CobroEmitida.ice_datope, " +
            "Inv_CobroEmitida.ice_total, " +
            "Inv_CobroEmitida.ice_eminum, " +
            "Inv_Emitida.ife_factot, " +
            "Inv_Emitida.ife_facdat, " +
            "Inv_Emitida.ife_eminum, " +
            "Inv_Emitida.ife_recnif, " +
            "Inv_Emitida.ife_recnom, " +
            "Sys_TipoEmit.stf_text, " +
            "Sys_TipoMedio.stm_text, " +
            "(select top 1 tb2_name from Inv_Comm inner join Sys_Tab2 as Status on Inv_Comm.ifm_001001 = Status.tb2_code and Status.tb2_tb1_id = 1001 and Inv_Comm.ifm_ifx_id = Inv_CobroEmitida.ice_id order by ifm_dat_cr desc) as estado, " +
            "isnull((select top 1 tb2_name from Inv_Comm left join Sys_Tab2 as Status on Inv_Comm.ifm_01001r = Status.tb2_code and Status.tb2_tb1_id = 1001 and Status.tb2_code in (1,2,3) where Inv_Comm.ifm_ifx_id = Inv_CobroEmitida.ice_id order by ifm_dat_cr desc),'') as estadoAEAT, " +
            "Inv_Emitida.ife_faccon, " +
            "Inv_CobroEmitida.ice_pencom, " +
            "Inv_CobroEmitida.ice_errfor " +
            "from Inv_CobroEmitida Inner join Inv_Emitida on " +
            "Inv_CobroEmitida.ice_ife_id = Inv_Emitida.ife_id Inner join " +
            "Sys_TipoEmit on Inv_Emitida.ife_stf_id = Sys_TipoEmit.stf_id Inner join " +
            "Sys_TipoMedio on Inv_CobroEmitida.ice_stm_id = Sys_TipoMedio.stm_id " +
            "where Inv_Emitida.ife_acy_id = " + P_App.P_EmpresaActiva.ToString()

        ' Each filter is added only when its checkbox value is 1. Single quotes are stripped from
        ' typed text before it is wrapped in quotes.
        If chk_ReceptorNif.P_CurrentValue = 1 Then P_SQL += " and Inv_Emitida.ife_recnif = '" + CStr(ReceptorNif.P_CurrentValue).Replace("'", "") + "'"
        ' Name, invoice number and collection number match as a prefix. Example: "Ana" becomes
        ' like 'Ana%'.
        If chk_ReceptorNombre.P_CurrentValue = 1 Then P_SQL += " and Inv_Emitida.ife_recnom like '" + CStr(ReceptorNombre.P_CurrentValue).Replace("'", "") + "%'"
        ' Both date bounds are inclusive, and M_DtoC formats the date for SQL.
        If chk_FechaFacturaDesde.P_CurrentValue = 1 Then P_SQL += " and Inv_Emitida.ife_facdat >= " + BrisaNex.BrisaNex.M_DtoC(FechaFacturaDesde.P_CurrentValue)
        If chk_FechaFacturaHasta.P_CurrentValue = 1 Then P_SQL += " and Inv_Emitida.ife_facdat <= " + BrisaNex.BrisaNex.M_DtoC(FechaFacturaHasta.P_CurrentValue)
        If chk_FechaCobroDesde.P_CurrentValue = 1 Then P_SQL += " and Inv_CobroEmitida.ice_datope >= " + BrisaNex.BrisaNex.M_DtoC(FechaCobroDesde.P_CurrentValue)
        If chk_FechaCobroHasta.P_CurrentValue = 1 Then P_SQL += " and Inv_CobroEmitida.ice_datope <= " + BrisaNex.BrisaNex.M_DtoC(FechaCobroHasta.P_CurrentValue)
        If chk_NumeroFactura.P_CurrentValue = 1 Then P_SQL += " and Inv_Emitida.ife_eminum like '" + CStr(NumeroFactura.P_CurrentValue).Replace("'", "") + "%'"
        If chk_CobroNumero.P_CurrentValue = 1 Then P_SQL += " and Inv_CobroEmitida.ice_eminum like '" + CStr(CobroNumero.P_CurrentValue).Replace("'", "") + "%'"
        If chk_TipoFactura.P_CurrentValue = 1 Then P_SQL += " and Inv_Emitida.ife_stf_id = " + CStr(TipoFactura.P_CurrentValue)
        ' Compares the code on the newest Inv_Comm row with the selected value, in the same way as
        ' the estado column.
        If chk_Estado.P_CurrentValue = 1 Then P_SQL += " and (select top 1 Inv_Comm.ifm_001001 from Inv_Comm where Inv_Comm.ifm_ifx_id = Inv_CobroEmitida.ice_id order by ifm_dat_cr desc) = " + CStr(Estado.P_CurrentValue)
        If chk_EstadoAeat.P_CurrentValue = 1 Then P_SQL += " and (select top 1 Inv_Comm.ifm_01001r from Inv_Comm where Inv_Comm.ifm_ifx_id = Inv_CobroEmitida.ice_id order by ifm_dat_cr desc) = " + CStr(EstadoAeat.P_CurrentValue)

        ' The handlers below allow at most one of each pair, so a 1 and a 0 condition on the same
        ' field are never added together.
        If chk_ConIncidencia.P_CurrentValue = 1 Then P_SQL += " and Inv_CobroEmitida.ice_errfor = 1"
        If chk_SinIncidencia.P_CurrentValue = 1 Then P_SQL += " and Inv_CobroEmitida.ice_errfor = 0"
        If chk_Pendiente.P_CurrentValue = 1 Then P_SQL += " and Inv_CobroEmitida.ice_pencom = 1"
        If chk_Enviado.P_CurrentValue = 1 Then P_SQL += " and Inv_CobroEmitida.ice_pencom = 0"

    End Sub

    ''' <summary>
    ''' Ticking this box unticks its opposite. Unticking it leaves the other box alone.
    ''' </summary>
    Private Sub chkConIncidencia_E_ControlChange(ByVal nValue As Short) Handles chk_ConIncidencia.E_ControlChange
        If chk_SinIncidencia.P_CurrentValue = 1 Then chk_SinIncidencia.M_SetValue(0, True)
    End Sub

    Private Sub chkSinIncidencia_E_ControlChange(ByVal nValue As Short) Handles chk_SinIncidencia.E_ControlChange
        If chk_ConIncidencia.P_CurrentValue = 1 Then chk_ConIncidencia.M_SetValue(0, True)
    End Sub

    Private Sub chkPendiente_E_ControlChange(ByVal nValue As Short) Handles chk_Pendiente.E_ControlChange
        If chk_Enviado.P_CurrentValue = 1 Then chk_Enviado.M_SetValue(0, True)
    End Sub

    Private Sub chkEnviado_E_ControlChange(ByVal nValue As Short) Handles chk_Enviado.E_ControlChange
        If chk_Pendiente.P_CurrentValue = 1 Then chk_Pendiente.M_SetValue(0, True)
    End Sub
#End Region

    ''' <summary>
    ''' The combo is refilled from the system issue-type table, and its value feeds the ife_stf_id
    ''' filter.
    ''' </summary>
    Private Sub CboTipoFactura_E_ResetCombo() Handles TipoFactura.E_ResetCombo
        Me.TipoFactura.M_ResetCombo(_WinMain.P_SysTipoEmit.M_GetDatatable(), 1)
    End Sub

    ''' <summary>
    ''' Puts the cursor on the NIF criterion when the form is set up.
    ''' </summary>
    Private Sub Inv_CobroEmitidaBus_E_SetUp() Handles MyBase.E_SetUp
        Me.ReceptorNif.Focus()
    End Sub
End Class
