' Edit form for an issued invoice. After the data set is created, it stamps new records with the
' active company and wraps the first row of the main table in an Emitida object. Setup fills the
' VAT grid and focuses the number box, and save adjusts which recipient fields may be empty before
' handing the save to that object. The VAT and property grids show helper tables, TMP_IVAS and
' TMP_INMUEBLES, built on first use and synced row by row with Inv_EmitidaIva and Inv_EmitidaInm
' by first-column key.
Partial Public Class Inv_EmitidaEdi
    Inherits QuaneDex.ET_F_Edit

    ''' <summary>
    ''' Business object over row 0 of P_DbTable; setup, save and the VAT grid loader all read from
    ''' it, so it must be set before they run.
    ''' </summary>
    Public WithEvents P_Emitida As CyriNexClass.Facturas.Emitida

#Region " Windows Form Designer generated code "

    Private Sub Inv_EmitidaEdi_E_LoadAfterDBCreate() Handles Me.E_LoadAfterDBCreate
        Dim ldrRow As DataRow

        ' Only new records get the active company; existing rows keep their stored value.
        If P_IsNew Then
            ldrRow = P_Data.Tables(P_DbTable).Rows(0)
            ldrRow("ife_acy_id") = _WinMain.P_EmpresaActiva
        End If

        ' Built on every load, over the same data set and its first row.
        P_Emitida = New CyriNexClass.Facturas.Emitida(P_Data, P_Data.Tables(P_DbTable).Rows(0))
    End Sub
