<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inx_Importa1
    Inherits QuaneDex.ET_F_BaseClass

    'Descartar reemplazos de formulario para limpiar la lista de componentes.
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
        Me.BtOpen = New System.Windows.Forms.ToolStripButton()
        Me.BtExcel = New System.Windows.Forms.ToolStripButton()
        Me.BtCsv = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtCancel = New System.Windows.Forms.ToolStripButton()
        Me.C1DockingTabPage6 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdOpIntracom = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1DockingTabPage5 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdMetalico = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1DockingTabPage4 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdPagosRecibidas = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1DockingTabPage3 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdCobrosEmitidas = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdFacturasRecibidas = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdFacturasEmitidas = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.ET_C_PageFrame1 = New TormeLio.ET_C_PageFrame()
        Me.C1DockingTabPage7 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdOpSeguros = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.ToolStrip1.SuspendLayout()
        Me.C1DockingTabPage6.SuspendLayout()
        CType(Me.GrdOpIntracom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage5.SuspendLayout()
        CType(Me.GrdMetalico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage4.SuspendLayout()
        CType(Me.GrdPagosRecibidas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage3.SuspendLayout()
        CType(Me.GrdCobrosEmitidas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage2.SuspendLayout()
        CType(Me.GrdFacturasRecibidas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage1.SuspendLayout()
        CType(Me.GrdFacturasEmitidas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ET_C_PageFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ET_C_PageFrame1.SuspendLayout()
        Me.C1DockingTabPage7.SuspendLayout()
        CType(Me.GrdOpSeguros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtOpen, Me.BtExcel, Me.BtCsv, Me.ToolStripSeparator1, Me.btSave, Me.ToolStripSeparator7, Me.BtCancel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(746, 25)
        Me.ToolStrip1.TabIndex = 12
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BtOpen
        '
        Me.BtOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtOpen.Image = My.Resources.Resources.open
        Me.BtOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtOpen.Name = "BtOpen"
        Me.BtOpen.Size = New System.Drawing.Size(23, 22)
        Me.BtOpen.Text = "Abrir elemento"
        '
        'BtExcel
        '
        Me.BtExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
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
        'btSave
        '
        Me.btSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btSave.Image = My.Resources.Resources.save
        Me.btSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btSave.Name = "btSave"
        Me.btSave.Size = New System.Drawing.Size(23, 22)
        Me.btSave.Text = "Guardar proceso"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'BtCancel
        '
        Me.BtCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtCancel.Image = My.Resources.Resources.cancel
        Me.BtCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtCancel.Name = "BtCancel"
        Me.BtCancel.Size = New System.Drawing.Size(23, 22)
        Me.BtCancel.Text = "Cancelar proceso"
        '
        'C1DockingTabPage6
        '
        Me.C1DockingTabPage6.Controls.Add(Me.GrdOpIntracom)
        Me.C1DockingTabPage6.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage6.Name = "C1DockingTabPage6"
        Me.C1DockingTabPage6.Size = New System.Drawing.Size(746, 401)
        Me.C1DockingTabPage6.TabIndex = 5
        Me.C1DockingTabPage6.Text = "Op. Intacomunitarias"
        '
        'GrdOpIntracom
        '
        Me.GrdOpIntracom.AllowEditing = False
        Me.GrdOpIntracom.ColumnInfo = "0,0,0,0,0,95,Columns:"
        Me.GrdOpIntracom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdOpIntracom.Location = New System.Drawing.Point(0, 0)
        Me.GrdOpIntracom.Name = "GrdOpIntracom"
        Me.GrdOpIntracom.Rows.DefaultSize = 19
        Me.GrdOpIntracom.Size = New System.Drawing.Size(746, 401)
        Me.GrdOpIntracom.TabIndex = 14
        Me.GrdOpIntracom.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'C1DockingTabPage5
        '
        Me.C1DockingTabPage5.Controls.Add(Me.GrdMetalico)
        Me.C1DockingTabPage5.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage5.Name = "C1DockingTabPage5"
        Me.C1DockingTabPage5.Size = New System.Drawing.Size(746, 401)
        Me.C1DockingTabPage5.TabIndex = 4
        Me.C1DockingTabPage5.Text = "Cobros en Metálico"
        '
        'GrdMetalico
        '
        Me.GrdMetalico.AllowEditing = False
        Me.GrdMetalico.ColumnInfo = "0,0,0,0,0,95,Columns:"
        Me.GrdMetalico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdMetalico.Location = New System.Drawing.Point(0, 0)
        Me.GrdMetalico.Name = "GrdMetalico"
        Me.GrdMetalico.Rows.DefaultSize = 19
        Me.GrdMetalico.Size = New System.Drawing.Size(746, 401)
        Me.GrdMetalico.TabIndex = 14
        Me.GrdMetalico.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'C1DockingTabPage4
        '
        Me.C1DockingTabPage4.Controls.Add(Me.GrdPagosRecibidas)
        Me.C1DockingTabPage4.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage4.Name = "C1DockingTabPage4"
        Me.C1DockingTabPage4.Size = New System.Drawing.Size(746, 401)
        Me.C1DockingTabPage4.TabIndex = 3
        Me.C1DockingTabPage4.Text = "Pagos"
        '
        'GrdPagosRecibidas
        '
        Me.GrdPagosRecibidas.AllowEditing = False
        Me.GrdPagosRecibidas.ColumnInfo = "0,0,0,0,0,95,Columns:"
        Me.GrdPagosRecibidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdPagosRecibidas.Location = New System.Drawing.Point(0, 0)
        Me.GrdPagosRecibidas.Name = "GrdPagosRecibidas"
        Me.GrdPagosRecibidas.Rows.DefaultSize = 19
        Me.GrdPagosRecibidas.Size = New System.Drawing.Size(746, 401)
        Me.GrdPagosRecibidas.TabIndex = 13
        Me.GrdPagosRecibidas.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'C1DockingTabPage3
        '
        Me.C1DockingTabPage3.Controls.Add(Me.GrdCobrosEmitidas)
        Me.C1DockingTabPage3.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage3.Name = "C1DockingTabPage3"
        Me.C1DockingTabPage3.Size = New System.Drawing.Size(746, 401)
        Me.C1DockingTabPage3.TabIndex = 2
        Me.C1DockingTabPage3.Text = "Cobros"
        '
        'GrdCobrosEmitidas
        '
        Me.GrdCobrosEmitidas.AllowEditing = False
        Me.GrdCobrosEmitidas.ColumnInfo = "0,0,0,0,0,95,Columns:"
        Me.GrdCobrosEmitidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCobrosEmitidas.Location = New System.Drawing.Point(0, 0)
        Me.GrdCobrosEmitidas.Name = "GrdCobrosEmitidas"
        Me.GrdCobrosEmitidas.Rows.DefaultSize = 19
        Me.GrdCobrosEmitidas.Size = New System.Drawing.Size(746, 401)
        Me.GrdCobrosEmitidas.TabIndex = 13
        Me.GrdCobrosEmitidas.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Controls.Add(Me.GrdFacturasRecibidas)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(746, 401)
        Me.C1DockingTabPage2.TabIndex = 1
        Me.C1DockingTabPage2.Text = "Facturas recibidas"
        '
        'GrdFacturasRecibidas
        '
        Me.GrdFacturasRecibidas.AllowEditing = False
        Me.GrdFacturasRecibidas.ColumnInfo = "0,0,0,0,0,95,Columns:"
        Me.GrdFacturasRecibidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdFacturasRecibidas.Location = New System.Drawing.Point(0, 0)
        Me.GrdFacturasRecibidas.Name = "GrdFacturasRecibidas"
        Me.GrdFacturasRecibidas.Rows.DefaultSize = 19
        Me.GrdFacturasRecibidas.Size = New System.Drawing.Size(746, 401)
        Me.GrdFacturasRecibidas.TabIndex = 12
        Me.GrdFacturasRecibidas.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.GrdFacturasEmitidas)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage1.Margin = New System.Windows.Forms.Padding(2)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(746, 401)
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = "Facturas emitidas"
        '
        'GrdFacturasEmitidas
        '
        Me.GrdFacturasEmitidas.AllowEditing = False
        Me.GrdFacturasEmitidas.ColumnInfo = "0,0,0,0,0,95,Columns:"
        Me.GrdFacturasEmitidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdFacturasEmitidas.Location = New System.Drawing.Point(0, 0)
        Me.GrdFacturasEmitidas.Name = "GrdFacturasEmitidas"
        Me.GrdFacturasEmitidas.Rows.DefaultSize = 19
        Me.GrdFacturasEmitidas.Size = New System.Drawing.Size(746, 401)
        Me.GrdFacturasEmitidas.TabIndex = 11
        Me.GrdFacturasEmitidas.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'ET_C_PageFrame1
        '
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage1)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage2)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage3)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage4)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage5)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage6)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage7)
        Me.ET_C_PageFrame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ET_C_PageFrame1.Location = New System.Drawing.Point(0, 25)
        Me.ET_C_PageFrame1.Margin = New System.Windows.Forms.Padding(2)
        Me.ET_C_PageFrame1.Name = "ET_C_PageFrame1"
        Me.ET_C_PageFrame1.SelectedIndex = 6
        Me.ET_C_PageFrame1.Size = New System.Drawing.Size(746, 425)
        Me.ET_C_PageFrame1.TabIndex = 13
        Me.ET_C_PageFrame1.TabsSpacing = 5
        '
        'C1DockingTabPage7
        '
        Me.C1DockingTabPage7.Controls.Add(Me.GrdOpSeguros)
        Me.C1DockingTabPage7.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage7.Name = "C1DockingTabPage7"
        Me.C1DockingTabPage7.Size = New System.Drawing.Size(746, 401)
        Me.C1DockingTabPage7.TabIndex = 6
        Me.C1DockingTabPage7.Text = "Op. Seguros"
        '
        'GrdOpSeguros
        '
        Me.GrdOpSeguros.AllowEditing = False
        Me.GrdOpSeguros.ColumnInfo = "0,0,0,0,0,95,Columns:"
        Me.GrdOpSeguros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdOpSeguros.Location = New System.Drawing.Point(0, 0)
        Me.GrdOpSeguros.Name = "GrdOpSeguros"
        Me.GrdOpSeguros.Rows.DefaultSize = 19
        Me.GrdOpSeguros.Size = New System.Drawing.Size(746, 401)
        Me.GrdOpSeguros.TabIndex = 15
        Me.GrdOpSeguros.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'Inx_Importa1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(746, 450)
        Me.Controls.Add(Me.ET_C_PageFrame1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Inx_Importa1"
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
        Me.Text = "Importar datos externos"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.C1DockingTabPage6.ResumeLayout(False)
        CType(Me.GrdOpIntracom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage5.ResumeLayout(False)
        CType(Me.GrdMetalico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage4.ResumeLayout(False)
        CType(Me.GrdPagosRecibidas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage3.ResumeLayout(False)
        CType(Me.GrdCobrosEmitidas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage2.ResumeLayout(False)
        CType(Me.GrdFacturasRecibidas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage1.ResumeLayout(False)
        CType(Me.GrdFacturasEmitidas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ET_C_PageFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ET_C_PageFrame1.ResumeLayout(False)
        Me.C1DockingTabPage7.ResumeLayout(False)
        CType(Me.GrdOpSeguros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents BtExcel As ToolStripButton
    Friend WithEvents BtCsv As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents btSave As ToolStripButton
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents BtCancel As ToolStripButton
    Friend WithEvents BtOpen As ToolStripButton
    Friend WithEvents C1DockingTabPage6 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdOpIntracom As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1DockingTabPage5 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdMetalico As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1DockingTabPage4 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdPagosRecibidas As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1DockingTabPage3 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdCobrosEmitidas As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdFacturasRecibidas As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdFacturasEmitidas As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents ET_C_PageFrame1 As TormeLio.ET_C_PageFrame
    Friend WithEvents C1DockingTabPage7 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdOpSeguros As C1.Win.C1FlexGrid.C1FlexGrid
End Class
