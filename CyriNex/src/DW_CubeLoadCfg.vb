' Lets the user pick, load or delete a saved cube configuration for the form that opened it, which
' is either a DW_Cube or a DW_Consulta. On setup the cube id comes from that parent and
' LoadSettings fills the grid, and toggling the general checkbox reruns the query. Selecting a row
' enables OK and Delete. OK hands the row's id to the parent and closes. Delete checks ownership,
' asks for confirmation, removes the row, reloads the grid and notifies the parent.
Imports TormeLio

Public Class DW_CubeLoadCfg
    Inherits QuaneDex.ET_F_BaseClass

    'Propiedades privadas
    Private _CubeId As Integer
    'Propiedades públicas
    Public N_Origen As Integer = 0          'Indica desde donde se llama a la form, 0: DW_Cube DWO / 1: DW_Consulta DWO

    ''' <summary>
    ''' Lists configurations for this cube and origin owned by the logged-in user, plus general ones
    ''' (dwc_gen = 1) from any user when the checkbox value is 1, sorted by user name.
    ''' </summary>
    Private Sub LoadSettings()
        Dim str_SQL As String
        Dim sqpParams(2) As SqlClient.SqlParameter

        sqpParams(0) = New SqlClient.SqlParameter("lodwoid", SqlDbType.Int)
        sqpParams(0).Value = _CubeId
        sqpParams(1) = New SqlClient.SqlParameter("loorigen", SqlDbType.Int)
        sqpParams(1).Value = N_Origen
        sqpParams(2) = New SqlClient.SqlParameter("losyuid", SqlDbType.Int)
        sqpParams(2).Value = P_App.P_App_UsrCfg.P_UsrId

        str_SQL = "select dwc_id, dwc_gen, dwc_name, syu_name " &
                  "from DW_CUBECFG Inner join SYS_USER on dwc_syu_id = syu_id " &
                  "where dwc_dwo_id = @lodwoid and dwc_orig = @loorigen and (dwc_syu_id = @losyuid"
        ' The open parenthesis keeps the optional OR grouped: when checked the query ends in
        ' "(dwc_syu_id = @losyuid or dwc_gen = 1)", so the cube and origin filters still apply to
        ' both.
        If chk_Generales.M_GetValue = 1 Then
            str_SQL = str_SQL & " or dwc_gen = 1)"
        Else
            str_SQL = str_SQL & ")"
        End If
        str_SQL = str_SQL & " order by syu_name"

        P_Data.M_DBSQLExec(str_SQL, "GRD_CFG", False, True, sqpParams)
        'Cargamos la grid con los datos
        grd_Cfg.M_GrdReset("GRD_CFG")
        ' The GRD_CFG result set is closed only after the grid has been reset from it.
        M_DBClose("GRD_CFG")

    End Sub

    Private Sub DW_CubeCfg_E_SetUp() Handles Me.E_SetUp
        If Me.P_ParentForm IsNot Nothing Then
            ' Any parent that is not exactly a DW_Cube is cast to DW_Consulta. With no parent,
            ' _CubeId stays 0.
            If Me.P_ParentForm.GetType Is GetType(DW_Cube) Then
                With DirectCast(Me.P_ParentForm, DW_Cube)
                    _CubeId = .P_CubeId
                End With
            Else
                With DirectCast(Me.P_ParentForm, DW_Consulta)
                    _CubeId = .P_CubeId
                End With
            End If
        End If
        'Cargamos los settings
        LoadSettings()
    End Sub

    Private Sub chk_Generales_E_ControlChange(nValue As Integer) Handles chk_Generales.E_ControlChange
        'Recargamos
        LoadSettings()
    End Sub

    Private Sub grd_Cfg_E_GrdMouseDoubleClick(sender As Object, e As EventArgs) Handles grd_Cfg.E_GrdMouseDoubleClick
        cmd_Ok_E_Click()
    End Sub

    Private Sub grd_Cfg_E_RowChange() Handles grd_Cfg.E_RowChange
        Dim N_Row As Integer = grd_Cfg.grd_Datos.RowSel
        ' A selected row index of 0 or less counts as no selection, so both buttons are disabled.
        If N_Row <= 0 Then
            cmd_Ok.P_Enabled = False
            cmd_Delete.P_Enabled = False
        Else
            cmd_Ok.P_Enabled = True
            cmd_Delete.P_Enabled = True
        End If
    End Sub

    Private Sub cmd_Ok_E_Click() Handles cmd_Ok.E_Click
        Dim nrow As Integer = grd_Cfg.grd_Datos.RowSel
        If nrow > 0 Then
            If Me.P_ParentForm.GetType Is GetType(DW_Cube) Then
                With DirectCast(Me.P_ParentForm, DW_Cube)
                    ' Column 1 is read as the configuration id. DW_Consulta gets it with False,
                    ' while after a delete it gets True.
                    .LoadSettings(CInt(grd_Cfg.grd_Datos(nrow, 1)))
                End With
            Else
                With DirectCast(Me.P_ParentForm, DW_Consulta)
                    .M_SetCubeCfg(CInt(grd_Cfg.grd_Datos(nrow, 1)), False)
                End With
            End If
            Me.Close()
        End If
    End Sub

    Private Sub cmd_Delete_E_Click() Handles cmd_Delete.E_Click
        Dim nrow As Integer = grd_Cfg.grd_Datos.RowSel
        If nrow > 0 Then
            'Comprobamos que puede borrarlo
            If P_App.P_App_UsrCfg.P_UsrName.Equals(grd_Cfg.grd_Datos(nrow, 4).ToString.Trim) = False Then
                'No puede borrarlo
                Pregunta(101, New String() {}, P_App.P_ETLanguage)
                Exit Sub
            End If

            'Preguntamos si lo quiere borrar
            If Pregunta(102, New String() {}, P_App.P_ETLanguage) = MsgBoxResult.No Then Exit Sub

            'Borramos
            Dim nId As Integer = CInt(grd_Cfg.grd_Datos(nrow, 1))
            Dim strsql As String = "delete from DW_CubeCfg where dwc_id=" & nId.ToString
            M_DBSQLWrite(strsql)

            'Cagamos otra vez el GRD
            LoadSettings()
            'Si es uno de los aplicados en el cubo, lo anulamos
            If Me.P_ParentForm.GetType Is GetType(DW_Cube) Then
                With DirectCast(Me.P_ParentForm, DW_Cube)
                    If .P_CubeCfg = nId Then
                        'Colocamos uno por defecto
                        .P_CubeCfg = 0
                    End If
                End With
            Else
                With DirectCast(Me.P_ParentForm, DW_Consulta)
                    .M_SetCubeCfg(nId, True)
                End With
            End If

        End If
    End Sub

    Private Sub cmd_Cancel_E_Click() Handles cmd_Cancel.E_Click
        Me.Dispose()
    End Sub

End Class
