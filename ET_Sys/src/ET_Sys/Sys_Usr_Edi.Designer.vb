Namespace ET_Sys
Partial Class Sys_Usr_Edi
    Inherits QuaneDex.ET_F_Edit

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sys_Usr_Edi))
        Dim P_UsrCgf_ET_UsrCfg As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.TabControl1 = New TormeLio.ET_C_PageFrame()
        Me.TabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.Grd_Grupos = New TormeLio.ET_C_Grid()
        Me.TabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.cbo_OtroUsuario = New TormeLio.ET_C_CboDb()
        Me.cmd_OtroUsuario = New TormeLio.ET_C_Button()
        Me.cmd_Default = New TormeLio.ET_C_Button()
        Me.lbl_3 = New TormeLio.ET_C_Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lbl_2 = New TormeLio.ET_C_Label()
        Me.lbl_1 = New TormeLio.ET_C_Label()
        Me.ctn_fcbut = New TormeLio.ET_C_ColorPicker()
        Me.ctn_bcbut = New TormeLio.ET_C_ColorPicker()
        Me.ctn_fclbl = New TormeLio.ET_C_ColorPicker()
        Me.ctn_bclbl = New TormeLio.ET_C_ColorPicker()
        Me.ctn_fcdis = New TormeLio.ET_C_ColorPicker()
        Me.ctn_bcdis = New TormeLio.ET_C_ColorPicker()
        Me.ctn_fcman = New TormeLio.ET_C_ColorPicker()
        Me.ctn_bcman = New TormeLio.ET_C_ColorPicker()
        Me.ctn_fctxt = New TormeLio.ET_C_ColorPicker()
        Me.ctn_bctxt = New TormeLio.ET_C_ColorPicker()
        Me.ctn_bcfrm = New TormeLio.ET_C_ColorPicker()
        Me.ctn_bcscr = New TormeLio.ET_C_ColorPicker()
        Me.Lbl_Color_fcbut = New TormeLio.ET_C_Label()
        Me.Lbl_Color_bcbut = New TormeLio.ET_C_Label()
        Me.Lbl_Color_fclbl = New TormeLio.ET_C_Label()
        Me.Lbl_Color_bclbl = New TormeLio.ET_C_Label()
        Me.Lbl_Color_fcdis = New TormeLio.ET_C_Label()
        Me.Lbl_Color_bcdis = New TormeLio.ET_C_Label()
        Me.Lbl_Color_fcman = New TormeLio.ET_C_Label()
        Me.Lbl_Color_bcman = New TormeLio.ET_C_Label()
        Me.Lbl_Color_fctxt = New TormeLio.ET_C_Label()
        Me.Lbl_Color_bctxt = New TormeLio.ET_C_Label()
        Me.Lbl_Color_bcfrm = New TormeLio.ET_C_Label()
        Me.Lbl_Color_bcscr = New TormeLio.ET_C_Label()
        Me.TabPage3 = New C1.Win.C1Command.C1DockingTabPage()
        Me.lbl_Empresas_Permitidas = New TormeLio.ET_C_Label()
        Me.grd_Empresas = New TormeLio.ET_C_Grid()
        Me.cbo_Empresa_Predeterminada = New TormeLio.ET_C_CboDb()
        Me.lbl_Empresa_Predeterminada = New TormeLio.ET_C_Label()
        Me.TabPage4 = New C1.Win.C1Command.C1DockingTabPage()
        Me.rdo_EmailMode = New TormeLio.ET_C_Rdo()
        Me.ET_C_Label6 = New TormeLio.ET_C_Label()
        Me.txt_Account = New TormeLio.ET_C_TextBox()
        Me.ET_C_Label5 = New TormeLio.ET_C_Label()
        Me.chk_SSL = New TormeLio.ET_C_CheckBox()
        Me.txt_LoginPass = New TormeLio.ET_C_TextBox()
        Me.txt_Port = New TormeLio.ET_C_TextBox()
        Me.ET_C_Label4 = New TormeLio.ET_C_Label()
        Me.ET_C_Label3 = New TormeLio.ET_C_Label()
        Me.txt_LoginAccount = New TormeLio.ET_C_TextBox()
        Me.ET_C_Label2 = New TormeLio.ET_C_Label()
        Me.txt_Server = New TormeLio.ET_C_TextBox()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.chk_Activo = New TormeLio.ET_C_CheckBox()
        Me.txt_NombeReal = New TormeLio.ET_C_TextBox()
        Me.lbl_NombreReal = New TormeLio.ET_C_Label()
        Me.txt_NombreRed = New TormeLio.ET_C_TextBox()
        Me.lbl_NombreRed = New TormeLio.ET_C_Label()
        Me.TxtPass = New TormeLio.ET_C_TextBox()
        Me.LblPass = New TormeLio.ET_C_Label()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.rdo_EmailMode.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(4, 128)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(825, 609)
        Me.TabControl1.TabIndex = 12
        Me.TabControl1.TabsSpacing = 5
        Me.TabControl1.VisualStyle = C1.Win.C1Command.VisualStyle.Custom
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Grd_Grupos)
        Me.TabPage1.Location = New System.Drawing.Point(0, 31)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Size = New System.Drawing.Size(825, 578)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Grupos a los que pertenece el usuario"
        '
        'Grd_Grupos
        '
        Me.Grd_Grupos.BackColor = System.Drawing.Color.White
        Me.Grd_Grupos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd_Grupos.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grd_Grupos.Location = New System.Drawing.Point(4, 5)
        Me.Grd_Grupos.Margin = New System.Windows.Forms.Padding(6)
        Me.Grd_Grupos.Name = "Grd_Grupos"
        Me.Grd_Grupos.P_AllowColDragging = True
        Me.Grd_Grupos.P_AllowSorting = True
        Me.Grd_Grupos.P_AsocitedChk = False
        Me.Grd_Grupos.P_AutoRefresh = True
        Me.Grd_Grupos.P_CurrentRow = 0
        Me.Grd_Grupos.P_CurrentValue = Nothing
        Me.Grd_Grupos.P_DBField = Nothing
        Me.Grd_Grupos.P_DBFieldType = 0
        Me.Grd_Grupos.P_DBId = 0
        Me.Grd_Grupos.P_DbTable = Nothing
        Me.Grd_Grupos.P_DefaultValue = Nothing
        Me.Grd_Grupos.P_DragDrop = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.Grd_Grupos.P_Enabled = True
        Me.Grd_Grupos.P_GrdColumnImages = Nothing
        Me.Grd_Grupos.P_GrdColumns = New String(-1) {}
        Me.Grd_Grupos.P_GrdColumnStyles = New String(-1) {}
        Me.Grd_Grupos.P_GrdColumnWidths = New Integer(-1) {}
        Me.Grd_Grupos.P_GrdFields.Add(CType(resources.GetObject("Grd_Grupos.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.Grd_Grupos.P_GrdFields.Add(CType(resources.GetObject("Grd_Grupos.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.Grd_Grupos.P_GrdHeaders = New String(-1) {}
        Me.Grd_Grupos.P_GrdIdColumn = "syg_id"
        Me.Grd_Grupos.P_GrdImageList = Nothing
        Me.Grd_Grupos.P_GrdTable = Nothing
        Me.Grd_Grupos.P_IgnoreUpdates = False
        Me.Grd_Grupos.P_IgnoreValidation = False
        Me.Grd_Grupos.P_InitialValue = Nothing
        Me.Grd_Grupos.P_LanguageId = 0
        Me.Grd_Grupos.P_MaxLength = 0
        Me.Grd_Grupos.P_NoSaveIfEmpty = False
        Me.Grd_Grupos.P_NoSaveIfEmptyCaption = Nothing
        Me.Grd_Grupos.P_NotifyErrors = True
        Me.Grd_Grupos.P_SecurityId = 0
        Me.Grd_Grupos.P_SelectedId = 0
        Me.Grd_Grupos.P_SetCaption = False
        Me.Grd_Grupos.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Grd_Grupos.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Grd_Grupos.P_ValidOk = False
        Me.Grd_Grupos.Size = New System.Drawing.Size(817, 568)
        Me.Grd_Grupos.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cbo_OtroUsuario)
        Me.TabPage2.Controls.Add(Me.cmd_OtroUsuario)
        Me.TabPage2.Controls.Add(Me.cmd_Default)
        Me.TabPage2.Controls.Add(Me.lbl_3)
        Me.TabPage2.Controls.Add(Me.PictureBox1)
        Me.TabPage2.Controls.Add(Me.lbl_2)
        Me.TabPage2.Controls.Add(Me.lbl_1)
        Me.TabPage2.Controls.Add(Me.ctn_fcbut)
        Me.TabPage2.Controls.Add(Me.ctn_bcbut)
        Me.TabPage2.Controls.Add(Me.ctn_fclbl)
        Me.TabPage2.Controls.Add(Me.ctn_bclbl)
        Me.TabPage2.Controls.Add(Me.ctn_fcdis)
        Me.TabPage2.Controls.Add(Me.ctn_bcdis)
        Me.TabPage2.Controls.Add(Me.ctn_fcman)
        Me.TabPage2.Controls.Add(Me.ctn_bcman)
        Me.TabPage2.Controls.Add(Me.ctn_fctxt)
        Me.TabPage2.Controls.Add(Me.ctn_bctxt)
        Me.TabPage2.Controls.Add(Me.ctn_bcfrm)
        Me.TabPage2.Controls.Add(Me.ctn_bcscr)
        Me.TabPage2.Controls.Add(Me.Lbl_Color_fcbut)
        Me.TabPage2.Controls.Add(Me.Lbl_Color_bcbut)
        Me.TabPage2.Controls.Add(Me.Lbl_Color_fclbl)
        Me.TabPage2.Controls.Add(Me.Lbl_Color_bclbl)
        Me.TabPage2.Controls.Add(Me.Lbl_Color_fcdis)
        Me.TabPage2.Controls.Add(Me.Lbl_Color_bcdis)
        Me.TabPage2.Controls.Add(Me.Lbl_Color_fcman)
        Me.TabPage2.Controls.Add(Me.Lbl_Color_bcman)
        Me.TabPage2.Controls.Add(Me.Lbl_Color_fctxt)
        Me.TabPage2.Controls.Add(Me.Lbl_Color_bctxt)
        Me.TabPage2.Controls.Add(Me.Lbl_Color_bcfrm)
        Me.TabPage2.Controls.Add(Me.Lbl_Color_bcscr)
        Me.TabPage2.Location = New System.Drawing.Point(0, 31)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Size = New System.Drawing.Size(825, 578)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Colores"
        '
        'cbo_OtroUsuario
        '
        Me.cbo_OtroUsuario.BackColor = System.Drawing.Color.White
        Me.cbo_OtroUsuario.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_OtroUsuario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cbo_OtroUsuario.Location = New System.Drawing.Point(424, 512)
        Me.cbo_OtroUsuario.Margin = New System.Windows.Forms.Padding(6)
        Me.cbo_OtroUsuario.Name = "cbo_OtroUsuario"
        Me.cbo_OtroUsuario.P_AddEmptyValue = False
        Me.cbo_OtroUsuario.P_AsocitedChk = False
        Me.cbo_OtroUsuario.P_CurrentText = Nothing
        Me.cbo_OtroUsuario.P_CurrentValue = Nothing
        Me.cbo_OtroUsuario.P_DBComboTable = Nothing
        Me.cbo_OtroUsuario.P_DBField = Nothing
        Me.cbo_OtroUsuario.P_DBFieldType = 0
        Me.cbo_OtroUsuario.P_DBId = 0
        Me.cbo_OtroUsuario.P_DbTable = Nothing
        Me.cbo_OtroUsuario.P_DefaultValue = "0"
        Me.cbo_OtroUsuario.P_Enabled = True
        Me.cbo_OtroUsuario.P_IgnoreUpdates = True
        Me.cbo_OtroUsuario.P_IgnoreValidation = False
        Me.cbo_OtroUsuario.P_InitialValue = Nothing
        Me.cbo_OtroUsuario.P_LanguageId = 0
        Me.cbo_OtroUsuario.P_ManualReset = False
        Me.cbo_OtroUsuario.P_MaxLength = 0
        Me.cbo_OtroUsuario.P_NoSaveIfEmpty = False
        Me.cbo_OtroUsuario.P_NoSaveIfEmptyCaption = Nothing
        Me.cbo_OtroUsuario.P_NotifyErrors = True
        Me.cbo_OtroUsuario.P_SecurityId = 0
        Me.cbo_OtroUsuario.P_SetCaption = False
        Me.cbo_OtroUsuario.P_SourceOkToAdd = False
        Me.cbo_OtroUsuario.P_SourceSQL = "select syu_id,syu_name from SYS_USER order by syu_name"
        Me.cbo_OtroUsuario.P_StaticBackColor = System.Drawing.Color.Empty
        Me.cbo_OtroUsuario.P_StaticForeColor = System.Drawing.Color.Empty
        Me.cbo_OtroUsuario.P_ValidOk = False
        Me.cbo_OtroUsuario.Size = New System.Drawing.Size(363, 32)
        Me.cbo_OtroUsuario.TabIndex = 1
        '
        'cmd_OtroUsuario
        '
        Me.cmd_OtroUsuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_OtroUsuario.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_OtroUsuario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_OtroUsuario.Location = New System.Drawing.Point(16, 512)
        Me.cmd_OtroUsuario.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmd_OtroUsuario.Name = "cmd_OtroUsuario"
        Me.cmd_OtroUsuario.P_Cancel = False
        Me.cmd_OtroUsuario.P_Enabled = True
        Me.cmd_OtroUsuario.P_Image = Nothing
        Me.cmd_OtroUsuario.P_ImageIndex = 0
        Me.cmd_OtroUsuario.P_ImageNative = Nothing
        Me.cmd_OtroUsuario.P_TabStop = False
        Me.cmd_OtroUsuario.P_Text = "Cargar configuración del usuario ........"
        Me.cmd_OtroUsuario.Size = New System.Drawing.Size(393, 34)
        Me.cmd_OtroUsuario.TabIndex = 2
        Me.cmd_OtroUsuario.TabStop = False
        '
        'cmd_Default
        '
        Me.cmd_Default.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Default.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Default.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Default.Location = New System.Drawing.Point(16, 469)
        Me.cmd_Default.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmd_Default.Name = "cmd_Default"
        Me.cmd_Default.P_Cancel = False
        Me.cmd_Default.P_Enabled = True
        Me.cmd_Default.P_Image = Nothing
        Me.cmd_Default.P_ImageIndex = 0
        Me.cmd_Default.P_ImageNative = Nothing
        Me.cmd_Default.P_TabStop = False
        Me.cmd_Default.P_Text = "Restablecer colores predeterminados"
        Me.cmd_Default.Size = New System.Drawing.Size(393, 34)
        Me.cmd_Default.TabIndex = 0
        Me.cmd_Default.TabStop = False
        '
        'lbl_3
        '
        Me.lbl_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.lbl_3.Location = New System.Drawing.Point(44, 71)
        Me.lbl_3.Margin = New System.Windows.Forms.Padding(6)
        Me.lbl_3.Name = "lbl_3"
        Me.lbl_3.P_AsocitedChk = False
        Me.lbl_3.P_CurrentValue = Nothing
        Me.lbl_3.P_DBField = Nothing
        Me.lbl_3.P_DBFieldType = 0
        Me.lbl_3.P_DBId = 0
        Me.lbl_3.P_DbTable = Nothing
        Me.lbl_3.P_DefaultValue = Nothing
        Me.lbl_3.P_Enabled = True
        Me.lbl_3.P_IgnoreUpdates = False
        Me.lbl_3.P_IgnoreValidation = False
        Me.lbl_3.P_InitialValue = Nothing
        Me.lbl_3.P_LanguageId = 0
        Me.lbl_3.P_MaxLength = 0
        Me.lbl_3.P_NoSaveIfEmpty = False
        Me.lbl_3.P_NoSaveIfEmptyCaption = Nothing
        Me.lbl_3.P_NotifyErrors = True
        Me.lbl_3.P_SecurityId = 0
        Me.lbl_3.P_SetCaption = False
        Me.lbl_3.P_StaticBackColor = System.Drawing.Color.Empty
        Me.lbl_3.P_StaticForeColor = System.Drawing.Color.Empty
        Me.lbl_3.P_Text = "Nota: es conveniente que el color de fondo ""texto"" sea igual al de los ""formulari" & _
    "os"""
        Me.lbl_3.P_Transparent = False
        Me.lbl_3.P_ValidOk = False
        Me.lbl_3.Size = New System.Drawing.Size(750, 23)
        Me.lbl_3.TabIndex = 999
        Me.lbl_3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.bmp_Recordatorio
        Me.PictureBox1.Location = New System.Drawing.Point(16, 69)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 26
        Me.PictureBox1.TabStop = False
        '
        'lbl_2
        '
        Me.lbl_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.lbl_2.Location = New System.Drawing.Point(16, 37)
        Me.lbl_2.Margin = New System.Windows.Forms.Padding(6)
        Me.lbl_2.Name = "lbl_2"
        Me.lbl_2.P_AsocitedChk = False
        Me.lbl_2.P_CurrentValue = Nothing
        Me.lbl_2.P_DBField = Nothing
        Me.lbl_2.P_DBFieldType = 0
        Me.lbl_2.P_DBId = 0
        Me.lbl_2.P_DbTable = Nothing
        Me.lbl_2.P_DefaultValue = Nothing
        Me.lbl_2.P_Enabled = True
        Me.lbl_2.P_IgnoreUpdates = False
        Me.lbl_2.P_IgnoreValidation = False
        Me.lbl_2.P_InitialValue = Nothing
        Me.lbl_2.P_LanguageId = 0
        Me.lbl_2.P_MaxLength = 0
        Me.lbl_2.P_NoSaveIfEmpty = False
        Me.lbl_2.P_NoSaveIfEmptyCaption = Nothing
        Me.lbl_2.P_NotifyErrors = True
        Me.lbl_2.P_SecurityId = 0
        Me.lbl_2.P_SetCaption = False
        Me.lbl_2.P_StaticBackColor = System.Drawing.Color.Empty
        Me.lbl_2.P_StaticForeColor = System.Drawing.Color.Empty
        Me.lbl_2.P_Text = "puede arrastrar el color de un objeto sobre otro objeto."
        Me.lbl_2.P_Transparent = False
        Me.lbl_2.P_ValidOk = False
        Me.lbl_2.Size = New System.Drawing.Size(771, 23)
        Me.lbl_2.TabIndex = 999
        Me.lbl_2.TabStop = False
        '
        'lbl_1
        '
        Me.lbl_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.lbl_1.Location = New System.Drawing.Point(16, 14)
        Me.lbl_1.Margin = New System.Windows.Forms.Padding(6)
        Me.lbl_1.Name = "lbl_1"
        Me.lbl_1.P_AsocitedChk = False
        Me.lbl_1.P_CurrentValue = Nothing
        Me.lbl_1.P_DBField = Nothing
        Me.lbl_1.P_DBFieldType = 0
        Me.lbl_1.P_DBId = 0
        Me.lbl_1.P_DbTable = Nothing
        Me.lbl_1.P_DefaultValue = Nothing
        Me.lbl_1.P_Enabled = True
        Me.lbl_1.P_IgnoreUpdates = False
        Me.lbl_1.P_IgnoreValidation = False
        Me.lbl_1.P_InitialValue = Nothing
        Me.lbl_1.P_LanguageId = 0
        Me.lbl_1.P_MaxLength = 0
        Me.lbl_1.P_NoSaveIfEmpty = False
        Me.lbl_1.P_NoSaveIfEmptyCaption = Nothing
        Me.lbl_1.P_NotifyErrors = True
        Me.lbl_1.P_SecurityId = 0
        Me.lbl_1.P_SetCaption = False
        Me.lbl_1.P_StaticBackColor = System.Drawing.Color.Empty
        Me.lbl_1.P_StaticForeColor = System.Drawing.Color.Empty
        Me.lbl_1.P_Text = "Haga un doble-click sobre el cuadrado para cambiar el color del objeto.  Con el b" & _
    "otón "
        Me.lbl_1.P_Transparent = False
        Me.lbl_1.P_ValidOk = False
        Me.lbl_1.Size = New System.Drawing.Size(771, 23)
        Me.lbl_1.TabIndex = 999
        Me.lbl_1.TabStop = False
        '
        'ctn_fcbut
        '
        Me.ctn_fcbut.AllowDrop = True
        Me.ctn_fcbut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_fcbut.Location = New System.Drawing.Point(754, 295)
        Me.ctn_fcbut.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.ctn_fcbut.Name = "ctn_fcbut"
        Me.ctn_fcbut.Size = New System.Drawing.Size(32, 31)
        Me.ctn_fcbut.TabIndex = 11
        '
        'ctn_bcbut
        '
        Me.ctn_bcbut.AllowDrop = True
        Me.ctn_bcbut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_bcbut.Location = New System.Drawing.Point(754, 243)
        Me.ctn_bcbut.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.ctn_bcbut.Name = "ctn_bcbut"
        Me.ctn_bcbut.Size = New System.Drawing.Size(32, 31)
        Me.ctn_bcbut.TabIndex = 10
        '
        'ctn_fclbl
        '
        Me.ctn_fclbl.AllowDrop = True
        Me.ctn_fclbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_fclbl.Location = New System.Drawing.Point(754, 191)
        Me.ctn_fclbl.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.ctn_fclbl.Name = "ctn_fclbl"
        Me.ctn_fclbl.Size = New System.Drawing.Size(32, 31)
        Me.ctn_fclbl.TabIndex = 9
        '
        'ctn_bclbl
        '
        Me.ctn_bclbl.AllowDrop = True
        Me.ctn_bclbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_bclbl.Location = New System.Drawing.Point(754, 138)
        Me.ctn_bclbl.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.ctn_bclbl.Name = "ctn_bclbl"
        Me.ctn_bclbl.Size = New System.Drawing.Size(32, 31)
        Me.ctn_bclbl.TabIndex = 8
        '
        'ctn_fcdis
        '
        Me.ctn_fcdis.AllowDrop = True
        Me.ctn_fcdis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_fcdis.Location = New System.Drawing.Point(412, 400)
        Me.ctn_fcdis.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.ctn_fcdis.Name = "ctn_fcdis"
        Me.ctn_fcdis.Size = New System.Drawing.Size(32, 31)
        Me.ctn_fcdis.TabIndex = 7
        '
        'ctn_bcdis
        '
        Me.ctn_bcdis.AllowDrop = True
        Me.ctn_bcdis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_bcdis.Location = New System.Drawing.Point(412, 348)
        Me.ctn_bcdis.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.ctn_bcdis.Name = "ctn_bcdis"
        Me.ctn_bcdis.Size = New System.Drawing.Size(32, 31)
        Me.ctn_bcdis.TabIndex = 6
        '
        'ctn_fcman
        '
        Me.ctn_fcman.AllowDrop = True
        Me.ctn_fcman.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_fcman.Location = New System.Drawing.Point(412, 295)
        Me.ctn_fcman.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.ctn_fcman.Name = "ctn_fcman"
        Me.ctn_fcman.Size = New System.Drawing.Size(32, 31)
        Me.ctn_fcman.TabIndex = 5
        '
        'ctn_bcman
        '
        Me.ctn_bcman.AllowDrop = True
        Me.ctn_bcman.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_bcman.Location = New System.Drawing.Point(412, 243)
        Me.ctn_bcman.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.ctn_bcman.Name = "ctn_bcman"
        Me.ctn_bcman.Size = New System.Drawing.Size(32, 31)
        Me.ctn_bcman.TabIndex = 4
        '
        'ctn_fctxt
        '
        Me.ctn_fctxt.AllowDrop = True
        Me.ctn_fctxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_fctxt.Location = New System.Drawing.Point(412, 191)
        Me.ctn_fctxt.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.ctn_fctxt.Name = "ctn_fctxt"
        Me.ctn_fctxt.Size = New System.Drawing.Size(32, 31)
        Me.ctn_fctxt.TabIndex = 3
        '
        'ctn_bctxt
        '
        Me.ctn_bctxt.AllowDrop = True
        Me.ctn_bctxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_bctxt.Location = New System.Drawing.Point(412, 138)
        Me.ctn_bctxt.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.ctn_bctxt.Name = "ctn_bctxt"
        Me.ctn_bctxt.Size = New System.Drawing.Size(32, 31)
        Me.ctn_bctxt.TabIndex = 2
        '
        'ctn_bcfrm
        '
        Me.ctn_bcfrm.AllowDrop = True
        Me.ctn_bcfrm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_bcfrm.Location = New System.Drawing.Point(754, 400)
        Me.ctn_bcfrm.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.ctn_bcfrm.Name = "ctn_bcfrm"
        Me.ctn_bcfrm.Size = New System.Drawing.Size(32, 31)
        Me.ctn_bcfrm.TabIndex = 1
        '
        'ctn_bcscr
        '
        Me.ctn_bcscr.AllowDrop = True
        Me.ctn_bcscr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_bcscr.Location = New System.Drawing.Point(754, 348)
        Me.ctn_bcscr.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.ctn_bcscr.Name = "ctn_bcscr"
        Me.ctn_bcscr.Size = New System.Drawing.Size(32, 31)
        Me.ctn_bcscr.TabIndex = 0
        '
        'Lbl_Color_fcbut
        '
        Me.Lbl_Color_fcbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_fcbut.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_fcbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_fcbut.Location = New System.Drawing.Point(472, 295)
        Me.Lbl_Color_fcbut.Margin = New System.Windows.Forms.Padding(6)
        Me.Lbl_Color_fcbut.Name = "Lbl_Color_fcbut"
        Me.Lbl_Color_fcbut.P_AsocitedChk = False
        Me.Lbl_Color_fcbut.P_CurrentValue = Nothing
        Me.Lbl_Color_fcbut.P_DBField = Nothing
        Me.Lbl_Color_fcbut.P_DBFieldType = 0
        Me.Lbl_Color_fcbut.P_DBId = 0
        Me.Lbl_Color_fcbut.P_DbTable = Nothing
        Me.Lbl_Color_fcbut.P_DefaultValue = Nothing
        Me.Lbl_Color_fcbut.P_Enabled = True
        Me.Lbl_Color_fcbut.P_IgnoreUpdates = False
        Me.Lbl_Color_fcbut.P_IgnoreValidation = False
        Me.Lbl_Color_fcbut.P_InitialValue = Nothing
        Me.Lbl_Color_fcbut.P_LanguageId = 0
        Me.Lbl_Color_fcbut.P_MaxLength = 0
        Me.Lbl_Color_fcbut.P_NoSaveIfEmpty = False
        Me.Lbl_Color_fcbut.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_fcbut.P_NotifyErrors = True
        Me.Lbl_Color_fcbut.P_SecurityId = 0
        Me.Lbl_Color_fcbut.P_SetCaption = False
        Me.Lbl_Color_fcbut.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Lbl_Color_fcbut.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Lbl_Color_fcbut.P_Text = "Color de texto botones ................................."
        Me.Lbl_Color_fcbut.P_Transparent = False
        Me.Lbl_Color_fcbut.P_ValidOk = False
        Me.Lbl_Color_fcbut.Size = New System.Drawing.Size(273, 23)
        Me.Lbl_Color_fcbut.TabIndex = 999
        Me.Lbl_Color_fcbut.TabStop = False
        '
        'Lbl_Color_bcbut
        '
        Me.Lbl_Color_bcbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_bcbut.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_bcbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_bcbut.Location = New System.Drawing.Point(472, 243)
        Me.Lbl_Color_bcbut.Margin = New System.Windows.Forms.Padding(6)
        Me.Lbl_Color_bcbut.Name = "Lbl_Color_bcbut"
        Me.Lbl_Color_bcbut.P_AsocitedChk = False
        Me.Lbl_Color_bcbut.P_CurrentValue = Nothing
        Me.Lbl_Color_bcbut.P_DBField = Nothing
        Me.Lbl_Color_bcbut.P_DBFieldType = 0
        Me.Lbl_Color_bcbut.P_DBId = 0
        Me.Lbl_Color_bcbut.P_DbTable = Nothing
        Me.Lbl_Color_bcbut.P_DefaultValue = Nothing
        Me.Lbl_Color_bcbut.P_Enabled = True
        Me.Lbl_Color_bcbut.P_IgnoreUpdates = False
        Me.Lbl_Color_bcbut.P_IgnoreValidation = False
        Me.Lbl_Color_bcbut.P_InitialValue = Nothing
        Me.Lbl_Color_bcbut.P_LanguageId = 0
        Me.Lbl_Color_bcbut.P_MaxLength = 0
        Me.Lbl_Color_bcbut.P_NoSaveIfEmpty = False
        Me.Lbl_Color_bcbut.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_bcbut.P_NotifyErrors = True
        Me.Lbl_Color_bcbut.P_SecurityId = 0
        Me.Lbl_Color_bcbut.P_SetCaption = False
        Me.Lbl_Color_bcbut.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Lbl_Color_bcbut.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Lbl_Color_bcbut.P_Text = "Color de fondo botones ................................"
        Me.Lbl_Color_bcbut.P_Transparent = False
        Me.Lbl_Color_bcbut.P_ValidOk = False
        Me.Lbl_Color_bcbut.Size = New System.Drawing.Size(273, 23)
        Me.Lbl_Color_bcbut.TabIndex = 999
        Me.Lbl_Color_bcbut.TabStop = False
        '
        'Lbl_Color_fclbl
        '
        Me.Lbl_Color_fclbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_fclbl.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_fclbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_fclbl.Location = New System.Drawing.Point(472, 191)
        Me.Lbl_Color_fclbl.Margin = New System.Windows.Forms.Padding(6)
        Me.Lbl_Color_fclbl.Name = "Lbl_Color_fclbl"
        Me.Lbl_Color_fclbl.P_AsocitedChk = False
        Me.Lbl_Color_fclbl.P_CurrentValue = Nothing
        Me.Lbl_Color_fclbl.P_DBField = Nothing
        Me.Lbl_Color_fclbl.P_DBFieldType = 0
        Me.Lbl_Color_fclbl.P_DBId = 0
        Me.Lbl_Color_fclbl.P_DbTable = Nothing
        Me.Lbl_Color_fclbl.P_DefaultValue = Nothing
        Me.Lbl_Color_fclbl.P_Enabled = True
        Me.Lbl_Color_fclbl.P_IgnoreUpdates = False
        Me.Lbl_Color_fclbl.P_IgnoreValidation = False
        Me.Lbl_Color_fclbl.P_InitialValue = Nothing
        Me.Lbl_Color_fclbl.P_LanguageId = 0
        Me.Lbl_Color_fclbl.P_MaxLength = 0
        Me.Lbl_Color_fclbl.P_NoSaveIfEmpty = False
        Me.Lbl_Color_fclbl.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_fclbl.P_NotifyErrors = True
        Me.Lbl_Color_fclbl.P_SecurityId = 0
        Me.Lbl_Color_fclbl.P_SetCaption = False
        Me.Lbl_Color_fclbl.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Lbl_Color_fclbl.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Lbl_Color_fclbl.P_Text = "Color de texto texto ....................................."
        Me.Lbl_Color_fclbl.P_Transparent = False
        Me.Lbl_Color_fclbl.P_ValidOk = False
        Me.Lbl_Color_fclbl.Size = New System.Drawing.Size(273, 23)
        Me.Lbl_Color_fclbl.TabIndex = 999
        Me.Lbl_Color_fclbl.TabStop = False
        '
        'Lbl_Color_bclbl
        '
        Me.Lbl_Color_bclbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_bclbl.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_bclbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_bclbl.Location = New System.Drawing.Point(472, 138)
        Me.Lbl_Color_bclbl.Margin = New System.Windows.Forms.Padding(6)
        Me.Lbl_Color_bclbl.Name = "Lbl_Color_bclbl"
        Me.Lbl_Color_bclbl.P_AsocitedChk = False
        Me.Lbl_Color_bclbl.P_CurrentValue = Nothing
        Me.Lbl_Color_bclbl.P_DBField = Nothing
        Me.Lbl_Color_bclbl.P_DBFieldType = 0
        Me.Lbl_Color_bclbl.P_DBId = 0
        Me.Lbl_Color_bclbl.P_DbTable = Nothing
        Me.Lbl_Color_bclbl.P_DefaultValue = Nothing
        Me.Lbl_Color_bclbl.P_Enabled = True
        Me.Lbl_Color_bclbl.P_IgnoreUpdates = False
        Me.Lbl_Color_bclbl.P_IgnoreValidation = False
        Me.Lbl_Color_bclbl.P_InitialValue = Nothing
        Me.Lbl_Color_bclbl.P_LanguageId = 0
        Me.Lbl_Color_bclbl.P_MaxLength = 0
        Me.Lbl_Color_bclbl.P_NoSaveIfEmpty = False
        Me.Lbl_Color_bclbl.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_bclbl.P_NotifyErrors = True
        Me.Lbl_Color_bclbl.P_SecurityId = 0
        Me.Lbl_Color_bclbl.P_SetCaption = False
        Me.Lbl_Color_bclbl.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Lbl_Color_bclbl.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Lbl_Color_bclbl.P_Text = "Color de fondo texto ...................................."
        Me.Lbl_Color_bclbl.P_Transparent = False
        Me.Lbl_Color_bclbl.P_ValidOk = False
        Me.Lbl_Color_bclbl.Size = New System.Drawing.Size(273, 23)
        Me.Lbl_Color_bclbl.TabIndex = 999
        Me.Lbl_Color_bclbl.TabStop = False
        '
        'Lbl_Color_fcdis
        '
        Me.Lbl_Color_fcdis.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_fcdis.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_fcdis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_fcdis.Location = New System.Drawing.Point(16, 400)
        Me.Lbl_Color_fcdis.Margin = New System.Windows.Forms.Padding(6)
        Me.Lbl_Color_fcdis.Name = "Lbl_Color_fcdis"
        Me.Lbl_Color_fcdis.P_AsocitedChk = False
        Me.Lbl_Color_fcdis.P_CurrentValue = Nothing
        Me.Lbl_Color_fcdis.P_DBField = Nothing
        Me.Lbl_Color_fcdis.P_DBFieldType = 0
        Me.Lbl_Color_fcdis.P_DBId = 0
        Me.Lbl_Color_fcdis.P_DbTable = Nothing
        Me.Lbl_Color_fcdis.P_DefaultValue = Nothing
        Me.Lbl_Color_fcdis.P_Enabled = True
        Me.Lbl_Color_fcdis.P_IgnoreUpdates = False
        Me.Lbl_Color_fcdis.P_IgnoreValidation = False
        Me.Lbl_Color_fcdis.P_InitialValue = Nothing
        Me.Lbl_Color_fcdis.P_LanguageId = 0
        Me.Lbl_Color_fcdis.P_MaxLength = 0
        Me.Lbl_Color_fcdis.P_NoSaveIfEmpty = False
        Me.Lbl_Color_fcdis.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_fcdis.P_NotifyErrors = True
        Me.Lbl_Color_fcdis.P_SecurityId = 0
        Me.Lbl_Color_fcdis.P_SetCaption = False
        Me.Lbl_Color_fcdis.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Lbl_Color_fcdis.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Lbl_Color_fcdis.P_Text = "Color de texto campos deshabilitados ............."
        Me.Lbl_Color_fcdis.P_Transparent = False
        Me.Lbl_Color_fcdis.P_ValidOk = False
        Me.Lbl_Color_fcdis.Size = New System.Drawing.Size(390, 23)
        Me.Lbl_Color_fcdis.TabIndex = 999
        Me.Lbl_Color_fcdis.TabStop = False
        '
        'Lbl_Color_bcdis
        '
        Me.Lbl_Color_bcdis.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_bcdis.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_bcdis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_bcdis.Location = New System.Drawing.Point(16, 348)
        Me.Lbl_Color_bcdis.Margin = New System.Windows.Forms.Padding(6)
        Me.Lbl_Color_bcdis.Name = "Lbl_Color_bcdis"
        Me.Lbl_Color_bcdis.P_AsocitedChk = False
        Me.Lbl_Color_bcdis.P_CurrentValue = Nothing
        Me.Lbl_Color_bcdis.P_DBField = Nothing
        Me.Lbl_Color_bcdis.P_DBFieldType = 0
        Me.Lbl_Color_bcdis.P_DBId = 0
        Me.Lbl_Color_bcdis.P_DbTable = Nothing
        Me.Lbl_Color_bcdis.P_DefaultValue = Nothing
        Me.Lbl_Color_bcdis.P_Enabled = True
        Me.Lbl_Color_bcdis.P_IgnoreUpdates = False
        Me.Lbl_Color_bcdis.P_IgnoreValidation = False
        Me.Lbl_Color_bcdis.P_InitialValue = Nothing
        Me.Lbl_Color_bcdis.P_LanguageId = 0
        Me.Lbl_Color_bcdis.P_MaxLength = 0
        Me.Lbl_Color_bcdis.P_NoSaveIfEmpty = False
        Me.Lbl_Color_bcdis.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_bcdis.P_NotifyErrors = True
        Me.Lbl_Color_bcdis.P_SecurityId = 0
        Me.Lbl_Color_bcdis.P_SetCaption = False
        Me.Lbl_Color_bcdis.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Lbl_Color_bcdis.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Lbl_Color_bcdis.P_Text = "Color de fondo campos deshabilitados ..........."
        Me.Lbl_Color_bcdis.P_Transparent = False
        Me.Lbl_Color_bcdis.P_ValidOk = False
        Me.Lbl_Color_bcdis.Size = New System.Drawing.Size(390, 23)
        Me.Lbl_Color_bcdis.TabIndex = 999
        Me.Lbl_Color_bcdis.TabStop = False
        '
        'Lbl_Color_fcman
        '
        Me.Lbl_Color_fcman.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_fcman.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_fcman.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_fcman.Location = New System.Drawing.Point(16, 295)
        Me.Lbl_Color_fcman.Margin = New System.Windows.Forms.Padding(6)
        Me.Lbl_Color_fcman.Name = "Lbl_Color_fcman"
        Me.Lbl_Color_fcman.P_AsocitedChk = False
        Me.Lbl_Color_fcman.P_CurrentValue = Nothing
        Me.Lbl_Color_fcman.P_DBField = Nothing
        Me.Lbl_Color_fcman.P_DBFieldType = 0
        Me.Lbl_Color_fcman.P_DBId = 0
        Me.Lbl_Color_fcman.P_DbTable = Nothing
        Me.Lbl_Color_fcman.P_DefaultValue = Nothing
        Me.Lbl_Color_fcman.P_Enabled = True
        Me.Lbl_Color_fcman.P_IgnoreUpdates = False
        Me.Lbl_Color_fcman.P_IgnoreValidation = False
        Me.Lbl_Color_fcman.P_InitialValue = Nothing
        Me.Lbl_Color_fcman.P_LanguageId = 0
        Me.Lbl_Color_fcman.P_MaxLength = 0
        Me.Lbl_Color_fcman.P_NoSaveIfEmpty = False
        Me.Lbl_Color_fcman.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_fcman.P_NotifyErrors = True
        Me.Lbl_Color_fcman.P_SecurityId = 0
        Me.Lbl_Color_fcman.P_SetCaption = False
        Me.Lbl_Color_fcman.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Lbl_Color_fcman.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Lbl_Color_fcman.P_Text = "Color de texto campos obligatorios  ................."
        Me.Lbl_Color_fcman.P_Transparent = False
        Me.Lbl_Color_fcman.P_ValidOk = False
        Me.Lbl_Color_fcman.Size = New System.Drawing.Size(390, 23)
        Me.Lbl_Color_fcman.TabIndex = 999
        Me.Lbl_Color_fcman.TabStop = False
        '
        'Lbl_Color_bcman
        '
        Me.Lbl_Color_bcman.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_bcman.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_bcman.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_bcman.Location = New System.Drawing.Point(16, 243)
        Me.Lbl_Color_bcman.Margin = New System.Windows.Forms.Padding(6)
        Me.Lbl_Color_bcman.Name = "Lbl_Color_bcman"
        Me.Lbl_Color_bcman.P_AsocitedChk = False
        Me.Lbl_Color_bcman.P_CurrentValue = Nothing
        Me.Lbl_Color_bcman.P_DBField = Nothing
        Me.Lbl_Color_bcman.P_DBFieldType = 0
        Me.Lbl_Color_bcman.P_DBId = 0
        Me.Lbl_Color_bcman.P_DbTable = Nothing
        Me.Lbl_Color_bcman.P_DefaultValue = Nothing
        Me.Lbl_Color_bcman.P_Enabled = True
        Me.Lbl_Color_bcman.P_IgnoreUpdates = False
        Me.Lbl_Color_bcman.P_IgnoreValidation = False
        Me.Lbl_Color_bcman.P_InitialValue = Nothing
        Me.Lbl_Color_bcman.P_LanguageId = 0
        Me.Lbl_Color_bcman.P_MaxLength = 0
        Me.Lbl_Color_bcman.P_NoSaveIfEmpty = False
        Me.Lbl_Color_bcman.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_bcman.P_NotifyErrors = True
        Me.Lbl_Color_bcman.P_SecurityId = 0
        Me.Lbl_Color_bcman.P_SetCaption = False
        Me.Lbl_Color_bcman.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Lbl_Color_bcman.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Lbl_Color_bcman.P_Text = "Color de fondo campos obligatorios ................"
        Me.Lbl_Color_bcman.P_Transparent = False
        Me.Lbl_Color_bcman.P_ValidOk = False
        Me.Lbl_Color_bcman.Size = New System.Drawing.Size(390, 23)
        Me.Lbl_Color_bcman.TabIndex = 999
        Me.Lbl_Color_bcman.TabStop = False
        '
        'Lbl_Color_fctxt
        '
        Me.Lbl_Color_fctxt.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_fctxt.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_fctxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_fctxt.Location = New System.Drawing.Point(16, 191)
        Me.Lbl_Color_fctxt.Margin = New System.Windows.Forms.Padding(6)
        Me.Lbl_Color_fctxt.Name = "Lbl_Color_fctxt"
        Me.Lbl_Color_fctxt.P_AsocitedChk = False
        Me.Lbl_Color_fctxt.P_CurrentValue = Nothing
        Me.Lbl_Color_fctxt.P_DBField = Nothing
        Me.Lbl_Color_fctxt.P_DBFieldType = 0
        Me.Lbl_Color_fctxt.P_DBId = 0
        Me.Lbl_Color_fctxt.P_DbTable = Nothing
        Me.Lbl_Color_fctxt.P_DefaultValue = Nothing
        Me.Lbl_Color_fctxt.P_Enabled = True
        Me.Lbl_Color_fctxt.P_IgnoreUpdates = False
        Me.Lbl_Color_fctxt.P_IgnoreValidation = False
        Me.Lbl_Color_fctxt.P_InitialValue = Nothing
        Me.Lbl_Color_fctxt.P_LanguageId = 0
        Me.Lbl_Color_fctxt.P_MaxLength = 0
        Me.Lbl_Color_fctxt.P_NoSaveIfEmpty = False
        Me.Lbl_Color_fctxt.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_fctxt.P_NotifyErrors = True
        Me.Lbl_Color_fctxt.P_SecurityId = 0
        Me.Lbl_Color_fctxt.P_SetCaption = False
        Me.Lbl_Color_fctxt.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Lbl_Color_fctxt.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Lbl_Color_fctxt.P_Text = "Color de texto campos ................................."
        Me.Lbl_Color_fctxt.P_Transparent = False
        Me.Lbl_Color_fctxt.P_ValidOk = False
        Me.Lbl_Color_fctxt.Size = New System.Drawing.Size(390, 23)
        Me.Lbl_Color_fctxt.TabIndex = 999
        Me.Lbl_Color_fctxt.TabStop = False
        '
        'Lbl_Color_bctxt
        '
        Me.Lbl_Color_bctxt.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_bctxt.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_bctxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_bctxt.Location = New System.Drawing.Point(16, 138)
        Me.Lbl_Color_bctxt.Margin = New System.Windows.Forms.Padding(6)
        Me.Lbl_Color_bctxt.Name = "Lbl_Color_bctxt"
        Me.Lbl_Color_bctxt.P_AsocitedChk = False
        Me.Lbl_Color_bctxt.P_CurrentValue = Nothing
        Me.Lbl_Color_bctxt.P_DBField = Nothing
        Me.Lbl_Color_bctxt.P_DBFieldType = 0
        Me.Lbl_Color_bctxt.P_DBId = 0
        Me.Lbl_Color_bctxt.P_DbTable = Nothing
        Me.Lbl_Color_bctxt.P_DefaultValue = Nothing
        Me.Lbl_Color_bctxt.P_Enabled = True
        Me.Lbl_Color_bctxt.P_IgnoreUpdates = False
        Me.Lbl_Color_bctxt.P_IgnoreValidation = False
        Me.Lbl_Color_bctxt.P_InitialValue = Nothing
        Me.Lbl_Color_bctxt.P_LanguageId = 0
        Me.Lbl_Color_bctxt.P_MaxLength = 0
        Me.Lbl_Color_bctxt.P_NoSaveIfEmpty = False
        Me.Lbl_Color_bctxt.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_bctxt.P_NotifyErrors = True
        Me.Lbl_Color_bctxt.P_SecurityId = 0
        Me.Lbl_Color_bctxt.P_SetCaption = False
        Me.Lbl_Color_bctxt.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Lbl_Color_bctxt.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Lbl_Color_bctxt.P_Text = "Color de fondo campos ................................"
        Me.Lbl_Color_bctxt.P_Transparent = False
        Me.Lbl_Color_bctxt.P_ValidOk = False
        Me.Lbl_Color_bctxt.Size = New System.Drawing.Size(390, 23)
        Me.Lbl_Color_bctxt.TabIndex = 999
        Me.Lbl_Color_bctxt.TabStop = False
        '
        'Lbl_Color_bcfrm
        '
        Me.Lbl_Color_bcfrm.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_bcfrm.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_bcfrm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_bcfrm.Location = New System.Drawing.Point(472, 400)
        Me.Lbl_Color_bcfrm.Margin = New System.Windows.Forms.Padding(6)
        Me.Lbl_Color_bcfrm.Name = "Lbl_Color_bcfrm"
        Me.Lbl_Color_bcfrm.P_AsocitedChk = False
        Me.Lbl_Color_bcfrm.P_CurrentValue = Nothing
        Me.Lbl_Color_bcfrm.P_DBField = Nothing
        Me.Lbl_Color_bcfrm.P_DBFieldType = 0
        Me.Lbl_Color_bcfrm.P_DBId = 0
        Me.Lbl_Color_bcfrm.P_DbTable = Nothing
        Me.Lbl_Color_bcfrm.P_DefaultValue = Nothing
        Me.Lbl_Color_bcfrm.P_Enabled = True
        Me.Lbl_Color_bcfrm.P_IgnoreUpdates = False
        Me.Lbl_Color_bcfrm.P_IgnoreValidation = False
        Me.Lbl_Color_bcfrm.P_InitialValue = Nothing
        Me.Lbl_Color_bcfrm.P_LanguageId = 0
        Me.Lbl_Color_bcfrm.P_MaxLength = 0
        Me.Lbl_Color_bcfrm.P_NoSaveIfEmpty = False
        Me.Lbl_Color_bcfrm.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_bcfrm.P_NotifyErrors = True
        Me.Lbl_Color_bcfrm.P_SecurityId = 0
        Me.Lbl_Color_bcfrm.P_SetCaption = False
        Me.Lbl_Color_bcfrm.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Lbl_Color_bcfrm.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Lbl_Color_bcfrm.P_Text = "Color de fondo formularios ........................."
        Me.Lbl_Color_bcfrm.P_Transparent = False
        Me.Lbl_Color_bcfrm.P_ValidOk = False
        Me.Lbl_Color_bcfrm.Size = New System.Drawing.Size(273, 23)
        Me.Lbl_Color_bcfrm.TabIndex = 999
        Me.Lbl_Color_bcfrm.TabStop = False
        '
        'Lbl_Color_bcscr
        '
        Me.Lbl_Color_bcscr.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_bcscr.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_bcscr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_bcscr.Location = New System.Drawing.Point(472, 348)
        Me.Lbl_Color_bcscr.Margin = New System.Windows.Forms.Padding(6)
        Me.Lbl_Color_bcscr.Name = "Lbl_Color_bcscr"
        Me.Lbl_Color_bcscr.P_AsocitedChk = False
        Me.Lbl_Color_bcscr.P_CurrentValue = Nothing
        Me.Lbl_Color_bcscr.P_DBField = Nothing
        Me.Lbl_Color_bcscr.P_DBFieldType = 0
        Me.Lbl_Color_bcscr.P_DBId = 0
        Me.Lbl_Color_bcscr.P_DbTable = Nothing
        Me.Lbl_Color_bcscr.P_DefaultValue = Nothing
        Me.Lbl_Color_bcscr.P_Enabled = True
        Me.Lbl_Color_bcscr.P_IgnoreUpdates = False
        Me.Lbl_Color_bcscr.P_IgnoreValidation = False
        Me.Lbl_Color_bcscr.P_InitialValue = Nothing
        Me.Lbl_Color_bcscr.P_LanguageId = 0
        Me.Lbl_Color_bcscr.P_MaxLength = 0
        Me.Lbl_Color_bcscr.P_NoSaveIfEmpty = False
        Me.Lbl_Color_bcscr.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_bcscr.P_NotifyErrors = True
        Me.Lbl_Color_bcscr.P_SecurityId = 0
        Me.Lbl_Color_bcscr.P_SetCaption = False
        Me.Lbl_Color_bcscr.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Lbl_Color_bcscr.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Lbl_Color_bcscr.P_Text = "Color de fondo aplicación ............................"
        Me.Lbl_Color_bcscr.P_Transparent = False
        Me.Lbl_Color_bcscr.P_ValidOk = False
        Me.Lbl_Color_bcscr.Size = New System.Drawing.Size(273, 23)
        Me.Lbl_Color_bcscr.TabIndex = 999
        Me.Lbl_Color_bcscr.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lbl_Empresas_Permitidas)
        Me.TabPage3.Controls.Add(Me.grd_Empresas)
        Me.TabPage3.Controls.Add(Me.cbo_Empresa_Predeterminada)
        Me.TabPage3.Controls.Add(Me.lbl_Empresa_Predeterminada)
        Me.TabPage3.Location = New System.Drawing.Point(0, 31)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage3.Size = New System.Drawing.Size(825, 578)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Empresas"
        '
        'lbl_Empresas_Permitidas
        '
        Me.lbl_Empresas_Permitidas.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Empresas_Permitidas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Empresas_Permitidas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.lbl_Empresas_Permitidas.Location = New System.Drawing.Point(26, 60)
        Me.lbl_Empresas_Permitidas.Margin = New System.Windows.Forms.Padding(6)
        Me.lbl_Empresas_Permitidas.Name = "lbl_Empresas_Permitidas"
        Me.lbl_Empresas_Permitidas.P_AsocitedChk = False
        Me.lbl_Empresas_Permitidas.P_CurrentValue = Nothing
        Me.lbl_Empresas_Permitidas.P_DBField = Nothing
        Me.lbl_Empresas_Permitidas.P_DBFieldType = 0
        Me.lbl_Empresas_Permitidas.P_DBId = 0
        Me.lbl_Empresas_Permitidas.P_DbTable = Nothing
        Me.lbl_Empresas_Permitidas.P_DefaultValue = Nothing
        Me.lbl_Empresas_Permitidas.P_Enabled = True
        Me.lbl_Empresas_Permitidas.P_IgnoreUpdates = False
        Me.lbl_Empresas_Permitidas.P_IgnoreValidation = False
        Me.lbl_Empresas_Permitidas.P_InitialValue = Nothing
        Me.lbl_Empresas_Permitidas.P_LanguageId = 0
        Me.lbl_Empresas_Permitidas.P_MaxLength = 0
        Me.lbl_Empresas_Permitidas.P_NoSaveIfEmpty = False
        Me.lbl_Empresas_Permitidas.P_NoSaveIfEmptyCaption = Nothing
        Me.lbl_Empresas_Permitidas.P_NotifyErrors = True
        Me.lbl_Empresas_Permitidas.P_SecurityId = 0
        Me.lbl_Empresas_Permitidas.P_SetCaption = False
        Me.lbl_Empresas_Permitidas.P_StaticBackColor = System.Drawing.Color.Empty
        Me.lbl_Empresas_Permitidas.P_StaticForeColor = System.Drawing.Color.Empty
        Me.lbl_Empresas_Permitidas.P_Text = "Empresas permitidas"
        Me.lbl_Empresas_Permitidas.P_Transparent = False
        Me.lbl_Empresas_Permitidas.P_ValidOk = False
        Me.lbl_Empresas_Permitidas.Size = New System.Drawing.Size(228, 23)
        Me.lbl_Empresas_Permitidas.TabIndex = 999
        Me.lbl_Empresas_Permitidas.TabStop = False
        '
        'grd_Empresas
        '
        Me.grd_Empresas.BackColor = System.Drawing.Color.White
        Me.grd_Empresas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grd_Empresas.Location = New System.Drawing.Point(26, 92)
        Me.grd_Empresas.Margin = New System.Windows.Forms.Padding(6)
        Me.grd_Empresas.Name = "grd_Empresas"
        Me.grd_Empresas.P_AllowColDragging = True
        Me.grd_Empresas.P_AllowSorting = True
        Me.grd_Empresas.P_AsocitedChk = False
        Me.grd_Empresas.P_AutoRefresh = True
        Me.grd_Empresas.P_CurrentRow = 0
        Me.grd_Empresas.P_CurrentValue = Nothing
        Me.grd_Empresas.P_DBField = Nothing
        Me.grd_Empresas.P_DBFieldType = 0
        Me.grd_Empresas.P_DBId = 0
        Me.grd_Empresas.P_DbTable = Nothing
        Me.grd_Empresas.P_DefaultValue = Nothing
        Me.grd_Empresas.P_DragDrop = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.grd_Empresas.P_Enabled = True
        Me.grd_Empresas.P_GrdColumnImages = Nothing
        Me.grd_Empresas.P_GrdColumns = New String(-1) {}
        Me.grd_Empresas.P_GrdColumnStyles = New String(-1) {}
        Me.grd_Empresas.P_GrdColumnWidths = New Integer(-1) {}
        Me.grd_Empresas.P_GrdFields.Add(CType(resources.GetObject("grd_Empresas.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.grd_Empresas.P_GrdFields.Add(CType(resources.GetObject("grd_Empresas.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.grd_Empresas.P_GrdHeaders = New String(-1) {}
        Me.grd_Empresas.P_GrdIdColumn = "acy_id"
        Me.grd_Empresas.P_GrdImageList = Nothing
        Me.grd_Empresas.P_GrdTable = Nothing
        Me.grd_Empresas.P_IgnoreUpdates = False
        Me.grd_Empresas.P_IgnoreValidation = False
        Me.grd_Empresas.P_InitialValue = Nothing
        Me.grd_Empresas.P_LanguageId = 0
        Me.grd_Empresas.P_MaxLength = 0
        Me.grd_Empresas.P_NoSaveIfEmpty = False
        Me.grd_Empresas.P_NoSaveIfEmptyCaption = Nothing
        Me.grd_Empresas.P_NotifyErrors = True
        Me.grd_Empresas.P_SecurityId = 0
        Me.grd_Empresas.P_SelectedId = 0
        Me.grd_Empresas.P_SetCaption = False
        Me.grd_Empresas.P_StaticBackColor = System.Drawing.Color.Empty
        Me.grd_Empresas.P_StaticForeColor = System.Drawing.Color.Empty
        Me.grd_Empresas.P_ValidOk = False
        Me.grd_Empresas.Size = New System.Drawing.Size(760, 475)
        Me.grd_Empresas.TabIndex = 4
        '
        'cbo_Empresa_Predeterminada
        '
        Me.cbo_Empresa_Predeterminada.BackColor = System.Drawing.Color.White
        Me.cbo_Empresa_Predeterminada.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Empresa_Predeterminada.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cbo_Empresa_Predeterminada.Location = New System.Drawing.Point(262, 20)
        Me.cbo_Empresa_Predeterminada.Margin = New System.Windows.Forms.Padding(6)
        Me.cbo_Empresa_Predeterminada.Name = "cbo_Empresa_Predeterminada"
        Me.cbo_Empresa_Predeterminada.P_AddEmptyValue = False
        Me.cbo_Empresa_Predeterminada.P_AsocitedChk = False
        Me.cbo_Empresa_Predeterminada.P_CurrentText = Nothing
        Me.cbo_Empresa_Predeterminada.P_CurrentValue = Nothing
        Me.cbo_Empresa_Predeterminada.P_DBComboTable = Nothing
        Me.cbo_Empresa_Predeterminada.P_DBField = "syu_acy_id"
        Me.cbo_Empresa_Predeterminada.P_DBFieldType = 0
        Me.cbo_Empresa_Predeterminada.P_DBId = 0
        Me.cbo_Empresa_Predeterminada.P_DbTable = Nothing
        Me.cbo_Empresa_Predeterminada.P_DefaultValue = "0"
        Me.cbo_Empresa_Predeterminada.P_Enabled = True
        Me.cbo_Empresa_Predeterminada.P_IgnoreUpdates = True
        Me.cbo_Empresa_Predeterminada.P_IgnoreValidation = False
        Me.cbo_Empresa_Predeterminada.P_InitialValue = Nothing
        Me.cbo_Empresa_Predeterminada.P_LanguageId = 0
        Me.cbo_Empresa_Predeterminada.P_ManualReset = False
        Me.cbo_Empresa_Predeterminada.P_MaxLength = 0
        Me.cbo_Empresa_Predeterminada.P_NoSaveIfEmpty = False
        Me.cbo_Empresa_Predeterminada.P_NoSaveIfEmptyCaption = "Empresa predeterminsada"
        Me.cbo_Empresa_Predeterminada.P_NotifyErrors = True
        Me.cbo_Empresa_Predeterminada.P_SecurityId = 0
        Me.cbo_Empresa_Predeterminada.P_SetCaption = False
        Me.cbo_Empresa_Predeterminada.P_SourceOkToAdd = False
        Me.cbo_Empresa_Predeterminada.P_SourceSQL = "select acy_id, acy_name from ACC_COMPANY order by acy_name"
        Me.cbo_Empresa_Predeterminada.P_StaticBackColor = System.Drawing.Color.Empty
        Me.cbo_Empresa_Predeterminada.P_StaticForeColor = System.Drawing.Color.Empty
        Me.cbo_Empresa_Predeterminada.P_ValidOk = False
        Me.cbo_Empresa_Predeterminada.Size = New System.Drawing.Size(542, 32)
        Me.cbo_Empresa_Predeterminada.TabIndex = 2
        '
        'lbl_Empresa_Predeterminada
        '
        Me.lbl_Empresa_Predeterminada.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Empresa_Predeterminada.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Empresa_Predeterminada.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.lbl_Empresa_Predeterminada.Location = New System.Drawing.Point(26, 23)
        Me.lbl_Empresa_Predeterminada.Margin = New System.Windows.Forms.Padding(6)
        Me.lbl_Empresa_Predeterminada.Name = "lbl_Empresa_Predeterminada"
        Me.lbl_Empresa_Predeterminada.P_AsocitedChk = False
        Me.lbl_Empresa_Predeterminada.P_CurrentValue = Nothing
        Me.lbl_Empresa_Predeterminada.P_DBField = Nothing
        Me.lbl_Empresa_Predeterminada.P_DBFieldType = 0
        Me.lbl_Empresa_Predeterminada.P_DBId = 0
        Me.lbl_Empresa_Predeterminada.P_DbTable = Nothing
        Me.lbl_Empresa_Predeterminada.P_DefaultValue = Nothing
        Me.lbl_Empresa_Predeterminada.P_Enabled = True
        Me.lbl_Empresa_Predeterminada.P_IgnoreUpdates = False
        Me.lbl_Empresa_Predeterminada.P_IgnoreValidation = False
        Me.lbl_Empresa_Predeterminada.P_InitialValue = Nothing
        Me.lbl_Empresa_Predeterminada.P_LanguageId = 0
        Me.lbl_Empresa_Predeterminada.P_MaxLength = 0
        Me.lbl_Empresa_Predeterminada.P_NoSaveIfEmpty = False
        Me.lbl_Empresa_Predeterminada.P_NoSaveIfEmptyCaption = Nothing
        Me.lbl_Empresa_Predeterminada.P_NotifyErrors = True
        Me.lbl_Empresa_Predeterminada.P_SecurityId = 0
        Me.lbl_Empresa_Predeterminada.P_SetCaption = False
        Me.lbl_Empresa_Predeterminada.P_StaticBackColor = System.Drawing.Color.Empty
        Me.lbl_Empresa_Predeterminada.P_StaticForeColor = System.Drawing.Color.Empty
        Me.lbl_Empresa_Predeterminada.P_Text = "Empresa predeterminada"
        Me.lbl_Empresa_Predeterminada.P_Transparent = False
        Me.lbl_Empresa_Predeterminada.P_ValidOk = False
        Me.lbl_Empresa_Predeterminada.Size = New System.Drawing.Size(228, 23)
        Me.lbl_Empresa_Predeterminada.TabIndex = 999
        Me.lbl_Empresa_Predeterminada.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.rdo_EmailMode)
        Me.TabPage4.Location = New System.Drawing.Point(0, 31)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage4.Size = New System.Drawing.Size(825, 578)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Correo"
        '
        'rdo_EmailMode
        '
        Me.rdo_EmailMode.Controls.Add(Me.ET_C_Label6)
        Me.rdo_EmailMode.Controls.Add(Me.txt_Account)
        Me.rdo_EmailMode.Controls.Add(Me.ET_C_Label5)
        Me.rdo_EmailMode.Controls.Add(Me.chk_SSL)
        Me.rdo_EmailMode.Controls.Add(Me.txt_LoginPass)
        Me.rdo_EmailMode.Controls.Add(Me.txt_Port)
        Me.rdo_EmailMode.Controls.Add(Me.ET_C_Label4)
        Me.rdo_EmailMode.Controls.Add(Me.ET_C_Label3)
        Me.rdo_EmailMode.Controls.Add(Me.txt_LoginAccount)
        Me.rdo_EmailMode.Controls.Add(Me.ET_C_Label2)
        Me.rdo_EmailMode.Controls.Add(Me.txt_Server)
        Me.rdo_EmailMode.Controls.Add(Me.ET_C_Label1)
        Me.rdo_EmailMode.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.rdo_EmailMode.Location = New System.Drawing.Point(15, 23)
        Me.rdo_EmailMode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdo_EmailMode.Name = "rdo_EmailMode"
        Me.rdo_EmailMode.P_DbField = "syu_@mode"
        Me.rdo_EmailMode.P_NoSaveIfEmptyCaption = Nothing
        Me.rdo_EmailMode.P_Text = New String() {"Outlook", "MsMAPI"}
        Me.rdo_EmailMode.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdo_EmailMode.Size = New System.Drawing.Size(762, 283)
        Me.rdo_EmailMode.TabIndex = 0
        Me.rdo_EmailMode.TabStop = False
        Me.rdo_EmailMode.Text = "Modo de envio"
        '
        'ET_C_Label6
        '
        Me.ET_C_Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label6.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label6.Location = New System.Drawing.Point(158, 251)
        Me.ET_C_Label6.Margin = New System.Windows.Forms.Padding(6)
        Me.ET_C_Label6.Name = "ET_C_Label6"
        Me.ET_C_Label6.P_AsocitedChk = False
        Me.ET_C_Label6.P_CurrentValue = Nothing
        Me.ET_C_Label6.P_DBField = Nothing
        Me.ET_C_Label6.P_DBFieldType = 0
        Me.ET_C_Label6.P_DBId = 0
        Me.ET_C_Label6.P_DbTable = Nothing
        Me.ET_C_Label6.P_DefaultValue = Nothing
        Me.ET_C_Label6.P_Enabled = True
        Me.ET_C_Label6.P_IgnoreUpdates = False
        Me.ET_C_Label6.P_IgnoreValidation = False
        Me.ET_C_Label6.P_InitialValue = Nothing
        Me.ET_C_Label6.P_LanguageId = 0
        Me.ET_C_Label6.P_MaxLength = 0
        Me.ET_C_Label6.P_NoSaveIfEmpty = False
        Me.ET_C_Label6.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label6.P_NotifyErrors = True
        Me.ET_C_Label6.P_SecurityId = 0
        Me.ET_C_Label6.P_SetCaption = False
        Me.ET_C_Label6.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label6.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label6.P_Text = "* Sólo necesaría si el usuario de logado no es la cuenta de correo"
        Me.ET_C_Label6.P_Transparent = False
        Me.ET_C_Label6.P_ValidOk = False
        Me.ET_C_Label6.Size = New System.Drawing.Size(596, 23)
        Me.ET_C_Label6.TabIndex = 999
        Me.ET_C_Label6.TabStop = False
        '
        'txt_Account
        '
        Me.txt_Account.BackColor = System.Drawing.Color.White
        Me.txt_Account.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Account.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Account.Location = New System.Drawing.Point(150, 215)
        Me.txt_Account.Margin = New System.Windows.Forms.Padding(6)
        Me.txt_Account.Name = "txt_Account"
        Me.txt_Account.P_AllowDuplicates = True
        Me.txt_Account.P_AllowedChars = Nothing
        Me.txt_Account.P_AsocitedChk = False
        Me.txt_Account.P_CleanValue = CType(0, Short)
        Me.txt_Account.P_CurrentValue = Nothing
        Me.txt_Account.P_DBField = "syu_@accou"
        Me.txt_Account.P_DBFieldType = 0
        Me.txt_Account.P_DBId = 0
        Me.txt_Account.P_DbTable = Nothing
        Me.txt_Account.P_Decimals = CType(2, Short)
        Me.txt_Account.P_DefaultValue = ""
        Me.txt_Account.P_Enabled = False
        Me.txt_Account.P_Format = CType(0, Short)
        Me.txt_Account.P_IgnoreUpdates = False
        Me.txt_Account.P_IgnoreValidation = False
        Me.txt_Account.P_InitialValue = Nothing
        Me.txt_Account.P_LanguageId = 0
        Me.txt_Account.P_MaxLength = 50
        Me.txt_Account.P_NoSaveIfEmpty = False
        Me.txt_Account.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_Account.P_NotifyErrors = True
        Me.txt_Account.P_Readonly = False
        Me.txt_Account.P_SecurityId = 0
        Me.txt_Account.P_SetCaption = False
        Me.txt_Account.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_Account.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_Account.P_ValidOk = False
        Me.txt_Account.Size = New System.Drawing.Size(333, 31)
        Me.txt_Account.TabIndex = 5
        Me.txt_Account.TabStop = False
        '
        'ET_C_Label5
        '
        Me.ET_C_Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label5.Location = New System.Drawing.Point(38, 220)
        Me.ET_C_Label5.Margin = New System.Windows.Forms.Padding(6)
        Me.ET_C_Label5.Name = "ET_C_Label5"
        Me.ET_C_Label5.P_AsocitedChk = False
        Me.ET_C_Label5.P_CurrentValue = Nothing
        Me.ET_C_Label5.P_DBField = Nothing
        Me.ET_C_Label5.P_DBFieldType = 0
        Me.ET_C_Label5.P_DBId = 0
        Me.ET_C_Label5.P_DbTable = Nothing
        Me.ET_C_Label5.P_DefaultValue = Nothing
        Me.ET_C_Label5.P_Enabled = True
        Me.ET_C_Label5.P_IgnoreUpdates = False
        Me.ET_C_Label5.P_IgnoreValidation = False
        Me.ET_C_Label5.P_InitialValue = Nothing
        Me.ET_C_Label5.P_LanguageId = 0
        Me.ET_C_Label5.P_MaxLength = 0
        Me.ET_C_Label5.P_NoSaveIfEmpty = False
        Me.ET_C_Label5.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label5.P_NotifyErrors = True
        Me.ET_C_Label5.P_SecurityId = 0
        Me.ET_C_Label5.P_SetCaption = False
        Me.ET_C_Label5.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label5.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label5.P_Text = "Cuenta *"
        Me.ET_C_Label5.P_Transparent = False
        Me.ET_C_Label5.P_ValidOk = False
        Me.ET_C_Label5.Size = New System.Drawing.Size(108, 23)
        Me.ET_C_Label5.TabIndex = 999
        Me.ET_C_Label5.TabStop = False
        '
        'chk_SSL
        '
        Me.chk_SSL.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_SSL.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_SSL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.chk_SSL.Location = New System.Drawing.Point(640, 95)
        Me.chk_SSL.Margin = New System.Windows.Forms.Padding(8, 6, 8, 6)
        Me.chk_SSL.Name = "chk_SSL"
        Me.chk_SSL.P_AsocitedChk = False
        Me.chk_SSL.P_CurrentValue = CType(0, Short)
        Me.chk_SSL.P_DBField = "syu_@ssl"
        Me.chk_SSL.P_DBFieldType = 0
        Me.chk_SSL.P_DBId = 0
        Me.chk_SSL.P_DbTable = Nothing
        Me.chk_SSL.P_DefaultValue = CType(0, Short)
        Me.chk_SSL.P_Enabled = False
        Me.chk_SSL.P_IgnoreUpdates = False
        Me.chk_SSL.P_IgnoreValidation = False
        Me.chk_SSL.P_InitialValue = CType(0, Short)
        Me.chk_SSL.P_LanguageId = 0
        Me.chk_SSL.P_MaxLength = 0
        Me.chk_SSL.P_NoSaveIfEmpty = False
        Me.chk_SSL.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_SSL.P_NotifyErrors = True
        Me.chk_SSL.P_SecurityId = 0
        Me.chk_SSL.P_SetCaption = False
        Me.chk_SSL.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_SSL.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_SSL.P_Text = "SSL"
        Me.chk_SSL.P_Transparent = False
        Me.chk_SSL.P_ValidOk = False
        Me.chk_SSL.Size = New System.Drawing.Size(74, 31)
        Me.chk_SSL.TabIndex = 2
        Me.chk_SSL.TabStop = False
        '
        'txt_LoginPass
        '
        Me.txt_LoginPass.BackColor = System.Drawing.Color.White
        Me.txt_LoginPass.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_LoginPass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_LoginPass.Location = New System.Drawing.Point(150, 175)
        Me.txt_LoginPass.Margin = New System.Windows.Forms.Padding(6)
        Me.txt_LoginPass.Name = "txt_LoginPass"
        Me.txt_LoginPass.P_AllowDuplicates = True
        Me.txt_LoginPass.P_AllowedChars = Nothing
        Me.txt_LoginPass.P_AsocitedChk = False
        Me.txt_LoginPass.P_CleanValue = CType(0, Short)
        Me.txt_LoginPass.P_CurrentValue = Nothing
        Me.txt_LoginPass.P_DBField = "syu_@pass"
        Me.txt_LoginPass.P_DBFieldType = 0
        Me.txt_LoginPass.P_DBId = 0
        Me.txt_LoginPass.P_DbTable = Nothing
        Me.txt_LoginPass.P_Decimals = CType(2, Short)
        Me.txt_LoginPass.P_DefaultValue = ""
        Me.txt_LoginPass.P_Enabled = False
        Me.txt_LoginPass.P_Format = CType(0, Short)
        Me.txt_LoginPass.P_IgnoreUpdates = False
        Me.txt_LoginPass.P_IgnoreValidation = False
        Me.txt_LoginPass.P_InitialValue = Nothing
        Me.txt_LoginPass.P_LanguageId = 0
        Me.txt_LoginPass.P_MaxLength = 50
        Me.txt_LoginPass.P_NoSaveIfEmpty = False
        Me.txt_LoginPass.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_LoginPass.P_NotifyErrors = True
        Me.txt_LoginPass.P_Readonly = False
        Me.txt_LoginPass.P_SecurityId = 0
        Me.txt_LoginPass.P_SetCaption = False
        Me.txt_LoginPass.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_LoginPass.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_LoginPass.P_ValidOk = False
        Me.txt_LoginPass.Size = New System.Drawing.Size(333, 31)
        Me.txt_LoginPass.TabIndex = 4
        Me.txt_LoginPass.TabStop = False
        '
        'txt_Port
        '
        Me.txt_Port.BackColor = System.Drawing.Color.White
        Me.txt_Port.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Port.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Port.Location = New System.Drawing.Point(560, 95)
        Me.txt_Port.Margin = New System.Windows.Forms.Padding(6)
        Me.txt_Port.Name = "txt_Port"
        Me.txt_Port.P_AllowDuplicates = True
        Me.txt_Port.P_AllowedChars = Nothing
        Me.txt_Port.P_AsocitedChk = False
        Me.txt_Port.P_CleanValue = CType(0, Short)
        Me.txt_Port.P_CurrentValue = Nothing
        Me.txt_Port.P_DBField = "syu_@port"
        Me.txt_Port.P_DBFieldType = 0
        Me.txt_Port.P_DBId = 0
        Me.txt_Port.P_DbTable = Nothing
        Me.txt_Port.P_Decimals = CType(2, Short)
        Me.txt_Port.P_DefaultValue = ""
        Me.txt_Port.P_Enabled = False
        Me.txt_Port.P_Format = CType(4, Short)
        Me.txt_Port.P_IgnoreUpdates = False
        Me.txt_Port.P_IgnoreValidation = False
        Me.txt_Port.P_InitialValue = "25"
        Me.txt_Port.P_LanguageId = 0
        Me.txt_Port.P_MaxLength = 5
        Me.txt_Port.P_NoSaveIfEmpty = False
        Me.txt_Port.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_Port.P_NotifyErrors = True
        Me.txt_Port.P_Readonly = False
        Me.txt_Port.P_SecurityId = 0
        Me.txt_Port.P_SetCaption = False
        Me.txt_Port.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_Port.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_Port.P_ValidOk = False
        Me.txt_Port.Size = New System.Drawing.Size(70, 31)
        Me.txt_Port.TabIndex = 9
        Me.txt_Port.TabStop = False
        '
        'ET_C_Label4
        '
        Me.ET_C_Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label4.Location = New System.Drawing.Point(492, 100)
        Me.ET_C_Label4.Margin = New System.Windows.Forms.Padding(6)
        Me.ET_C_Label4.Name = "ET_C_Label4"
        Me.ET_C_Label4.P_AsocitedChk = False
        Me.ET_C_Label4.P_CurrentValue = Nothing
        Me.ET_C_Label4.P_DBField = Nothing
        Me.ET_C_Label4.P_DBFieldType = 0
        Me.ET_C_Label4.P_DBId = 0
        Me.ET_C_Label4.P_DbTable = Nothing
        Me.ET_C_Label4.P_DefaultValue = Nothing
        Me.ET_C_Label4.P_Enabled = True
        Me.ET_C_Label4.P_IgnoreUpdates = False
        Me.ET_C_Label4.P_IgnoreValidation = False
        Me.ET_C_Label4.P_InitialValue = Nothing
        Me.ET_C_Label4.P_LanguageId = 0
        Me.ET_C_Label4.P_MaxLength = 0
        Me.ET_C_Label4.P_NoSaveIfEmpty = False
        Me.ET_C_Label4.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label4.P_NotifyErrors = True
        Me.ET_C_Label4.P_SecurityId = 0
        Me.ET_C_Label4.P_SetCaption = False
        Me.ET_C_Label4.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label4.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label4.P_Text = "Puerto"
        Me.ET_C_Label4.P_Transparent = False
        Me.ET_C_Label4.P_ValidOk = False
        Me.ET_C_Label4.Size = New System.Drawing.Size(63, 23)
        Me.ET_C_Label4.TabIndex = 999
        Me.ET_C_Label4.TabStop = False
        '
        'ET_C_Label3
        '
        Me.ET_C_Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label3.Location = New System.Drawing.Point(38, 180)
        Me.ET_C_Label3.Margin = New System.Windows.Forms.Padding(6)
        Me.ET_C_Label3.Name = "ET_C_Label3"
        Me.ET_C_Label3.P_AsocitedChk = False
        Me.ET_C_Label3.P_CurrentValue = Nothing
        Me.ET_C_Label3.P_DBField = Nothing
        Me.ET_C_Label3.P_DBFieldType = 0
        Me.ET_C_Label3.P_DBId = 0
        Me.ET_C_Label3.P_DbTable = Nothing
        Me.ET_C_Label3.P_DefaultValue = Nothing
        Me.ET_C_Label3.P_Enabled = True
        Me.ET_C_Label3.P_IgnoreUpdates = False
        Me.ET_C_Label3.P_IgnoreValidation = False
        Me.ET_C_Label3.P_InitialValue = Nothing
        Me.ET_C_Label3.P_LanguageId = 0
        Me.ET_C_Label3.P_MaxLength = 0
        Me.ET_C_Label3.P_NoSaveIfEmpty = False
        Me.ET_C_Label3.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label3.P_NotifyErrors = True
        Me.ET_C_Label3.P_SecurityId = 0
        Me.ET_C_Label3.P_SetCaption = False
        Me.ET_C_Label3.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label3.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label3.P_Text = "Contraseña"
        Me.ET_C_Label3.P_Transparent = False
        Me.ET_C_Label3.P_ValidOk = False
        Me.ET_C_Label3.Size = New System.Drawing.Size(106, 23)
        Me.ET_C_Label3.TabIndex = 999
        Me.ET_C_Label3.TabStop = False
        '
        'txt_LoginAccount
        '
        Me.txt_LoginAccount.BackColor = System.Drawing.Color.White
        Me.txt_LoginAccount.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_LoginAccount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_LoginAccount.Location = New System.Drawing.Point(150, 135)
        Me.txt_LoginAccount.Margin = New System.Windows.Forms.Padding(6)
        Me.txt_LoginAccount.Name = "txt_LoginAccount"
        Me.txt_LoginAccount.P_AllowDuplicates = True
        Me.txt_LoginAccount.P_AllowedChars = Nothing
        Me.txt_LoginAccount.P_AsocitedChk = False
        Me.txt_LoginAccount.P_CleanValue = CType(0, Short)
        Me.txt_LoginAccount.P_CurrentValue = Nothing
        Me.txt_LoginAccount.P_DBField = "syu_@login"
        Me.txt_LoginAccount.P_DBFieldType = 0
        Me.txt_LoginAccount.P_DBId = 0
        Me.txt_LoginAccount.P_DbTable = Nothing
        Me.txt_LoginAccount.P_Decimals = CType(2, Short)
        Me.txt_LoginAccount.P_DefaultValue = ""
        Me.txt_LoginAccount.P_Enabled = False
        Me.txt_LoginAccount.P_Format = CType(0, Short)
        Me.txt_LoginAccount.P_IgnoreUpdates = False
        Me.txt_LoginAccount.P_IgnoreValidation = False
        Me.txt_LoginAccount.P_InitialValue = Nothing
        Me.txt_LoginAccount.P_LanguageId = 0
        Me.txt_LoginAccount.P_MaxLength = 50
        Me.txt_LoginAccount.P_NoSaveIfEmpty = False
        Me.txt_LoginAccount.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_LoginAccount.P_NotifyErrors = True
        Me.txt_LoginAccount.P_Readonly = False
        Me.txt_LoginAccount.P_SecurityId = 0
        Me.txt_LoginAccount.P_SetCaption = False
        Me.txt_LoginAccount.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_LoginAccount.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_LoginAccount.P_ValidOk = False
        Me.txt_LoginAccount.Size = New System.Drawing.Size(333, 31)
        Me.txt_LoginAccount.TabIndex = 3
        Me.txt_LoginAccount.TabStop = False
        '
        'ET_C_Label2
        '
        Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label2.Location = New System.Drawing.Point(38, 140)
        Me.ET_C_Label2.Margin = New System.Windows.Forms.Padding(6)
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
        Me.ET_C_Label2.P_Text = "Usuario ...."
        Me.ET_C_Label2.P_Transparent = False
        Me.ET_C_Label2.P_ValidOk = False
        Me.ET_C_Label2.Size = New System.Drawing.Size(108, 23)
        Me.ET_C_Label2.TabIndex = 999
        Me.ET_C_Label2.TabStop = False
        '
        'txt_Server
        '
        Me.txt_Server.BackColor = System.Drawing.Color.White
        Me.txt_Server.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Server.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Server.Location = New System.Drawing.Point(150, 95)
        Me.txt_Server.Margin = New System.Windows.Forms.Padding(6)
        Me.txt_Server.Name = "txt_Server"
        Me.txt_Server.P_AllowDuplicates = True
        Me.txt_Server.P_AllowedChars = Nothing
        Me.txt_Server.P_AsocitedChk = False
        Me.txt_Server.P_CleanValue = CType(0, Short)
        Me.txt_Server.P_CurrentValue = Nothing
        Me.txt_Server.P_DBField = "syu_@serve"
        Me.txt_Server.P_DBFieldType = 0
        Me.txt_Server.P_DBId = 0
        Me.txt_Server.P_DbTable = Nothing
        Me.txt_Server.P_Decimals = CType(2, Short)
        Me.txt_Server.P_DefaultValue = ""
        Me.txt_Server.P_Enabled = False
        Me.txt_Server.P_Format = CType(0, Short)
        Me.txt_Server.P_IgnoreUpdates = False
        Me.txt_Server.P_IgnoreValidation = False
        Me.txt_Server.P_InitialValue = Nothing
        Me.txt_Server.P_LanguageId = 0
        Me.txt_Server.P_MaxLength = 50
        Me.txt_Server.P_NoSaveIfEmpty = False
        Me.txt_Server.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_Server.P_NotifyErrors = True
        Me.txt_Server.P_Readonly = False
        Me.txt_Server.P_SecurityId = 0
        Me.txt_Server.P_SetCaption = False
        Me.txt_Server.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_Server.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_Server.P_ValidOk = False
        Me.txt_Server.Size = New System.Drawing.Size(333, 31)
        Me.txt_Server.TabIndex = 0
        Me.txt_Server.TabStop = False
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label1.Location = New System.Drawing.Point(38, 100)
        Me.ET_C_Label1.Margin = New System.Windows.Forms.Padding(6)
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
        Me.ET_C_Label1.P_Text = "Servidor ...."
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(112, 23)
        Me.ET_C_Label1.TabIndex = 999
        Me.ET_C_Label1.TabStop = False
        '
        'chk_Activo
        '
        Me.chk_Activo.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_Activo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Activo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.chk_Activo.Location = New System.Drawing.Point(14, 89)
        Me.chk_Activo.Margin = New System.Windows.Forms.Padding(8, 6, 8, 6)
        Me.chk_Activo.Name = "chk_Activo"
        Me.chk_Activo.P_AsocitedChk = False
        Me.chk_Activo.P_CurrentValue = CType(0, Short)
        Me.chk_Activo.P_DBField = "syu_active"
        Me.chk_Activo.P_DBFieldType = 0
        Me.chk_Activo.P_DBId = 0
        Me.chk_Activo.P_DbTable = Nothing
        Me.chk_Activo.P_DefaultValue = CType(0, Short)
        Me.chk_Activo.P_Enabled = True
        Me.chk_Activo.P_IgnoreUpdates = False
        Me.chk_Activo.P_IgnoreValidation = False
        Me.chk_Activo.P_InitialValue = CType(0, Short)
        Me.chk_Activo.P_LanguageId = 0
        Me.chk_Activo.P_MaxLength = 0
        Me.chk_Activo.P_NoSaveIfEmpty = False
        Me.chk_Activo.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_Activo.P_NotifyErrors = True
        Me.chk_Activo.P_SecurityId = 0
        Me.chk_Activo.P_SetCaption = False
        Me.chk_Activo.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_Activo.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_Activo.P_Text = "Este usuario está activo"
        Me.chk_Activo.P_Transparent = False
        Me.chk_Activo.P_ValidOk = False
        Me.chk_Activo.Size = New System.Drawing.Size(306, 31)
        Me.chk_Activo.TabIndex = 9
        '
        'txt_NombeReal
        '
        Me.txt_NombeReal.BackColor = System.Drawing.Color.White
        Me.txt_NombeReal.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_NombeReal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_NombeReal.Location = New System.Drawing.Point(162, 52)
        Me.txt_NombeReal.Margin = New System.Windows.Forms.Padding(6)
        Me.txt_NombeReal.Name = "txt_NombeReal"
        Me.txt_NombeReal.P_AllowDuplicates = True
        Me.txt_NombeReal.P_AllowedChars = Nothing
        Me.txt_NombeReal.P_AsocitedChk = False
        Me.txt_NombeReal.P_CleanValue = CType(0, Short)
        Me.txt_NombeReal.P_CurrentValue = Nothing
        Me.txt_NombeReal.P_DBField = "syu_fullna"
        Me.txt_NombeReal.P_DBFieldType = 0
        Me.txt_NombeReal.P_DBId = 0
        Me.txt_NombeReal.P_DbTable = ""
        Me.txt_NombeReal.P_Decimals = CType(2, Short)
        Me.txt_NombeReal.P_DefaultValue = ""
        Me.txt_NombeReal.P_Enabled = True
        Me.txt_NombeReal.P_Format = CType(1, Short)
        Me.txt_NombeReal.P_IgnoreUpdates = False
        Me.txt_NombeReal.P_IgnoreValidation = False
        Me.txt_NombeReal.P_InitialValue = Nothing
        Me.txt_NombeReal.P_LanguageId = 0
        Me.txt_NombeReal.P_MaxLength = 100
        Me.txt_NombeReal.P_NoSaveIfEmpty = True
        Me.txt_NombeReal.P_NoSaveIfEmptyCaption = "Nombre real del usuario"
        Me.txt_NombeReal.P_NotifyErrors = True
        Me.txt_NombeReal.P_Readonly = False
        Me.txt_NombeReal.P_SecurityId = 0
        Me.txt_NombeReal.P_SetCaption = False
        Me.txt_NombeReal.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_NombeReal.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_NombeReal.P_ValidOk = False
        Me.txt_NombeReal.Size = New System.Drawing.Size(658, 31)
        Me.txt_NombeReal.TabIndex = 1
        '
        'lbl_NombreReal
        '
        Me.lbl_NombreReal.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_NombreReal.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NombreReal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.lbl_NombreReal.Location = New System.Drawing.Point(14, 57)
        Me.lbl_NombreReal.Margin = New System.Windows.Forms.Padding(6)
        Me.lbl_NombreReal.Name = "lbl_NombreReal"
        Me.lbl_NombreReal.P_AsocitedChk = False
        Me.lbl_NombreReal.P_CurrentValue = Nothing
        Me.lbl_NombreReal.P_DBField = Nothing
        Me.lbl_NombreReal.P_DBFieldType = 0
        Me.lbl_NombreReal.P_DBId = 0
        Me.lbl_NombreReal.P_DbTable = Nothing
        Me.lbl_NombreReal.P_DefaultValue = Nothing
        Me.lbl_NombreReal.P_Enabled = True
        Me.lbl_NombreReal.P_IgnoreUpdates = False
        Me.lbl_NombreReal.P_IgnoreValidation = False
        Me.lbl_NombreReal.P_InitialValue = Nothing
        Me.lbl_NombreReal.P_LanguageId = 0
        Me.lbl_NombreReal.P_MaxLength = 0
        Me.lbl_NombreReal.P_NoSaveIfEmpty = False
        Me.lbl_NombreReal.P_NoSaveIfEmptyCaption = Nothing
        Me.lbl_NombreReal.P_NotifyErrors = True
        Me.lbl_NombreReal.P_SecurityId = 0
        Me.lbl_NombreReal.P_SetCaption = False
        Me.lbl_NombreReal.P_StaticBackColor = System.Drawing.Color.Empty
        Me.lbl_NombreReal.P_StaticForeColor = System.Drawing.Color.Empty
        Me.lbl_NombreReal.P_Text = "Nombre real ..."
        Me.lbl_NombreReal.P_Transparent = False
        Me.lbl_NombreReal.P_ValidOk = False
        Me.lbl_NombreReal.Size = New System.Drawing.Size(138, 23)
        Me.lbl_NombreReal.TabIndex = 999
        Me.lbl_NombreReal.TabStop = False
        '
        'txt_NombreRed
        '
        Me.txt_NombreRed.BackColor = System.Drawing.Color.White
        Me.txt_NombreRed.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_NombreRed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_NombreRed.Location = New System.Drawing.Point(162, 14)
        Me.txt_NombreRed.Margin = New System.Windows.Forms.Padding(6)
        Me.txt_NombreRed.Name = "txt_NombreRed"
        Me.txt_NombreRed.P_AllowDuplicates = False
        Me.txt_NombreRed.P_AllowedChars = Nothing
        Me.txt_NombreRed.P_AsocitedChk = False
        Me.txt_NombreRed.P_CleanValue = CType(0, Short)
        Me.txt_NombreRed.P_CurrentValue = Nothing
        Me.txt_NombreRed.P_DBField = "syu_name"
        Me.txt_NombreRed.P_DBFieldType = 0
        Me.txt_NombreRed.P_DBId = 0
        Me.txt_NombreRed.P_DbTable = ""
        Me.txt_NombreRed.P_Decimals = CType(2, Short)
        Me.txt_NombreRed.P_DefaultValue = ""
        Me.txt_NombreRed.P_Enabled = True
        Me.txt_NombreRed.P_Format = CType(1, Short)
        Me.txt_NombreRed.P_IgnoreUpdates = False
        Me.txt_NombreRed.P_IgnoreValidation = False
        Me.txt_NombreRed.P_InitialValue = Nothing
        Me.txt_NombreRed.P_LanguageId = 0
        Me.txt_NombreRed.P_MaxLength = 100
        Me.txt_NombreRed.P_NoSaveIfEmpty = True
        Me.txt_NombreRed.P_NoSaveIfEmptyCaption = "Nombre de red"
        Me.txt_NombreRed.P_NotifyErrors = True
        Me.txt_NombreRed.P_Readonly = False
        Me.txt_NombreRed.P_SecurityId = 0
        Me.txt_NombreRed.P_SetCaption = True
        Me.txt_NombreRed.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_NombreRed.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_NombreRed.P_ValidOk = False
        Me.txt_NombreRed.Size = New System.Drawing.Size(658, 31)
        Me.txt_NombreRed.TabIndex = 0
        '
        'lbl_NombreRed
        '
        Me.lbl_NombreRed.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_NombreRed.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NombreRed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.lbl_NombreRed.Location = New System.Drawing.Point(14, 18)
        Me.lbl_NombreRed.Margin = New System.Windows.Forms.Padding(6)
        Me.lbl_NombreRed.Name = "lbl_NombreRed"
        Me.lbl_NombreRed.P_AsocitedChk = False
        Me.lbl_NombreRed.P_CurrentValue = Nothing
        Me.lbl_NombreRed.P_DBField = Nothing
        Me.lbl_NombreRed.P_DBFieldType = 0
        Me.lbl_NombreRed.P_DBId = 0
        Me.lbl_NombreRed.P_DbTable = Nothing
        Me.lbl_NombreRed.P_DefaultValue = Nothing
        Me.lbl_NombreRed.P_Enabled = True
        Me.lbl_NombreRed.P_IgnoreUpdates = False
        Me.lbl_NombreRed.P_IgnoreValidation = False
        Me.lbl_NombreRed.P_InitialValue = Nothing
        Me.lbl_NombreRed.P_LanguageId = 0
        Me.lbl_NombreRed.P_MaxLength = 0
        Me.lbl_NombreRed.P_NoSaveIfEmpty = False
        Me.lbl_NombreRed.P_NoSaveIfEmptyCaption = Nothing
        Me.lbl_NombreRed.P_NotifyErrors = True
        Me.lbl_NombreRed.P_SecurityId = 0
        Me.lbl_NombreRed.P_SetCaption = False
        Me.lbl_NombreRed.P_StaticBackColor = System.Drawing.Color.Empty
        Me.lbl_NombreRed.P_StaticForeColor = System.Drawing.Color.Empty
        Me.lbl_NombreRed.P_Text = "Nombre de red"
        Me.lbl_NombreRed.P_Transparent = False
        Me.lbl_NombreRed.P_ValidOk = False
        Me.lbl_NombreRed.Size = New System.Drawing.Size(142, 23)
        Me.lbl_NombreRed.TabIndex = 999
        Me.lbl_NombreRed.TabStop = False
        '
        'TxtPass
        '
        Me.TxtPass.BackColor = System.Drawing.Color.White
        Me.TxtPass.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.TxtPass.Location = New System.Drawing.Point(556, 89)
        Me.TxtPass.Margin = New System.Windows.Forms.Padding(6)
        Me.TxtPass.Name = "TxtPass"
        Me.TxtPass.P_AllowDuplicates = False
        Me.TxtPass.P_AllowedChars = Nothing
        Me.TxtPass.P_AsocitedChk = False
        Me.TxtPass.P_CleanValue = CType(0, Short)
        Me.TxtPass.P_CurrentValue = Nothing
        Me.TxtPass.P_DBField = ""
        Me.TxtPass.P_DBFieldType = 0
        Me.TxtPass.P_DBId = 0
        Me.TxtPass.P_DbTable = ""
        Me.TxtPass.P_Decimals = CType(2, Short)
        Me.TxtPass.P_DefaultValue = ""
        Me.TxtPass.P_Enabled = True
        Me.TxtPass.P_Format = CType(1, Short)
        Me.TxtPass.P_IgnoreUpdates = False
        Me.TxtPass.P_IgnoreValidation = False
        Me.TxtPass.P_InitialValue = Nothing
        Me.TxtPass.P_LanguageId = 0
        Me.TxtPass.P_MaxLength = 100
        Me.TxtPass.P_NoSaveIfEmpty = False
        Me.TxtPass.P_NoSaveIfEmptyCaption = "Contraseña"
        Me.TxtPass.P_NotifyErrors = True
        Me.TxtPass.P_Readonly = False
        Me.TxtPass.P_SecurityId = 0
        Me.TxtPass.P_SetCaption = True
        Me.TxtPass.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtPass.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtPass.P_ValidOk = False
        Me.TxtPass.Size = New System.Drawing.Size(264, 31)
        Me.TxtPass.TabIndex = 2
        '
        'LblPass
        '
        Me.LblPass.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblPass.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.LblPass.Location = New System.Drawing.Point(435, 94)
        Me.LblPass.Margin = New System.Windows.Forms.Padding(6)
        Me.LblPass.Name = "LblPass"
        Me.LblPass.P_AsocitedChk = False
        Me.LblPass.P_CurrentValue = Nothing
        Me.LblPass.P_DBField = Nothing
        Me.LblPass.P_DBFieldType = 0
        Me.LblPass.P_DBId = 0
        Me.LblPass.P_DbTable = Nothing
        Me.LblPass.P_DefaultValue = Nothing
        Me.LblPass.P_Enabled = True
        Me.LblPass.P_IgnoreUpdates = False
        Me.LblPass.P_IgnoreValidation = False
        Me.LblPass.P_InitialValue = Nothing
        Me.LblPass.P_LanguageId = 0
        Me.LblPass.P_MaxLength = 0
        Me.LblPass.P_NoSaveIfEmpty = False
        Me.LblPass.P_NoSaveIfEmptyCaption = Nothing
        Me.LblPass.P_NotifyErrors = True
        Me.LblPass.P_SecurityId = 0
        Me.LblPass.P_SetCaption = False
        Me.LblPass.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblPass.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblPass.P_Text = "Contraseña"
        Me.LblPass.P_Transparent = False
        Me.LblPass.P_ValidOk = False
        Me.LblPass.Size = New System.Drawing.Size(110, 23)
        Me.LblPass.TabIndex = 999
        Me.LblPass.TabStop = False
        '
        'Sys_Usr_Edi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.ClientSize = New System.Drawing.Size(832, 745)
        Me.Controls.Add(Me.TxtPass)
        Me.Controls.Add(Me.LblPass)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.chk_Activo)
        Me.Controls.Add(Me.txt_NombeReal)
        Me.Controls.Add(Me.lbl_NombreReal)
        Me.Controls.Add(Me.txt_NombreRed)
        Me.Controls.Add(Me.lbl_NombreRed)
        Me.Margin = New System.Windows.Forms.Padding(9, 12, 9, 12)
        Me.Name = "Sys_Usr_Edi"
        Me.P_DbTable = "SYS_USER"
        Dim P_UsrCgf_ET_UsrCfg_ColorBCBut As System.Drawing.Color = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        P_UsrCgf_ET_UsrCfg.P_ColorBCBut = P_UsrCgf_ET_UsrCfg_ColorBCBut
        Dim P_UsrCgf_ET_UsrCfg_ColorBCDis As System.Drawing.Color = System.Drawing.Color.White
        P_UsrCgf_ET_UsrCfg.P_ColorBCDis = P_UsrCgf_ET_UsrCfg_ColorBCDis
        Dim P_UsrCgf_ET_UsrCfg_ColorBCFrm As System.Drawing.Color = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        P_UsrCgf_ET_UsrCfg.P_ColorBCFrm = P_UsrCgf_ET_UsrCfg_ColorBCFrm
        Dim P_UsrCgf_ET_UsrCfg_ColorBCLbl As System.Drawing.Color = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        P_UsrCgf_ET_UsrCfg.P_ColorBCLbl = P_UsrCgf_ET_UsrCfg_ColorBCLbl
        Dim P_UsrCgf_ET_UsrCfg_ColorBCMan As System.Drawing.Color = System.Drawing.Color.White
        P_UsrCgf_ET_UsrCfg.P_ColorBCMan = P_UsrCgf_ET_UsrCfg_ColorBCMan
        Dim P_UsrCgf_ET_UsrCfg_ColorBCScr As System.Drawing.Color = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        P_UsrCgf_ET_UsrCfg.P_ColorBCScr = P_UsrCgf_ET_UsrCfg_ColorBCScr
        Dim P_UsrCgf_ET_UsrCfg_ColorBCTxt As System.Drawing.Color = System.Drawing.Color.White
        P_UsrCgf_ET_UsrCfg.P_ColorBCTxt = P_UsrCgf_ET_UsrCfg_ColorBCTxt
        Dim P_UsrCgf_ET_UsrCfg_ColorFCBut As System.Drawing.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        P_UsrCgf_ET_UsrCfg.P_ColorFCBut = P_UsrCgf_ET_UsrCfg_ColorFCBut
        Dim P_UsrCgf_ET_UsrCfg_ColorFCDis As System.Drawing.Color = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        P_UsrCgf_ET_UsrCfg.P_ColorFCDis = P_UsrCgf_ET_UsrCfg_ColorFCDis
        Dim P_UsrCgf_ET_UsrCfg_ColorFCLbl As System.Drawing.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        P_UsrCgf_ET_UsrCfg.P_ColorFCLbl = P_UsrCgf_ET_UsrCfg_ColorFCLbl
        Dim P_UsrCgf_ET_UsrCfg_ColorFCMan As System.Drawing.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        P_UsrCgf_ET_UsrCfg.P_ColorFCMan = P_UsrCgf_ET_UsrCfg_ColorFCMan
        Dim P_UsrCgf_ET_UsrCfg_ColorFCTxt As System.Drawing.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        P_UsrCgf_ET_UsrCfg.P_ColorFCTxt = P_UsrCgf_ET_UsrCfg_ColorFCTxt
        P_UsrCgf_ET_UsrCfg.P_Data = Nothing
        Dim P_UsrCgf_ET_UsrCfg_FlatComboBox As Boolean = False
        P_UsrCgf_ET_UsrCfg.P_FlatComboBox = P_UsrCgf_ET_UsrCfg_FlatComboBox
        Dim P_UsrCgf_ET_UsrCfg_FlatComboBoxBackColor As System.Drawing.Color = System.Drawing.Color.White
        P_UsrCgf_ET_UsrCfg.P_FlatComboBoxBackColor = P_UsrCgf_ET_UsrCfg_FlatComboBoxBackColor
        P_UsrCgf_ET_UsrCfg.P_UsrFullName = Nothing
        P_UsrCgf_ET_UsrCfg.P_UsrId = 0
        P_UsrCgf_ET_UsrCfg.P_UsrName = Nothing
        Me.P_UsrCgf = P_UsrCgf_ET_UsrCfg
        Me.Text = "Usuario del sistema"
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.rdo_EmailMode.ResumeLayout(False)
        Me.rdo_EmailMode.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
