<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.Drawing.ToolboxBitmap(GetType(System.Windows.Forms.TextBox))> _
Partial Class ET_C_EditBoxXml
    Inherits ET_C_BaseControl

    'Control reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.C1Editor1 = New C1.Win.C1Editor.C1Editor
        CType(Me.C1Editor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1Editor1
        '
        Me.C1Editor1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.C1Editor1.Location = New System.Drawing.Point(0, 28)
        Me.C1Editor1.Name = "C1Editor1"
        Me.C1Editor1.Size = New System.Drawing.Size(587, 248)
        Me.C1Editor1.TabIndex = 0
        Me.C1Editor1.Dock = DockStyle.Fill
        '
        'ET_C_EditBoxXml
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.C1Editor1)
        Me.Name = "ET_C_EditBoxXml"
        Me.Size = New System.Drawing.Size(587, 276)
        Try
            CType(Me.C1Editor1, System.ComponentModel.ISupportInitialize).EndInit()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.ToString)
        End Try
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents C1Editor1 As C1.Win.C1Editor.C1Editor
End Class
