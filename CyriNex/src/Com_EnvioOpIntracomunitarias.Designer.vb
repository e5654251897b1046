<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Com_EnvioOpIntracomunitarias
    Inherits QuaneDex.ET_F_BaseClass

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
        Dim lo_UsrCfg As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BtExcel = New System.Windows.Forms.ToolStripButton()
        Me.BtCsv = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtOpen = New System.Windows.Forms.ToolStripButton()
        Me.GrdResultados = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.GrdResultados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtExcel, Me.BtCsv, Me.ToolStripSeparator1, Me.BtOpen})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(990, 25)
        Me.ToolStrip1.TabIndex = 13
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BtExcel
        '
        Me.BtExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtExcel.Enabled = False
        Me.BtExcel.Image = My.Resources.Resources.page_excel
        Me.BtExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtExcel.Name = "BtExcel"
        Me.BtExcel.Size = New System.Drawing.Size(23, 22)
        Me.BtExcel.Tag = "501"
        Me.BtExcel.Text = "Guardar como excel"
        '
        'BtCsv
        '
        Me.BtCsv.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtCsv.Enabled = False
        Me.BtCsv.Image = My.Resources.Resources.text_csv
        Me.BtCsv.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtCsv.Name = "BtCsv"
        Me.BtCsv.Size = New System.Drawing.Size(23, 22)
        Me.BtCsv.Text = "Guardar como texto plano"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BtOpen
        '
        Me.BtOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtOpen.Image = My.Resources.Resources.open
        Me.BtOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtOpen.Name = "BtOpen"
        Me.BtOpen.Size = New System.Drawing.Size(23, 22)
        Me.BtOpen.Text = "Abrir factura"
        Me.BtOpen.Visible = True
        '
        'GrdResultados
        '
        Me.GrdResultados.AllowEditing = False
        Me.GrdResultados.ColumnInfo = "0,0,0,0,0,95,Columns:"
        Me.GrdResultados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdResultados.Location = New System.Drawing.Point(0, 25)
        Me.GrdResultados.Name = "GrdResultados"
        Me.GrdResultados.Rows.DefaultSize = 19
        Me.GrdResultados.Size = New System.Drawing.Size(990, 416)
        Me.GrdResultados.TabIndex = 14
        Me.GrdResultados.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'Com_EnvioOpIntracomunitarias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(990, 441)
        Me.Controls.Add(Me.GrdResultados)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "Com_EnvioOpIntracomunitarias"
        lo_UsrCfg.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        lo_UsrCfg.P_ColorBCDis = System.Drawing.Color.White
        lo_UsrCfg.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        lo_UsrCfg.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        lo_UsrCfg.P_ColorBCMan = System.Drawing.Color.White
        lo_UsrCfg.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        lo_UsrCfg.P_ColorBCTxt = System.Drawing.Color.White
        lo_UsrCfg.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        lo_UsrCfg.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        lo_UsrCfg.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        lo_UsrCfg.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        lo_UsrCfg.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        lo_UsrCfg.P_Data = Nothing
        lo_UsrCfg.P_FlatComboBox = False
        lo_UsrCfg.P_FlatComboBoxBackColor = System.Drawing.Color.White
        lo_UsrCfg.P_UsrFullName = Nothing
        lo_UsrCfg.P_UsrId = 0
        lo_UsrCfg.P_UsrName = Nothing
        Me.P_UsrCgf = lo_UsrCfg
        Me.Text = "Detalle de op. intracomunitarias"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.GrdResultados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BtExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtCsv As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents GrdResultados As C1.Win.C1FlexGrid.C1FlexGrid
End Class
