''' <summary>
''' Shows a colour as the control's BackColor and lets the user change it in two ways:
''' double-clicking opens a ColorDialog, and right-button dragging copies the colour onto another
''' picker. On a double-click, the parent form's own SetColors is used if it has one. Both paths
''' raise E_ControlChanged and set the form's P_Updated flag.
''' </summary>
<System.Drawing.ToolboxBitmap( _
    GetType(System.Windows.Forms.ColorDialog))> _
Public Class ET_C_ColorPicker


#Region " ------------------------------------------------------ Eventos "
    Public Event E_ControlChanged()
#End Region

#Region " ------------------------------------------------------ COntroles"
    Private Sub ET_C_ColorPicker_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyClass.DoubleClick
        Dim xForm As Object = Me.ParentForm
        If ET_C_Funciones.HasMethod(xForm, "SetColors") Then
            ' Late-bound call to the form's SetColors, passing the picker that was clicked.
            xForm.SetColors(sender)
        Else
            Call SetColors(Me)
        End If
    End Sub

    Public Sub SetColors(ByVal oPanel As ET_C_ColorPicker)
        Using oColors As New ColorDialog
        oColors.AllowFullOpen = True
        oColors.AnyColor = True
        oColors.ShowHelp = True
        oColors.FullOpen = True

        ' The dialog opens on the panel's current colour; cancelling leaves it unchanged.
        oColors.Color = oPanel.BackColor
        If oColors.ShowDialog() = Windows.Forms.DialogResult.OK Then
            oPanel.BackColor = oColors.Color
            '
            Dim oForm As QuaneDex.ET_F_BaseClass = Me.FindForm
            oForm.P_Updated = True
            RaiseEvent E_ControlChanged()
            oForm = Nothing
        End If
        End Using
    End Sub
#End Region

#Region " ------------------------------------------------------ Drop Zone"

    Private Sub ET_C_ColorPicker_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyClass.DragDrop
        Dim xForm As Object = Me.ParentForm
        ' GetData returns Nothing when the dragged data is not a picker, so the drop is ignored.
        Dim oFrom As ET_C_ColorPicker = DirectCast(e.Data.GetData(GetType(ET_C_ColorPicker)), ET_C_ColorPicker)
        If oFrom Is Nothing Then Exit Sub
        Me.BackColor = oFrom.BackColor
        RaiseEvent E_ControlChanged()
        ' Late-bound calls on the parent form; any failure is swallowed, so the colour change
        ' stays in place.
        Try
            xForm.P_Updated = True
            xForm.RefreshColors()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ET_C_ColorPicker_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        e.Effect = DragDropEffects.Copy

    End Sub

    Private Sub ET_C_ColorPicker_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The picker itself is the drag data, which lets the drop target read its BackColor.
            Me.DoDragDrop(Me, DragDropEffects.Copy)
        End If
    End Sub
#End Region

End Class
