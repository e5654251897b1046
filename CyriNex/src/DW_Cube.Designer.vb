<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DW_Cube
    Inherits QuaneDex.ET_F_BaseClass

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DW_Cube))
        Dim resources2 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.bt_Collapse = New System.Windows.Forms.ToolStripButton()
        Me.bt_Expand = New System.Windows.Forms.ToolStripButton()
        Me.bt_ReducirDimensiones = New System.Windows.Forms.ToolStripButton()
        Me.bt_AumentarDimensiones = New System.Windows.Forms.ToolStripButton()
        Me.bt_Design = New System.Windows.Forms.ToolStripButton()
        Me.bt_Graph = New System.Windows.Forms.ToolStripButton()
        Me.chk_Totales = New System.Windows.Forms.ToolStripButton()
        Me.bt_Print = New System.Windows.Forms.ToolStripButton()
        Me.bt_Excel = New System.Windows.Forms.ToolStripButton()
        Me.bt_Txt = New System.Windows.Forms.ToolStripButton()
        Me.bt_SQL = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.bt_Save = New System.Windows.Forms.ToolStripButton()
        Me.bt_Load = New System.Windows.Forms.ToolStripButton()
        Me.BtExit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.txt_Title = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.txt_SubTitle = New System.Windows.Forms.ToolStripTextBox()
        Me.mn_Context = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mn_Alfa = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Asc = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Des = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CmdDummy = New TormeLio.ET_C_Button()
        Me.AxDCube1 = New AxDataDynamics.DynamiCube.Interop.AxDCube()
        Me.ToolStrip1.SuspendLayout()
        Me.mn_Context.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.AxDCube1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bt_Collapse, Me.bt_Expand, Me.bt_ReducirDimensiones, Me.bt_AumentarDimensiones, Me.bt_Design, Me.bt_Graph, Me.chk_Totales, Me.bt_Print, Me.bt_Excel, Me.bt_Txt, Me.bt_SQL, Me.ToolStripSeparator1, Me.bt_Save, Me.bt_Load, Me.BtExit, Me.ToolStripSeparator2, Me.ToolStripLabel1, Me.txt_Title, Me.ToolStripSeparator3, Me.ToolStripLabel2, Me.txt_SubTitle})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(882, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'bt_Collapse
        '
        Me.bt_Collapse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Collapse.Image = My.Resources.Resources.Collapse
        Me.bt_Collapse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Collapse.Name = "bt_Collapse"
        Me.bt_Collapse.Size = New System.Drawing.Size(23, 22)
        Me.bt_Collapse.Text = "Colapsar"
        Me.bt_Collapse.ToolTipText = "Colapsar todas las dimensiones"
        '
        'bt_Expand
        '
        Me.bt_Expand.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Expand.Image = My.Resources.Resources.Expand
        Me.bt_Expand.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Expand.Name = "bt_Expand"
        Me.bt_Expand.Size = New System.Drawing.Size(23, 22)
        Me.bt_Expand.Text = "Expandir"
        Me.bt_Expand.ToolTipText = "Expandir todas las dimensiones"
        '
        'bt_ReducirDimensiones
        '
        Me.bt_ReducirDimensiones.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_ReducirDimensiones.Image = My.Resources.Resources.arrow_in
        Me.bt_ReducirDimensiones.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_ReducirDimensiones.Name = "bt_ReducirDimensiones"
        Me.bt_ReducirDimensiones.Size = New System.Drawing.Size(23, 22)
        Me.bt_ReducirDimensiones.Text = "Reducir ancho de dimensiones verticales"
        '
        'bt_AumentarDimensiones
        '
        Me.bt_AumentarDimensiones.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_AumentarDimensiones.Image = My.Resources.Resources.arrow_out
        Me.bt_AumentarDimensiones.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_AumentarDimensiones.Name = "bt_AumentarDimensiones"
        Me.bt_AumentarDimensiones.Size = New System.Drawing.Size(23, 22)
        Me.bt_AumentarDimensiones.Text = "Aumentar ancho de dimensiones verticales"
        '
        'bt_Design
        '
        Me.bt_Design.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Design.Image = My.Resources.Resources.settings
        Me.bt_Design.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Design.Name = "bt_Design"
        Me.bt_Design.Size = New System.Drawing.Size(23, 22)
        Me.bt_Design.Text = "Configurar"
        Me.bt_Design.ToolTipText = "Configurar visión"
        '
        'bt_Graph
        '
        Me.bt_Graph.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Graph.Image = My.Resources.Resources.chart_bar
        Me.bt_Graph.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Graph.Name = "bt_Graph"
        Me.bt_Graph.Size = New System.Drawing.Size(23, 22)
        Me.bt_Graph.Text = "Gráficos"
        '
        'chk_Totales
        '
        Me.chk_Totales.Checked = True
        Me.chk_Totales.CheckOnClick = True
        Me.chk_Totales.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Totales.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.chk_Totales.Image = My.Resources.Resources.sum
        Me.chk_Totales.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.chk_Totales.Name = "chk_Totales"
        Me.chk_Totales.Size = New System.Drawing.Size(23, 22)
        Me.chk_Totales.Text = "Mostrar totales"
        '
        'bt_Print
        '
        Me.bt_Print.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Print.Image = My.Resources.Resources.printer
        Me.bt_Print.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Print.Name = "bt_Print"
        Me.bt_Print.Size = New System.Drawing.Size(23, 22)
        Me.bt_Print.Text = "Imprimir"
        '
        'bt_Excel
        '
        Me.bt_Excel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Excel.Image = My.Resources.Resources.page_excel
        Me.bt_Excel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Excel.Name = "bt_Excel"
        Me.bt_Excel.Size = New System.Drawing.Size(23, 22)
        Me.bt_Excel.Text = "Exportar a Excel"
        '
        'bt_Txt
        '
        Me.bt_Txt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Txt.Image = My.Resources.Resources.textfield
        Me.bt_Txt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Txt.Name = "bt_Txt"
        Me.bt_Txt.Size = New System.Drawing.Size(23, 22)
        Me.bt_Txt.Text = "Exportar a fichero TXT"
        '
        'bt_SQL
        '
        Me.bt_SQL.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_SQL.Image = My.Resources.Resources.sqlfile
        Me.bt_SQL.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_SQL.Name = "bt_SQL"
        Me.bt_SQL.Size = New System.Drawing.Size(23, 22)
        Me.bt_SQL.Text = "Ver código SQL"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'bt_Save
        '
        Me.bt_Save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Save.Image = My.Resources.Resources.save
        Me.bt_Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Save.Name = "bt_Save"
        Me.bt_Save.Size = New System.Drawing.Size(23, 22)
        Me.bt_Save.Text = "Guardar Configuración de Formato"
        '
        'bt_Load
        '
        Me.bt_Load.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Load.Image = My.Resources.Resources.open
        Me.bt_Load.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Load.Name = "bt_Load"
        Me.bt_Load.Size = New System.Drawing.Size(23, 22)
        Me.bt_Load.Text = "Cargar Configuración de Formato"
        '
        'BtExit
        '
        Me.BtExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtExit.Image = My.Resources.Resources._Exit
        Me.BtExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtExit.Name = "BtExit"
        Me.BtExit.Size = New System.Drawing.Size(23, 22)
        Me.BtExit.Text = "Cerrar ventana"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(38, 22)
        Me.ToolStripLabel1.Text = "Título"
        '
        'txt_Title
        '
        Me.txt_Title.Name = "txt_Title"
        Me.txt_Title.Size = New System.Drawing.Size(240, 25)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(55, 22)
        Me.ToolStripLabel2.Text = "Subtítulo"
        '
        'txt_SubTitle
        '
        Me.txt_SubTitle.Name = "txt_SubTitle"
        Me.txt_SubTitle.Size = New System.Drawing.Size(200, 23)
        '
        'mn_Context
        '
        Me.mn_Context.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn_Alfa, Me.mn_Asc, Me.mn_Des})
        Me.mn_Context.Name = "mn_Context"
        Me.mn_Context.Size = New System.Drawing.Size(165, 70)
        '
        'mn_Alfa
        '
        Me.mn_Alfa.CheckOnClick = True
        Me.mn_Alfa.Name = "mn_Alfa"
        Me.mn_Alfa.Size = New System.Drawing.Size(164, 22)
        Me.mn_Alfa.Text = "Orden Alfabético"
        '
        'mn_Asc
        '
        Me.mn_Asc.Name = "mn_Asc"
        Me.mn_Asc.Size = New System.Drawing.Size(164, 22)
        Me.mn_Asc.Text = "Ascendente"
        '
        'mn_Des
        '
        Me.mn_Des.Name = "mn_Des"
        Me.mn_Des.Size = New System.Drawing.Size(164, 22)
        Me.mn_Des.Text = "Descendente"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CmdDummy)
        Me.Panel1.Controls.Add(Me.AxDCube1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(882, 396)
        Me.Panel1.TabIndex = 2
        '
        'CmdDummy
        '
        Me.CmdDummy.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdDummy.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDummy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdDummy.Location = New System.Drawing.Point(791, -22)
        Me.CmdDummy.Name = "CmdDummy"
        Me.CmdDummy.P_Cancel = True
        Me.CmdDummy.P_Enabled = True
        Me.CmdDummy.P_Image = Nothing
        Me.CmdDummy.P_ImageIndex = 0
        Me.CmdDummy.P_ImageNative = Nothing
        Me.CmdDummy.P_TabStop = False
        Me.CmdDummy.P_Text = Nothing
        Me.CmdDummy.Size = New System.Drawing.Size(185, 22)
        Me.CmdDummy.TabIndex = 999
        Me.CmdDummy.TabStop = False
        '
        'AxDCube1
        '
        Me.AxDCube1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxDCube1.Enabled = True
        Me.AxDCube1.Location = New System.Drawing.Point(0, 0)
        Me.AxDCube1.Name = "AxDCube1"
        Me.AxDCube1.OcxState = CType(resources.GetObject("AxDCube1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxDCube1.Size = New System.Drawing.Size(882, 396)
        Me.AxDCube1.TabIndex = 2
        '
        'DW_Cube
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(882, 421)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Name = "DW_Cube"
        resources2.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        resources2.P_ColorBCDis = System.Drawing.Color.White
        resources2.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        resources2.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        resources2.P_ColorBCMan = System.Drawing.Color.White
        resources2.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        resources2.P_ColorBCTxt = System.Drawing.Color.White
        resources2.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        resources2.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        resources2.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        resources2.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        resources2.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        resources2.P_Data = Nothing
        resources2.P_FlatComboBox = False
        resources2.P_FlatComboBoxBackColor = System.Drawing.Color.White
        resources2.P_UsrFullName = Nothing
        resources2.P_UsrId = 0
        resources2.P_UsrName = Nothing
        Me.P_UsrCgf = resources2
        Me.Text = "DW_Cube"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.mn_Context.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.AxDCube1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents bt_Collapse As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_Expand As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_ReducirDimensiones As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_AumentarDimensiones As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_Design As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_Graph As System.Windows.Forms.ToolStripButton
    Friend WithEvents chk_Totales As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_Print As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_Excel As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_Txt As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_SQL As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bt_Save As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_Load As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mn_Context As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mn_Alfa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_Asc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_Des As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents txt_Title As System.Windows.Forms.ToolStripTextBox
    Public WithEvents txt_SubTitle As System.Windows.Forms.ToolStripTextBox
    Public WithEvents AxDCube1 As AxDataDynamics.DynamiCube.Interop.AxDCube
    Friend WithEvents BtExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents CmdDummy As TormeLio.ET_C_Button
End Class
