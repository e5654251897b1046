''' <summary>
''' Shows the records linked to one process, identified by P_DBId, in five grids: issued invoices,
''' received invoices, collections on issued invoices, payments on received invoices and insurance
''' operations. Each grid is loaded from Inx_X, filtered by its ixx_001001 type code. SetUp fills
''' the grids and appends a name and creation time to the caption. Two buttons pass the issued or
''' received grid table to GeneraNoEnviar. For every row, it clears that invoice's pencom flag and
''' appends a communication row coded 9. It then saves communications before invoices.
''' </summary>
Public Class Inx_ProcesoEdi

    Private P_Row As DataRow

    Private Sub Inx_ProcesoEdi_E_SetUp() Handles Me.E_SetUp

        Dim SQL As String
        Dim PayFile As String

        ' Type code 1 selects issued invoices; the process id is concatenated into the SQL as a
        ' number. ife_id must stay the first column, because GeneraNoEnviar reads the id as Row(0)
        ' of TMP_EMITIDAS.
        SQL = "select ife_id, ife_pencom, ife_errfor, ife_eminum, ife_facdat, ife_factot, ife_recnif, ife_recnom, ife_faccon from Inx_X Inner join Inv_Emitida on ixx_ifx_id = ife_id and ixx_001001 = 1 and ixx_ixp_id = " & Me.P_DBId.ToString
        P_Data.M_DBSQLExec(SQL, "TMP_EMITIDAS", False, True, Nothing)
        GrdFacturasEmitidas.M_GrdReset2(P_Data.Tables("TMP_EMITIDAS"))

        ' Type code 2 selects received invoices; ifr_id is likewise kept first for Row(0) in
        ' GeneraNoEnviar.
        SQL = "select ifr_id, ifr_pencom, ifr_errfor, ifr_eminum, ifr_facdat, ifr_factot, ifr_eminif, ifr_eminom, ifr_faccon from Inx_X Inner join Inv_Recibida on ixx_ifx_id = ifr_id and ixx_001001 = 2 and ixx_ixp_id = " & Me.P_DBId.ToString
        P_Data.M_DBSQLExec(SQL, "TMP_RECIBIDAS", False, True, Nothing)
        GrdFactRecibidas.M_GrdReset2(P_Data.Tables("TMP_RECIBIDAS"))

        ' Like the invoice queries, this one filters on ixx_001001 (3, collections).
        SQL = "select Inv_CobroEmitida.ice_id, Inv_CobroEmitida.ice_datope, Inv_CobroEmitida.ice_total, Inv_CobroEmitida.ice_eminum, Inv_Emitida.ife_factot, Inv_Emitida.ife_facdat, Inv_Emitida.ife_eminum, Inv_Emitida.ife_recnif, Inv_Emitida.ife_recnom, Sys_TipoEmit.stf_text, Sys_TipoMedio.stm_text, Inv_Emitida.ife_faccon, Inv_CobroEmitida.ice_pencom, Inv_CobroEmitida.ice_errfor from Inx_X Inner join Inv_CobroEmitida on ixx_ifx_id = ice_id and ixx_001001 = 3 Inner join Inv_Emitida on Inv_CobroEmitida.ice_ife_id = Inv_Emitida.ife_id Inner join Sys_TipoEmit on Inv_Emitida.ife_stf_id = Sys_TipoEmit.stf_id Inner join Sys_TipoMedio on Inv_CobroEmitida.ice_stm_id = Sys_TipoMedio.stm_id where ixx_ixp_id = " & Me.P_DBId.ToString
        P_Data.M_DBSQLExec(SQL, "TMP_COBROSEMITIDAS", False, True, Nothing)
        GrdCobros.M_GrdReset2(P_Data.Tables("TMP_COBROSEMITIDAS"))

        ' Type code 4 selects payments on received invoices, joined to the invoice, its type text
        ' and the payment means text.
        SQL = "select Inv_PagoRecibida.icr_id, Inv_PagoRecibida.icr_datope, Inv_PagoRecibida.icr_total, Inv_PagoRecibida.icr_eminum, Inv_Recibida.ifr_factot, Inv_Recibida.ifr_facdat, Inv_Recibida.ifr_eminum, Inv_Recibida.ifr_eminif, Inv_Recibida.ifr_eminom, Sys_TipoReci.stc_text, Sys_TipoMedio.stm_text, Inv_Recibida.ifr_faccon, Inv_PagoRecibida.icr_pencom, Inv_PagoRecibida.icr_errfor from Inx_X Inner join Inv_PagoRecibida on ixx_ifx_id = icr_id and ixx_001001 = 4 Inner join Inv_Recibida on Inv_PagoRecibida.icr_ifr_id = Inv_Recibida.ifr_id Inner join Sys_TipoReci on Inv_Recibida.ifr_stc_id = Sys_TipoReci.stc_id Inner join Sys_TipoMedio on Inv_PagoRecibida.icr_stm_id = Sys_TipoMedio.stm_id where ixx_ixp_id = " & Me.P_DBId.ToString
        P_Data.M_DBSQLExec(SQL, "TMP_PAGOSRECIBIDAS", False, True, Nothing)
        GrdPagos.M_GrdReset2(P_Data.Tables("TMP_PAGOSRECIBIDAS"))

        ' Type code 7 selects insurance operations, which only need their own table.
        SQL = "select Inv_OpSeguro.ios_id, Inv_OpSeguro.ios_pencom, Inv_OpSeguro.ios_errfor, Inv_OpSeguro.ios_recnif, Inv_OpSeguro.ios_recnom, Inv_OpSeguro.ios_year, Inv_OpSeguro.ios_factot From Inx_X Inner Join Inv_OpSeguro on ixx_ifx_id = ios_id and ixx_001001 = 7 and ixx_ixp_id = " & Me.P_DBId.ToString
        P_Data.M_DBSQLExec(SQL, "TMP_OPSEGUROS", False, True, Nothing)
        GrdSeguros.M_GrdReset2(P_Data.Tables("TMP_OPSEGUROS"))

        ' The process row's ixp_003001 is converted to a short and used as the key into system
        ' table 3001, reading column 3 as a string. Rows(0) requires the process table to hold its
        ' row before SetUp runs.
        PayFile = Me.P_App.M_GetSysTab2(Of String)(3001, CShort(P_Data.Tables(Me.P_DbTable).Rows(0)("ixp_003001")), 3)

        ' The caption gains a space, the name, a space and the creation time in day/month/year
        ' 24-hour format.
        Me.Text += Space(1) & PayFile & Space(1) & CType(P_Data.Tables(Me.P_DbTable).Rows(0)("ixp_dat_cr"), DateTime).ToString("dd/MM/yyyy HH:mm")

        Me.FormBorderStyle = FormBorderStyle.Sizable
        Me.M_Maximize()

    End Sub

    Private Sub NuevoParteCancelacion() Handles btNewCancel.E_Click
        Dim TablaPadre As String = "TMP_EMITIDAS"

        ' Nothing changes unless the user answers Yes; the function's result is not acted on.
        If MessageBox.Show("¿Desea poner todas las facturas como 'No Enviar'?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            If GeneraNoEnviar(TablaPadre) Then

            End If
        End If

    End Sub

    Private Sub NuevoParteCancelacion1() Handles btNewCancel2.E_Click
        Dim TablaPadre As String = "TMP_RECIBIDAS"

        If MessageBox.Show("¿Desea poner todas las facturas como 'No Enviar'?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            If GeneraNoEnviar(TablaPadre) Then

            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when both saves succeed; if saving INV_COMM fails, the invoice table is
    ''' not saved at all.
    ''' </summary>
    Private Function GeneraNoEnviar(TablaPadre As String) As Boolean
        Dim Fx As String

        Dim Res As Boolean
        Dim IndexifxId, Index001001, Index01001r As Integer
        Dim IndexSYU, IndexDate, IndexUpdated As Integer
        Dim RowCount As Integer = 0
        Dim Campo, Tabla As String


        ' Any table name other than TMP_EMITIDAS is handled as received invoices.
        If TablaPadre.Equals("TMP_EMITIDAS") Then
            Campo = "ife_id"
            Fx = "ife_pencom"
            Tabla = "INV_EMITIDA"
        Else
            Campo = "ifr_id"
            Fx = "ifr_pencom"
            Tabla = "INV_RECIBIDA"
        End If

        'Cursor del objeto que estamos modificando
        Me.P_Data.M_DBCreate("inv_comm")


        'se guarda los indices
        With P_Data.Tables("INV_COMM").Columns

            ' Column positions are resolved once, so each appended row in the loop is filled by
            ' index.
            IndexifxId = .IndexOf("ifm_ifx_id")
            Index001001 = .IndexOf("ifm_001001")
            Index01001r = .IndexOf("ifm_01001r")
            IndexSYU = .IndexOf("ifm_syu_cr")
            IndexDate = .IndexOf("ifm_dat_cr")
            IndexUpdated = .IndexOf("Q_Updated")

        End With

        My.Forms._WinMain.M_BarMessage("Realizando la operación")

        ' An empty grid appends nothing, but both saves and closes still run.
        For Each Row As DataRow In P_Data.Tables(TablaPadre).Rows
            RowCount += 1

            ' The invoice itself is read into its cursor and marked updated, so its save writes pencom.
            With Me.P_Data.M_DBCreate(Tabla, CInt(Row(0))).Rows.Find(Row(0))
                ' Find uses Row(0) as the key of the cursor just loaded for that id; Q_Updated
                ' marks the row so M_DBSave2 writes it.
                .Item(Fx) = False
                .Item("Q_Updated") = True
            End With
            ' The grid's own row is also changed, so the display matches the saved state without
            ' reloading.
            Row(Fx) = False

            ' Each invoice gets its own communication row, stamped with the active user and the
            ' current time.
            With Me.P_Data.M_DBAppend("INV_COMM", True)

                .Item(IndexifxId) = Row(0)
                .Item(Index001001) = CByte(9) '9/- No enviar
                .Item(Index01001r) = CByte(9) '9/- No enviar
                .Item(IndexSYU) = Me.P_Data.P_ActiveUserId
                .Item(IndexDate) = DateTime.Now
                .Item(IndexUpdated) = True


            End With
        Next

        ' Clears the status bar message set before the loop.
        My.Forms._WinMain.M_BarMessage(String.Empty)

        Res = Me.P_Data.M_DBSave2("INV_COMM")
        If Res = True Then
            Res = Me.P_Data.M_DBSave2(Tabla)
        End If

        ' Both cursors are closed whether or not the saves succeeded.
        Me.P_Data.M_DBClose("INV_COMM")
        Me.P_Data.M_DBClose(Tabla)


        Return Res

    End Function


End Class
