''' <summary>
''' Shows a confirmation dialog that closes with OK, coloring its background, two text boxes and the
''' button from the parent form's user configuration, or from a newly created configuration when no
''' parent is set.
''' </summary>
Public Class ET_F_StopSave

    'Para acceder a la conexión/es
    Public Property P_ParentForm As ET_F_BaseClass

    Private Sub cmd_Aceptar_Click(sender As Object, e As EventArgs) Handles cmd_Aceptar.Click
        'Cerrando el formulario
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' DialogResult is set before closing so the caller's ShowDialog returns OK.
        Me.Close()

    End Sub

    Private Sub ET_F_StopSave_Load(sender As Object, e As EventArgs) Handles Me.Load

        'Determinamos las cosas para el color
        Dim lUsrCfg As ET_SysCfg.ET_UsrCfg

        ' P_ParentForm must be assigned before Load fires, or the parent's colors are not used.
        If P_ParentForm IsNot Nothing Then
            lUsrCfg = Me.P_ParentForm.P_App.P_App_UsrCfg
        Else
            lUsrCfg = New ET_SysCfg.ET_UsrCfg
        End If

        Me.BackColor = lUsrCfg.P_ColorBCFrm

        txt_Controls.ForeColor = lUsrCfg.P_ColorFCTxt
        txt_Controls.BackColor = lUsrCfg.P_ColorBCTxt

        txt_Form.ForeColor = lUsrCfg.P_ColorFCTxt
        txt_Form.BackColor = lUsrCfg.P_ColorBCTxt

        cmd_Aceptar.ForeColor = lUsrCfg.P_ColorFCBut
        cmd_Aceptar.BackColor = lUsrCfg.P_ColorBCBut

    End Sub

End Class
