' Locks the name field at setup when the parent's tb1_edit flag is zero or P_DBId is below 1000.
Namespace ET_Sys
Public Class Sys_Tab_Sub

    Private Sub Sys_Tab_Sub_E_SetUp() Handles Me.E_SetUp
        If CInt(P_DBParentForm.P_Data.Tables(0).Rows(0)("tb1_edit")) = 0 Or Me.P_DBId < 1000 Then
            txt_Nombre.P_Enabled = False
        End If
    End Sub

End Class
End Namespace
