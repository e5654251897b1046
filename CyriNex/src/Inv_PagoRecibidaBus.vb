Imports System.Windows.Forms
Imports Microsoft
Imports BrisaNex
Imports DynamiCube.Interop
Imports C1.Win.C1FlexGrid

Public Class Inv_PagoRecibidaBus

    '##############################################################################
    '############################## EVENTOS BÚSQUEDA ##############################
    '##############################################################################

    Private Sub Inv_PagoRecibidaBus_E_AfterGridRefresh() Handles Me.E_GridAfterReset
        ' Recolours the rows after each grid reset so that the rejected-state styling matches the
        ' newly loaded data.
        Call Colorea()
    End Sub

    Private Sub Inv_PagoRecibidaBus_E_GridAfterSort() Handles Me.E_GridAfterSort
        ' Sorting moves rows to new indexes, so the styling is applied again to follow the rows
        ' that now hold the rejected value.
        Call Colorea()
    End Sub

    ''' <summary>
    ''' Turns red every data row whose estadoAEAT cell equals a text read through M_GetSysTab2 from
    ''' table 1001. That is the same table whose tb2_name texts fill estadoAEAT in the E_GetSQL
    ''' query. Every other data row is set back to the Normal style, so a row that no longer matches
    ''' loses its red colour instead of keeping it.
    ''' </summary>
    Private Sub Colorea()
        Dim StValue As String
        Dim StCol As Integer
        Dim StStyle As CellStyle
        Dim StStyleAct As CellStyle

        'Colorear estado rechazado
        StValue = P_App.M_GetSysTab2(Of String)(1001, 3, 3)
        ' The query built in E_GetSQL aliases a column as estadoAEAT, and this lookup finds that
        ' column.
        StCol = P_ResultForm.grd_Datos.Cols.IndexOf("estadoAEAT")
        StStyle = P_ResultForm.grd_Datos.Styles("Normal")

        ' The named style is created only on the first call and reused afterwards, so repeated
        ' refreshes don't add it again.
        StStyleAct = P_ResultForm.grd_Datos.Styles("StyleRechazado")
        If StStyleAct Is Nothing Then
            ' Copying Normal means the rejected style differs from ordinary rows only in its fore
            ' colour.
            StStyleAct = P_ResultForm.grd_Datos.Styles.Add("StyleRechazado", StStyle)
            StStyleAct.ForeColor = Color.Red
        End If
        For Each StRow As Row In P_ResultForm.grd_Datos.Rows
            ' Row 0 is skipped as the header row, so its style is never replaced.
            If StRow.Index > 0 Then
                ' Equals is called on the cell object, so the cell must hold a string with exactly
                ' the same text to count as rejected.
                If StRow(StCol).Equals(StValue) Then
                    StRow.Style = StStyleAct
                Else
                    StRow.Style = StStyle
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' The base query is always limited to the active company; inner joins leave out payments
    ''' without a matching invoice, invoice type or payment medium.
    ''' </summary>
    ''' <summary>
    ''' Borra el pago y sus partes de comunicación.
    ''' </summary>
    Private Sub Inv_PagoRecibidaBus_E_Delete(nId As Integer) Handles Me.E_Delete

        ' A single parameter is shared by both statements of the delete batch.
        Dim daSqlParam(0) As SqlClient.SqlParameter

        daSqlParam(0) = New SqlClient.SqlParameter("loicrid", SqlDbType.Int)
        daSqlParam(0).Value = nId

        ' The two deletes are sent in one batch. The Inv_Comm rows whose ifm_ifx_id is the payment
        ' id are removed before the payment itself, so none of them is left pointing at a deleted
        ' payment.
        P_Data.M_DBSQLWrite("delete from Inv_Comm where ifm_ifx_id = @loicrid" _
                            & " delete from Inv_PagoRecibida where icr_id = @loicrid", daSqlParam)

    End Sub

    ''' <summary>
    ''' Builds P_SQL as a fixed select followed by one "and" clause for each ticked checkbox
    ''' (P_CurrentValue = 1). The estado and estadoAEAT columns come from the newest Inv_Comm row by
    ''' ifm_dat_cr. For estadoAEAT, the left join limited to codes 1–3 and the isnull give an empty
    ''' text instead of NULL when no such status exists.
    ''' </summary>
    Private Sub Inv_PagoRecibidaBus_E_GetSQL() Handles Me.E_GetSQL

        'Formación SQL

        '####################### Query Búsquedas #########################
        Me.P_SQL = "select Inv_PagoRecibida.icr_id, Inv_PagoRecibida.icr_datope, Inv_PagoRecibida.icr_total, Inv_PagoRecibida.icr_eminum, " &
                          "Inv_Recibida.ifr_factot, Inv_Recibida.ifr_facdat, Inv_Recibida.ifr_eminum, Inv_Recibida.ifr_eminif, Inv_Recibida.ifr_eminom, " &
                          "Sys_TipoReci.stc_text, Sys_TipoMedio.stm_text, (select top 1 tb2_name from Inv_Comm inner join Sys_Tab2 as Status on " &
                              "Inv_Comm.ifm_001001 = Status.tb2_code and Status.tb2_tb1_id = 1001 and Inv_Comm.ifm_ifx_id = Inv_PagoRecibida.icr_id " &
                              "order by ifm_dat_cr desc) as estado, isnull((select top 1 tb2_name from Inv_Comm left join Sys_Tab2 as Status on " &
                              "Inv_Comm.ifm_01001r = Status.tb2_code and Status.tb2_tb1_id = 1001 and Status.tb2_code in (1,2,3) where Inv_Comm.ifm_ifx_id = " &
                              "Inv_PagoRecibida.icr_id order by ifm_dat_cr desc),'') as estadoAEAT, Inv_Recibida.ifr_faccon, " &
                              "Inv_PagoRecibida.icr_pencom, Inv_PagoRecibida.icr_errfor from Inv_PagoRecibida Inner join Inv_Recibida on " &
                              "Inv_PagoRecibida.icr_ifr_id = Inv_Recibida.ifr_id Inner join Sys_TipoReci on " &
                              "Inv_Recibida.ifr_stc_id = Sys_TipoReci.stc_id Inner join Sys_TipoMedio on " &
                              "Inv_PagoRecibida.icr_stm_id = Sys_TipoMedio.stm_id " &
                              "where Inv_Recibida.ifr_acy_id = " & P_App.P_EmpresaActiva.ToString

        If Me.chk_EmisorNif.P_CurrentValue = 1 Then
            ' Single quotes are stripped before the value is embedded, so a typed quote cannot
            ' close the literal early. The NIF must match exactly.
            Me.P_SQL += " and Inv_Recibida.ifr_eminif = '" & CStr(Me.EmisorNif.P_CurrentValue).Replace("'", "") & "'"
        End If

        If Me.chk_EmisorNombre.P_CurrentValue = 1 Then
            ' The trailing % makes this a starts-with match: typing "ABC" finds "ABC SL" and
            ' "ABCD" but not "XABC".
            Me.P_SQL += " and Inv_Recibida.ifr_eminom like '" & CStr(Me.ReceptorNombre.P_CurrentValue).Replace("'", "") & "%'"
        End If

        If Me.chk_FechaFacturaDesde.P_CurrentValue = 1 Then
            ' Both ends of each date range are inclusive, and either end can be ticked without the
            ' other.
            Me.P_SQL += " and Inv_Recibida.ifr_facdat >= " & BrisaNex.BrisaNex.M_DtoC(Me.FechaFacturaDesde.P_CurrentValue)
        End If

        If Me.chk_FechaFacturaHasta.P_CurrentValue = 1 Then
            Me.P_SQL += " and Inv_Recibida.ifr_facdat <= " & BrisaNex.BrisaNex.M_DtoC(Me.FechaFacturaHasta.P_CurrentValue)
        End If

        If Me.chk_FechaPagoDesde.P_CurrentValue = 1 Then
            Me.P_SQL += " and Inv_PagoRecibida.icr_datope >= " & BrisaNex.BrisaNex.M_DtoC(Me.FechaPagoDesde.P_CurrentValue)
        End If

        If Me.chk_FechaPagoHasta.P_CurrentValue = 1 Then
            Me.P_SQL += " and Inv_PagoRecibida.icr_datope <= " & BrisaNex.BrisaNex.M_DtoC(Me.FechaPagoHasta.P_CurrentValue)
        End If

        If Me.chk_NumeroFactura.P_CurrentValue = 1 Then
            Me.P_SQL += " and Inv_Recibida.ifr_eminum like '" & CStr(Me.NumeroFactura.P_CurrentValue).Replace("'", "") & "%'"
        End If

        If Me.chk_PagoNumero.P_CurrentValue = 1 Then
            Me.P_SQL += " and Inv_PagoRecibida.icr_eminum like '" & CStr(Me.PagoNumero.P_CurrentValue).Replace("'", "") & "%'"
        End If

        If Me.chk_TipoFactura.P_CurrentValue = 1 Then
            ' The combo value is appended as an unquoted number and compared with ifr_stc_id.
            Me.P_SQL += " and Inv_Recibida.ifr_stc_id = " & CStr(Me.TipoFactura.P_CurrentValue)
        End If

        If Me.chk_Estado.P_CurrentValue = 1 Then
            ' Filters on the raw code of the newest Inv_Comm row, using the same ordering as the
            ' displayed estado column. A payment with no Inv_Comm rows gives NULL here and never
            ' matches.
            Me.P_SQL += " and (select top 1 Inv_Comm.ifm_001001 from Inv_Comm where Inv_Comm.ifm_ifx_id = Inv_PagoRecibida.icr_id order by ifm_dat_cr desc) = " & CStr(Me.Estado.P_CurrentValue)
        End If

        If Me.chk_EstadoAeat.P_CurrentValue = 1 Then
            ' Unlike the displayed estadoAEAT column, this filter compares the raw ifm_01001r code
            ' with no restriction to codes 1–3.
            Me.P_SQL += " and (select top 1 Inv_Comm.ifm_01001r from Inv_Comm where Inv_Comm.ifm_ifx_id = Inv_PagoRecibida.icr_id order by ifm_dat_cr desc) = " & CStr(Me.EstadoAeat.P_CurrentValue)
        End If

        If Me.chk_ConIncidencia.P_CurrentValue = 1 Then
            ' If both incidence boxes were ticked, no rows could match. The change handlers below
            ' clear the other box of each pair.
            Me.P_SQL += " and Inv_PagoRecibida.icr_errfor = 1"
        End If

        If Me.chk_SinIncidencia.P_CurrentValue = 1 Then
            Me.P_SQL += " and Inv_PagoRecibida.icr_errfor = 0"
        End If

        If Me.chk_Pendiente.P_CurrentValue = 1 Then
            Me.P_SQL += " and Inv_PagoRecibida.icr_pencom = 1"
        End If

        If Me.chk_Enviado.P_CurrentValue = 1 Then
            Me.P_SQL += " and Inv_PagoRecibida.icr_pencom = 0"
        End If
    End Sub

    ''' <summary>
    ''' Ticking one box of a pair clears its partner, so the user cannot leave both set.
    ''' </summary>
    Private Sub chkConIncidencia_E_ControlChange(ByVal nValue As Short) Handles chk_ConIncidencia.E_ControlChange
        If Me.chk_SinIncidencia.P_CurrentValue = 1 Then
            Me.chk_SinIncidencia.M_SetValue(0, True)
        End If
    End Sub
    Private Sub chkSinIncidencia_E_ControlChange(ByVal nValue As Short) Handles chk_SinIncidencia.E_ControlChange
        If Me.chk_ConIncidencia.P_CurrentValue = 1 Then
            Me.chk_ConIncidencia.M_SetValue(0, True)
        End If
    End Sub
    Private Sub chkPendiente_E_ControlChange(ByVal nValue As Short) Handles chk_Pendiente.E_ControlChange
        If Me.chk_Enviado.P_CurrentValue = 1 Then
            Me.chk_Enviado.M_SetValue(0, True)
        End If
    End Sub
    Private Sub chkEnviado_E_ControlChange(ByVal nValue As Short) Handles chk_Enviado.E_ControlChange
        If Me.chk_Pendiente.P_CurrentValue = 1 Then
            Me.chk_Pendiente.M_SetValue(0, True)
        End If
    End Sub
    Private Sub CboTipoFactura_E_ResetCombo() Handles TipoFactura.E_ResetCombo

        ' Refills the list from the main window's P_SysTipoReci table, so the chosen id is one
        ' that ifr_stc_id can match.
        Me.TipoFactura.M_ResetCombo(My.Forms._WinMain.P_SysTipoReci.M_GetDatatable, 1)

    End Sub

    Private Sub Inv_PagoRecibidaBus_E_SetUp() Handles Me.E_SetUp
        ' Puts the cursor in the NIF field when the search form is set up.
        Me.EmisorNif.Focus()
    End Sub

End Class
