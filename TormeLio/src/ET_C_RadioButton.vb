' When checked inside a parent, this radio button casts the parent to ET_C_Rdo and runs its
' selection validation.
Option Explicit On

Public Class ET_C_RadioButton
    Inherits System.Windows.Forms.RadioButton

    Private Sub ET_C_RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.CheckedChanged
        If Me.Checked AndAlso Me.Parent IsNot Nothing Then
            CType(Me.Parent, TormeLio.ET_C_Rdo).ET_C_Rdo_Validating()
        End If
    End Sub
End Class