#End Region

    Private Sub Inv_EmitidaEdi_E_SetUp() Handles Me.E_SetUp

        ' False skips ControlChanged, since the grid is only being filled for display here.
        Call M_CargaRegistroIva(False)
        TxtIncidencias.P_StaticForeColor = Color.Red
        E_RefreshControls(Nothing)

        Me.ActiveControl = Me.TxtFacturaNumero
        Me.TxtFacturaNumero.Focus()

    End Sub

    Private Sub Inv_EmitidaEdi_E_OkToSave() Handles Me.E_OkToSave
        If P_Emitida.ife_stf_id = 2 Then    ' Facturas sin identificar
            ' Empty recipient fields must not block saving these invoices. Other invoice types set
            ' the flags back to their designer values.
            Me.CboReceptorTipoDocumentoEx.P_NoSaveIfEmpty = False
            Me.TxtReceptorNif.P_NoSaveIfEmpty = False
            Me.TxtReceptorNombre.P_NoSaveIfEmpty = False
            Me.TxtReceptorPais.P_NoSaveIfEmpty = False
        Else
            Me.CboReceptorTipoDocumentoEx.P_NoSaveIfEmpty = True
            Me.TxtReceptorNombre.P_NoSaveIfEmpty = True

        End If
        ' The form's save result is whatever Emitida.M_Save returns, after the empty-field flags
        ' above are set.
        P_OkToSave = P_Emitida.M_Save()
    End Sub

    Public Sub M_CargaRegistroIva(ByVal lRefreshData As Boolean)
        Dim ldtIvasB As DataTable

        ' The helper table is created once per data set; later calls reuse it and update its rows
        ' in place.
        ldtIvasB = P_Data.Tables("TMP_IVAS")
        If ldtIvasB Is Nothing Then
            ldtIvasB = P_Data.Tables.Add("TMP_IVAS")
            With ldtIvasB.Columns
                .Add("ifv_id", GetType(Integer))
                .Add("claveop", GetType(String))
                .Add("tipoiva", GetType(String))
                .Add("ifv_base", GetType(Decimal))
                .Add("ifv_cuota", GetType(Decimal))
                .Add("incidencias", GetType(String))
                .Add("Q_New", GetType(Boolean)).DefaultValue = False
                .Add("Q_Updated", GetType(Boolean)).DefaultValue = False
                .Add("Q_Deleted", GetType(Boolean)).DefaultValue = False

            End With
            ' The key on the first column lets Rows.Find match each source row by its id.
            ldtIvasB.PrimaryKey = New DataColumn() {ldtIvasB.Columns(0)}
            GrdIvas.M_GrdReset2(P_Data.Tables("TMP_IVAS"))
        End If

        ' With True, ControlChanged(True) runs before any rows are copied.
        If lRefreshData Then ControlChanged(True)

        ' Source rows are added or updated in the helper table but never removed from it; deletion
        ' is carried by the copied Q_Deleted flag.
        For Each ldrRow As DataRow In P_Data.Tables("Inv_EmitidaIva").Rows
            Dim ldrIvaB As DataRow = ldtIvasB.Rows.Find(ldrRow(0))

            If ldrIvaB Is Nothing Then
                ldrIvaB = ldtIvasB.NewRow
                ldrIvaB(0) = ldrRow(0)
                ldtIvasB.Rows.Add(ldrIvaB)
            End If

            ' The matching in-memory VAT line, found by ifv_id, supplies the incidences text.
            Dim lIva As CyriNexClass.Facturas.Emitida.EmitidaIva = P_Emitida.P_Ivas.Find(Function(p As CyriNexClass.Facturas.Emitida.EmitidaIva)
                                                                                             Return p.ifv_id = ldrRow("ifv_id")
                                                                                         End Function)


            ' Byte codes become display text through lookup lists on the main window.
            ldrIvaB("claveop") = _WinMain.P_SysTipoServ.M_GetText(ldrRow.Field(Of Byte)("ifv_stv_id"))
            ldrIvaB("tipoiva") = _WinMain.P_SysTipoIva.M_GetText(ldrRow.Field(Of Byte)("ifv_stt_id"))
            ldrIvaB("ifv_base") = ldrRow("ifv_base")
            ldrIvaB("ifv_cuota") = ldrRow("ifv_cuota")
            ldrIvaB("incidencias") = lIva.P_Incidencias

            ' Copying the state flags keeps the grid's new, changed and deleted markers in step
            ' with the source row.
            ldrIvaB("Q_New") = ldrRow("Q_New")
            ldrIvaB("Q_Updated") = ldrRow("Q_Updated")
            ldrIvaB("Q_Deleted") = ldrRow("Q_Deleted")
        Next

        Call GrdIvas.M_GrdRefresh(P_Data.Tables("TMP_IVAS"))

    End Sub

    ''' <summary>
    ''' Same build-once-then-sync pattern as the VAT grid, for property lines, with no refresh flag
    ''' and no incidences column.
    ''' </summary>
    Public Sub M_CargaRegistroInmuebles()
        Dim ldtInmueblesB As DataTable

        ldtInmueblesB = P_Data.Tables("TMP_INMUEBLES")
        If ldtInmueblesB Is Nothing Then
            ldtInmueblesB = P_Data.Tables.Add("TMP_INMUEBLES")
            With ldtInmueblesB.Columns
                .Add("ifi_id", GetType(Integer))
                .Add("situacion", GetType(String))
                .Add("ifi_inmref", GetType(String))
                .Add("Q_New", GetType(Boolean)).DefaultValue = False
                .Add("Q_Updated", GetType(Boolean)).DefaultValue = False
                .Add("Q_Deleted", GetType(Boolean)).DefaultValue = False

            End With
            ldtInmueblesB.PrimaryKey = New DataColumn() {ldtInmueblesB.Columns(0)}
            GrdInmuebles.M_GrdReset2(P_Data.Tables("TMP_INMUEBLES"))
        End If

        For Each ldrRow As DataRow In P_Data.Tables("Inv_EmitidaInm").Rows
            Dim ldrInmueblesB As DataRow = ldtInmueblesB.Rows.Find(ldrRow(0))

            If ldrInmueblesB Is Nothing Then
                ldrInmueblesB = ldtInmueblesB.NewRow
                ldrInmueblesB(0) = ldrRow(0)
                ldtInmueblesB.Rows.Add(ldrInmueblesB)
            End If

            ldrInmueblesB("situacion") = _WinMain.P_SysTipoInm.M_GetText(ldrRow.Field(Of Byte)("ifi_sti_id"))
            ' Trailing padding is trimmed from the stored reference before display.
            ldrInmueblesB("ifi_inmref") = ldrRow.Field(Of String)("ifi_inmref").TrimEnd()
            ldrInmueblesB("Q_New") = ldrRow("Q_New")
            ldrInmueblesB("Q_Updated") = ldrRow("Q_Updated")
            ldrInmueblesB("Q_Deleted") = ldrRow("Q_Deleted")
        Next

        Call GrdInmuebles.M_GrdRefresh(P_Data.Tables("TMP_INMUEBLES"))

    End Sub

End Class
