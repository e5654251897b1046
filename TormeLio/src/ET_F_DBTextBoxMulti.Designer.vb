<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ET_F_DBTextBoxMulti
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bt_Cancel = New System.Windows.Forms.Button()
        Me.bt_Select = New System.Windows.Forms.Button()
        Me.grd_Datos2 = New C1.Win.C1FlexGrid.C1FlexGrid()
        CType(Me.grd_Datos2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(668, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Se han encontrado varios elementos que coinciden con el texto introducido. Por fa" & _
    "vor seleccione el/los deseado(s)."
        '
        'bt_Cancel
        '
        Me.bt_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bt_Cancel.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_Cancel.Location = New System.Drawing.Point(528, 389)
        Me.bt_Cancel.Name = "bt_Cancel"
        Me.bt_Cancel.Size = New System.Drawing.Size(213, 23)
        Me.bt_Cancel.TabIndex = 2
        Me.bt_Cancel.Text = "Cancelar"
        Me.bt_Cancel.UseVisualStyleBackColor = True
        '
        'bt_Select
        '
        Me.bt_Select.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.bt_Select.Enabled = False
        Me.bt_Select.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_Select.Location = New System.Drawing.Point(184, 389)
        Me.bt_Select.Name = "bt_Select"
        Me.bt_Select.Size = New System.Drawing.Size(213, 23)
        Me.bt_Select.TabIndex = 1
        Me.bt_Select.Text = "Seleccionar"
        Me.bt_Select.UseVisualStyleBackColor = True
        '
        'grd_Datos2
        '
        Me.grd_Datos2.ColumnInfo = "10,1,0,0,0,95,Columns:0{Width:19;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.grd_Datos2.Location = New System.Drawing.Point(12, 26)
        Me.grd_Datos2.Name = "grd_Datos2"
        Me.grd_Datos2.Rows.DefaultSize = 19
        Me.grd_Datos2.Size = New System.Drawing.Size(900, 348)
        Me.grd_Datos2.TabIndex = 18
        Me.grd_Datos2.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'ET_F_DBTextBoxMulti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(924, 421)
        Me.Controls.Add(Me.grd_Datos2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bt_Cancel)
        Me.Controls.Add(Me.bt_Select)
        Me.Name = "ET_F_DBTextBoxMulti"
        Me.ShowIcon = False
        Me.Text = "Seleccione elementos ..."
        CType(Me.grd_Datos2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bt_Cancel As System.Windows.Forms.Button
    Friend WithEvents bt_Select As System.Windows.Forms.Button
    Friend WithEvents grd_Datos2 As C1.Win.C1FlexGrid.C1FlexGrid
End Class
