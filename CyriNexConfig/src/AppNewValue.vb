' A MetroFramework dialog that records in P_DialogResponse whether the user accepted or cancelled,
' then closes itself; the accept button is enabled only while the text box holds text.
Imports MetroFramework.Forms

Public Class AppNewValue
    Inherits MetroForm
    ''' <summary>
    ''' Keeps DialogResult.None if the form is closed any other way.
    ''' </summary>
    Public Property P_DialogResponse As DialogResult

    Private Sub BtAceptar_Click(sender As Object, e As EventArgs) Handles BtAceptar.Click
        P_DialogResponse = Windows.Forms.DialogResult.OK
        Close()
    End Sub
    Private Sub MetroTextBox1_TextChanged(sender As Object, e As EventArgs) Handles MetroTextBox1.TextChanged
        BtAceptar.Enabled = Not String.IsNullOrEmpty(MetroTextBox1.Text)
    End Sub

    Private Sub BtCancelar_Click(sender As Object, e As EventArgs) Handles BtCancelar.Click
        P_DialogResponse = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

End Class
