' Search form for received invoices of the active company. When the base form raises E_GetSQL, the
' handler builds P_SQL from the criteria whose checkboxes are ticked. After a grid reset or sort,
' rows are recoloured by their estadoAEAT value. E_Delete removes an invoice together with its
' dependent rows. A CSV load stores invoice numbers in aNumerosFacturas and clicks the search
' button, and the next query build uses that list once.
Imports C1.Win.C1FlexGrid

Public Class Inv_RecibidaBus
    Inherits QuaneDex.ET_F_MultiSearch

    ''' <summary>
    ''' Invoice numbers from the last CSV load. The next query build reads them and resets the field
    ''' to Nothing, so only that one search is limited to them.
    ''' </summary>
    Dim aNumerosFacturas() As String
    ''' <summary>
    ''' Held as a field so the tooltip lives as long as the form.
    ''' </summary>
    Dim oToolTip As ToolTip

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Borra la factura con sus tablas de detalle, sus pagos y los partes de comunicación
    ''' de ambos.
    ''' </summary>
    Private Sub Inv_RecibidaBus_E_Delete(nId As Integer) Handles Me.E_Delete

        Dim daSqlParam(0) As SqlClient.SqlParameter

        daSqlParam(0) = New SqlClient.SqlParameter("loifrid", SqlDbType.Int)
        daSqlParam(0).Value = nId

        ' The statements run as one batch sharing the single parameter. Inv_Comm goes first
        ' because its subquery finds payment ids through Inv_PagoRecibida; deleting payments first
        ' would leave their Inv_Comm rows unmatched. Inv_Recibida goes last, after all its detail
        ' tables.
        P_Data.M_DBSQLWrite("delete from Inv_Comm where ifm_ifx_id = @loifrid or ifm_ifx_id in (select icr_id from Inv_PagoRecibida where icr_ifr_id = @loifrid)" _
                            & " delete from Inv_PagoRecibida where icr_ifr_id = @loifrid" _
                            & " delete from Inv_RecibidaIva where irv_ifr_id = @loifrid" _
                            & " delete from Inv_RecibidaRec where irr_ifr_id = @loifrid" _
                            & " delete from Inv_RecibidaRecNum where irn_ifr_id = @loifrid" _
                            & " delete from Inv_RecibidaDua where iru_ifr_id = @loifrid" _
                            & " delete from Inv_RecibidaAgr where irg_ifr_id = @loifrid" _
                            & " delete from Inv_Recibida where ifr_id = @loifrid", daSqlParam)

    End Sub

    Private Sub Inv_RecibidaBus_E_GetSQL() Handles Me.E_GetSQL
        ' estado takes the name of the newest Inv_Comm row by ifm_dat_cr. estadoAEAT is filled
        ' only when the newest ifm_01001r is 1, 2 or 3; otherwise isnull returns an empty string.
        ' The company filter is always applied.
        P_SQL = "select Inv_Recibida.ifr_id, " _
                 & "Inv_Recibida.ifr_facdat, " _
                 & "Sys_TipoReci.stc_text, " _
                 & "Inv_Recibida.ifr_eminum, " _
                 & "Inv_Recibida.ifr_factot, " _
                 & "Inv_Recibida.ifr_eminif, " _
                 & "Inv_Recibida.ifr_eminom, " _
                 & "(select top 1 tb2_name from Inv_Comm inner join Sys_Tab2 as Status on Inv_Comm.ifm_001001 = Status.tb2_code and Status.tb2_tb1_id = 1001 and Inv_Comm.ifm_ifx_id = Inv_Recibida.ifr_id order by ifm_dat_cr desc) as estado, " _
                 & "isnull(EstadoAEAT.tb2_name,'') as estadoAEAT, " _
                 & "Inv_Recibida.ifr_faccon, " _
                 & "Inv_Recibida.ifr_pencom, " _
                 & "Inv_Recibida.ifr_errfor" _
                 & " from Inv_Recibida " _
                 & "Inner join Sys_TipoReci on Inv_Recibida.ifr_stc_id = Sys_TipoReci.stc_id " _
                 & "left outer join Sys_Tab2 as EstadoAEAT on EstadoAEAT.tb2_tb1_id = 1001 and EstadoAEAT.tb2_code in (1,2,3) and EstadoAEAT.tb2_code = (select top 1 ifm_01001r from Inv_Comm where Inv_Comm.ifm_ifx_id = Inv_Recibida.ifr_id order by ifm_dat_cr desc)" _
                 & " where Inv_Recibida.ifr_acy_id = " & P_App.P_EmpresaActiva.ToString

        ' A filter is added only when its checkbox value is 1. Quotes are stripped from text
        ' values. NIF must match exactly, while name and number are prefix matches through the
        ' trailing %.
        If chk_EmisorNif.P_CurrentValue = 1 Then
            P_SQL &= " And ifr_eminif = '" & CType(EmisorNif.P_CurrentValue, String).Replace("'", "") & "'"
        End If

        If chk_EmisorNombre.P_CurrentValue = 1 Then
            P_SQL &= " and ifr_eminom like '" & CType(EmisorNombre.P_CurrentValue, String).Replace("'", "") & "%'"
        End If

        If chk_FechaFacturaDesde.P_CurrentValue = 1 Then
            ' Both date bounds are inclusive.
            P_SQL &= " and ifr_facdat >= " & BrisaNex.BrisaNex.M_DtoC(FechaFacturaDesde.P_CurrentValue)
        End If

        If chk_FechaFacturaHasta.P_CurrentValue = 1 Then
            P_SQL &= " and ifr_facdat <= " & BrisaNex.BrisaNex.M_DtoC(FechaFacturaHasta.P_CurrentValue)
        End If

        If chk_NumeroFactura.P_CurrentValue = 1 Then
            P_SQL &= " and ifr_eminum like '" & CType(NumeroFactura.P_CurrentValue, String).Replace("'", "") & "%'"
        End If

        ' For the list {"A1","B'2"} the loop builds ",'A1','B''2'", and Substring(1) drops the
        ' leading comma. Here quotes are doubled rather than stripped. An empty array leaves the
        ' string empty, so no clause is added.
        If aNumerosFacturas IsNot Nothing Then
            Dim sNumerosFacturas As String = String.Empty
            For Each nf As String In aNumerosFacturas
                sNumerosFacturas &= ",'" & Replace(nf, "'", "''") & "'"
            Next

            If Not String.IsNullOrEmpty(sNumerosFacturas) Then
                P_SQL &= " and ifr_eminum in (" & sNumerosFacturas.Substring(1) & ")"
            End If

            aNumerosFacturas = Nothing
        End If

        ' This filter and NumeroFactura both test ifr_eminum. With both ticked, both prefixes must
        ' match.
        If chk_NumeroFacturaEmitida.P_CurrentValue = 1 Then
            P_SQL &= " and ifr_eminum like '" & CType(NumeroFacturaEmitida.P_CurrentValue, String).Replace("'", "") & "%'"
        End If

        If chk_TipoFactura.P_CurrentValue = 1 Then
            P_SQL &= " and ifr_stc_id = " & CType(TipoFactura.P_CurrentValue, String)
        End If

        If chk_ClaveOperacion.P_CurrentValue = 1 Then
            P_SQL &= " and ifr_stp_1 = " & CType(ClaveOperacion.P_CurrentValue, String)
        End If

        If chk_Estado.P_CurrentValue = 1 Then
            ' This compares the newest Inv_Comm code. An invoice with no Inv_Comm rows yields
            ' null, so it never matches.
            P_SQL &= " and (select top 1 Inv_Comm.ifm_001001 from Inv_Comm where Inv_Comm.ifm_ifx_id = Inv_Recibida.ifr_id order by ifm_dat_cr desc) = " & CType(Estado.P_CurrentValue, String)
        End If

        If chk_EstadoAeat.P_CurrentValue = 1 Then
            P_SQL &= " and (select top 1 Inv_Comm.ifm_01001r from Inv_Comm where Inv_Comm.ifm_ifx_id = Inv_Recibida.ifr_id order by ifm_dat_cr desc) = " & CType(EstadoAeat.P_CurrentValue, String)
        End If

        ' The handlers below untick the opposite box, so these two clauses do not normally both
        ' appear.
        If chk_ConIncidencia.P_CurrentValue = 1 Then
            P_SQL &= " and ifr_errfor = 1"
        End If
        ' Solo sin incidencia
        If chk_SinIncidencia.P_CurrentValue = 1 Then
            P_SQL &= " and ifr_errfor = 0"
        End If

        If chk_Pendiente.P_CurrentValue = 1 Then
            P_SQL &= " and ifr_pencom = 1"
        End If
        ' Solo Enviado (!pen_com)
        If chk_Enviado.P_CurrentValue = 1 Then
            P_SQL &= " and ifr_pencom = 0"
        End If
    End Sub

    Private Sub CboTipoFactura_E_ResetCombo() Handles TipoFactura.E_ResetCombo
        TipoFactura.M_ResetCombo(_WinMain.P_SysTipoReci.M_GetDatatable, 1)
    End Sub

    Private Sub ClaveOperacion_E_ResetCombo() Handles ClaveOperacion.E_ResetCombo
        ClaveOperacion.M_ResetCombo(_WinMain.P_SysTipoOpRe.M_GetDatatable, 1)
    End Sub

    ''' <summary>
    ''' With/without incidence and pending/sent work as exclusive pairs: ticking one box unticks its
    ''' partner if it is set.
    ''' </summary>
    Private Sub chkConIncidencia_E_ControlChange(nValue As Short) Handles chk_ConIncidencia.E_ControlChange
        If chk_SinIncidencia.P_CurrentValue = 1 Then
            chk_SinIncidencia.M_SetValue(0, True)
        End If
    End Sub

    Private Sub chkSinIncidencia_E_ControlChange(nValue As Short) Handles chk_SinIncidencia.E_ControlChange
        If chk_ConIncidencia.P_CurrentValue = 1 Then
            chk_ConIncidencia.M_SetValue(0, True)
        End If
    End Sub

    Private Sub chkPendiente_E_ControlChange(nValue As Short) Handles chk_Pendiente.E_ControlChange
        If chk_Enviado.P_CurrentValue = 1 Then
            chk_Enviado.M_SetValue(0, True)
        End If
    End Sub

    Private Sub chkEnviado_E_ControlChange(nValue As Short) Handles chk_Enviado.E_ControlChange
        If chk_Pendiente.P_CurrentValue = 1 Then
            chk_Pendiente.M_SetValue(0, True)
        End If
    End Sub

    ''' <summary>
    ''' Both reset and sort call Colorea, so row styles follow the rows currently shown.
    ''' </summary>
    Private Sub Inv_RecibidaBus_E_AfterGridRefresh() Handles Me.E_GridAfterReset
        Colorea()
    End Sub

    Private Sub Inv_RecibidaBus_E_GridAfterSort() Handles Me.E_GridAfterSort
        Colorea()
    End Sub

    Private Sub Colorea()
        ' sEstado is the text each row's estadoAEAT cell is compared against.
        Dim sEstado As String = P_App.M_GetSysTab2(Of String)(1001, 3, 3)
        Dim numColEstado As Integer = P_ResultForm.grd_Datos.Cols.IndexOf("estadoAEAT")

        Me.P_ResultForm.Visible = True

        Dim normalStyle As CellStyle = P_ResultForm.grd_Datos.Styles.Item("Normal")
        ' The red style is created only on the first call, copying Normal. Later calls reuse it by
        ' name.
        Dim rejectedStyle As CellStyle = P_ResultForm.grd_Datos.Styles.Item("StyleRechazado")

        If rejectedStyle Is Nothing Then
            rejectedStyle = P_ResultForm.grd_Datos.Styles.Add("StyleRechazado", normalStyle)
            rejectedStyle.ForeColor = Color.Red
        End If

        For Each oRow As Row In P_ResultForm.grd_Datos.Rows
            ' Index 0 is skipped. Rows that do not match are set back to Normal, so a row that was
            ' red earlier is restored.
            If oRow.Index > 0 Then
                If oRow(numColEstado).Equals(sEstado) = False Then
                    oRow.Style = normalStyle
                Else
                    oRow.Style = rejectedStyle
                End If
            End If
        Next
    End Sub

    Private Sub Inv_RecibidaBus_E_SetUp() Handles Me.E_SetUp
        oToolTip = New ToolTip()
        oToolTip.SetToolTip(CmdLoadCsv.Button, "Cargar facturas desde CSV")

        EmisorNif.Focus()
    End Sub

    Private Sub CmdLoadCsv_E_Click() Handles CmdLoadCsv.E_Click

        ' When the loader returns Nothing, no search runs. Otherwise clicking the search button
        ' rebuilds the query using the loaded numbers.
        aNumerosFacturas = CYRINEX_GetListOfAeatFile()

        If aNumerosFacturas IsNot Nothing Then
            bt_Search.PerformClick()
        End If
    End Sub

End Class
