<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ET_C_CheckBox
    Inherits TormeLio.ET_C_BaseControl

    'Control reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'CheckBox
        '
        Me.CheckBox.AutoSize = True
        Me.CheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox.Location = New System.Drawing.Point(0, 0)
        Me.CheckBox.Name = "CheckBox"
        Me.CheckBox.Size = New System.Drawing.Size(175, 20)
        Me.CheckBox.TabIndex = 1
        Me.CheckBox.Text = "ET_C_CheckBox"
        Me.CheckBox.UseVisualStyleBackColor = True
        '
        'ET_C_CheckBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.CheckBox)
        Me.Name = "ET_C_CheckBox"
        Me.Size = New System.Drawing.Size(175, 20)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents CheckBox As System.Windows.Forms.CheckBox
End Class
