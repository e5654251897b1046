' Drives a search screen for insurance operations belonging to the active company. The base form
' raises E_GetSQL to get the query in P_SQL, E_Delete to remove a chosen record, and reset or sort
' events after which Colorea restyles the grid rows from the estadoAEAT column that the query
' returns. Paired checkbox handlers stop opposite filters from being ticked together. Colorea
' finds its column by the query's alias, so the alias and the lookup must change together.
Option Explicit On 
Option Strict On
Imports C1.Win.C1FlexGrid

Public Class Inv_OpSeguroBus
    ' *********************************************************************************************
    ' Descripción:  Busqueda de Operaciones de Seguros
    '
    ' *********************************************************************************************

#Region "Declaraciones"

#End Region

#Region "Selección de Registros"

    ''' <summary>
    ''' Rows are restyled after every reset and every sort, because row styles belong to row objects
    ''' whose content or order has just changed.
    ''' </summary>
    Private Sub Inv_OpSeguroBus_E_AfterGridRefresh() Handles MyBase.E_GridAfterReset
        'Aplica estilo a las filas del grid
        Call Colorea()
    End Sub

    'Procedimiento para colorear las filas con errores
    Private Sub Inv_OpSeguroBus_E_GridAfterSort() Handles MyBase.E_GridAfterSort

        'Aplica estilo a las filas del grid
        Call Colorea()
    End Sub


    Private Sub Colorea()
        'Recupera el valor del estado Aceptado en la AEAT
        Dim vStrEstadoAceptado As String
        ' The comparison value comes from system table 1001, the same table whose names the search
        ' query shows as states.
        vStrEstadoAceptado = P_App.M_GetSysTab2(Of String)(1001, 3, 3)

        'Aplica estilo a las filas del grid
        Dim vIntColPOS As Integer
        Dim vCS As CellStyle
        Dim vCSBad As CellStyle

        ' The column is found by name, which must match the estadoAEAT alias in the query.
        vIntColPOS = P_ResultForm.grd_Datos.Cols.IndexOf("estadoAEAT")
        vCS = P_ResultForm.grd_Datos.Styles("Normal")

        vCSBad = P_ResultForm.grd_Datos.Styles("StyleRechazado")

        ' The red style is built from Normal only on the first call. Later calls find it by name
        ' and reuse it.
        If vCSBad Is Nothing Then
            vCSBad = P_ResultForm.grd_Datos.Styles.Add("StyleRechazado", vCS)
            vCSBad.ForeColor = Color.Red
        End If

        For Each vRow As Row In P_ResultForm.grd_Datos.Rows
            ' Row 0 is skipped so that the fixed header row keeps its style.
            If vRow.Index > 0 Then
                ' Every data row is given one of the two styles explicitly, so a row restyled
                ' after a refresh does not keep its old colour.
                If Not vRow.Item(vIntColPOS).Equals(vStrEstadoAceptado) Then
                    vRow.Style = vCS
                Else
                    'Chequea si esta rechazado por la AEAT
                    vRow.Style = vCSBad
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Borra la operación de seguros y sus partes de comunicación.
    ''' </summary>
    Private Sub Inv_OpSeguroBus_E_Delete(nId As Integer) Handles MyBase.E_Delete

        ' The single parameter is used by both delete statements.
        Dim daSqlParam(0) As SqlClient.SqlParameter

        daSqlParam(0) = New SqlClient.SqlParameter("loiosid", SqlDbType.Int)
        daSqlParam(0).Value = nId

        ' Both deletes run in one batch. The Inv_Comm rows linked through ifm_ifx_id are removed
        ' before the Inv_OpSeguro row, so no communication row is left pointing at a removed
        ' operation.
        P_Data.M_DBSQLWrite("delete from Inv_Comm where ifm_ifx_id = @loiosid" _
                            & " delete from Inv_OpSeguro where ios_id = @loiosid", daSqlParam)

    End Sub

    ''' <summary>
    ''' Each state subquery reads only the latest Inv_Comm row by ifm_dat_cr. estadoAEAT falls back
    ''' to an empty string when that row has no matching code 1 to 3.
    ''' </summary>
    Private Sub Inv_OpSeguroBus_E_GetSQL() Handles MyBase.E_GetSQL
        '----------------------------------------------------------
        'Construye el SQL
        '----------------------------------------------------------

        P_SQL = "select Inv_OpSeguro.ios_id, " &
                    "Inv_OpSeguro.ios_year, " &
                    "Inv_OpSeguro.ios_factot, " &
                    "Inv_OpSeguro.ios_recnif, " &
                    "Inv_OpSeguro.ios_recnom, " &
                    "(select top 1 tb2_name from Inv_Comm inner join Sys_Tab2 as Status on Inv_Comm.ifm_001001 = Status.tb2_code and Status.tb2_tb1_id = 1001 and Inv_Comm.ifm_ifx_id = Inv_OpSeguro.ios_id order by ifm_dat_cr desc) as estado, " &
                    "isnull((select top 1 tb2_name from Inv_Comm left join Sys_Tab2 as Status on Inv_Comm.ifm_01001r = Status.tb2_code and Status.tb2_tb1_id = 1001 and Status.tb2_code in (1,2,3) where Inv_Comm.ifm_ifx_id = Inv_OpSeguro.ios_id order by ifm_dat_cr desc),'') as estadoAEAT, " &
                    "ios_pencom, " &
                    "ios_errfor " &
                    "from Inv_OpSeguro " &
                    "where Inv_OpSeguro.ios_acy_id = " & P_App.P_EmpresaActiva.ToString
        If chk_ReceptorNif.P_CurrentValue = 1 Then
            ' Single quotes are stripped rather than escaped, so the value cannot close the SQL
            ' literal.
            P_SQL = P_SQL & " and Inv_OpSeguro.ios_recnif = '" & CType(ReceptorNif.P_CurrentValue, String).Replace("'", "") & "'"
        End If

        If chk_ReceptorNombre.P_CurrentValue = 1 Then
            ' This is a prefix match. For example, "GAR" matches "GARCIA".
            P_SQL = P_SQL & " and Inv_OpSeguro.ios_recnom like '" & CType(ReceptorNombre.P_CurrentValue, String).Replace("'", "") & "%'"
        End If

        If chk_YearDesde.P_CurrentValue = 1 Then
            ' Val reads the leading digits, so "2020" becomes 2020, and an empty box gives 0,
            ' which becomes ios_year >= 0.
            P_SQL = P_SQL & " and Inv_OpSeguro.ios_year >= " & CInt(Val(YearDesde.P_CurrentValue)).ToString
        End If

        If chk_YearHasta.P_CurrentValue = 1 Then
            P_SQL = P_SQL & " and Inv_OpSeguro.ios_year <= " & CInt(Val(YearHasta.P_CurrentValue)).ToString
        End If

        If chk_Estado.P_CurrentValue = 1 Then
            ' This compares the raw ifm_001001 code of the newest communication, not the state
            ' name shown in the grid.
            P_SQL = P_SQL & " and (select top 1 Inv_Comm.ifm_001001 from Inv_Comm where Inv_Comm.ifm_ifx_id = Inv_OpSeguro.ios_id order by ifm_dat_cr desc) = " &
                            CInt(Val(Estado.P_CurrentValue)).ToString
        End If
        If chk_EstadoAeat.P_CurrentValue = 1 Then
            P_SQL = P_SQL & " and (select top 1 Inv_Comm.ifm_01001r from Inv_Comm where Inv_Comm.ifm_ifx_id = Inv_OpSeguro.ios_id order by ifm_dat_cr desc) = " &
                            CInt(Val(EstadoAeat.P_CurrentValue)).ToString
        End If

        If chk_ConIncidencia.P_CurrentValue = 1 Then
            P_SQL += " and Inv_OpSeguro.ios_errfor = 1"
        End If

        If chk_SinIncidencia.P_CurrentValue = 1 Then
            P_SQL += " and Inv_OpSeguro.ios_errfor = 0"
        End If

        If chk_Pendiente.P_CurrentValue = 1 Then
            P_SQL += " and Inv_OpSeguro.ios_pencom = 1"
        End If

        If chk_Enviado.P_CurrentValue = 1 Then
            P_SQL += " and Inv_OpSeguro.ios_pencom = 0"
        End If
    End Sub
    ''' <summary>
    ''' Ticking one option unticks its opposite, so the query never asks for ios_errfor = 1 and
    ''' ios_errfor = 0 at once, which would return no rows.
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

    ''' <summary>
    ''' The same exclusivity applies to the pending and sent filters on ios_pencom.
    ''' </summary>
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
#End Region

#Region "Métodos Usuario"

#End Region

End Class
