''' <summary>
''' Lists import processes for the active company and deletes them along with the records they
''' brought in. E_GetSQL builds the listing query, adding date and type filters only when their
''' checkboxes are ticked. E_OkToDelete runs ValidaBorradoProcesoImportacion and clears P_OkToDelete
''' when linked Inv_Comm rows exist. E_Delete calls BorraProcesoImportacion, which removes the
''' dependent records by kind through Inx_X and then the process's own rows. Every record kind is
''' found through the Inx_X link rows, using ixx_001001 as the discriminator.
''' </summary>
Public Class Inx_ProcesoBus

    Private Sub Inx_ProcesoBus_E_Delete(nId As Integer) Handles Me.E_Delete

        BorraProcesoImportacion(nId)

    End Sub

    Private Sub Inx_ProcesoBus_E_GetSQL() Handles Me.E_GetSQL

        ' Sys_Tab2 rows with tb2_tb1_id 3001 turn the ixp_003001 code into its type name, and the
        ' base filter keeps only processes of the active company.
        P_SQL = "select ixp_id, Tipo.tb2_name as tipo, Inx_Proc.ixp_dat_cr, Sys_User.syu_name" _
                & " from Inx_Proc Inner join Sys_User on Inx_Proc.ixp_syu_cr = Sys_User.syu_id" _
                & " Inner join Sys_Tab2 as Tipo on Inx_Proc.ixp_003001 = Tipo.tb2_code" _
                & " and Tipo.tb2_tb1_id = 3001" _
                & " where ixp_acy_id = " & _WinMain.P_EmpresaActiva.ToString

        If chk_FechaDesde.P_CurrentValue = 1 Then
            ' The lower bound is inclusive and is formatted by M_DtoC.
            P_SQL &= " and ixp_dat_cr >= " & BrisaNex.BrisaNex.M_DtoC(FechaDesde.P_CurrentValue)
        End If
        If chk_FechaHasta.P_CurrentValue = 1 Then
            ' One day is added and a strict less-than is used, so the whole FechaHasta day is
            ' included whatever its time: a FechaHasta of the 10th gives ixp_dat_cr < the 11th.
            P_SQL &= " and ixp_dat_cr < " & BrisaNex.BrisaNex.M_DtoC(FechaHasta.P_CurrentValue.AddDays(1))
        End If
        If chk_Tipo.P_CurrentValue = 1 Then
            ' The type code is appended as a number, matching the join column ixp_003001.
            P_SQL &= " and ixp_003001 = " & Tipo.P_CurrentValue.ToString
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when the count is zero; otherwise it shows message 1010020 before
    ''' returning False.
    ''' </summary>
    Private Function ValidaBorradoProcesoImportacion(ixp_id As Integer) As Boolean

        Dim sSQL As String, lReader As List(Of Object)
        Dim ok As Boolean

        ' Counts the link rows of this process whose ixx_ifx_id also appears in Inv_Comm with
        ' ifm_01001r equal to 1 or 2.
        sSQL = "select count(ixx_id) as n_cnt" _
                & " from Inx_X Inner join Inv_Comm on ifm_ifx_id = ixx_ifx_id and ifm_01001r in (1,2)" _
                & " and ixx_ixp_id = " & ixp_id.ToString

        lReader = P_Data.M_DBSQLExecReader(sSQL, Nothing)

        ' The first value the reader returns is taken as the count.
        ok = CInt(lReader(0)) = 0

        lReader = Nothing

        If ok = False Then
            Pregunta(1010020, New String() {}, P_App.P_ETLanguage)
        End If

        Return ok

    End Function

    Private Sub BorraProcesoImportacion(ixp_id As Integer)

        ' Borrado de un proceso de importación.
        ' Se borrarán las facturas emitidas / recibidas que tenga el proceso

        Dim sSQL As String
        Dim daSqlParam(0) As SqlClient.SqlParameter

        ' One parameter is reused by every statement in the final batch.
        daSqlParam(0) = New SqlClient.SqlParameter("loixpid", SqlDbType.Int)
        daSqlParam(0).Value = ixp_id

        ' Facturas emitidas.

        BorrarCobrosEmitidas(ixp_id)

        BorrarFacturasEmitidas(ixp_id)

        BorrarPagosRecibidas(ixp_id)

        BorrarFacturasRecibidas(ixp_id)

        BorrarOpSeguros(ixp_id)

        ' Inv_Comm and Inx_X go last because every earlier delete and this Inv_Comm subselect find
        ' their rows through Inx_X; removing the links first would leave those records unmatched.
        ' Inx_Proc goes only after its child rows.
        sSQL = "delete from Inv_Comm where ifm_ifx_id in (select ixx_ifx_id from Inx_X where ixx_ixp_id = @loixpid)" _
               & " delete from Inx_X where ixx_ixp_id = @loixpid" _
               & " delete from Inx_Proc where ixp_id = @loixpid"

        P_Data.M_DBSQLWrite(sSQL, daSqlParam)

        ' Message 1010021 is shown after the batch runs, whatever M_DBSQLWrite returns.
        Pregunta(1010021, New String() {}, P_App.P_ETLanguage)

    End Sub

    ''' <summary>
    ''' Links with ixx_001001 = 1 select emitted invoices. The Iva, Rec, RecNum and Inm detail
    ''' tables are cleared before the Inv_Emitida header, all sent as one newline-separated batch
    ''' whose write result is returned.
    ''' </summary>
    Private Function BorrarFacturasEmitidas(ixp_id As Integer) As Boolean

        ' Borrado de facts. emitidas provinientes de un proceso de importación...

        Dim sSQL As String
        Dim daSqlParam(0) As SqlClient.SqlParameter

        daSqlParam(0) = New SqlClient.SqlParameter("loixpid", SqlDbType.Int)
        daSqlParam(0).Value = ixp_id

        sSQL = "delete from Inv_EmitidaIva where ifv_ife_id in (select ixx_ifx_id from Inx_X where ixx_ixp_id = @loixpid and ixx_001001 = 1)" _
                & System.Environment.NewLine _
                & " delete from Inv_EmitidaRec where ifr_ife_id in (select ixx_ifx_id from Inx_X where ixx_ixp_id = @loixpid and ixx_001001 = 1)" _
                & System.Environment.NewLine _
                & " delete from Inv_EmitidaRecNum where irt_ife_id in (select ixx_ifx_id from Inx_X where ixx_ixp_id = @loixpid and ixx_001001 = 1)" _
                & System.Environment.NewLine _
                & " delete from Inv_EmitidaInm where ifi_ife_id in (select ixx_ifx_id from Inx_X where ixx_ixp_id = @loixpid and ixx_001001 = 1)" _
                & System.Environment.NewLine _
                & " delete from Inv_Emitida where ife_id in (select ixx_ifx_id from Inx_X where ixx_ixp_id = @loixpid and ixx_001001 = 1)" _
                & System.Environment.NewLine

        Return P_Data.M_DBSQLWrite(sSQL, daSqlParam)

    End Function

    ''' <summary>
    ''' Same pattern for received invoices, using ixx_001001 = 2 and clearing the Dua details as
    ''' well, before the Inv_Recibida header.
    ''' </summary>
    Private Function BorrarFacturasRecibidas(ixp_id As Integer) As Boolean

        ' Borrado de facts. recibidas provinientes de un proceso de importación...

        Dim sSQL As String
        Dim daSqlParam(0) As SqlClient.SqlParameter

        daSqlParam(0) = New SqlClient.SqlParameter("loixpid", SqlDbType.Int)
        daSqlParam(0).Value = ixp_id

        sSQL = "delete from Inv_RecibidaIva where irv_ifr_id in (select ixx_ifx_id from Inx_X where ixx_ixp_id = @loixpid and ixx_001001 = 2)" _
                & System.Environment.NewLine _
                & " delete from Inv_RecibidaRec where irr_ifr_id in (select ixx_ifx_id from Inx_X where ixx_ixp_id = @loixpid and ixx_001001 = 2)" _
                & System.Environment.NewLine _
                & " delete from Inv_RecibidaRecNum where irn_ifr_id in (select ixx_ifx_id from Inx_X where ixx_ixp_id = @loixpid and ixx_001001 = 2)" _
                & System.Environment.NewLine _
                & " delete from Inv_RecibidaDua where iru_ifr_id in (select ixx_ifx_id from Inx_X where ixx_ixp_id = @loixpid and ixx_001001 = 2)" _
                & System.Environment.NewLine _
                & " delete from Inv_Recibida where ifr_id in (select ixx_ifx_id from Inx_X where ixx_ixp_id = @loixpid and ixx_001001 = 2)"

        Return P_Data.M_DBSQLWrite(sSQL, daSqlParam)

    End Function

    ''' <summary>
    ''' Link type 3 selects collections, which are removed before the emitted invoices in
    ''' BorraProcesoImportacion.
    ''' </summary>
    Private Function BorrarCobrosEmitidas(ixp_id As Integer) As Boolean

        ' Borrado de cobros de facts. emitidas provinientes de un proceso de importación...

        Dim sSQL As String
        Dim daSqlParam(0) As SqlClient.SqlParameter

        daSqlParam(0) = New SqlClient.SqlParameter("loixpid", SqlDbType.Int)
        daSqlParam(0).Value = ixp_id

        sSQL = "delete from Inv_CobroEmitida where ice_id in (select ixx_ifx_id from Inx_X where ixx_ixp_id = @loixpid and ixx_001001 = 3)"

        Return P_Data.M_DBSQLWrite(sSQL, daSqlParam)

    End Function

    ''' <summary>
    ''' Link type 4 selects payments, which are removed before the received invoices.
    ''' </summary>
    Private Function BorrarPagosRecibidas(ixp_id As Integer) As Boolean

        ' Borrado de pagos de facts. recibidas provinientes de un proceso de importación...

        Dim sSQL As String
        Dim daSqlParam(0) As SqlClient.SqlParameter

        daSqlParam(0) = New SqlClient.SqlParameter("loixpid", SqlDbType.Int)
        daSqlParam(0).Value = ixp_id

        sSQL = "delete from Inv_PagoRecibida where icr_id in (select ixx_ifx_id from Inx_X where ixx_ixp_id = @loixpid and ixx_001001 = 4)"

        Return P_Data.M_DBSQLWrite(sSQL, daSqlParam)

    End Function

    ''' <summary>
    ''' Link type 7 selects insurance operations.
    ''' </summary>
    Private Function BorrarOpSeguros(ixp_id As Integer) As Boolean

        ' Borrado de operaciones de seguros provinientes de un proceso de importación...

        Dim sSQL As String
        Dim daSqlParam(0) As SqlClient.SqlParameter

        daSqlParam(0) = New SqlClient.SqlParameter("loixpid", SqlDbType.Int)
        daSqlParam(0).Value = ixp_id

        sSQL = "delete from Inv_OpSeguro where ios_id in (select ixx_ifx_id from Inx_X where ixx_ixp_id = @loixpid and ixx_001001 = 7)"

        Return P_Data.M_DBSQLWrite(sSQL, daSqlParam)

    End Function

    ''' <summary>
    ''' Only a failed check changes P_OkToDelete; otherwise the value it already holds is left as it
    ''' is.
    ''' </summary>
    Private Sub Inx_ProcesoBus_E_OkToDelete(nId As Integer) Handles Me.E_OkToDelete

        If ValidaBorradoProcesoImportacion(nId) = False Then

            P_OkToDelete = False

        End If

    End Sub
End Class
