<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ET_C_PageFrame
    Inherits C1.Win.C1Command.C1DockingTab

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'ET_C_PageFrame
        '
        Me.Name = "ET_C_PageFrame"
        Me.Size = New System.Drawing.Size(472, 148)
        Me.ResumeLayout(False)

    End Sub
End Class
