' Handles the Load event of cbo_Categoria with an empty body, so loading runs no extra code.
Imports TormeLio.ET_C_CboTab


Namespace ET_Sys
Public Class Sys_SrvReport
    Private Sub cbo_Categoria_Load(sender As Object, e As EventArgs) Handles cbo_Categoria.Load

    End Sub
End Class
End Namespace
