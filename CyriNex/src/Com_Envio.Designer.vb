<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Com_Envio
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
        Dim o_UsrCfg As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.BtBuscar = New System.Windows.Forms.ToolStripButton
        Me.BtEnviar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BtDetalle = New System.Windows.Forms.ToolStripButton
        Me.BtXml = New System.Windows.Forms.ToolStripButton
        Me.LblModoEnvio = New System.Windows.Forms.Label
        Me.GrdEnvio = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.ToolStrip1.SuspendLayout()
        CType(Me.GrdEnvio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtBuscar, Me.BtEnviar, Me.ToolStripSeparator1, Me.BtDetalle, Me.BtXml})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(897, 25)
        Me.ToolStrip1.TabIndex = 12
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BtBuscar
        '
        Me.BtBuscar.Image = My.Resources.Resources.recover
        Me.BtBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtBuscar.Name = "BtBuscar"
        Me.BtBuscar.Size = New System.Drawing.Size(140, 22)
        Me.BtBuscar.Text = "Buscar pendientes"
        '
        'BtEnviar
        '
        Me.BtEnviar.Enabled = False
        Me.BtEnviar.Image = My.Resources.Resources.AeatAlvirio
        Me.BtEnviar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtEnviar.Name = "BtEnviar"
        Me.BtEnviar.Size = New System.Drawing.Size(70, 22)
        Me.BtEnviar.Text = "Enviar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BtDetalle
        '
        Me.BtDetalle.Enabled = False
        Me.BtDetalle.Image = My.Resources.Resources.open
        Me.BtDetalle.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtDetalle.Name = "BtDetalle"
        Me.BtDetalle.Size = New System.Drawing.Size(90, 22)
        Me.BtDetalle.Text = "Ver detalle"
        '
        'BtXml
        '
        Me.BtXml.Enabled = False
        Me.BtXml.Image = My.Resources.Resources.xml
        Me.BtXml.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtXml.Name = "BtXml"
        Me.BtXml.Size = New System.Drawing.Size(70, 22)
        Me.BtXml.Text = "Ver Xml"
        '
        'LblModoEnvio
        '
        Me.LblModoEnvio.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblModoEnvio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblModoEnvio.Location = New System.Drawing.Point(0, 25)
        Me.LblModoEnvio.Name = "LblModoEnvio"
        Me.LblModoEnvio.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.LblModoEnvio.Size = New System.Drawing.Size(897, 22)
        Me.LblModoEnvio.TabIndex = 14
        Me.LblModoEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrdEnvio
        '
        Me.GrdEnvio.AllowEditing = False
        Me.GrdEnvio.ColumnInfo = "0,0,0,0,0,95,Columns:"
        Me.GrdEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdEnvio.Location = New System.Drawing.Point(0, 47)
        Me.GrdEnvio.Name = "GrdEnvio"
        Me.GrdEnvio.Rows.DefaultSize = 19
        Me.GrdEnvio.Size = New System.Drawing.Size(897, 380)
        Me.GrdEnvio.TabIndex = 13
        Me.GrdEnvio.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'Com_Envio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(897, 427)
        Me.Controls.Add(Me.GrdEnvio)
        Me.Controls.Add(Me.LblModoEnvio)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "Com_Envio"
        o_UsrCfg.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        o_UsrCfg.P_ColorBCDis = System.Drawing.Color.White
        o_UsrCfg.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        o_UsrCfg.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        o_UsrCfg.P_ColorBCMan = System.Drawing.Color.White
        o_UsrCfg.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        o_UsrCfg.P_ColorBCTxt = System.Drawing.Color.White
        o_UsrCfg.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        o_UsrCfg.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        o_UsrCfg.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        o_UsrCfg.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        o_UsrCfg.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        o_UsrCfg.P_Data = Nothing
        o_UsrCfg.P_FlatComboBox = False
        o_UsrCfg.P_FlatComboBoxBackColor = System.Drawing.Color.White
        o_UsrCfg.P_UsrFullName = Nothing
        o_UsrCfg.P_UsrId = 0
        o_UsrCfg.P_UsrName = Nothing
        Me.P_UsrCgf = o_UsrCfg
        Me.Text = "Enviar datos pendientes"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.GrdEnvio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BtBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtEnviar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtDetalle As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtXml As System.Windows.Forms.ToolStripButton
    Friend WithEvents LblModoEnvio As System.Windows.Forms.Label
    Friend WithEvents GrdEnvio As C1.Win.C1FlexGrid.C1FlexGrid
End Class
