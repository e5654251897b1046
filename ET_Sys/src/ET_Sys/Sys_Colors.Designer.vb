Namespace ET_Sys
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sys_Colors
    Inherits QuaneDex.ET_F_Edit

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
        Me.lbl_3 = New TormeLio.ET_C_Label()
        Me.lbl_2 = New TormeLio.ET_C_Label()
        Me.lbl_1 = New TormeLio.ET_C_Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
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
        Me.cbo_OtroUsuario = New TormeLio.ET_C_CboDb()
        Me.cmd_OtroUsuario = New TormeLio.ET_C_Button()
        Me.cmd_Default = New TormeLio.ET_C_Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_3
        '
        Me.lbl_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.lbl_3.Location = New System.Drawing.Point(38, 51)
        Me.lbl_3.Name = "lbl_3"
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
        Me.lbl_3.P_MaxLength = 0
        Me.lbl_3.P_NoSaveIfEmpty = False
        Me.lbl_3.P_NoSaveIfEmptyCaption = Nothing
        Me.lbl_3.P_SecurityId = 0
        Me.lbl_3.P_SetCaption = False
        Me.lbl_3.P_Text = "Nota: es conveniente que el color de fondo ""texto"" sea igual al de los ""formulari" &
    "os"""
        Me.lbl_3.P_Transparent = False
        Me.lbl_3.P_ValidOk = False
        Me.lbl_3.Size = New System.Drawing.Size(500, 15)
        Me.lbl_3.TabIndex = 62
        Me.lbl_3.TabStop = False
        '
        'lbl_2
        '
        Me.lbl_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.lbl_2.Location = New System.Drawing.Point(20, 29)
        Me.lbl_2.Name = "lbl_2"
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
        Me.lbl_2.P_MaxLength = 0
        Me.lbl_2.P_NoSaveIfEmpty = False
        Me.lbl_2.P_NoSaveIfEmptyCaption = Nothing
        Me.lbl_2.P_SecurityId = 0
        Me.lbl_2.P_SetCaption = False
        Me.lbl_2.P_Text = "puede arrastrar el color de un objeto sobre otro objeto."
        Me.lbl_2.P_Transparent = False
        Me.lbl_2.P_ValidOk = False
        Me.lbl_2.Size = New System.Drawing.Size(514, 15)
        Me.lbl_2.TabIndex = 60
        Me.lbl_2.TabStop = False
        '
        'lbl_1
        '
        Me.lbl_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.lbl_1.Location = New System.Drawing.Point(20, 14)
        Me.lbl_1.Name = "lbl_1"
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
        Me.lbl_1.P_MaxLength = 0
        Me.lbl_1.P_NoSaveIfEmpty = False
        Me.lbl_1.P_NoSaveIfEmptyCaption = Nothing
        Me.lbl_1.P_SecurityId = 0
        Me.lbl_1.P_SetCaption = False
        Me.lbl_1.P_Text = "Haga un doble-click sobre el cuadrado para cambiar el color del objeto.  Con el b" &
    "otón "
        Me.lbl_1.P_Transparent = False
        Me.lbl_1.P_ValidOk = False
        Me.lbl_1.Size = New System.Drawing.Size(514, 15)
        Me.lbl_1.TabIndex = 59
        Me.lbl_1.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.bmp_Recordatorio
        Me.PictureBox1.Location = New System.Drawing.Point(20, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 61
        Me.PictureBox1.TabStop = False
        '
        'ctn_fcbut
        '
        Me.ctn_fcbut.AllowDrop = True
        Me.ctn_fcbut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_fcbut.Location = New System.Drawing.Point(513, 194)
        Me.ctn_fcbut.Name = "ctn_fcbut"
        Me.ctn_fcbut.Size = New System.Drawing.Size(22, 21)
        Me.ctn_fcbut.TabIndex = 74
        '
        'ctn_bcbut
        '
        Me.ctn_bcbut.AllowDrop = True
        Me.ctn_bcbut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_bcbut.Location = New System.Drawing.Point(513, 160)
        Me.ctn_bcbut.Name = "ctn_bcbut"
        Me.ctn_bcbut.Size = New System.Drawing.Size(22, 21)
        Me.ctn_bcbut.TabIndex = 73
        '
        'ctn_fclbl
        '
        Me.ctn_fclbl.AllowDrop = True
        Me.ctn_fclbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_fclbl.Location = New System.Drawing.Point(513, 126)
        Me.ctn_fclbl.Name = "ctn_fclbl"
        Me.ctn_fclbl.Size = New System.Drawing.Size(22, 21)
        Me.ctn_fclbl.TabIndex = 72
        '
        'ctn_bclbl
        '
        Me.ctn_bclbl.AllowDrop = True
        Me.ctn_bclbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_bclbl.Location = New System.Drawing.Point(513, 92)
        Me.ctn_bclbl.Name = "ctn_bclbl"
        Me.ctn_bclbl.Size = New System.Drawing.Size(22, 21)
        Me.ctn_bclbl.TabIndex = 71
        '
        'ctn_fcdis
        '
        Me.ctn_fcdis.AllowDrop = True
        Me.ctn_fcdis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_fcdis.Location = New System.Drawing.Point(285, 262)
        Me.ctn_fcdis.Name = "ctn_fcdis"
        Me.ctn_fcdis.Size = New System.Drawing.Size(22, 21)
        Me.ctn_fcdis.TabIndex = 70
        '
        'ctn_bcdis
        '
        Me.ctn_bcdis.AllowDrop = True
        Me.ctn_bcdis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_bcdis.Location = New System.Drawing.Point(285, 228)
        Me.ctn_bcdis.Name = "ctn_bcdis"
        Me.ctn_bcdis.Size = New System.Drawing.Size(22, 21)
        Me.ctn_bcdis.TabIndex = 69
        '
        'ctn_fcman
        '
        Me.ctn_fcman.AllowDrop = True
        Me.ctn_fcman.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_fcman.Location = New System.Drawing.Point(285, 194)
        Me.ctn_fcman.Name = "ctn_fcman"
        Me.ctn_fcman.Size = New System.Drawing.Size(22, 21)
        Me.ctn_fcman.TabIndex = 68
        '
        'ctn_bcman
        '
        Me.ctn_bcman.AllowDrop = True
        Me.ctn_bcman.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_bcman.Location = New System.Drawing.Point(285, 160)
        Me.ctn_bcman.Name = "ctn_bcman"
        Me.ctn_bcman.Size = New System.Drawing.Size(22, 21)
        Me.ctn_bcman.TabIndex = 67
        '
        'ctn_fctxt
        '
        Me.ctn_fctxt.AllowDrop = True
        Me.ctn_fctxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_fctxt.Location = New System.Drawing.Point(285, 126)
        Me.ctn_fctxt.Name = "ctn_fctxt"
        Me.ctn_fctxt.Size = New System.Drawing.Size(22, 21)
        Me.ctn_fctxt.TabIndex = 66
        '
        'ctn_bctxt
        '
        Me.ctn_bctxt.AllowDrop = True
        Me.ctn_bctxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_bctxt.Location = New System.Drawing.Point(285, 92)
        Me.ctn_bctxt.Name = "ctn_bctxt"
        Me.ctn_bctxt.Size = New System.Drawing.Size(22, 21)
        Me.ctn_bctxt.TabIndex = 65
        '
        'ctn_bcfrm
        '
        Me.ctn_bcfrm.AllowDrop = True
        Me.ctn_bcfrm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_bcfrm.Location = New System.Drawing.Point(513, 262)
        Me.ctn_bcfrm.Name = "ctn_bcfrm"
        Me.ctn_bcfrm.Size = New System.Drawing.Size(22, 21)
        Me.ctn_bcfrm.TabIndex = 64
        '
        'ctn_bcscr
        '
        Me.ctn_bcscr.AllowDrop = True
        Me.ctn_bcscr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_bcscr.Location = New System.Drawing.Point(513, 228)
        Me.ctn_bcscr.Name = "ctn_bcscr"
        Me.ctn_bcscr.Size = New System.Drawing.Size(22, 21)
        Me.ctn_bcscr.TabIndex = 63
        '
        'Lbl_Color_fcbut
        '
        Me.Lbl_Color_fcbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_fcbut.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_fcbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_fcbut.Location = New System.Drawing.Point(325, 194)
        Me.Lbl_Color_fcbut.Name = "Lbl_Color_fcbut"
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
        Me.Lbl_Color_fcbut.P_MaxLength = 0
        Me.Lbl_Color_fcbut.P_NoSaveIfEmpty = False
        Me.Lbl_Color_fcbut.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_fcbut.P_SecurityId = 0
        Me.Lbl_Color_fcbut.P_SetCaption = False
        Me.Lbl_Color_fcbut.P_Text = "Color de texto botones ................................."
        Me.Lbl_Color_fcbut.P_Transparent = False
        Me.Lbl_Color_fcbut.P_ValidOk = False
        Me.Lbl_Color_fcbut.Size = New System.Drawing.Size(182, 15)
        Me.Lbl_Color_fcbut.TabIndex = 86
        Me.Lbl_Color_fcbut.TabStop = False
        '
        'Lbl_Color_bcbut
        '
        Me.Lbl_Color_bcbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_bcbut.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_bcbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_bcbut.Location = New System.Drawing.Point(325, 160)
        Me.Lbl_Color_bcbut.Name = "Lbl_Color_bcbut"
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
        Me.Lbl_Color_bcbut.P_MaxLength = 0
        Me.Lbl_Color_bcbut.P_NoSaveIfEmpty = False
        Me.Lbl_Color_bcbut.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_bcbut.P_SecurityId = 0
        Me.Lbl_Color_bcbut.P_SetCaption = False
        Me.Lbl_Color_bcbut.P_Text = "Color de fondo botones ................................"
        Me.Lbl_Color_bcbut.P_Transparent = False
        Me.Lbl_Color_bcbut.P_ValidOk = False
        Me.Lbl_Color_bcbut.Size = New System.Drawing.Size(182, 15)
        Me.Lbl_Color_bcbut.TabIndex = 85
        Me.Lbl_Color_bcbut.TabStop = False
        '
        'Lbl_Color_fclbl
        '
        Me.Lbl_Color_fclbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_fclbl.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_fclbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_fclbl.Location = New System.Drawing.Point(325, 126)
        Me.Lbl_Color_fclbl.Name = "Lbl_Color_fclbl"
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
        Me.Lbl_Color_fclbl.P_MaxLength = 0
        Me.Lbl_Color_fclbl.P_NoSaveIfEmpty = False
        Me.Lbl_Color_fclbl.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_fclbl.P_SecurityId = 0
        Me.Lbl_Color_fclbl.P_SetCaption = False
        Me.Lbl_Color_fclbl.P_Text = "Color de texto texto ....................................."
        Me.Lbl_Color_fclbl.P_Transparent = False
        Me.Lbl_Color_fclbl.P_ValidOk = False
        Me.Lbl_Color_fclbl.Size = New System.Drawing.Size(182, 15)
        Me.Lbl_Color_fclbl.TabIndex = 84
        Me.Lbl_Color_fclbl.TabStop = False
        '
        'Lbl_Color_bclbl
        '
        Me.Lbl_Color_bclbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_bclbl.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_bclbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_bclbl.Location = New System.Drawing.Point(325, 92)
        Me.Lbl_Color_bclbl.Name = "Lbl_Color_bclbl"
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
        Me.Lbl_Color_bclbl.P_MaxLength = 0
        Me.Lbl_Color_bclbl.P_NoSaveIfEmpty = False
        Me.Lbl_Color_bclbl.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_bclbl.P_SecurityId = 0
        Me.Lbl_Color_bclbl.P_SetCaption = False
        Me.Lbl_Color_bclbl.P_Text = "Color de fondo texto ...................................."
        Me.Lbl_Color_bclbl.P_Transparent = False
        Me.Lbl_Color_bclbl.P_ValidOk = False
        Me.Lbl_Color_bclbl.Size = New System.Drawing.Size(182, 15)
        Me.Lbl_Color_bclbl.TabIndex = 83
        Me.Lbl_Color_bclbl.TabStop = False
        '
        'Lbl_Color_fcdis
        '
        Me.Lbl_Color_fcdis.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_fcdis.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_fcdis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_fcdis.Location = New System.Drawing.Point(21, 262)
        Me.Lbl_Color_fcdis.Name = "Lbl_Color_fcdis"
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
        Me.Lbl_Color_fcdis.P_MaxLength = 0
        Me.Lbl_Color_fcdis.P_NoSaveIfEmpty = False
        Me.Lbl_Color_fcdis.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_fcdis.P_SecurityId = 0
        Me.Lbl_Color_fcdis.P_SetCaption = False
        Me.Lbl_Color_fcdis.P_Text = "Color de texto campos deshabilitados ............."
        Me.Lbl_Color_fcdis.P_Transparent = False
        Me.Lbl_Color_fcdis.P_ValidOk = False
        Me.Lbl_Color_fcdis.Size = New System.Drawing.Size(260, 15)
        Me.Lbl_Color_fcdis.TabIndex = 82
        Me.Lbl_Color_fcdis.TabStop = False
        '
        'Lbl_Color_bcdis
        '
        Me.Lbl_Color_bcdis.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_bcdis.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_bcdis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_bcdis.Location = New System.Drawing.Point(21, 228)
        Me.Lbl_Color_bcdis.Name = "Lbl_Color_bcdis"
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
        Me.Lbl_Color_bcdis.P_MaxLength = 0
        Me.Lbl_Color_bcdis.P_NoSaveIfEmpty = False
        Me.Lbl_Color_bcdis.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_bcdis.P_SecurityId = 0
        Me.Lbl_Color_bcdis.P_SetCaption = False
        Me.Lbl_Color_bcdis.P_Text = "Color de fondo campos deshabilitados ..........."
        Me.Lbl_Color_bcdis.P_Transparent = False
        Me.Lbl_Color_bcdis.P_ValidOk = False
        Me.Lbl_Color_bcdis.Size = New System.Drawing.Size(260, 15)
        Me.Lbl_Color_bcdis.TabIndex = 81
        Me.Lbl_Color_bcdis.TabStop = False
        '
        'Lbl_Color_fcman
        '
        Me.Lbl_Color_fcman.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_fcman.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_fcman.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_fcman.Location = New System.Drawing.Point(21, 194)
        Me.Lbl_Color_fcman.Name = "Lbl_Color_fcman"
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
        Me.Lbl_Color_fcman.P_MaxLength = 0
        Me.Lbl_Color_fcman.P_NoSaveIfEmpty = False
        Me.Lbl_Color_fcman.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_fcman.P_SecurityId = 0
        Me.Lbl_Color_fcman.P_SetCaption = False
        Me.Lbl_Color_fcman.P_Text = "Color de texto campos obligatorios  ................."
        Me.Lbl_Color_fcman.P_Transparent = False
        Me.Lbl_Color_fcman.P_ValidOk = False
        Me.Lbl_Color_fcman.Size = New System.Drawing.Size(260, 15)
        Me.Lbl_Color_fcman.TabIndex = 80
        Me.Lbl_Color_fcman.TabStop = False
        '
        'Lbl_Color_bcman
        '
        Me.Lbl_Color_bcman.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_bcman.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_bcman.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_bcman.Location = New System.Drawing.Point(21, 160)
        Me.Lbl_Color_bcman.Name = "Lbl_Color_bcman"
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
        Me.Lbl_Color_bcman.P_MaxLength = 0
        Me.Lbl_Color_bcman.P_NoSaveIfEmpty = False
        Me.Lbl_Color_bcman.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_bcman.P_SecurityId = 0
        Me.Lbl_Color_bcman.P_SetCaption = False
        Me.Lbl_Color_bcman.P_Text = "Color de fondo campos obligatorios ................"
        Me.Lbl_Color_bcman.P_Transparent = False
        Me.Lbl_Color_bcman.P_ValidOk = False
        Me.Lbl_Color_bcman.Size = New System.Drawing.Size(260, 15)
        Me.Lbl_Color_bcman.TabIndex = 79
        Me.Lbl_Color_bcman.TabStop = False
        '
        'Lbl_Color_fctxt
        '
        Me.Lbl_Color_fctxt.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_fctxt.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_fctxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_fctxt.Location = New System.Drawing.Point(21, 126)
        Me.Lbl_Color_fctxt.Name = "Lbl_Color_fctxt"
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
        Me.Lbl_Color_fctxt.P_MaxLength = 0
        Me.Lbl_Color_fctxt.P_NoSaveIfEmpty = False
        Me.Lbl_Color_fctxt.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_fctxt.P_SecurityId = 0
        Me.Lbl_Color_fctxt.P_SetCaption = False
        Me.Lbl_Color_fctxt.P_Text = "Color de texto campos ................................."
        Me.Lbl_Color_fctxt.P_Transparent = False
        Me.Lbl_Color_fctxt.P_ValidOk = False
        Me.Lbl_Color_fctxt.Size = New System.Drawing.Size(260, 15)
        Me.Lbl_Color_fctxt.TabIndex = 78
        Me.Lbl_Color_fctxt.TabStop = False
        '
        'Lbl_Color_bctxt
        '
        Me.Lbl_Color_bctxt.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_bctxt.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_bctxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_bctxt.Location = New System.Drawing.Point(21, 92)
        Me.Lbl_Color_bctxt.Name = "Lbl_Color_bctxt"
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
        Me.Lbl_Color_bctxt.P_MaxLength = 0
        Me.Lbl_Color_bctxt.P_NoSaveIfEmpty = False
        Me.Lbl_Color_bctxt.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_bctxt.P_SecurityId = 0
        Me.Lbl_Color_bctxt.P_SetCaption = False
        Me.Lbl_Color_bctxt.P_Text = "Color de fondo campos ................................"
        Me.Lbl_Color_bctxt.P_Transparent = False
        Me.Lbl_Color_bctxt.P_ValidOk = False
        Me.Lbl_Color_bctxt.Size = New System.Drawing.Size(260, 15)
        Me.Lbl_Color_bctxt.TabIndex = 77
        Me.Lbl_Color_bctxt.TabStop = False
        '
        'Lbl_Color_bcfrm
        '
        Me.Lbl_Color_bcfrm.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_bcfrm.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_bcfrm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_bcfrm.Location = New System.Drawing.Point(325, 262)
        Me.Lbl_Color_bcfrm.Name = "Lbl_Color_bcfrm"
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
        Me.Lbl_Color_bcfrm.P_MaxLength = 0
        Me.Lbl_Color_bcfrm.P_NoSaveIfEmpty = False
        Me.Lbl_Color_bcfrm.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_bcfrm.P_SecurityId = 0
        Me.Lbl_Color_bcfrm.P_SetCaption = False
        Me.Lbl_Color_bcfrm.P_Text = "Color de fondo formularios ........................."
        Me.Lbl_Color_bcfrm.P_Transparent = False
        Me.Lbl_Color_bcfrm.P_ValidOk = False
        Me.Lbl_Color_bcfrm.Size = New System.Drawing.Size(182, 15)
        Me.Lbl_Color_bcfrm.TabIndex = 76
        Me.Lbl_Color_bcfrm.TabStop = False
        '
        'Lbl_Color_bcscr
        '
        Me.Lbl_Color_bcscr.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lbl_Color_bcscr.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Color_bcscr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Lbl_Color_bcscr.Location = New System.Drawing.Point(325, 228)
        Me.Lbl_Color_bcscr.Name = "Lbl_Color_bcscr"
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
        Me.Lbl_Color_bcscr.P_MaxLength = 0
        Me.Lbl_Color_bcscr.P_NoSaveIfEmpty = False
        Me.Lbl_Color_bcscr.P_NoSaveIfEmptyCaption = Nothing
        Me.Lbl_Color_bcscr.P_SecurityId = 0
        Me.Lbl_Color_bcscr.P_SetCaption = False
        Me.Lbl_Color_bcscr.P_Text = "Color de fondo aplicación ............................"
        Me.Lbl_Color_bcscr.P_Transparent = False
        Me.Lbl_Color_bcscr.P_ValidOk = False
        Me.Lbl_Color_bcscr.Size = New System.Drawing.Size(182, 15)
        Me.Lbl_Color_bcscr.TabIndex = 75
        Me.Lbl_Color_bcscr.TabStop = False
        '
        'cbo_OtroUsuario
        '
        Me.cbo_OtroUsuario.BackColor = System.Drawing.Color.White
        Me.cbo_OtroUsuario.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_OtroUsuario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cbo_OtroUsuario.Location = New System.Drawing.Point(294, 334)
        Me.cbo_OtroUsuario.Name = "cbo_OtroUsuario"
        Me.cbo_OtroUsuario.P_CurrentText = Nothing
        Me.cbo_OtroUsuario.P_CurrentValue = Nothing
        Me.cbo_OtroUsuario.P_DBComboTable = Nothing
        Me.cbo_OtroUsuario.P_DBField = Nothing
        Me.cbo_OtroUsuario.P_DBFieldType = 0
        Me.cbo_OtroUsuario.P_DBId = 0
        Me.cbo_OtroUsuario.P_DbTable = Nothing
        Me.cbo_OtroUsuario.P_DefaultValue = Nothing
        Me.cbo_OtroUsuario.P_Enabled = True
        Me.cbo_OtroUsuario.P_IgnoreUpdates = True
        Me.cbo_OtroUsuario.P_IgnoreValidation = False
        Me.cbo_OtroUsuario.P_InitialValue = Nothing
        Me.cbo_OtroUsuario.P_ManualReset = False
        Me.cbo_OtroUsuario.P_MaxLength = 0
        Me.cbo_OtroUsuario.P_NoSaveIfEmpty = False
        Me.cbo_OtroUsuario.P_NoSaveIfEmptyCaption = Nothing
        Me.cbo_OtroUsuario.P_SecurityId = 0
        Me.cbo_OtroUsuario.P_SetCaption = False
        Me.cbo_OtroUsuario.P_SourceOkToAdd = False
        Me.cbo_OtroUsuario.P_SourceSQL = "select syu_id,syu_name from SYS_USER order by syu_name"
        Me.cbo_OtroUsuario.P_ValidOk = False
        Me.cbo_OtroUsuario.Size = New System.Drawing.Size(242, 21)
        Me.cbo_OtroUsuario.TabIndex = 88
        '
        'cmd_OtroUsuario
        '
        Me.cmd_OtroUsuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_OtroUsuario.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_OtroUsuario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_OtroUsuario.Location = New System.Drawing.Point(22, 334)
        Me.cmd_OtroUsuario.Name = "cmd_OtroUsuario"
        Me.cmd_OtroUsuario.P_Cancel = False
        Me.cmd_OtroUsuario.P_Enabled = True
        Me.cmd_OtroUsuario.P_Image = Nothing
        Me.cmd_OtroUsuario.P_ImageIndex = 0
        Me.cmd_OtroUsuario.P_TabStop = False
        Me.cmd_OtroUsuario.P_Text = "Cargar configuración del usuario ........"
        Me.cmd_OtroUsuario.Size = New System.Drawing.Size(262, 22)
        Me.cmd_OtroUsuario.TabIndex = 89
        Me.cmd_OtroUsuario.TabStop = False
        '
        'cmd_Default
        '
        Me.cmd_Default.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Default.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Default.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Default.Location = New System.Drawing.Point(22, 306)
        Me.cmd_Default.Name = "cmd_Default"
        Me.cmd_Default.P_Cancel = False
        Me.cmd_Default.P_Enabled = True
        Me.cmd_Default.P_Image = Nothing
        Me.cmd_Default.P_ImageIndex = 0
        Me.cmd_Default.P_TabStop = False
        Me.cmd_Default.P_Text = "Restablecer colores predeterminados"
        Me.cmd_Default.Size = New System.Drawing.Size(262, 22)
        Me.cmd_Default.TabIndex = 87
        Me.cmd_Default.TabStop = False
        '
        'Sys_Colors
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(559, 377)
        Me.Controls.Add(Me.cbo_OtroUsuario)
        Me.Controls.Add(Me.cmd_OtroUsuario)
        Me.Controls.Add(Me.cmd_Default)
        Me.Controls.Add(Me.ctn_fcbut)
        Me.Controls.Add(Me.ctn_bcbut)
        Me.Controls.Add(Me.ctn_fclbl)
        Me.Controls.Add(Me.ctn_bclbl)
        Me.Controls.Add(Me.ctn_fcdis)
        Me.Controls.Add(Me.ctn_bcdis)
        Me.Controls.Add(Me.ctn_fcman)
        Me.Controls.Add(Me.ctn_bcman)
        Me.Controls.Add(Me.ctn_fctxt)
        Me.Controls.Add(Me.ctn_bctxt)
        Me.Controls.Add(Me.ctn_bcfrm)
        Me.Controls.Add(Me.ctn_bcscr)
        Me.Controls.Add(Me.Lbl_Color_fcbut)
        Me.Controls.Add(Me.Lbl_Color_bcbut)
        Me.Controls.Add(Me.Lbl_Color_fclbl)
        Me.Controls.Add(Me.Lbl_Color_bclbl)
        Me.Controls.Add(Me.Lbl_Color_fcdis)
        Me.Controls.Add(Me.Lbl_Color_bcdis)
        Me.Controls.Add(Me.Lbl_Color_fcman)
        Me.Controls.Add(Me.Lbl_Color_bcman)
        Me.Controls.Add(Me.Lbl_Color_fctxt)
        Me.Controls.Add(Me.Lbl_Color_bctxt)
        Me.Controls.Add(Me.Lbl_Color_bcfrm)
        Me.Controls.Add(Me.Lbl_Color_bcscr)
        Me.Controls.Add(Me.lbl_3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lbl_2)
        Me.Controls.Add(Me.lbl_1)
        Me.Name = "Sys_Colors"
        Me.P_DbTable = "SYS_USER"
        Me.Text = "Colores"
        Me.Controls.SetChildIndex(Me.lbl_1, 0)
        Me.Controls.SetChildIndex(Me.lbl_2, 0)
        Me.Controls.SetChildIndex(Me.PictureBox1, 0)
        Me.Controls.SetChildIndex(Me.lbl_3, 0)
        Me.Controls.SetChildIndex(Me.Lbl_Color_bcscr, 0)
        Me.Controls.SetChildIndex(Me.Lbl_Color_bcfrm, 0)
        Me.Controls.SetChildIndex(Me.Lbl_Color_bctxt, 0)
        Me.Controls.SetChildIndex(Me.Lbl_Color_fctxt, 0)
        Me.Controls.SetChildIndex(Me.Lbl_Color_bcman, 0)
        Me.Controls.SetChildIndex(Me.Lbl_Color_fcman, 0)
        Me.Controls.SetChildIndex(Me.Lbl_Color_bcdis, 0)
        Me.Controls.SetChildIndex(Me.Lbl_Color_fcdis, 0)
        Me.Controls.SetChildIndex(Me.Lbl_Color_bclbl, 0)
        Me.Controls.SetChildIndex(Me.Lbl_Color_fclbl, 0)
        Me.Controls.SetChildIndex(Me.Lbl_Color_bcbut, 0)
        Me.Controls.SetChildIndex(Me.Lbl_Color_fcbut, 0)
        Me.Controls.SetChildIndex(Me.ctn_bcscr, 0)
        Me.Controls.SetChildIndex(Me.ctn_bcfrm, 0)
        Me.Controls.SetChildIndex(Me.ctn_bctxt, 0)
        Me.Controls.SetChildIndex(Me.ctn_fctxt, 0)
        Me.Controls.SetChildIndex(Me.ctn_bcman, 0)
        Me.Controls.SetChildIndex(Me.ctn_fcman, 0)
        Me.Controls.SetChildIndex(Me.ctn_bcdis, 0)
        Me.Controls.SetChildIndex(Me.ctn_fcdis, 0)
        Me.Controls.SetChildIndex(Me.ctn_bclbl, 0)
        Me.Controls.SetChildIndex(Me.ctn_fclbl, 0)
        Me.Controls.SetChildIndex(Me.ctn_bcbut, 0)
        Me.Controls.SetChildIndex(Me.ctn_fcbut, 0)
        Me.Controls.SetChildIndex(Me.cmd_Default, 0)
        Me.Controls.SetChildIndex(Me.cmd_OtroUsuario, 0)
        Me.Controls.SetChildIndex(Me.cbo_OtroUsuario, 0)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_3 As TormeLio.ET_C_Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_2 As TormeLio.ET_C_Label
    Friend WithEvents lbl_1 As TormeLio.ET_C_Label
    Friend WithEvents ctn_fcbut As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_bcbut As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_fclbl As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_bclbl As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_fcdis As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_bcdis As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_fcman As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_bcman As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_fctxt As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_bctxt As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_bcfrm As TormeLio.ET_C_ColorPicker
    Friend WithEvents ctn_bcscr As TormeLio.ET_C_ColorPicker
    Friend WithEvents Lbl_Color_fcbut As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_bcbut As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_fclbl As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_bclbl As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_fcdis As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_bcdis As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_fcman As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_bcman As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_fctxt As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_bctxt As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_bcfrm As TormeLio.ET_C_Label
    Friend WithEvents Lbl_Color_bcscr As TormeLio.ET_C_Label
    Friend WithEvents cbo_OtroUsuario As TormeLio.ET_C_CboDb
    Friend WithEvents cmd_OtroUsuario As TormeLio.ET_C_Button
    Friend WithEvents cmd_Default As TormeLio.ET_C_Button
End Class
End Namespace
