<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Com_EnvioSeguros
    Inherits QuaneDex.ET_F_BaseClass

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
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
        Me.ToolStrip1.Size = New System.Drawing.Size(981, 25)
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
        Me.GrdResultados.Size = New System.Drawing.Size(981, 386)
        Me.GrdResultados.TabIndex = 14
        Me.GrdResultados.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'Com_EnvioSeguros
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(981, 411)
        Me.Controls.Add(Me.GrdResultados)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "Com_EnvioSeguros"
        ET_UsrCfg1.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg1.P_ColorBCDis = System.Drawing.Color.White
        ET_UsrCfg1.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg1.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg1.P_ColorBCMan = System.Drawing.Color.White
        ET_UsrCfg1.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg1.P_ColorBCTxt = System.Drawing.Color.White
        ET_UsrCfg1.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg1.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        ET_UsrCfg1.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg1.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg1.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg1.P_Data = Nothing
        ET_UsrCfg1.P_FlatComboBox = False
        ET_UsrCfg1.P_FlatComboBoxBackColor = System.Drawing.Color.White
        ET_UsrCfg1.P_UsrFullName = Nothing
        ET_UsrCfg1.P_UsrId = 0
        ET_UsrCfg1.P_UsrName = Nothing
        Me.P_UsrCgf = ET_UsrCfg1
        Me.Text = "Detalle del envio de seguros"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.GrdResultados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents BtExcel As ToolStripButton
    Friend WithEvents BtCsv As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents BtOpen As ToolStripButton
    Friend WithEvents GrdResultados As C1.Win.C1FlexGrid.C1FlexGrid
End Class
