<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ET_F_DBSettings
    Inherits QuaneDex.ET_F_BaseClass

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
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.ET_C_Label2 = New TormeLio.ET_C_Label()
        Me.txt_Error = New TormeLio.ET_C_EditBox()
        Me.LblServidor = New TormeLio.ET_C_Label()
        Me.ET_C_Label4 = New TormeLio.ET_C_Label()
        Me.ET_C_Label5 = New TormeLio.ET_C_Label()
        Me.ET_C_Label6 = New TormeLio.ET_C_Label()
        Me.txt_Usuario = New TormeLio.ET_C_TextBox()
        Me.txt_Password = New TormeLio.ET_C_TextBox()
        Me.cmd_Ok = New TormeLio.ET_C_Button()
        Me.cmd_Cancel = New TormeLio.ET_C_Button()
        Me.chk_IntegratedSecurity = New TormeLio.ET_C_CheckBox()
        Me.chk_Save = New TormeLio.ET_C_CheckBox()
        Me.CboServidor = New System.Windows.Forms.ComboBox()
        Me.CboBaseDatos = New System.Windows.Forms.ComboBox()
        Me.LblConexion = New TormeLio.ET_C_Label()
        Me.CboConexiones = New System.Windows.Forms.ComboBox()
        Me.CmdConexiones = New TormeLio.ET_C_Button()
        Me.SuspendLayout()
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label1.Location = New System.Drawing.Point(11, 9)
        Me.ET_C_Label1.Name = "ET_C_Label1"
        Me.ET_C_Label1.P_AsocitedChk = False
        Me.ET_C_Label1.P_CurrentValue = Nothing
        Me.ET_C_Label1.P_DBField = Nothing
        Me.ET_C_Label1.P_DBFieldType = CType(0, Short)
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
        Me.ET_C_Label1.P_Text = "Mensaje de error:"
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(175, 15)
        Me.ET_C_Label1.TabIndex = 999
        Me.ET_C_Label1.TabStop = False
        '
        'ET_C_Label2
        '
        Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label2.Location = New System.Drawing.Point(11, 138)
        Me.ET_C_Label2.Name = "ET_C_Label2"
        Me.ET_C_Label2.P_AsocitedChk = False
        Me.ET_C_Label2.P_CurrentValue = Nothing
        Me.ET_C_Label2.P_DBField = Nothing
        Me.ET_C_Label2.P_DBFieldType = CType(0, Short)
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
        Me.ET_C_Label2.P_Text = "Parámetros de conexión:"
        Me.ET_C_Label2.P_Transparent = False
        Me.ET_C_Label2.P_ValidOk = False
        Me.ET_C_Label2.Size = New System.Drawing.Size(175, 15)
        Me.ET_C_Label2.TabIndex = 999
        Me.ET_C_Label2.TabStop = False
        '
        'txt_Error
        '
        Me.txt_Error.BackColor = System.Drawing.Color.White
        Me.txt_Error.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Error.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Error.Location = New System.Drawing.Point(41, 28)
        Me.txt_Error.Name = "txt_Error"
        Me.txt_Error.P_AsocitedChk = False
        Me.txt_Error.P_CurrentValue = Nothing
        Me.txt_Error.P_DBField = Nothing
        Me.txt_Error.P_DBFieldType = CType(0, Short)
        Me.txt_Error.P_DBId = 0
        Me.txt_Error.P_DbTable = Nothing
        Me.txt_Error.P_DefaultValue = Nothing
        Me.txt_Error.P_Enabled = True
        Me.txt_Error.P_IgnoreUpdates = False
        Me.txt_Error.P_IgnoreValidation = False
        Me.txt_Error.P_InitialValue = Nothing
        Me.txt_Error.P_LanguageId = 0
        Me.txt_Error.P_MaxLength = 0
        Me.txt_Error.P_NoSaveIfEmpty = False
        Me.txt_Error.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_Error.P_NotifyErrors = True
        Me.txt_Error.P_Readonly = True
        Me.txt_Error.P_SecurityId = 0
        Me.txt_Error.P_SetCaption = False
        Me.txt_Error.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_Error.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_Error.P_ValidOk = False
        Me.txt_Error.Size = New System.Drawing.Size(536, 101)
        Me.txt_Error.TabIndex = 8
        '
        'LblServidor
        '
        Me.LblServidor.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblServidor.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblServidor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.LblServidor.Location = New System.Drawing.Point(41, 186)
        Me.LblServidor.Name = "LblServidor"
        Me.LblServidor.P_AsocitedChk = False
        Me.LblServidor.P_CurrentValue = Nothing
        Me.LblServidor.P_DBField = Nothing
        Me.LblServidor.P_DBFieldType = CType(0, Short)
        Me.LblServidor.P_DBId = 0
        Me.LblServidor.P_DbTable = Nothing
        Me.LblServidor.P_DefaultValue = Nothing
        Me.LblServidor.P_Enabled = True
        Me.LblServidor.P_IgnoreUpdates = False
        Me.LblServidor.P_IgnoreValidation = False
        Me.LblServidor.P_InitialValue = Nothing
        Me.LblServidor.P_LanguageId = 0
        Me.LblServidor.P_MaxLength = 0
        Me.LblServidor.P_NoSaveIfEmpty = False
        Me.LblServidor.P_NoSaveIfEmptyCaption = Nothing
        Me.LblServidor.P_NotifyErrors = True
        Me.LblServidor.P_SecurityId = 0
        Me.LblServidor.P_SetCaption = False
        Me.LblServidor.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblServidor.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblServidor.P_Text = "Servidor .........................."
        Me.LblServidor.P_Transparent = False
        Me.LblServidor.P_ValidOk = False
        Me.LblServidor.Size = New System.Drawing.Size(105, 15)
        Me.LblServidor.TabIndex = 999
        Me.LblServidor.TabStop = False
        '
        'ET_C_Label4
        '
        Me.ET_C_Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label4.Location = New System.Drawing.Point(41, 210)
        Me.ET_C_Label4.Name = "ET_C_Label4"
        Me.ET_C_Label4.P_AsocitedChk = False
        Me.ET_C_Label4.P_CurrentValue = Nothing
        Me.ET_C_Label4.P_DBField = Nothing
        Me.ET_C_Label4.P_DBFieldType = CType(0, Short)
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
        Me.ET_C_Label4.P_Text = "Base de datos .........................."
        Me.ET_C_Label4.P_Transparent = False
        Me.ET_C_Label4.P_ValidOk = False
        Me.ET_C_Label4.Size = New System.Drawing.Size(105, 15)
        Me.ET_C_Label4.TabIndex = 999
        Me.ET_C_Label4.TabStop = False
        '
        'ET_C_Label5
        '
        Me.ET_C_Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label5.Location = New System.Drawing.Point(41, 234)
        Me.ET_C_Label5.Name = "ET_C_Label5"
        Me.ET_C_Label5.P_AsocitedChk = False
        Me.ET_C_Label5.P_CurrentValue = Nothing
        Me.ET_C_Label5.P_DBField = Nothing
        Me.ET_C_Label5.P_DBFieldType = CType(0, Short)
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
        Me.ET_C_Label5.P_Text = "Usuario .........................."
        Me.ET_C_Label5.P_Transparent = False
        Me.ET_C_Label5.P_ValidOk = False
        Me.ET_C_Label5.Size = New System.Drawing.Size(105, 15)
        Me.ET_C_Label5.TabIndex = 999
        Me.ET_C_Label5.TabStop = False
        '
        'ET_C_Label6
        '
        Me.ET_C_Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label6.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label6.Location = New System.Drawing.Point(41, 258)
        Me.ET_C_Label6.Name = "ET_C_Label6"
        Me.ET_C_Label6.P_AsocitedChk = False
        Me.ET_C_Label6.P_CurrentValue = Nothing
        Me.ET_C_Label6.P_DBField = Nothing
        Me.ET_C_Label6.P_DBFieldType = CType(0, Short)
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
        Me.ET_C_Label6.P_Text = "Contraseña .........................."
        Me.ET_C_Label6.P_Transparent = False
        Me.ET_C_Label6.P_ValidOk = False
        Me.ET_C_Label6.Size = New System.Drawing.Size(105, 15)
        Me.ET_C_Label6.TabIndex = 999
        Me.ET_C_Label6.TabStop = False
        '
        'txt_Usuario
        '
        Me.txt_Usuario.BackColor = System.Drawing.Color.White
        Me.txt_Usuario.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Usuario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Usuario.Location = New System.Drawing.Point(151, 231)
        Me.txt_Usuario.Name = "txt_Usuario"
        Me.txt_Usuario.P_AllowDuplicates = True
        Me.txt_Usuario.P_AllowedChars = Nothing
        Me.txt_Usuario.P_AsocitedChk = False
        Me.txt_Usuario.P_CleanValue = CType(0, Short)
        Me.txt_Usuario.P_CurrentValue = Nothing
        Me.txt_Usuario.P_DBField = Nothing
        Me.txt_Usuario.P_DBFieldType = CType(0, Short)
        Me.txt_Usuario.P_DBId = 0
        Me.txt_Usuario.P_DbTable = Nothing
        Me.txt_Usuario.P_Decimals = CType(2, Short)
        Me.txt_Usuario.P_DefaultValue = Nothing
        Me.txt_Usuario.P_Enabled = True
        Me.txt_Usuario.P_Format = CType(0, Short)
        Me.txt_Usuario.P_IgnoreUpdates = False
        Me.txt_Usuario.P_IgnoreValidation = False
        Me.txt_Usuario.P_InitialValue = Nothing
        Me.txt_Usuario.P_LanguageId = 0
        Me.txt_Usuario.P_MaxLength = 0
        Me.txt_Usuario.P_NoSaveIfEmpty = False
        Me.txt_Usuario.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_Usuario.P_NotifyErrors = True
        Me.txt_Usuario.P_Readonly = False
        Me.txt_Usuario.P_SecurityId = 0
        Me.txt_Usuario.P_SetCaption = False
        Me.txt_Usuario.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_Usuario.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_Usuario.P_ValidOk = False
        Me.txt_Usuario.Size = New System.Drawing.Size(426, 20)
        Me.txt_Usuario.TabIndex = 2
        '
        'txt_Password
        '
        Me.txt_Password.BackColor = System.Drawing.Color.White
        Me.txt_Password.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Password.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Password.Location = New System.Drawing.Point(151, 255)
        Me.txt_Password.Name = "txt_Password"
        Me.txt_Password.P_AllowDuplicates = True
        Me.txt_Password.P_AllowedChars = Nothing
        Me.txt_Password.P_AsocitedChk = False
        Me.txt_Password.P_CleanValue = CType(0, Short)
        Me.txt_Password.P_CurrentValue = Nothing
        Me.txt_Password.P_DBField = Nothing
        Me.txt_Password.P_DBFieldType = CType(0, Short)
        Me.txt_Password.P_DBId = 0
        Me.txt_Password.P_DbTable = Nothing
        Me.txt_Password.P_Decimals = CType(2, Short)
        Me.txt_Password.P_DefaultValue = Nothing
        Me.txt_Password.P_Enabled = True
        Me.txt_Password.P_Format = CType(0, Short)
        Me.txt_Password.P_IgnoreUpdates = False
        Me.txt_Password.P_IgnoreValidation = False
        Me.txt_Password.P_InitialValue = Nothing
        Me.txt_Password.P_LanguageId = 0
        Me.txt_Password.P_MaxLength = 0
        Me.txt_Password.P_NoSaveIfEmpty = False
        Me.txt_Password.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_Password.P_NotifyErrors = True
        Me.txt_Password.P_Readonly = False
        Me.txt_Password.P_SecurityId = 0
        Me.txt_Password.P_SetCaption = False
        Me.txt_Password.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_Password.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_Password.P_ValidOk = False
        Me.txt_Password.Size = New System.Drawing.Size(426, 20)
        Me.txt_Password.TabIndex = 3
        '
        'cmd_Ok
        '
        Me.cmd_Ok.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Ok.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Ok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Ok.Location = New System.Drawing.Point(43, 341)
        Me.cmd_Ok.Name = "cmd_Ok"
        Me.cmd_Ok.P_Cancel = False
        Me.cmd_Ok.P_Enabled = True
        Me.cmd_Ok.P_Image = Nothing
        Me.cmd_Ok.P_ImageIndex = 0
        Me.cmd_Ok.P_ImageNative = Nothing
        Me.cmd_Ok.P_TabStop = False
        Me.cmd_Ok.P_Text = "Probar conexión y continuar"
        Me.cmd_Ok.Size = New System.Drawing.Size(226, 22)
        Me.cmd_Ok.TabIndex = 6
        Me.cmd_Ok.TabStop = False
        '
        'cmd_Cancel
        '
        Me.cmd_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Cancel.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Cancel.Location = New System.Drawing.Point(337, 341)
        Me.cmd_Cancel.Name = "cmd_Cancel"
        Me.cmd_Cancel.P_Cancel = True
        Me.cmd_Cancel.P_Enabled = True
        Me.cmd_Cancel.P_Image = Nothing
        Me.cmd_Cancel.P_ImageIndex = 0
        Me.cmd_Cancel.P_ImageNative = Nothing
        Me.cmd_Cancel.P_TabStop = False
        Me.cmd_Cancel.P_Text = "Cancelar"
        Me.cmd_Cancel.Size = New System.Drawing.Size(226, 22)
        Me.cmd_Cancel.TabIndex = 7
        Me.cmd_Cancel.TabStop = False
        '
        'chk_IntegratedSecurity
        '
        Me.chk_IntegratedSecurity.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_IntegratedSecurity.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_IntegratedSecurity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.chk_IntegratedSecurity.Location = New System.Drawing.Point(41, 283)
        Me.chk_IntegratedSecurity.Name = "chk_IntegratedSecurity"
        Me.chk_IntegratedSecurity.P_AsocitedChk = False
        Me.chk_IntegratedSecurity.P_CurrentValue = CType(0, Short)
        Me.chk_IntegratedSecurity.P_DBField = Nothing
        Me.chk_IntegratedSecurity.P_DBFieldType = CType(0, Short)
        Me.chk_IntegratedSecurity.P_DBId = 0
        Me.chk_IntegratedSecurity.P_DbTable = Nothing
        Me.chk_IntegratedSecurity.P_DefaultValue = CType(0, Short)
        Me.chk_IntegratedSecurity.P_Enabled = True
        Me.chk_IntegratedSecurity.P_IgnoreUpdates = False
        Me.chk_IntegratedSecurity.P_IgnoreValidation = False
        Me.chk_IntegratedSecurity.P_InitialValue = CType(0, Short)
        Me.chk_IntegratedSecurity.P_LanguageId = 0
        Me.chk_IntegratedSecurity.P_MaxLength = 0
        Me.chk_IntegratedSecurity.P_NoSaveIfEmpty = False
        Me.chk_IntegratedSecurity.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_IntegratedSecurity.P_NotifyErrors = True
        Me.chk_IntegratedSecurity.P_SecurityId = 0
        Me.chk_IntegratedSecurity.P_SetCaption = False
        Me.chk_IntegratedSecurity.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_IntegratedSecurity.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_IntegratedSecurity.P_Text = "Usar seguridad integrada Directorio Activo"
        Me.chk_IntegratedSecurity.P_Transparent = False
        Me.chk_IntegratedSecurity.P_ValidOk = False
        Me.chk_IntegratedSecurity.Size = New System.Drawing.Size(284, 20)
        Me.chk_IntegratedSecurity.TabIndex = 4
        '
        'chk_Save
        '
        Me.chk_Save.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_Save.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Save.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.chk_Save.Location = New System.Drawing.Point(41, 305)
        Me.chk_Save.Name = "chk_Save"
        Me.chk_Save.P_AsocitedChk = False
        Me.chk_Save.P_CurrentValue = CType(0, Short)
        Me.chk_Save.P_DBField = Nothing
        Me.chk_Save.P_DBFieldType = CType(0, Short)
        Me.chk_Save.P_DBId = 0
        Me.chk_Save.P_DbTable = Nothing
        Me.chk_Save.P_DefaultValue = CType(0, Short)
        Me.chk_Save.P_Enabled = True
        Me.chk_Save.P_IgnoreUpdates = False
        Me.chk_Save.P_IgnoreValidation = False
        Me.chk_Save.P_InitialValue = CType(0, Short)
        Me.chk_Save.P_LanguageId = 0
        Me.chk_Save.P_MaxLength = 0
        Me.chk_Save.P_NoSaveIfEmpty = False
        Me.chk_Save.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_Save.P_NotifyErrors = True
        Me.chk_Save.P_SecurityId = 0
        Me.chk_Save.P_SetCaption = False
        Me.chk_Save.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_Save.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_Save.P_Text = "Guardar la configuración como predeterminada"
        Me.chk_Save.P_Transparent = False
        Me.chk_Save.P_ValidOk = False
        Me.chk_Save.Size = New System.Drawing.Size(310, 20)
        Me.chk_Save.TabIndex = 5
        '
        'CboServidor
        '
        Me.CboServidor.FormattingEnabled = True
        Me.CboServidor.Location = New System.Drawing.Point(151, 181)
        Me.CboServidor.Name = "CboServidor"
        Me.CboServidor.Size = New System.Drawing.Size(426, 21)
        Me.CboServidor.TabIndex = 0
        '
        'CboBaseDatos
        '
        Me.CboBaseDatos.FormattingEnabled = True
        Me.CboBaseDatos.Location = New System.Drawing.Point(151, 205)
        Me.CboBaseDatos.Name = "CboBaseDatos"
        Me.CboBaseDatos.Size = New System.Drawing.Size(426, 21)
        Me.CboBaseDatos.TabIndex = 1
        '
        'LblConexion
        '
        Me.LblConexion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblConexion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblConexion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.LblConexion.Location = New System.Drawing.Point(41, 159)
        Me.LblConexion.Name = "LblConexion"
        Me.LblConexion.P_AsocitedChk = False
        Me.LblConexion.P_CurrentValue = Nothing
        Me.LblConexion.P_DBField = Nothing
        Me.LblConexion.P_DBFieldType = CType(0, Short)
        Me.LblConexion.P_DBId = 0
        Me.LblConexion.P_DbTable = Nothing
        Me.LblConexion.P_DefaultValue = Nothing
        Me.LblConexion.P_Enabled = True
        Me.LblConexion.P_IgnoreUpdates = False
        Me.LblConexion.P_IgnoreValidation = False
        Me.LblConexion.P_InitialValue = Nothing
        Me.LblConexion.P_LanguageId = 0
        Me.LblConexion.P_MaxLength = 0
        Me.LblConexion.P_NoSaveIfEmpty = False
        Me.LblConexion.P_NoSaveIfEmptyCaption = Nothing
        Me.LblConexion.P_NotifyErrors = True
        Me.LblConexion.P_SecurityId = 0
        Me.LblConexion.P_SetCaption = False
        Me.LblConexion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblConexion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblConexion.P_Text = "Conexión .........."
        Me.LblConexion.P_Transparent = False
        Me.LblConexion.P_ValidOk = False
        Me.LblConexion.Size = New System.Drawing.Size(105, 15)
        Me.LblConexion.TabIndex = 999
        Me.LblConexion.TabStop = False
        '
        'CboConexiones
        '
        Me.CboConexiones.FormattingEnabled = True
        Me.CboConexiones.Location = New System.Drawing.Point(151, 154)
        Me.CboConexiones.Name = "CboConexiones"
        Me.CboConexiones.Size = New System.Drawing.Size(392, 21)
        Me.CboConexiones.TabIndex = 0
        '
        'CmdConexiones
        '
        Me.CmdConexiones.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdConexiones.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdConexiones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdConexiones.Location = New System.Drawing.Point(546, 153)
        Me.CmdConexiones.Name = "CmdConexiones"
        Me.CmdConexiones.P_Cancel = False
        Me.CmdConexiones.P_Enabled = True
        Me.CmdConexiones.P_Image = Nothing
        Me.CmdConexiones.P_ImageIndex = 0
        Me.CmdConexiones.P_ImageNative = Nothing
        Me.CmdConexiones.P_TabStop = False
        Me.CmdConexiones.P_Text = "..."
        Me.CmdConexiones.Size = New System.Drawing.Size(31, 22)
        Me.CmdConexiones.TabIndex = 1000
        Me.CmdConexiones.TabStop = False
        '
        'ET_F_DBSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(601, 379)
        Me.Controls.Add(Me.CmdConexiones)
        Me.Controls.Add(Me.CboBaseDatos)
        Me.Controls.Add(Me.CboConexiones)
        Me.Controls.Add(Me.CboServidor)
        Me.Controls.Add(Me.chk_Save)
        Me.Controls.Add(Me.chk_IntegratedSecurity)
        Me.Controls.Add(Me.cmd_Cancel)
        Me.Controls.Add(Me.cmd_Ok)
        Me.Controls.Add(Me.txt_Password)
        Me.Controls.Add(Me.txt_Usuario)
        Me.Controls.Add(Me.ET_C_Label6)
        Me.Controls.Add(Me.ET_C_Label5)
        Me.Controls.Add(Me.LblConexion)
        Me.Controls.Add(Me.ET_C_Label4)
        Me.Controls.Add(Me.LblServidor)
        Me.Controls.Add(Me.txt_Error)
        Me.Controls.Add(Me.ET_C_Label2)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Name = "ET_F_DBSettings"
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
        Me.Text = "Error de conexión a la base de datos"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Public WithEvents ET_C_Label2 As TormeLio.ET_C_Label
    Public WithEvents txt_Error As TormeLio.ET_C_EditBox
    Public WithEvents LblServidor As TormeLio.ET_C_Label
    Public WithEvents ET_C_Label4 As TormeLio.ET_C_Label
    Public WithEvents ET_C_Label5 As TormeLio.ET_C_Label
    Public WithEvents ET_C_Label6 As TormeLio.ET_C_Label
    Public WithEvents txt_Usuario As TormeLio.ET_C_TextBox
    Public WithEvents txt_Password As TormeLio.ET_C_TextBox
    Public WithEvents cmd_Ok As TormeLio.ET_C_Button
    Public WithEvents cmd_Cancel As TormeLio.ET_C_Button
    Public WithEvents chk_IntegratedSecurity As TormeLio.ET_C_CheckBox
    Public WithEvents chk_Save As TormeLio.ET_C_CheckBox
    Public WithEvents CboServidor As System.Windows.Forms.ComboBox
    Public WithEvents CboBaseDatos As System.Windows.Forms.ComboBox
    Public WithEvents LblConexion As TormeLio.ET_C_Label
    Public WithEvents CboConexiones As System.Windows.Forms.ComboBox
    Friend WithEvents CmdConexiones As TormeLio.ET_C_Button
End Class
