''' <summary>
''' Edits an existing record linked by ifm_scm_id to a Sys_Comm row. On setup, a positive id enables
''' the header button, loads that row's creation date as the send date and shows ifm_01001r in the
''' response combo. The pending combo is limited to codes 9–12 and editable only when the id is 0.
''' Its changes write back into ifm_01001r.
''' </summary>
Public Class Inv_CommSub
    Inherits QuaneDex.ET_F_Edit

    Private nScmId As Integer

    Private Sub Inv_CommSub_E_SetUp() Handles Me.E_SetUp

        If Not Me.P_IsNew Then

            nScmId = CInt(P_Data.Tables(P_DbTable).Rows(0)("ifm_scm_id"))

            Me.CmdCabecera.P_Enabled = (nScmId > 0)

            If Me.CmdCabecera.P_Enabled Then
                Dim dt As List(Of Object) = P_Data.M_DBSQLExecReader("select scm_dat_cr from Sys_Comm where scm_id = " & nScmId.ToString, Nothing)
                ' With no matching Sys_Comm row, the send date keeps its current value.
                If dt.Count > 0 Then
                    Me.TxtFechaEnvio.M_SetValue(CDate(dt(0)), False)
                End If
                dt = Nothing
                CboEstadoRespuesta.M_SetValue(CInt(P_Data.Tables(P_DbTable).Rows(0)("ifm_01001r")), True)
            End If

            CboEstadoPendiente.P_SourceFilter = "tb2_code in (9,10,11,12)"
            CboEstadoPendiente.M_InitializeControl()
            CboEstadoPendiente.P_Enabled = (nScmId = 0)

        End If

    End Sub

    Private Sub CmdCabeceraE_Click_() Handles CmdCabecera.E_Click
        P_App.M_App_DoForm("Com_ProcesoEdi", String.Empty, CInt(P_Data.Tables(P_DbTable).Rows(0)("ifm_scm_id")),
               "", "", "", "", "", "", "", "", "", "")
    End Sub

    Private Sub CboEstadoPendiente_E_ControlChange(ByVal oValue As Object) Handles CboEstadoPendiente.E_ControlChange
        ' This is the same column the response combo shows.
        P_Data.Tables(P_DbTable).Rows(0).Item("ifm_01001r") = CboEstadoPendiente.P_CurrentValue
    End Sub

End Class
