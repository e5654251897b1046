<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Com_ProcesoEdi
    Inherits QuaneDex.ET_F_Edit

    Friend WithEvents ET_C_Label4 As TormeLio.ET_C_Label
    Friend WithEvents TxtFechaEnvio As TormeLio.ET_C_Date
    Friend WithEvents CboTipoEnvio As TormeLio.ET_C_CboTab
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label2 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label3 As TormeLio.ET_C_Label
    Friend WithEvents TxtRequest As TormeLio.ET_C_EditBox
    Friend WithEvents ET_C_EditBox2 As TormeLio.ET_C_EditBox
    Friend WithEvents ET_C_Label5 As TormeLio.ET_C_Label
    Friend WithEvents TxtCsv As TormeLio.ET_C_TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ET_UsrCfg8 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.ET_C_Label4 = New TormeLio.ET_C_Label()
        Me.TxtFechaEnvio = New TormeLio.ET_C_Date()
        Me.CboTipoEnvio = New TormeLio.ET_C_CboTab()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.ET_C_Label2 = New TormeLio.ET_C_Label()
        Me.ET_C_Label3 = New TormeLio.ET_C_Label()
        Me.TxtRequest = New TormeLio.ET_C_EditBox()
        Me.ET_C_EditBox2 = New TormeLio.ET_C_EditBox()
        Me.ET_C_Label5 = New TormeLio.ET_C_Label()
        Me.TxtCsv = New TormeLio.ET_C_TextBox()
        Me.SuspendLayout()
        '
        'ET_C_Label4
        '
        Me.ET_C_Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label4.Location = New System.Drawing.Point(13, 14)
        Me.ET_C_Label4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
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
        Me.ET_C_Label4.P_Text = "Fecha envío"
        Me.ET_C_Label4.P_Transparent = False
        Me.ET_C_Label4.P_ValidOk = False
        Me.ET_C_Label4.Size = New System.Drawing.Size(143, 20)
        Me.ET_C_Label4.TabIndex = 8
        '
        'TxtFechaEnvio
        '
        Me.TxtFechaEnvio.BackColor = System.Drawing.Color.White
        Me.TxtFechaEnvio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFechaEnvio.Location = New System.Drawing.Point(13, 40)
        Me.TxtFechaEnvio.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtFechaEnvio.Name = "TxtFechaEnvio"
        Me.TxtFechaEnvio.P_AllowFutureDates = True
        Me.TxtFechaEnvio.P_AllowPastDates = True
        Me.TxtFechaEnvio.P_AsocitedChk = False
        Me.TxtFechaEnvio.P_CurrentValue = New Date(CType(0, Long))
        Me.TxtFechaEnvio.P_DayRangeBackward = 0
        Me.TxtFechaEnvio.P_DayRangeForward = 0
        Me.TxtFechaEnvio.P_DBField = "scm_dat_cr"
        Me.TxtFechaEnvio.P_DBFieldType = 0
        Me.TxtFechaEnvio.P_DBId = 0
        Me.TxtFechaEnvio.P_DbTable = Nothing
        Me.TxtFechaEnvio.P_DefaultValue = New Date(CType(0, Long))
        Me.TxtFechaEnvio.P_Enabled = False
        Me.TxtFechaEnvio.P_FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDate
        Me.TxtFechaEnvio.P_IgnoreUpdates = False
        Me.TxtFechaEnvio.P_IgnoreValidation = False
        Me.TxtFechaEnvio.P_InitialValue = Nothing
        Me.TxtFechaEnvio.P_LanguageId = 0
        Me.TxtFechaEnvio.P_MaxLength = 0
        Me.TxtFechaEnvio.P_NoSaveIfEmpty = False
        Me.TxtFechaEnvio.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtFechaEnvio.P_NotifyErrors = True
        Me.TxtFechaEnvio.P_SecurityId = 0
        Me.TxtFechaEnvio.P_SetCaption = False
        Me.TxtFechaEnvio.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFechaEnvio.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFechaEnvio.P_StrictDayRange = False
        Me.TxtFechaEnvio.P_ValidOk = False
        Me.TxtFechaEnvio.Size = New System.Drawing.Size(187, 25)
        Me.TxtFechaEnvio.TabIndex = 7
        Me.TxtFechaEnvio.TabStop = False
        '
        'CboTipoEnvio
        '
        Me.CboTipoEnvio.BackColor = System.Drawing.Color.White
        Me.CboTipoEnvio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoEnvio.Location = New System.Drawing.Point(13, 101)
        Me.CboTipoEnvio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CboTipoEnvio.Name = "CboTipoEnvio"
        Me.CboTipoEnvio.P_AsocitedChk = False
        Me.CboTipoEnvio.P_CurrentText = Nothing
        Me.CboTipoEnvio.P_CurrentValue = Nothing
        Me.CboTipoEnvio.P_DBComboTable = Nothing
        Me.CboTipoEnvio.P_DBField = "scm_002001"
        Me.CboTipoEnvio.P_DBFieldType = 0
        Me.CboTipoEnvio.P_DBId = 0
        Me.CboTipoEnvio.P_DbTable = Nothing
        Me.CboTipoEnvio.P_DefaultValue = Nothing
        Me.CboTipoEnvio.P_Enabled = False
        Me.CboTipoEnvio.P_FrmResultId = 0
        Me.CboTipoEnvio.P_IgnoreUpdates = False
        Me.CboTipoEnvio.P_IgnoreValidation = False
        Me.CboTipoEnvio.P_InitialValue = Nothing
        Me.CboTipoEnvio.P_LanguageId = 0
        Me.CboTipoEnvio.P_MaxLength = 0
        Me.CboTipoEnvio.P_NoSaveIfEmpty = False
        Me.CboTipoEnvio.P_NoSaveIfEmptyCaption = Nothing
        Me.CboTipoEnvio.P_NotifyErrors = True
        Me.CboTipoEnvio.P_SecurityId = 0
        Me.CboTipoEnvio.P_SetCaption = False
        Me.CboTipoEnvio.P_SourceFilter = Nothing
        Me.CboTipoEnvio.P_SourceTab = CType(2001, Short)
        Me.CboTipoEnvio.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboTipoEnvio.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboTipoEnvio.P_TmpTable = Nothing
        Me.CboTipoEnvio.P_ValidOk = False
        Me.CboTipoEnvio.Size = New System.Drawing.Size(466, 26)
        Me.CboTipoEnvio.TabIndex = 9
        Me.CboTipoEnvio.TabStop = False
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.Location = New System.Drawing.Point(13, 75)
        Me.ET_C_Label1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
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
        Me.ET_C_Label1.P_Text = "Tipo envío"
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(143, 20)
        Me.ET_C_Label1.TabIndex = 10
        '
        'ET_C_Label2
        '
        Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label2.Location = New System.Drawing.Point(13, 136)
        Me.ET_C_Label2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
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
        Me.ET_C_Label2.P_Text = "Xml envío"
        Me.ET_C_Label2.P_Transparent = False
        Me.ET_C_Label2.P_ValidOk = False
        Me.ET_C_Label2.Size = New System.Drawing.Size(143, 20)
        Me.ET_C_Label2.TabIndex = 11
        '
        'ET_C_Label3
        '
        Me.ET_C_Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ET_C_Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label3.Location = New System.Drawing.Point(12, 352)
        Me.ET_C_Label3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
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
        Me.ET_C_Label3.P_Text = "Xml respuesta"
        Me.ET_C_Label3.P_Transparent = False
        Me.ET_C_Label3.P_ValidOk = False
        Me.ET_C_Label3.Size = New System.Drawing.Size(143, 20)
        Me.ET_C_Label3.TabIndex = 12
        '
        'TxtRequest
        '
        Me.TxtRequest.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtRequest.BackColor = System.Drawing.Color.White
        Me.TxtRequest.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRequest.Location = New System.Drawing.Point(12, 163)
        Me.TxtRequest.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtRequest.Name = "TxtRequest"
        Me.TxtRequest.P_AsocitedChk = False
        Me.TxtRequest.P_CurrentValue = Nothing
        Me.TxtRequest.P_DBField = "scm_reques"
        Me.TxtRequest.P_DBFieldType = 0
        Me.TxtRequest.P_DBId = 0
        Me.TxtRequest.P_DbTable = Nothing
        Me.TxtRequest.P_DefaultValue = Nothing
        Me.TxtRequest.P_Enabled = True
        Me.TxtRequest.P_IgnoreUpdates = False
        Me.TxtRequest.P_IgnoreValidation = False
        Me.TxtRequest.P_InitialValue = Nothing
        Me.TxtRequest.P_LanguageId = 0
        Me.TxtRequest.P_MaxLength = 0
        Me.TxtRequest.P_NoSaveIfEmpty = False
        Me.TxtRequest.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtRequest.P_NotifyErrors = True
        Me.TxtRequest.P_Readonly = True
        Me.TxtRequest.P_SecurityId = 0
        Me.TxtRequest.P_SetCaption = False
        Me.TxtRequest.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtRequest.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtRequest.P_ValidOk = False
        Me.TxtRequest.Size = New System.Drawing.Size(972, 181)
        Me.TxtRequest.TabIndex = 13
        '
        'ET_C_EditBox2
        '
        Me.ET_C_EditBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_C_EditBox2.BackColor = System.Drawing.Color.White
        Me.ET_C_EditBox2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_EditBox2.Location = New System.Drawing.Point(12, 381)
        Me.ET_C_EditBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ET_C_EditBox2.Name = "ET_C_EditBox2"
        Me.ET_C_EditBox2.P_AsocitedChk = False
        Me.ET_C_EditBox2.P_CurrentValue = Nothing
        Me.ET_C_EditBox2.P_DBField = "scm_respon"
        Me.ET_C_EditBox2.P_DBFieldType = 0
        Me.ET_C_EditBox2.P_DBId = 0
        Me.ET_C_EditBox2.P_DbTable = Nothing
        Me.ET_C_EditBox2.P_DefaultValue = Nothing
        Me.ET_C_EditBox2.P_Enabled = True
        Me.ET_C_EditBox2.P_IgnoreUpdates = False
        Me.ET_C_EditBox2.P_IgnoreValidation = False
        Me.ET_C_EditBox2.P_InitialValue = Nothing
        Me.ET_C_EditBox2.P_LanguageId = 0
        Me.ET_C_EditBox2.P_MaxLength = 0
        Me.ET_C_EditBox2.P_NoSaveIfEmpty = False
        Me.ET_C_EditBox2.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_EditBox2.P_NotifyErrors = True
        Me.ET_C_EditBox2.P_Readonly = True
        Me.ET_C_EditBox2.P_SecurityId = 0
        Me.ET_C_EditBox2.P_SetCaption = False
        Me.ET_C_EditBox2.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_EditBox2.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_EditBox2.P_ValidOk = False
        Me.ET_C_EditBox2.Size = New System.Drawing.Size(972, 181)
        Me.ET_C_EditBox2.TabIndex = 14
        '
        'ET_C_Label5
        '
        Me.ET_C_Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label5.Location = New System.Drawing.Point(249, 14)
        Me.ET_C_Label5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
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
        Me.ET_C_Label5.P_Text = "Csv"
        Me.ET_C_Label5.P_Transparent = False
        Me.ET_C_Label5.P_ValidOk = False
        Me.ET_C_Label5.Size = New System.Drawing.Size(143, 20)
        Me.ET_C_Label5.TabIndex = 8
        '
        'TxtCsv
        '
        Me.TxtCsv.BackColor = System.Drawing.Color.White
        Me.TxtCsv.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCsv.Location = New System.Drawing.Point(249, 40)
        Me.TxtCsv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCsv.Name = "TxtCsv"
        Me.TxtCsv.P_AllowDuplicates = True
        Me.TxtCsv.P_AllowedChars = Nothing
        Me.TxtCsv.P_AsocitedChk = False
        Me.TxtCsv.P_CleanValue = CType(0, Short)
        Me.TxtCsv.P_CurrentValue = Nothing
        Me.TxtCsv.P_DBField = "scm_csv"
        Me.TxtCsv.P_DBFieldType = 0
        Me.TxtCsv.P_DBId = 0
        Me.TxtCsv.P_DbTable = Nothing
        Me.TxtCsv.P_Decimals = CType(2, Short)
        Me.TxtCsv.P_DefaultValue = Nothing
        Me.TxtCsv.P_Enabled = True
        Me.TxtCsv.P_Format = CType(0, Short)
        Me.TxtCsv.P_IgnoreUpdates = False
        Me.TxtCsv.P_IgnoreValidation = False
        Me.TxtCsv.P_InitialValue = Nothing
        Me.TxtCsv.P_LanguageId = 0
        Me.TxtCsv.P_MaxLength = 0
        Me.TxtCsv.P_NoSaveIfEmpty = False
        Me.TxtCsv.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtCsv.P_NotifyErrors = True
        Me.TxtCsv.P_Readonly = True
        Me.TxtCsv.P_SecurityId = 0
        Me.TxtCsv.P_SetCaption = False
        Me.TxtCsv.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtCsv.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtCsv.P_ValidOk = False
        Me.TxtCsv.Size = New System.Drawing.Size(466, 25)
        Me.TxtCsv.TabIndex = 15
        '
        'Com_ProcesoEdi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(996, 576)
        Me.Controls.Add(Me.TxtCsv)
        Me.Controls.Add(Me.ET_C_EditBox2)
        Me.Controls.Add(Me.TxtRequest)
        Me.Controls.Add(Me.ET_C_Label3)
        Me.Controls.Add(Me.ET_C_Label2)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Controls.Add(Me.CboTipoEnvio)
        Me.Controls.Add(Me.ET_C_Label5)
        Me.Controls.Add(Me.ET_C_Label4)
        Me.Controls.Add(Me.TxtFechaEnvio)
        Me.MinimumSize = New System.Drawing.Size(1000, 611)
        Me.Name = "Com_ProcesoEdi"
        Me.P_DbTable = "Sys_Comm"
        ET_UsrCfg8.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg8.P_ColorBCDis = System.Drawing.Color.White
        ET_UsrCfg8.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg8.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg8.P_ColorBCMan = System.Drawing.Color.White
        ET_UsrCfg8.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg8.P_ColorBCTxt = System.Drawing.Color.White
        ET_UsrCfg8.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg8.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        ET_UsrCfg8.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg8.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg8.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg8.P_Data = Nothing
        ET_UsrCfg8.P_FlatComboBox = False
        ET_UsrCfg8.P_FlatComboBoxBackColor = System.Drawing.Color.White
        ET_UsrCfg8.P_UsrFullName = Nothing
        ET_UsrCfg8.P_UsrId = 0
        ET_UsrCfg8.P_UsrName = Nothing
        Me.P_UsrCgf = ET_UsrCfg8
        Me.Text = "Proceso de comunicaciones"
        Me.ResumeLayout(False)

    End Sub
End Class
