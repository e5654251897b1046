<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ET_F_StopSave
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmd_Aceptar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_Form = New System.Windows.Forms.TextBox()
        Me.txt_Controls = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'cmd_Aceptar
        '
        Me.cmd_Aceptar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_Aceptar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Aceptar.Location = New System.Drawing.Point(266, 359)
        Me.cmd_Aceptar.Name = "cmd_Aceptar"
        Me.cmd_Aceptar.Size = New System.Drawing.Size(140, 23)
        Me.cmd_Aceptar.TabIndex = 9
        Me.cmd_Aceptar.Text = "Aceptar"
        Me.cmd_Aceptar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 185)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(173, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Inconsistencias encontradas:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(261, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Campos obligatorios pendientes de rellenar:"
        '
        'txt_Form
        '
        Me.txt_Form.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Form.Location = New System.Drawing.Point(13, 202)
        Me.txt_Form.Multiline = True
        Me.txt_Form.Name = "txt_Form"
        Me.txt_Form.ReadOnly = True
        Me.txt_Form.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Form.Size = New System.Drawing.Size(645, 149)
        Me.txt_Form.TabIndex = 6
        '
        'txt_Controls
        '
        Me.txt_Controls.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Controls.Location = New System.Drawing.Point(13, 26)
        Me.txt_Controls.Multiline = True
        Me.txt_Controls.Name = "txt_Controls"
        Me.txt_Controls.ReadOnly = True
        Me.txt_Controls.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Controls.Size = New System.Drawing.Size(645, 149)
        Me.txt_Controls.TabIndex = 5
        '
        'ET_F_StopSave
        '
        Me.AcceptButton = Me.cmd_Aceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmd_Aceptar
        Me.ClientSize = New System.Drawing.Size(672, 396)
        Me.Controls.Add(Me.cmd_Aceptar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_Form)
        Me.Controls.Add(Me.txt_Controls)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "ET_F_StopSave"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "No se puede salvar la ficha actual"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmd_Aceptar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_Form As System.Windows.Forms.TextBox
    Friend WithEvents txt_Controls As System.Windows.Forms.TextBox
End Class
