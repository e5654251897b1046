Partial Class Com_Consultar
    Inherits QuaneDex.ET_F_BaseClass

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.CboConsulta = New TormeLio.ET_C_CboTab()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.CmdConsultar = New TormeLio.ET_C_Button()
        Me.ET_C_Label2 = New TormeLio.ET_C_Label()
        Me.GrdResultados = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BtOpen = New System.Windows.Forms.ToolStripButton()
        Me.BtExcel = New System.Windows.Forms.ToolStripButton()
        Me.BtCsv = New System.Windows.Forms.ToolStripButton()
        Me.BtXml = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtRecoverCSV = New System.Windows.Forms.ToolStripButton()
        Me.Thermo = New System.Windows.Forms.ToolStripProgressBar()
        Me.txt_Mensaje = New System.Windows.Forms.ToolStripLabel()
        Me.LblModoEnvio = New TormeLio.ET_C_Label()
        Me.TxtEjercicio = New TormeLio.ET_C_TextBox()
        Me.CboPeriodo = New TormeLio.ET_C_CboTab()
        Me.LblFacturaPeriodo = New TormeLio.ET_C_Label()
        CType(Me.GrdResultados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CboConsulta
        '
        Me.CboConsulta.BackColor = System.Drawing.Color.White
        Me.CboConsulta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboConsulta.Location = New System.Drawing.Point(12, 27)
        Me.CboConsulta.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CboConsulta.Name = "CboConsulta"
        Me.CboConsulta.P_AsocitedChk = False
        Me.CboConsulta.P_CurrentText = Nothing
        Me.CboConsulta.P_CurrentValue = Nothing
        Me.CboConsulta.P_DBComboTable = Nothing
        Me.CboConsulta.P_DBField = Nothing
        Me.CboConsulta.P_DBFieldType = 0
        Me.CboConsulta.P_DBId = 0
        Me.CboConsulta.P_DbTable = Nothing
        Me.CboConsulta.P_DefaultValue = Nothing
        Me.CboConsulta.P_Enabled = True
        Me.CboConsulta.P_FrmResultId = 0
        Me.CboConsulta.P_IgnoreUpdates = False
        Me.CboConsulta.P_IgnoreValidation = False
        Me.CboConsulta.P_InitialValue = Nothing
        Me.CboConsulta.P_LanguageId = 0
        Me.CboConsulta.P_MaxLength = 0
        Me.CboConsulta.P_NoSaveIfEmpty = False
        Me.CboConsulta.P_NoSaveIfEmptyCaption = Nothing
        Me.CboConsulta.P_NotifyErrors = True
        Me.CboConsulta.P_SecurityId = 0
        Me.CboConsulta.P_SetCaption = False
        Me.CboConsulta.P_SourceFilter = "tb2_code < 100 and not tb2_code in (3,4)"
        Me.CboConsulta.P_SourceTab = 2001
        Me.CboConsulta.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboConsulta.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboConsulta.P_TmpTable = Nothing
        Me.CboConsulta.P_ValidOk = False
        Me.CboConsulta.Size = New System.Drawing.Size(277, 21)
        Me.CboConsulta.TabIndex = 0
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.Location = New System.Drawing.Point(12, 8)
        Me.ET_C_Label1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ET_C_Label1.Name = "ET_C_Label1"
        Me.ET_C_Label1.P_AsocitedChk = False
        Me.ET_C_Label1.P_CurrentValue = Nothing
        Me.ET_C_Label1.P_DBField = Nothing
        Me.ET_C_Label1.P_DBFieldType = 0
        Me.ET_C_Label1.P_DBId = 0
        Me.ET_C_Label1.P_DbTable = Nothing
        Me.ET_C_Label1.P_DefaultValue = Nothing
        Me.ET_C_Label1.P_Enabled = True
        Me.ET_C_Label1.P_IgnoreUpdates = False
        Me.ET_C_Label1.P_IgnoreValidation = False
        Me.ET_C_Label1.P_InitialValue = Nothing
        Me.ET_C_Label1.P_LanguageId = 0
        Me.ET_C_Label1.P_MaxLength = 0
        Me.ET_C_Label1.P_NoSaveIfEmpty = False
        Me.ET_C_Label1.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label1.P_NotifyErrors = True
        Me.ET_C_Label1.P_SecurityId = 0
        Me.ET_C_Label1.P_SetCaption = False
        Me.ET_C_Label1.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label1.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label1.P_Text = "Consulta"
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(57, 16)
        Me.ET_C_Label1.TabIndex = 999
        Me.ET_C_Label1.TabStop = False
        '
        'CmdConsultar
        '
        Me.CmdConsultar.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdConsultar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdConsultar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdConsultar.Location = New System.Drawing.Point(515, 26)
        Me.CmdConsultar.Name = "CmdConsultar"
        Me.CmdConsultar.P_Cancel = False
        Me.CmdConsultar.P_Enabled = True
        Me.CmdConsultar.P_Image = Nothing
        Me.CmdConsultar.P_ImageIndex = 0
        Me.CmdConsultar.P_ImageNative = Nothing
        Me.CmdConsultar.P_TabStop = False
        Me.CmdConsultar.P_Text = "Consultar"
        Me.CmdConsultar.Size = New System.Drawing.Size(168, 22)
        Me.CmdConsultar.TabIndex = 2
        Me.CmdConsultar.TabStop = False
        '
        'ET_C_Label2
        '
        Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label2.Location = New System.Drawing.Point(295, 8)
        Me.ET_C_Label2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ET_C_Label2.Name = "ET_C_Label2"
        Me.ET_C_Label2.P_AsocitedChk = False
        Me.ET_C_Label2.P_CurrentValue = Nothing
        Me.ET_C_Label2.P_DBField = Nothing
        Me.ET_C_Label2.P_DBFieldType = 0
        Me.ET_C_Label2.P_DBId = 0
        Me.ET_C_Label2.P_DbTable = Nothing
        Me.ET_C_Label2.P_DefaultValue = Nothing
        Me.ET_C_Label2.P_Enabled = True
        Me.ET_C_Label2.P_IgnoreUpdates = False
        Me.ET_C_Label2.P_IgnoreValidation = False
        Me.ET_C_Label2.P_InitialValue = Nothing
        Me.ET_C_Label2.P_LanguageId = 0
        Me.ET_C_Label2.P_MaxLength = 0
        Me.ET_C_Label2.P_NoSaveIfEmpty = False
        Me.ET_C_Label2.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label2.P_NotifyErrors = True
        Me.ET_C_Label2.P_SecurityId = 0
        Me.ET_C_Label2.P_SetCaption = False
        Me.ET_C_Label2.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label2.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label2.P_Text = "Ejercicio"
        Me.ET_C_Label2.P_Transparent = False
        Me.ET_C_Label2.P_ValidOk = False
        Me.ET_C_Label2.Size = New System.Drawing.Size(57, 16)
        Me.ET_C_Label2.TabIndex = 999
        Me.ET_C_Label2.TabStop = False
        '
        'GrdResultados
        '
        Me.GrdResultados.AllowEditing = False
        Me.GrdResultados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdResultados.ColumnInfo = "0,0,0,0,0,95,Columns:"
        Me.GrdResultados.Location = New System.Drawing.Point(9, 79)
        Me.GrdResultados.Name = "GrdResultados"
        Me.GrdResultados.Rows.DefaultSize = 19
        Me.GrdResultados.Size = New System.Drawing.Size(922, 366)
        Me.GrdResultados.TabIndex = 8
        Me.GrdResultados.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtOpen, Me.BtExcel, Me.BtCsv, Me.BtXml, Me.ToolStripSeparator7, Me.BtRecoverCSV, Me.Thermo, Me.txt_Mensaje})
        Me.ToolStrip1.Location = New System.Drawing.Point(9, 51)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(922, 25)
        Me.ToolStrip1.TabIndex = 9
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BtOpen
        '
        Me.BtOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtOpen.Enabled = False
        Me.BtOpen.Image = My.Resources.Resources.open
        Me.BtOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtOpen.Name = "BtOpen"
        Me.BtOpen.Size = New System.Drawing.Size(23, 22)
        Me.BtOpen.Text = "Abrir elemento"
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
        'BtXml
        '
        Me.BtXml.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtXml.Enabled = False
        Me.BtXml.Image = My.Resources.Resources.xml
        Me.BtXml.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtXml.Name = "BtXml"
        Me.BtXml.Size = New System.Drawing.Size(23, 22)
        Me.BtXml.Text = "Guardar Xml recibido"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'BtRecoverCSV
        '
        Me.BtRecoverCSV.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtRecoverCSV.Enabled = False
        Me.BtRecoverCSV.Image = My.Resources.Resources.recover
        Me.BtRecoverCSV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtRecoverCSV.Name = "BtRecoverCSV"
        Me.BtRecoverCSV.Size = New System.Drawing.Size(23, 22)
        Me.BtRecoverCSV.Text = "ToolStripButton1"
        Me.BtRecoverCSV.ToolTipText = "Recuperar CSV"
        '
        'Thermo
        '
        Me.Thermo.Name = "Thermo"
        Me.Thermo.Size = New System.Drawing.Size(200, 22)
        Me.Thermo.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.Thermo.Visible = False
        '
        'txt_Mensaje
        '
        Me.txt_Mensaje.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Mensaje.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.txt_Mensaje.Name = "txt_Mensaje"
        Me.txt_Mensaje.Size = New System.Drawing.Size(106, 22)
        Me.txt_Mensaje.Text = "Mensaje Invisible"
        Me.txt_Mensaje.Visible = False
        '
        'LblModoEnvio
        '
        Me.LblModoEnvio.AutoSize = True
        Me.LblModoEnvio.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblModoEnvio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblModoEnvio.Location = New System.Drawing.Point(686, 32)
        Me.LblModoEnvio.Name = "LblModoEnvio"
        Me.LblModoEnvio.P_AsocitedChk = False
        Me.LblModoEnvio.P_CurrentValue = Nothing
        Me.LblModoEnvio.P_DBField = Nothing
        Me.LblModoEnvio.P_DBFieldType = 0
        Me.LblModoEnvio.P_DBId = 0
        Me.LblModoEnvio.P_DbTable = Nothing
        Me.LblModoEnvio.P_DefaultValue = Nothing
        Me.LblModoEnvio.P_Enabled = True
        Me.LblModoEnvio.P_IgnoreUpdates = False
        Me.LblModoEnvio.P_IgnoreValidation = False
        Me.LblModoEnvio.P_InitialValue = Nothing
        Me.LblModoEnvio.P_LanguageId = 0
        Me.LblModoEnvio.P_MaxLength = 0
        Me.LblModoEnvio.P_NoSaveIfEmpty = False
        Me.LblModoEnvio.P_NoSaveIfEmptyCaption = Nothing
        Me.LblModoEnvio.P_NotifyErrors = True
        Me.LblModoEnvio.P_SecurityId = 0
        Me.LblModoEnvio.P_SetCaption = False
        Me.LblModoEnvio.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblModoEnvio.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblModoEnvio.P_Text = "Modo comunicaciones:"
        Me.LblModoEnvio.P_Transparent = False
        Me.LblModoEnvio.P_ValidOk = False
        Me.LblModoEnvio.Size = New System.Drawing.Size(136, 16)
        Me.LblModoEnvio.TabIndex = 999
        Me.LblModoEnvio.TabStop = False
        '
        'TxtEjercicio
        '
        Me.TxtEjercicio.BackColor = System.Drawing.Color.White
        Me.TxtEjercicio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicio.Location = New System.Drawing.Point(295, 28)
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.P_AllowDuplicates = True
        Me.TxtEjercicio.P_AllowedChars = Nothing
        Me.TxtEjercicio.P_AsocitedChk = False
        Me.TxtEjercicio.P_CleanValue = CType(0, Short)
        Me.TxtEjercicio.P_CurrentValue = Nothing
        Me.TxtEjercicio.P_DBField = ""
        Me.TxtEjercicio.P_DBFieldType = 0
        Me.TxtEjercicio.P_DBId = 0
        Me.TxtEjercicio.P_DbTable = Nothing
        Me.TxtEjercicio.P_Decimals = CType(0, Short)
        Me.TxtEjercicio.P_DefaultValue = Nothing
        Me.TxtEjercicio.P_Enabled = True
        Me.TxtEjercicio.P_Format = CType(4, Short)
        Me.TxtEjercicio.P_IgnoreUpdates = False
        Me.TxtEjercicio.P_IgnoreValidation = False
        Me.TxtEjercicio.P_InitialValue = Nothing
        Me.TxtEjercicio.P_LanguageId = 0
        Me.TxtEjercicio.P_MaxLength = 4
        Me.TxtEjercicio.P_NoSaveIfEmpty = True
        Me.TxtEjercicio.P_NoSaveIfEmptyCaption = "Ejercicio"
        Me.TxtEjercicio.P_NotifyErrors = True
        Me.TxtEjercicio.P_Readonly = False
        Me.TxtEjercicio.P_SecurityId = 0
        Me.TxtEjercicio.P_SetCaption = False
        Me.TxtEjercicio.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtEjercicio.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtEjercicio.P_ValidOk = False
        Me.TxtEjercicio.Size = New System.Drawing.Size(77, 20)
        Me.TxtEjercicio.TabIndex = 1001
        '
        'CboPeriodo
        '
        Me.CboPeriodo.BackColor = System.Drawing.Color.White
        Me.CboPeriodo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboPeriodo.Location = New System.Drawing.Point(378, 27)
        Me.CboPeriodo.Name = "CboPeriodo"
        Me.CboPeriodo.P_AsocitedChk = False
        Me.CboPeriodo.P_CurrentText = Nothing
        Me.CboPeriodo.P_CurrentValue = Nothing
        Me.CboPeriodo.P_DBComboTable = Nothing
        Me.CboPeriodo.P_DBField = ""
        Me.CboPeriodo.P_DBFieldType = 0
        Me.CboPeriodo.P_DBId = 0
        Me.CboPeriodo.P_DbTable = Nothing
        Me.CboPeriodo.P_DefaultValue = Nothing
        Me.CboPeriodo.P_Enabled = True
        Me.CboPeriodo.P_FrmResultId = 0
        Me.CboPeriodo.P_IgnoreUpdates = False
        Me.CboPeriodo.P_IgnoreValidation = False
        Me.CboPeriodo.P_InitialValue = Nothing
        Me.CboPeriodo.P_LanguageId = 0
        Me.CboPeriodo.P_MaxLength = 0
        Me.CboPeriodo.P_NoSaveIfEmpty = True
        Me.CboPeriodo.P_NoSaveIfEmptyCaption = "Periodo"
        Me.CboPeriodo.P_NotifyErrors = True
        Me.CboPeriodo.P_SecurityId = 0
        Me.CboPeriodo.P_SetCaption = False
        Me.CboPeriodo.P_SourceFilter = Nothing
        Me.CboPeriodo.P_SourceTab = 1
        Me.CboPeriodo.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboPeriodo.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboPeriodo.P_TmpTable = Nothing
        Me.CboPeriodo.P_ValidOk = False
        Me.CboPeriodo.Size = New System.Drawing.Size(131, 21)
        Me.CboPeriodo.TabIndex = 1000
        '
        'LblFacturaPeriodo
        '
        Me.LblFacturaPeriodo.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblFacturaPeriodo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFacturaPeriodo.Location = New System.Drawing.Point(378, 8)
        Me.LblFacturaPeriodo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblFacturaPeriodo.Name = "LblFacturaPeriodo"
        Me.LblFacturaPeriodo.P_AsocitedChk = False
        Me.LblFacturaPeriodo.P_CurrentValue = Nothing
        Me.LblFacturaPeriodo.P_DBField = Nothing
        Me.LblFacturaPeriodo.P_DBFieldType = 0
        Me.LblFacturaPeriodo.P_DBId = 0
        Me.LblFacturaPeriodo.P_DbTable = Nothing
        Me.LblFacturaPeriodo.P_DefaultValue = Nothing
        Me.LblFacturaPeriodo.P_Enabled = True
        Me.LblFacturaPeriodo.P_IgnoreUpdates = False
        Me.LblFacturaPeriodo.P_IgnoreValidation = False
        Me.LblFacturaPeriodo.P_InitialValue = Nothing
        Me.LblFacturaPeriodo.P_LanguageId = 0
        Me.LblFacturaPeriodo.P_MaxLength = 0
        Me.LblFacturaPeriodo.P_NoSaveIfEmpty = False
        Me.LblFacturaPeriodo.P_NoSaveIfEmptyCaption = Nothing
        Me.LblFacturaPeriodo.P_NotifyErrors = True
        Me.LblFacturaPeriodo.P_SecurityId = 0
        Me.LblFacturaPeriodo.P_SetCaption = False
        Me.LblFacturaPeriodo.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblFacturaPeriodo.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblFacturaPeriodo.P_Text = "Periodo"
        Me.LblFacturaPeriodo.P_Transparent = False
        Me.LblFacturaPeriodo.P_ValidOk = False
        Me.LblFacturaPeriodo.Size = New System.Drawing.Size(101, 16)
        Me.LblFacturaPeriodo.TabIndex = 999
        Me.LblFacturaPeriodo.TabStop = False
        '
        'Com_Consultar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(940, 457)
        Me.Controls.Add(Me.LblFacturaPeriodo)
        Me.Controls.Add(Me.TxtEjercicio)
        Me.Controls.Add(Me.CboPeriodo)
        Me.Controls.Add(Me.LblModoEnvio)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GrdResultados)
        Me.Controls.Add(Me.ET_C_Label2)
        Me.Controls.Add(Me.CmdConsultar)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Controls.Add(Me.CboConsulta)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(946, 486)
        Me.Name = "Com_Consultar"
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
        Me.Text = "Consultar datos enviados"
        CType(Me.GrdResultados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
