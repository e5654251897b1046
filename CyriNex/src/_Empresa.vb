' Lets the user choose the active company. Load refuses to open while other MDI children exist;
' otherwise the combo lists companies, and only those checked for the current user when user
' control is on. Setup shows the current company and removes the close box, so only the buttons
' end the form.
Imports QuaneDex

Public Class _Empresa

    Sub New()
        InitializeComponent()
    End Sub

#Region "Form"

    Private Sub _Empresa_E_Load() Handles MyBase.E_Load

        If P_App.MdiChildren.Length > 1 Then
            P_OkToLoad = False
            Pregunta(112, Nothing, P_App.P_ETLanguage)
        Else
            If P_App.P_App_HasUserControl Then
                cbo_Empresa.P_SourceSQL = "select acy_id, acy_name from Acc_Company Inner join Sys_UserCompany on sya_acy_id = acy_id and sya_syu_id = " & P_App.P_App_UsrCfg.P_UsrId.ToString & " and sya_check = 1 order by acy_name"
            Else
                cbo_Empresa.P_SourceSQL = "select acy_id, acy_name from Acc_Company order by acy_name"
            End If
        End If

    End Sub

    Private Sub _Empresa_E_SetUp() Handles Me.E_SetUp

        txt_Empresa.M_SetValue(My.Forms._WinMain.P_EmpresaActiva, False)
        cmd_Cambiar.P_Enabled = True
        ' Cancel is enabled only when a company is already active, so a first choice can't be
        ' skipped.
        cmd_Cancelar.P_Enabled = P_App.P_EmpresaActiva > 0

        P_FormClosable = False
        ControlBox = False

    End Sub

#End Region

#Region "Comandos"

    Private Sub cmd_Cambiar_E_Click() Handles cmd_Cambiar.E_Click
        Dim empresa As Integer = cbo_Empresa.M_GetValue

        ' Picking the current company or none (0) leaves the form open and changes nothing.
        If empresa <> 0 AndAlso empresa <> CInt(txt_Empresa.P_CurrentValue) Then
            P_App.M_CompanyChanged(empresa)
            Me.Close()
        End If

    End Sub

    Private Sub cmd_Cancelar_E_Click() Handles cmd_Cancelar.E_Click
        Me.Close()
    End Sub

#End Region

#Region "Campos"

    Private Sub cbo_Empresa_E_ControlChange(ByVal oValue As Object) Handles cbo_Empresa.E_ControlChange
        cmd_Cambiar.P_Enabled = CInt(oValue) > 0
    End Sub

#End Region

End Class
