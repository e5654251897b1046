' Shows a two-column list from the temporary table of the ET_C_CboTab object and lets the user add
' a new entry to SYS_TAB2. On load the grid is filled and colours come from the owner form's user
' configuration. Typing text enables the add command. Adding asks for confirmation, computes the
' next code for the source table id and saves the row through the owner's data object. It then
' returns that code in P_FrmResultId and disposes the form, so P_ET_CboTab must be set before the
' form loads.
Imports System.Data.SqlClient
Imports QuaneDex
Imports ET_SysCfg

Partial Public Class ET_F_CboTab

    Private _Table As DataTable

    Private _ET_CboTab As ET_C_CboTab

#Region "Propiedades"

    Public Property P_ET_CboTab() As ET_C_CboTab
        Get
            Return (_ET_CboTab)
        End Get
        Set(ByVal Value As ET_C_CboTab)
            _ET_CboTab = Value
        End Set
    End Property

    Public Property P_Table() As DataTable
        Get
            Return (_Table)
        End Get
        Set(ByVal Value As DataTable)
            _Table = Value
        End Set
    End Property
#End Region

    Private Sub ET_F_CboTab_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim J As Integer
        Dim I As Integer
        Dim H As Integer

        'Pintamos la tabla
        Dim _TmpTable As DataTable = P_ET_CboTab.P_TmpTable

        H = _TmpTable.Rows.Count
        J = _TmpTable.Columns.Count

        Dim _UsrCfg As ET_UsrCfg
        Dim _Frm As ET_F_BaseClass

        ' The owner is skipped in the designer, and default colours from a new ET_UsrCfg are used.
        If Not Me.DesignMode Then
            ' A missing owner gives Nothing here, and a new ET_UsrCfg then supplies the colours.
            _Frm = CType(Me.Owner, ET_F_BaseClass)
        Else
            _Frm = Nothing
        End If

        If Not _Frm Is Nothing Then
            _UsrCfg = _Frm.P_UsrCgf
        Else
            _UsrCfg = New ET_UsrCfg
        End If

        Me.BackColor = _UsrCfg.P_ColorBCFrm
        txt_NewItem.BackColor = _UsrCfg.P_ColorBCTxt
        txt_NewItem.ForeColor = _UsrCfg.P_ColorFCTxt

        With grd_Datos
            ' Drawing stays off while cells are filled and is switched back on at the end.
            .Redraw = False
            .Cols.Count = 3
            ' Grid row 0 is the header, so 3 table rows give 4 grid rows.
            .Rows.Count = H + 1

            For I = 1 To H
                For J = 1 To 2
                    ' Grid index 0 is skipped, so grid cell (I, J) takes table cell (I-1, J-1);
                    ' only the first two table columns are shown.
                    .Item(I, J) = _TmpTable.Rows.Item(I - 1).Item(J - 1)
                Next
            Next

            .Cols.Item(1).Width = 300
            .Cols.Item(1).Caption = "Texto"
            .Cols.Item(2).Caption = "Código"
            .DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
            .Rows.Item(0).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            .Redraw = True
        End With
    End Sub

    Private Sub txt_NewItem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_NewItem.KeyPress
        ' Enter moves focus to the next control, and any error from that is ignored.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            Try
                Me.FindForm.SelectNextControl(Me, True, True, True, True)
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub txt_NewItem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_NewItem.TextChanged
        ' Any non-empty text enables the command, even spaces that Trim later removes.
        cmd_Add.P_Enabled = Not String.IsNullOrEmpty(txt_NewItem.Text)
    End Sub

    Private Sub cmd_Add_E_Click() Handles cmd_Add.E_Click
        Dim J As Integer = 0
        Dim I As Integer = P_ET_CboTab.P_SourceTab
        Dim H As String = Trim(txt_NewItem.Text)

        Dim _TmpTable As DataTable
        Dim _Params(0) As SqlParameter

        If TormeLioMsg.M_WinControlsMsg(38, H, "") = DialogResult.No Then
            Exit Sub
        End If

        ' The add path casts the owner with no check, so it needs an ET_F_BaseClass owner.
        With CType(Me.Owner, ET_F_BaseClass)
            With .P_Data
                'Obtenemos el máximo
                _Params(0) = New SqlParameter("lotb2tb1id", I)
                _TmpTable = .M_DBSQLExec("select max(tb2_code) from SYS_TAB2 where tb2_tb1_id = @lotb2tb1id", "_SYS_TMP_CUR", False, False, _Params)

                ' A Nothing result means the query failed, so nothing is saved.
                If _TmpTable Is Nothing Then
                    TormeLioMsg.M_WinControlsMsg(39, "", "")
                    Exit Sub
                End If

                ' A max over no rows gives one NULL row, so the first code is 1; otherwise max 7
                ' gives 8.
                If IsDBNull(_TmpTable.Rows(0).Item(0)) Then
                    J = 1
                Else
                    J = CInt(_TmpTable.Rows(0).Item(0)) + 1
                End If

                .M_DBCreate("SYS_TAB2")
                With .M_DBAppend("SYS_TAB2", True)
                    .Item("tb2_tb1_id") = I
                    .Item("tb2_code") = J
                    .Item("tb2_name") = H
                    .Item("Q_Updated") = True
                End With

                ' Only a successful save returns the code and closes the form; a failure keeps it
                ' open.
                If .M_DBSave("SYS_TAB2") = True Then
                    P_ET_CboTab.P_FrmResultId = J
                    Dispose()
                Else
                    TormeLioMsg.M_WinControlsMsg(39, "", "")
                    Exit Sub
                End If

            End With
        End With
    End Sub
End Class
