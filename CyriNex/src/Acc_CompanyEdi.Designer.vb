<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Acc_CompanyEdi
    Inherits QuaneDex.ET_F_Edit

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
        Me.ET_C_Label7 = New TormeLio.ET_C_Label()
        Me.ctn_Color = New TormeLio.ET_C_ColorPicker()
        Me.LblColorFondoApp = New TormeLio.ET_C_Label()
        Me.TxtAbrev = New TormeLio.ET_C_TextBox()
        Me.LblAbrev = New TormeLio.ET_C_Label()
        Me.TxtNombre = New TormeLio.ET_C_TextBox()
        Me.LblNombre = New TormeLio.ET_C_Label()
        Me.LblNif = New TormeLio.ET_C_Label()
        Me.TxtNif = New TormeLio.ET_C_TextBox()
        Me.ChkPredeterminada = New TormeLio.ET_C_CheckBox()
        Me.LblCodigoActivacion = New TormeLio.ET_C_Label()
        Me.TxtCodigoActivacion = New TormeLio.ET_C_TextBox()
        Me.TxtDireccion = New TormeLio.ET_C_TextBox()
        Me.LblDireccion = New TormeLio.ET_C_Label()
        Me.LblPoblacion = New TormeLio.ET_C_Label()
        Me.TxtPoblacion = New TormeLio.ET_C_TextBox()
        Me.LblProvincia = New TormeLio.ET_C_Label()
        Me.TxtProvincia = New TormeLio.ET_C_TextBox()
        Me.TxtCodPos = New TormeLio.ET_C_TextBox()
        Me.LblCodPos = New TormeLio.ET_C_Label()
        Me.Btn_BuscarFichero = New TormeLio.ET_C_Button()
        Me.TxtFichero = New TormeLio.ET_C_TextBox()
        Me.CRdo_Certificado = New TormeLio.ET_C_Rdo()
        Me.CmdTextPass = New TormeLio.ET_C_Button()
        Me.Btn_BuscarCertificado = New TormeLio.ET_C_Button()
        Me.LblContrasena = New TormeLio.ET_C_Label()
        Me.TxtContrasena = New TormeLio.ET_C_TextBox()
        Me.TxtCertificado = New TormeLio.ET_C_TextBox()
        Me.CmdValidarCae = New TormeLio.ET_C_Button()
        Me.TxtEmpresaODBC = New TormeLio.ET_C_TextBox()
        Me.LblEmpresaODBC = New TormeLio.ET_C_Label()
        Me.CRdo_Certificado.SuspendLayout()
        Me.SuspendLayout()
        '
        'ET_C_Label7
        '
        Me.ET_C_Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label7.Font = New System.Drawing.Font("Verdana", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label7.Location = New System.Drawing.Point(12, 12)
        Me.ET_C_Label7.Name = "ET_C_Label7"
        Me.ET_C_Label7.P_AsocitedChk = False
        Me.ET_C_Label7.P_CurrentValue = Nothing
        Me.ET_C_Label7.P_DBField = Nothing
        Me.ET_C_Label7.P_DBFieldType = 0
        Me.ET_C_Label7.P_DBId = 0
        Me.ET_C_Label7.P_DbTable = Nothing
        Me.ET_C_Label7.P_DefaultValue = Nothing
        Me.ET_C_Label7.P_Enabled = True
        Me.ET_C_Label7.P_IgnoreUpdates = False
        Me.ET_C_Label7.P_IgnoreValidation = False
        Me.ET_C_Label7.P_InitialValue = Nothing
        Me.ET_C_Label7.P_LanguageId = 10001
        Me.ET_C_Label7.P_MaxLength = 0
        Me.ET_C_Label7.P_NoSaveIfEmpty = False
        Me.ET_C_Label7.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label7.P_NotifyErrors = True
        Me.ET_C_Label7.P_SecurityId = 0
        Me.ET_C_Label7.P_SetCaption = False
        Me.ET_C_Label7.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label7.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label7.P_Text = "Datos de la empresa:"
        Me.ET_C_Label7.P_Transparent = False
        Me.ET_C_Label7.P_ValidOk = False
        Me.ET_C_Label7.Size = New System.Drawing.Size(154, 15)
        Me.ET_C_Label7.TabIndex = 999
        Me.ET_C_Label7.TabStop = False
        '
        'ctn_Color
        '
        Me.ctn_Color.AllowDrop = True
        Me.ctn_Color.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ctn_Color.Location = New System.Drawing.Point(23, 304)
        Me.ctn_Color.Name = "ctn_Color"
        Me.ctn_Color.Size = New System.Drawing.Size(102, 20)
        Me.ctn_Color.TabIndex = 9
        '
        'LblColorFondoApp
        '
        Me.LblColorFondoApp.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblColorFondoApp.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblColorFondoApp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.LblColorFondoApp.Location = New System.Drawing.Point(23, 283)
        Me.LblColorFondoApp.Name = "LblColorFondoApp"
        Me.LblColorFondoApp.P_AsocitedChk = False
        Me.LblColorFondoApp.P_CurrentValue = Nothing
        Me.LblColorFondoApp.P_DBField = Nothing
        Me.LblColorFondoApp.P_DBFieldType = 0
        Me.LblColorFondoApp.P_DBId = 0
        Me.LblColorFondoApp.P_DbTable = Nothing
        Me.LblColorFondoApp.P_DefaultValue = Nothing
        Me.LblColorFondoApp.P_Enabled = True
        Me.LblColorFondoApp.P_IgnoreUpdates = False
        Me.LblColorFondoApp.P_IgnoreValidation = False
        Me.LblColorFondoApp.P_InitialValue = Nothing
        Me.LblColorFondoApp.P_LanguageId = 10011
        Me.LblColorFondoApp.P_MaxLength = 0
        Me.LblColorFondoApp.P_NoSaveIfEmpty = False
        Me.LblColorFondoApp.P_NoSaveIfEmptyCaption = Nothing
        Me.LblColorFondoApp.P_NotifyErrors = True
        Me.LblColorFondoApp.P_SecurityId = 0
        Me.LblColorFondoApp.P_SetCaption = False
        Me.LblColorFondoApp.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblColorFondoApp.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblColorFondoApp.P_Text = "Color de fondo de la aplicación"
        Me.LblColorFondoApp.P_Transparent = False
        Me.LblColorFondoApp.P_ValidOk = False
        Me.LblColorFondoApp.Size = New System.Drawing.Size(197, 15)
        Me.LblColorFondoApp.TabIndex = 999
        Me.LblColorFondoApp.TabStop = False
        '
        'TxtAbrev
        '
        Me.TxtAbrev.BackColor = System.Drawing.Color.White
        Me.TxtAbrev.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAbrev.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.TxtAbrev.Location = New System.Drawing.Point(23, 96)
        Me.TxtAbrev.Name = "TxtAbrev"
        Me.TxtAbrev.P_AllowDuplicates = True
        Me.TxtAbrev.P_AllowedChars = Nothing
        Me.TxtAbrev.P_AsocitedChk = False
        Me.TxtAbrev.P_CleanValue = CType(0, Short)
        Me.TxtAbrev.P_CurrentValue = Nothing
        Me.TxtAbrev.P_DBField = "acy_abrev"
        Me.TxtAbrev.P_DBFieldType = 0
        Me.TxtAbrev.P_DBId = 0
        Me.TxtAbrev.P_DbTable = ""
        Me.TxtAbrev.P_Decimals = CType(2, Short)
        Me.TxtAbrev.P_DefaultValue = Nothing
        Me.TxtAbrev.P_Enabled = True
        Me.TxtAbrev.P_Format = CType(0, Short)
        Me.TxtAbrev.P_IgnoreUpdates = False
        Me.TxtAbrev.P_IgnoreValidation = False
        Me.TxtAbrev.P_InitialValue = Nothing
        Me.TxtAbrev.P_LanguageId = 10003
        Me.TxtAbrev.P_MaxLength = 30
        Me.TxtAbrev.P_NoSaveIfEmpty = True
        Me.TxtAbrev.P_NoSaveIfEmptyCaption = "Nombre abreviado"
        Me.TxtAbrev.P_NotifyErrors = True
        Me.TxtAbrev.P_Readonly = False
        Me.TxtAbrev.P_SecurityId = 0
        Me.TxtAbrev.P_SetCaption = False
        Me.TxtAbrev.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtAbrev.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtAbrev.P_ValidOk = False
        Me.TxtAbrev.Size = New System.Drawing.Size(268, 20)
        Me.TxtAbrev.TabIndex = 1
        '
        'LblAbrev
        '
        Me.LblAbrev.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblAbrev.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAbrev.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.LblAbrev.Location = New System.Drawing.Point(23, 78)
        Me.LblAbrev.Name = "LblAbrev"
        Me.LblAbrev.P_AsocitedChk = False
        Me.LblAbrev.P_CurrentValue = Nothing
        Me.LblAbrev.P_DBField = Nothing
        Me.LblAbrev.P_DBFieldType = 0
        Me.LblAbrev.P_DBId = 0
        Me.LblAbrev.P_DbTable = Nothing
        Me.LblAbrev.P_DefaultValue = Nothing
        Me.LblAbrev.P_Enabled = True
        Me.LblAbrev.P_IgnoreUpdates = False
        Me.LblAbrev.P_IgnoreValidation = False
        Me.LblAbrev.P_InitialValue = Nothing
        Me.LblAbrev.P_LanguageId = 10003
        Me.LblAbrev.P_MaxLength = 0
        Me.LblAbrev.P_NoSaveIfEmpty = False
        Me.LblAbrev.P_NoSaveIfEmptyCaption = Nothing
        Me.LblAbrev.P_NotifyErrors = True
        Me.LblAbrev.P_SecurityId = 0
        Me.LblAbrev.P_SetCaption = False
        Me.LblAbrev.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblAbrev.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblAbrev.P_Text = "Nombre abreviado"
        Me.LblAbrev.P_Transparent = False
        Me.LblAbrev.P_ValidOk = False
        Me.LblAbrev.Size = New System.Drawing.Size(204, 15)
        Me.LblAbrev.TabIndex = 999
        Me.LblAbrev.TabStop = False
        '
        'TxtNombre
        '
        Me.TxtNombre.BackColor = System.Drawing.Color.White
        Me.TxtNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.TxtNombre.Location = New System.Drawing.Point(23, 52)
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.P_AllowDuplicates = False
        Me.TxtNombre.P_AllowedChars = Nothing
        Me.TxtNombre.P_AsocitedChk = False
        Me.TxtNombre.P_CleanValue = CType(0, Short)
        Me.TxtNombre.P_CurrentValue = Nothing
        Me.TxtNombre.P_DBField = "acy_name"
        Me.TxtNombre.P_DBFieldType = 0
        Me.TxtNombre.P_DBId = 0
        Me.TxtNombre.P_DbTable = ""
        Me.TxtNombre.P_Decimals = CType(2, Short)
        Me.TxtNombre.P_DefaultValue = Nothing
        Me.TxtNombre.P_Enabled = True
        Me.TxtNombre.P_Format = CType(1, Short)
        Me.TxtNombre.P_IgnoreUpdates = False
        Me.TxtNombre.P_IgnoreValidation = False
        Me.TxtNombre.P_InitialValue = Nothing
        Me.TxtNombre.P_LanguageId = 10002
        Me.TxtNombre.P_MaxLength = 254
        Me.TxtNombre.P_NoSaveIfEmpty = True
        Me.TxtNombre.P_NoSaveIfEmptyCaption = "Nombre completo"
        Me.TxtNombre.P_NotifyErrors = True
        Me.TxtNombre.P_Readonly = False
        Me.TxtNombre.P_SecurityId = 0
        Me.TxtNombre.P_SetCaption = True
        Me.TxtNombre.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtNombre.P_ValidOk = False
        Me.TxtNombre.Size = New System.Drawing.Size(754, 20)
        Me.TxtNombre.TabIndex = 0
        '
        'LblNombre
        '
        Me.LblNombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.LblNombre.Location = New System.Drawing.Point(23, 34)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.P_AsocitedChk = False
        Me.LblNombre.P_CurrentValue = Nothing
        Me.LblNombre.P_DBField = Nothing
        Me.LblNombre.P_DBFieldType = 0
        Me.LblNombre.P_DBId = 0
        Me.LblNombre.P_DbTable = Nothing
        Me.LblNombre.P_DefaultValue = Nothing
        Me.LblNombre.P_Enabled = True
        Me.LblNombre.P_IgnoreUpdates = False
        Me.LblNombre.P_IgnoreValidation = False
        Me.LblNombre.P_InitialValue = Nothing
        Me.LblNombre.P_LanguageId = 10002
        Me.LblNombre.P_MaxLength = 0
        Me.LblNombre.P_NoSaveIfEmpty = False
        Me.LblNombre.P_NoSaveIfEmptyCaption = Nothing
        Me.LblNombre.P_NotifyErrors = True
        Me.LblNombre.P_SecurityId = 0
        Me.LblNombre.P_SetCaption = False
        Me.LblNombre.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblNombre.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblNombre.P_Text = "Nombre completo"
        Me.LblNombre.P_Transparent = False
        Me.LblNombre.P_ValidOk = False
        Me.LblNombre.Size = New System.Drawing.Size(117, 15)
        Me.LblNombre.TabIndex = 999
        Me.LblNombre.TabStop = False
        '
        'LblNif
        '
        Me.LblNif.AutoSize = True
        Me.LblNif.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNif.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.LblNif.Location = New System.Drawing.Point(23, 122)
        Me.LblNif.Name = "LblNif"
        Me.LblNif.P_AsocitedChk = False
        Me.LblNif.P_CurrentValue = Nothing
        Me.LblNif.P_DBField = Nothing
        Me.LblNif.P_DBFieldType = 0
        Me.LblNif.P_DBId = 0
        Me.LblNif.P_DbTable = Nothing
        Me.LblNif.P_DefaultValue = Nothing
        Me.LblNif.P_Enabled = True
        Me.LblNif.P_IgnoreUpdates = False
        Me.LblNif.P_IgnoreValidation = False
        Me.LblNif.P_InitialValue = Nothing
        Me.LblNif.P_LanguageId = 10004
        Me.LblNif.P_MaxLength = 0
        Me.LblNif.P_NoSaveIfEmpty = False
        Me.LblNif.P_NoSaveIfEmptyCaption = Nothing
        Me.LblNif.P_NotifyErrors = True
        Me.LblNif.P_SecurityId = 0
        Me.LblNif.P_SetCaption = False
        Me.LblNif.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblNif.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblNif.P_Text = "Nif "
        Me.LblNif.P_Transparent = False
        Me.LblNif.P_ValidOk = False
        Me.LblNif.Size = New System.Drawing.Size(117, 16)
        Me.LblNif.TabIndex = 999
        Me.LblNif.TabStop = False
        '
        'TxtNif
        '
        Me.TxtNif.BackColor = System.Drawing.Color.White
        Me.TxtNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNif.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.TxtNif.Location = New System.Drawing.Point(23, 140)
        Me.TxtNif.Name = "TxtNif"
        Me.TxtNif.P_AllowDuplicates = True
        Me.TxtNif.P_AllowedChars = Nothing
        Me.TxtNif.P_AsocitedChk = False
        Me.TxtNif.P_CleanValue = CType(0, Short)
        Me.TxtNif.P_CurrentValue = Nothing
        Me.TxtNif.P_DBField = "acy_code"
        Me.TxtNif.P_DBFieldType = 0
        Me.TxtNif.P_DBId = 0
        Me.TxtNif.P_DbTable = ""
        Me.TxtNif.P_Decimals = CType(2, Short)
        Me.TxtNif.P_DefaultValue = Nothing
        Me.TxtNif.P_Enabled = True
        Me.TxtNif.P_Format = CType(1, Short)
        Me.TxtNif.P_IgnoreUpdates = False
        Me.TxtNif.P_IgnoreValidation = False
        Me.TxtNif.P_InitialValue = Nothing
        Me.TxtNif.P_LanguageId = 10004
        Me.TxtNif.P_MaxLength = 13
        Me.TxtNif.P_NoSaveIfEmpty = True
        Me.TxtNif.P_NoSaveIfEmptyCaption = "Nif"
        Me.TxtNif.P_NotifyErrors = True
        Me.TxtNif.P_Readonly = False
        Me.TxtNif.P_SecurityId = 0
        Me.TxtNif.P_SetCaption = False
        Me.TxtNif.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtNif.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtNif.P_ValidOk = False
        Me.TxtNif.Size = New System.Drawing.Size(143, 20)
        Me.TxtNif.TabIndex = 2
        '
        'ChkPredeterminada
        '
        Me.ChkPredeterminada.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkPredeterminada.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPredeterminada.Location = New System.Drawing.Point(23, 254)
        Me.ChkPredeterminada.Name = "ChkPredeterminada"
        Me.ChkPredeterminada.P_AsocitedChk = False
        Me.ChkPredeterminada.P_CurrentValue = CType(0, Short)
        Me.ChkPredeterminada.P_DBField = "acy_predet"
        Me.ChkPredeterminada.P_DBFieldType = 0
        Me.ChkPredeterminada.P_DBId = 0
        Me.ChkPredeterminada.P_DbTable = Nothing
        Me.ChkPredeterminada.P_DefaultValue = CType(0, Short)
        Me.ChkPredeterminada.P_Enabled = True
        Me.ChkPredeterminada.P_IgnoreUpdates = False
        Me.ChkPredeterminada.P_IgnoreValidation = False
        Me.ChkPredeterminada.P_InitialValue = CType(0, Short)
        Me.ChkPredeterminada.P_LanguageId = 10010
        Me.ChkPredeterminada.P_MaxLength = 0
        Me.ChkPredeterminada.P_NoSaveIfEmpty = False
        Me.ChkPredeterminada.P_NoSaveIfEmptyCaption = Nothing
        Me.ChkPredeterminada.P_NotifyErrors = True
        Me.ChkPredeterminada.P_SecurityId = 0
        Me.ChkPredeterminada.P_SetCaption = False
        Me.ChkPredeterminada.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ChkPredeterminada.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ChkPredeterminada.P_Text = "Empresa predeterminada"
        Me.ChkPredeterminada.P_Transparent = False
        Me.ChkPredeterminada.P_ValidOk = False
        Me.ChkPredeterminada.Size = New System.Drawing.Size(204, 20)
        Me.ChkPredeterminada.TabIndex = 8
        '
        'LblCodigoActivacion
        '
        Me.LblCodigoActivacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblCodigoActivacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigoActivacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.LblCodigoActivacion.Location = New System.Drawing.Point(172, 122)
        Me.LblCodigoActivacion.Name = "LblCodigoActivacion"
        Me.LblCodigoActivacion.P_AsocitedChk = False
        Me.LblCodigoActivacion.P_CurrentValue = Nothing
        Me.LblCodigoActivacion.P_DBField = Nothing
        Me.LblCodigoActivacion.P_DBFieldType = 0
        Me.LblCodigoActivacion.P_DBId = 0
        Me.LblCodigoActivacion.P_DbTable = Nothing
        Me.LblCodigoActivacion.P_DefaultValue = Nothing
        Me.LblCodigoActivacion.P_Enabled = True
        Me.LblCodigoActivacion.P_IgnoreUpdates = False
        Me.LblCodigoActivacion.P_IgnoreValidation = False
        Me.LblCodigoActivacion.P_InitialValue = Nothing
        Me.LblCodigoActivacion.P_LanguageId = 10005
        Me.LblCodigoActivacion.P_MaxLength = 0
        Me.LblCodigoActivacion.P_NoSaveIfEmpty = False
        Me.LblCodigoActivacion.P_NoSaveIfEmptyCaption = Nothing
        Me.LblCodigoActivacion.P_NotifyErrors = True
        Me.LblCodigoActivacion.P_SecurityId = 0
        Me.LblCodigoActivacion.P_SetCaption = False
        Me.LblCodigoActivacion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblCodigoActivacion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblCodigoActivacion.P_Text = "Código de activción"
        Me.LblCodigoActivacion.P_Transparent = False
        Me.LblCodigoActivacion.P_ValidOk = False
        Me.LblCodigoActivacion.Size = New System.Drawing.Size(128, 16)
        Me.LblCodigoActivacion.TabIndex = 999
        Me.LblCodigoActivacion.TabStop = False
        '
        'TxtCodigoActivacion
        '
        Me.TxtCodigoActivacion.BackColor = System.Drawing.Color.White
        Me.TxtCodigoActivacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigoActivacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.TxtCodigoActivacion.Location = New System.Drawing.Point(172, 140)
        Me.TxtCodigoActivacion.Name = "TxtCodigoActivacion"
        Me.TxtCodigoActivacion.P_AllowDuplicates = True
        Me.TxtCodigoActivacion.P_AllowedChars = Nothing
        Me.TxtCodigoActivacion.P_AsocitedChk = False
        Me.TxtCodigoActivacion.P_CleanValue = CType(0, Short)
        Me.TxtCodigoActivacion.P_CurrentValue = Nothing
        Me.TxtCodigoActivacion.P_DBField = "acy_etcode"
        Me.TxtCodigoActivacion.P_DBFieldType = 0
        Me.TxtCodigoActivacion.P_DBId = 0
        Me.TxtCodigoActivacion.P_DbTable = ""
        Me.TxtCodigoActivacion.P_Decimals = CType(2, Short)
        Me.TxtCodigoActivacion.P_DefaultValue = Nothing
        Me.TxtCodigoActivacion.P_Enabled = True
        Me.TxtCodigoActivacion.P_Format = CType(1, Short)
        Me.TxtCodigoActivacion.P_IgnoreUpdates = False
        Me.TxtCodigoActivacion.P_IgnoreValidation = False
        Me.TxtCodigoActivacion.P_InitialValue = Nothing
        Me.TxtCodigoActivacion.P_LanguageId = 10005
        Me.TxtCodigoActivacion.P_MaxLength = 13
        Me.TxtCodigoActivacion.P_NoSaveIfEmpty = False
        Me.TxtCodigoActivacion.P_NoSaveIfEmptyCaption = ""
        Me.TxtCodigoActivacion.P_NotifyErrors = True
        Me.TxtCodigoActivacion.P_Readonly = False
        Me.TxtCodigoActivacion.P_SecurityId = 0
        Me.TxtCodigoActivacion.P_SetCaption = False
        Me.TxtCodigoActivacion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtCodigoActivacion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtCodigoActivacion.P_ValidOk = False
        Me.TxtCodigoActivacion.Size = New System.Drawing.Size(119, 20)
        Me.TxtCodigoActivacion.TabIndex = 3
        '
        'TxtDireccion
        '
        Me.TxtDireccion.BackColor = System.Drawing.Color.White
        Me.TxtDireccion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDireccion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.TxtDireccion.Location = New System.Drawing.Point(23, 184)
        Me.TxtDireccion.Name = "TxtDireccion"
        Me.TxtDireccion.P_AllowDuplicates = False
        Me.TxtDireccion.P_AllowedChars = Nothing
        Me.TxtDireccion.P_AsocitedChk = False
        Me.TxtDireccion.P_CleanValue = CType(0, Short)
        Me.TxtDireccion.P_CurrentValue = Nothing
        Me.TxtDireccion.P_DBField = "acy_addres"
        Me.TxtDireccion.P_DBFieldType = 0
        Me.TxtDireccion.P_DBId = 0
        Me.TxtDireccion.P_DbTable = ""
        Me.TxtDireccion.P_Decimals = CType(2, Short)
        Me.TxtDireccion.P_DefaultValue = Nothing
        Me.TxtDireccion.P_Enabled = True
        Me.TxtDireccion.P_Format = CType(1, Short)
        Me.TxtDireccion.P_IgnoreUpdates = False
        Me.TxtDireccion.P_IgnoreValidation = False
        Me.TxtDireccion.P_InitialValue = Nothing
        Me.TxtDireccion.P_LanguageId = 10006
        Me.TxtDireccion.P_MaxLength = 254
        Me.TxtDireccion.P_NoSaveIfEmpty = True
        Me.TxtDireccion.P_NoSaveIfEmptyCaption = "Dirección"
        Me.TxtDireccion.P_NotifyErrors = True
        Me.TxtDireccion.P_Readonly = False
        Me.TxtDireccion.P_SecurityId = 0
        Me.TxtDireccion.P_SetCaption = True
        Me.TxtDireccion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtDireccion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtDireccion.P_ValidOk = False
        Me.TxtDireccion.Size = New System.Drawing.Size(754, 20)
        Me.TxtDireccion.TabIndex = 4
        '
        'LblDireccion
        '
        Me.LblDireccion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblDireccion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDireccion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.LblDireccion.Location = New System.Drawing.Point(23, 166)
        Me.LblDireccion.Name = "LblDireccion"
        Me.LblDireccion.P_AsocitedChk = False
        Me.LblDireccion.P_CurrentValue = Nothing
        Me.LblDireccion.P_DBField = Nothing
        Me.LblDireccion.P_DBFieldType = 0
        Me.LblDireccion.P_DBId = 0
        Me.LblDireccion.P_DbTable = Nothing
        Me.LblDireccion.P_DefaultValue = Nothing
        Me.LblDireccion.P_Enabled = True
        Me.LblDireccion.P_IgnoreUpdates = False
        Me.LblDireccion.P_IgnoreValidation = False
        Me.LblDireccion.P_InitialValue = Nothing
        Me.LblDireccion.P_LanguageId = 10006
        Me.LblDireccion.P_MaxLength = 0
        Me.LblDireccion.P_NoSaveIfEmpty = False
        Me.LblDireccion.P_NoSaveIfEmptyCaption = Nothing
        Me.LblDireccion.P_NotifyErrors = True
        Me.LblDireccion.P_SecurityId = 0
        Me.LblDireccion.P_SetCaption = False
        Me.LblDireccion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblDireccion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblDireccion.P_Text = "Dirección"
        Me.LblDireccion.P_Transparent = False
        Me.LblDireccion.P_ValidOk = False
        Me.LblDireccion.Size = New System.Drawing.Size(117, 15)
        Me.LblDireccion.TabIndex = 999
        Me.LblDireccion.TabStop = False
        '
        'LblPoblacion
        '
        Me.LblPoblacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblPoblacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.LblPoblacion.Location = New System.Drawing.Point(23, 210)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.P_AsocitedChk = False
        Me.LblPoblacion.P_CurrentValue = Nothing
        Me.LblPoblacion.P_DBField = Nothing
        Me.LblPoblacion.P_DBFieldType = 0
        Me.LblPoblacion.P_DBId = 0
        Me.LblPoblacion.P_DbTable = Nothing
        Me.LblPoblacion.P_DefaultValue = Nothing
        Me.LblPoblacion.P_Enabled = True
        Me.LblPoblacion.P_IgnoreUpdates = False
        Me.LblPoblacion.P_IgnoreValidation = False
        Me.LblPoblacion.P_InitialValue = Nothing
        Me.LblPoblacion.P_LanguageId = 10007
        Me.LblPoblacion.P_MaxLength = 0
        Me.LblPoblacion.P_NoSaveIfEmpty = False
        Me.LblPoblacion.P_NoSaveIfEmptyCaption = Nothing
        Me.LblPoblacion.P_NotifyErrors = True
        Me.LblPoblacion.P_SecurityId = 0
        Me.LblPoblacion.P_SetCaption = False
        Me.LblPoblacion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblPoblacion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblPoblacion.P_Text = "Población"
        Me.LblPoblacion.P_Transparent = False
        Me.LblPoblacion.P_ValidOk = False
        Me.LblPoblacion.Size = New System.Drawing.Size(117, 15)
        Me.LblPoblacion.TabIndex = 999
        Me.LblPoblacion.TabStop = False
        '
        'TxtPoblacion
        '
        Me.TxtPoblacion.BackColor = System.Drawing.Color.White
        Me.TxtPoblacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPoblacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.TxtPoblacion.Location = New System.Drawing.Point(23, 228)
        Me.TxtPoblacion.Name = "TxtPoblacion"
        Me.TxtPoblacion.P_AllowDuplicates = True
        Me.TxtPoblacion.P_AllowedChars = Nothing
        Me.TxtPoblacion.P_AsocitedChk = False
        Me.TxtPoblacion.P_CleanValue = CType(0, Short)
        Me.TxtPoblacion.P_CurrentValue = Nothing
        Me.TxtPoblacion.P_DBField = "acy_city"
        Me.TxtPoblacion.P_DBFieldType = 0
        Me.TxtPoblacion.P_DBId = 0
        Me.TxtPoblacion.P_DbTable = ""
        Me.TxtPoblacion.P_Decimals = CType(2, Short)
        Me.TxtPoblacion.P_DefaultValue = Nothing
        Me.TxtPoblacion.P_Enabled = True
        Me.TxtPoblacion.P_Format = CType(0, Short)
        Me.TxtPoblacion.P_IgnoreUpdates = False
        Me.TxtPoblacion.P_IgnoreValidation = False
        Me.TxtPoblacion.P_InitialValue = Nothing
        Me.TxtPoblacion.P_LanguageId = 10007
        Me.TxtPoblacion.P_MaxLength = 100
        Me.TxtPoblacion.P_NoSaveIfEmpty = True
        Me.TxtPoblacion.P_NoSaveIfEmptyCaption = "Población"
        Me.TxtPoblacion.P_NotifyErrors = True
        Me.TxtPoblacion.P_Readonly = False
        Me.TxtPoblacion.P_SecurityId = 0
        Me.TxtPoblacion.P_SetCaption = False
        Me.TxtPoblacion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtPoblacion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtPoblacion.P_ValidOk = False
        Me.TxtPoblacion.Size = New System.Drawing.Size(331, 20)
        Me.TxtPoblacion.TabIndex = 5
        '
        'LblProvincia
        '
        Me.LblProvincia.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblProvincia.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvincia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.LblProvincia.Location = New System.Drawing.Point(360, 211)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.P_AsocitedChk = False
        Me.LblProvincia.P_CurrentValue = Nothing
        Me.LblProvincia.P_DBField = Nothing
        Me.LblProvincia.P_DBFieldType = 0
        Me.LblProvincia.P_DBId = 0
        Me.LblProvincia.P_DbTable = Nothing
        Me.LblProvincia.P_DefaultValue = Nothing
        Me.LblProvincia.P_Enabled = True
        Me.LblProvincia.P_IgnoreUpdates = False
        Me.LblProvincia.P_IgnoreValidation = False
        Me.LblProvincia.P_InitialValue = Nothing
        Me.LblProvincia.P_LanguageId = 10008
        Me.LblProvincia.P_MaxLength = 0
        Me.LblProvincia.P_NoSaveIfEmpty = False
        Me.LblProvincia.P_NoSaveIfEmptyCaption = Nothing
        Me.LblProvincia.P_NotifyErrors = True
        Me.LblProvincia.P_SecurityId = 0
        Me.LblProvincia.P_SetCaption = False
        Me.LblProvincia.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblProvincia.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblProvincia.P_Text = "Provincia"
        Me.LblProvincia.P_Transparent = False
        Me.LblProvincia.P_ValidOk = False
        Me.LblProvincia.Size = New System.Drawing.Size(117, 15)
        Me.LblProvincia.TabIndex = 999
        Me.LblProvincia.TabStop = False
        '
        'TxtProvincia
        '
        Me.TxtProvincia.BackColor = System.Drawing.Color.White
        Me.TxtProvincia.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProvincia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.TxtProvincia.Location = New System.Drawing.Point(360, 228)
        Me.TxtProvincia.Name = "TxtProvincia"
        Me.TxtProvincia.P_AllowDuplicates = True
        Me.TxtProvincia.P_AllowedChars = Nothing
        Me.TxtProvincia.P_AsocitedChk = False
        Me.TxtProvincia.P_CleanValue = CType(0, Short)
        Me.TxtProvincia.P_CurrentValue = Nothing
        Me.TxtProvincia.P_DBField = "acy_provin"
        Me.TxtProvincia.P_DBFieldType = 0
        Me.TxtProvincia.P_DBId = 0
        Me.TxtProvincia.P_DbTable = ""
        Me.TxtProvincia.P_Decimals = CType(2, Short)
        Me.TxtProvincia.P_DefaultValue = Nothing
        Me.TxtProvincia.P_Enabled = True
        Me.TxtProvincia.P_Format = CType(0, Short)
        Me.TxtProvincia.P_IgnoreUpdates = False
        Me.TxtProvincia.P_IgnoreValidation = False
        Me.TxtProvincia.P_InitialValue = Nothing
        Me.TxtProvincia.P_LanguageId = 10008
        Me.TxtProvincia.P_MaxLength = 80
        Me.TxtProvincia.P_NoSaveIfEmpty = True
        Me.TxtProvincia.P_NoSaveIfEmptyCaption = "Provincia"
        Me.TxtProvincia.P_NotifyErrors = True
        Me.TxtProvincia.P_Readonly = False
        Me.TxtProvincia.P_SecurityId = 0
        Me.TxtProvincia.P_SetCaption = False
        Me.TxtProvincia.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtProvincia.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtProvincia.P_ValidOk = False
        Me.TxtProvincia.Size = New System.Drawing.Size(309, 20)
        Me.TxtProvincia.TabIndex = 6
        '
        'TxtCodPos
        '
        Me.TxtCodPos.BackColor = System.Drawing.Color.White
        Me.TxtCodPos.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodPos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.TxtCodPos.Location = New System.Drawing.Point(675, 228)
        Me.TxtCodPos.Name = "TxtCodPos"
        Me.TxtCodPos.P_AllowDuplicates = True
        Me.TxtCodPos.P_AllowedChars = Nothing
        Me.TxtCodPos.P_AsocitedChk = False
        Me.TxtCodPos.P_CleanValue = CType(0, Short)
        Me.TxtCodPos.P_CurrentValue = Nothing
        Me.TxtCodPos.P_DBField = "acy_zip"
        Me.TxtCodPos.P_DBFieldType = 0
        Me.TxtCodPos.P_DBId = 0
        Me.TxtCodPos.P_DbTable = ""
        Me.TxtCodPos.P_Decimals = CType(2, Short)
        Me.TxtCodPos.P_DefaultValue = Nothing
        Me.TxtCodPos.P_Enabled = True
        Me.TxtCodPos.P_Format = CType(1, Short)
        Me.TxtCodPos.P_IgnoreUpdates = False
        Me.TxtCodPos.P_IgnoreValidation = False
        Me.TxtCodPos.P_InitialValue = Nothing
        Me.TxtCodPos.P_LanguageId = 10009
        Me.TxtCodPos.P_MaxLength = 5
        Me.TxtCodPos.P_NoSaveIfEmpty = True
        Me.TxtCodPos.P_NoSaveIfEmptyCaption = "Código postal"
        Me.TxtCodPos.P_NotifyErrors = True
        Me.TxtCodPos.P_Readonly = False
        Me.TxtCodPos.P_SecurityId = 0
        Me.TxtCodPos.P_SetCaption = False
        Me.TxtCodPos.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtCodPos.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtCodPos.P_ValidOk = False
        Me.TxtCodPos.Size = New System.Drawing.Size(102, 20)
        Me.TxtCodPos.TabIndex = 7
        '
        'LblCodPos
        '
        Me.LblCodPos.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblCodPos.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodPos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.LblCodPos.Location = New System.Drawing.Point(675, 210)
        Me.LblCodPos.Name = "LblCodPos"
        Me.LblCodPos.P_AsocitedChk = False
        Me.LblCodPos.P_CurrentValue = Nothing
        Me.LblCodPos.P_DBField = Nothing
        Me.LblCodPos.P_DBFieldType = 0
        Me.LblCodPos.P_DBId = 0
        Me.LblCodPos.P_DbTable = Nothing
        Me.LblCodPos.P_DefaultValue = Nothing
        Me.LblCodPos.P_Enabled = True
        Me.LblCodPos.P_IgnoreUpdates = False
        Me.LblCodPos.P_IgnoreValidation = False
        Me.LblCodPos.P_InitialValue = Nothing
        Me.LblCodPos.P_LanguageId = 10009
        Me.LblCodPos.P_MaxLength = 0
        Me.LblCodPos.P_NoSaveIfEmpty = False
        Me.LblCodPos.P_NoSaveIfEmptyCaption = Nothing
        Me.LblCodPos.P_NotifyErrors = True
        Me.LblCodPos.P_SecurityId = 0
        Me.LblCodPos.P_SetCaption = False
        Me.LblCodPos.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblCodPos.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblCodPos.P_Text = "Código postal"
        Me.LblCodPos.P_Transparent = False
        Me.LblCodPos.P_ValidOk = False
        Me.LblCodPos.Size = New System.Drawing.Size(102, 16)
        Me.LblCodPos.TabIndex = 999
        Me.LblCodPos.TabStop = False
        '
        'Btn_BuscarFichero
        '
        Me.Btn_BuscarFichero.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_BuscarFichero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_BuscarFichero.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Btn_BuscarFichero.Location = New System.Drawing.Point(631, 21)
        Me.Btn_BuscarFichero.Name = "Btn_BuscarFichero"
        Me.Btn_BuscarFichero.P_Cancel = False
        Me.Btn_BuscarFichero.P_Enabled = True
        Me.Btn_BuscarFichero.P_Image = Nothing
        Me.Btn_BuscarFichero.P_ImageIndex = 0
        Me.Btn_BuscarFichero.P_ImageNative = Nothing
        Me.Btn_BuscarFichero.P_TabStop = False
        Me.Btn_BuscarFichero.P_Text = "Buscar"
        Me.Btn_BuscarFichero.Size = New System.Drawing.Size(107, 22)
        Me.Btn_BuscarFichero.TabIndex = 12
        Me.Btn_BuscarFichero.TabStop = False
        '
        'TxtFichero
        '
        Me.TxtFichero.BackColor = System.Drawing.Color.White
        Me.TxtFichero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFichero.Location = New System.Drawing.Point(162, 21)
        Me.TxtFichero.Name = "TxtFichero"
        Me.TxtFichero.P_AllowDuplicates = True
        Me.TxtFichero.P_AllowedChars = Nothing
        Me.TxtFichero.P_AsocitedChk = False
        Me.TxtFichero.P_CleanValue = CType(0, Short)
        Me.TxtFichero.P_CurrentValue = Nothing
        Me.TxtFichero.P_DBField = "acy_cerfil"
        Me.TxtFichero.P_DBFieldType = 0
        Me.TxtFichero.P_DBId = 0
        Me.TxtFichero.P_DbTable = Nothing
        Me.TxtFichero.P_Decimals = CType(2, Short)
        Me.TxtFichero.P_DefaultValue = Nothing
        Me.TxtFichero.P_Enabled = True
        Me.TxtFichero.P_Format = CType(0, Short)
        Me.TxtFichero.P_IgnoreUpdates = False
        Me.TxtFichero.P_IgnoreValidation = False
        Me.TxtFichero.P_InitialValue = Nothing
        Me.TxtFichero.P_LanguageId = 0
        Me.TxtFichero.P_MaxLength = 255
        Me.TxtFichero.P_NoSaveIfEmpty = False
        Me.TxtFichero.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtFichero.P_NotifyErrors = True
        Me.TxtFichero.P_Readonly = False
        Me.TxtFichero.P_SecurityId = 0
        Me.TxtFichero.P_SetCaption = False
        Me.TxtFichero.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFichero.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFichero.P_ValidOk = False
        Me.TxtFichero.Size = New System.Drawing.Size(273, 20)
        Me.TxtFichero.TabIndex = 11
        '
        'CRdo_Certificado
        '
        Me.CRdo_Certificado.Controls.Add(Me.CmdTextPass)
        Me.CRdo_Certificado.Controls.Add(Me.Btn_BuscarCertificado)
        Me.CRdo_Certificado.Controls.Add(Me.LblContrasena)
        Me.CRdo_Certificado.Controls.Add(Me.TxtFichero)
        Me.CRdo_Certificado.Controls.Add(Me.TxtContrasena)
        Me.CRdo_Certificado.Controls.Add(Me.Btn_BuscarFichero)
        Me.CRdo_Certificado.Controls.Add(Me.TxtCertificado)
        Me.CRdo_Certificado.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CRdo_Certificado.Location = New System.Drawing.Point(23, 337)
        Me.CRdo_Certificado.Margin = New System.Windows.Forms.Padding(6)
        Me.CRdo_Certificado.Name = "CRdo_Certificado"
        Me.CRdo_Certificado.P_DbField = "acy_certyp"
        Me.CRdo_Certificado.P_Enabled = False
        Me.CRdo_Certificado.P_NoSaveIfEmptyCaption = Nothing
        Me.CRdo_Certificado.P_Text = New String() {"Fichero certificado", "Certificado en almacén"}
        Me.CRdo_Certificado.Size = New System.Drawing.Size(754, 85)
        Me.CRdo_Certificado.TabIndex = 10
        Me.CRdo_Certificado.TabStop = False
        Me.CRdo_Certificado.Text = "Certficado"
        '
        'CmdTextPass
        '
        Me.CmdTextPass.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdTextPass.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdTextPass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdTextPass.Location = New System.Drawing.Point(519, 21)
        Me.CmdTextPass.Name = "CmdTextPass"
        Me.CmdTextPass.P_Cancel = False
        Me.CmdTextPass.P_Enabled = True
        Me.CmdTextPass.P_Image = Nothing
        Me.CmdTextPass.P_ImageIndex = 0
        Me.CmdTextPass.P_ImageNative = Nothing
        Me.CmdTextPass.P_TabStop = False
        Me.CmdTextPass.P_Text = "Validar"
        Me.CmdTextPass.Size = New System.Drawing.Size(106, 22)
        Me.CmdTextPass.TabIndex = 300
        Me.CmdTextPass.TabStop = False
        '
        'Btn_BuscarCertificado
        '
        Me.Btn_BuscarCertificado.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btn_BuscarCertificado.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_BuscarCertificado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Btn_BuscarCertificado.Location = New System.Drawing.Point(631, 50)
        Me.Btn_BuscarCertificado.Name = "Btn_BuscarCertificado"
        Me.Btn_BuscarCertificado.P_Cancel = False
        Me.Btn_BuscarCertificado.P_Enabled = True
        Me.Btn_BuscarCertificado.P_Image = Nothing
        Me.Btn_BuscarCertificado.P_ImageIndex = 0
        Me.Btn_BuscarCertificado.P_ImageNative = Nothing
        Me.Btn_BuscarCertificado.P_TabStop = False
        Me.Btn_BuscarCertificado.P_Text = "Seleccionar"
        Me.Btn_BuscarCertificado.Size = New System.Drawing.Size(107, 22)
        Me.Btn_BuscarCertificado.TabIndex = 14
        Me.Btn_BuscarCertificado.TabStop = False
        '
        'LblContrasena
        '
        Me.LblContrasena.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblContrasena.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblContrasena.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.LblContrasena.Location = New System.Drawing.Point(439, 3)
        Me.LblContrasena.Name = "LblContrasena"
        Me.LblContrasena.P_AsocitedChk = False
        Me.LblContrasena.P_CurrentValue = Nothing
        Me.LblContrasena.P_DBField = Nothing
        Me.LblContrasena.P_DBFieldType = 0
        Me.LblContrasena.P_DBId = 0
        Me.LblContrasena.P_DbTable = Nothing
        Me.LblContrasena.P_DefaultValue = Nothing
        Me.LblContrasena.P_Enabled = True
        Me.LblContrasena.P_IgnoreUpdates = False
        Me.LblContrasena.P_IgnoreValidation = False
        Me.LblContrasena.P_InitialValue = Nothing
        Me.LblContrasena.P_LanguageId = 0
        Me.LblContrasena.P_MaxLength = 0
        Me.LblContrasena.P_NoSaveIfEmpty = False
        Me.LblContrasena.P_NoSaveIfEmptyCaption = Nothing
        Me.LblContrasena.P_NotifyErrors = True
        Me.LblContrasena.P_SecurityId = 0
        Me.LblContrasena.P_SetCaption = False
        Me.LblContrasena.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblContrasena.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblContrasena.P_Text = "Contraseña"
        Me.LblContrasena.P_Transparent = False
        Me.LblContrasena.P_ValidOk = False
        Me.LblContrasena.Size = New System.Drawing.Size(74, 15)
        Me.LblContrasena.TabIndex = 999
        Me.LblContrasena.TabStop = False
        '
        'TxtContrasena
        '
        Me.TxtContrasena.BackColor = System.Drawing.Color.White
        Me.TxtContrasena.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtContrasena.Location = New System.Drawing.Point(439, 21)
        Me.TxtContrasena.Name = "TxtContrasena"
        Me.TxtContrasena.P_AllowDuplicates = True
        Me.TxtContrasena.P_AllowedChars = Nothing
        Me.TxtContrasena.P_AsocitedChk = False
        Me.TxtContrasena.P_CleanValue = CType(0, Short)
        Me.TxtContrasena.P_CurrentValue = Nothing
        Me.TxtContrasena.P_DBField = ""
        Me.TxtContrasena.P_DBFieldType = 0
        Me.TxtContrasena.P_DBId = 0
        Me.TxtContrasena.P_DbTable = Nothing
        Me.TxtContrasena.P_Decimals = CType(2, Short)
        Me.TxtContrasena.P_DefaultValue = Nothing
        Me.TxtContrasena.P_Enabled = True
        Me.TxtContrasena.P_Format = CType(0, Short)
        Me.TxtContrasena.P_IgnoreUpdates = False
        Me.TxtContrasena.P_IgnoreValidation = False
        Me.TxtContrasena.P_InitialValue = Nothing
        Me.TxtContrasena.P_LanguageId = 0
        Me.TxtContrasena.P_MaxLength = 0
        Me.TxtContrasena.P_NoSaveIfEmpty = False
        Me.TxtContrasena.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtContrasena.P_NotifyErrors = True
        Me.TxtContrasena.P_Readonly = False
        Me.TxtContrasena.P_SecurityId = 0
        Me.TxtContrasena.P_SetCaption = False
        Me.TxtContrasena.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtContrasena.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtContrasena.P_ValidOk = False
        Me.TxtContrasena.Size = New System.Drawing.Size(74, 22)
        Me.TxtContrasena.TabIndex = 15
        '
        'TxtCertificado
        '
        Me.TxtCertificado.BackColor = System.Drawing.Color.White
        Me.TxtCertificado.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCertificado.Location = New System.Drawing.Point(162, 50)
        Me.TxtCertificado.Name = "TxtCertificado"
        Me.TxtCertificado.P_AllowDuplicates = True
        Me.TxtCertificado.P_AllowedChars = Nothing
        Me.TxtCertificado.P_AsocitedChk = False
        Me.TxtCertificado.P_CleanValue = CType(0, Short)
        Me.TxtCertificado.P_CurrentValue = Nothing
        Me.TxtCertificado.P_DBField = ""
        Me.TxtCertificado.P_DBFieldType = 0
        Me.TxtCertificado.P_DBId = 0
        Me.TxtCertificado.P_DbTable = Nothing
        Me.TxtCertificado.P_Decimals = CType(2, Short)
        Me.TxtCertificado.P_DefaultValue = Nothing
        Me.TxtCertificado.P_Enabled = False
        Me.TxtCertificado.P_Format = CType(0, Short)
        Me.TxtCertificado.P_IgnoreUpdates = False
        Me.TxtCertificado.P_IgnoreValidation = False
        Me.TxtCertificado.P_InitialValue = Nothing
        Me.TxtCertificado.P_LanguageId = 0
        Me.TxtCertificado.P_MaxLength = 255
        Me.TxtCertificado.P_NoSaveIfEmpty = False
        Me.TxtCertificado.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtCertificado.P_NotifyErrors = True
        Me.TxtCertificado.P_Readonly = False
        Me.TxtCertificado.P_SecurityId = 0
        Me.TxtCertificado.P_SetCaption = False
        Me.TxtCertificado.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtCertificado.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtCertificado.P_ValidOk = False
        Me.TxtCertificado.Size = New System.Drawing.Size(464, 20)
        Me.TxtCertificado.TabIndex = 13
        Me.TxtCertificado.TabStop = False
        '
        'CmdValidarCae
        '
        Me.CmdValidarCae.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdValidarCae.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdValidarCae.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdValidarCae.Location = New System.Drawing.Point(297, 138)
        Me.CmdValidarCae.Name = "CmdValidarCae"
        Me.CmdValidarCae.P_Cancel = False
        Me.CmdValidarCae.P_Enabled = True
        Me.CmdValidarCae.P_Image = Nothing
        Me.CmdValidarCae.P_ImageIndex = 0
        Me.CmdValidarCae.P_ImageNative = Nothing
        Me.CmdValidarCae.P_TabStop = False
        Me.CmdValidarCae.P_Text = "Validar"
        Me.CmdValidarCae.Size = New System.Drawing.Size(88, 22)
        Me.CmdValidarCae.TabIndex = 1000
        Me.CmdValidarCae.TabStop = False
        '
        'TxtEmpresaODBC
        '
        Me.TxtEmpresaODBC.BackColor = System.Drawing.Color.White
        Me.TxtEmpresaODBC.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmpresaODBC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.TxtEmpresaODBC.Location = New System.Drawing.Point(218, 304)
        Me.TxtEmpresaODBC.Name = "TxtEmpresaODBC"
        Me.TxtEmpresaODBC.P_AllowDuplicates = True
        Me.TxtEmpresaODBC.P_AllowedChars = Nothing
        Me.TxtEmpresaODBC.P_AsocitedChk = False
        Me.TxtEmpresaODBC.P_CleanValue = CType(0, Short)
        Me.TxtEmpresaODBC.P_CurrentValue = Nothing
        Me.TxtEmpresaODBC.P_DBField = "acy_odbcro"
        Me.TxtEmpresaODBC.P_DBFieldType = 0
        Me.TxtEmpresaODBC.P_DBId = 0
        Me.TxtEmpresaODBC.P_DbTable = ""
        Me.TxtEmpresaODBC.P_Decimals = CType(2, Short)
        Me.TxtEmpresaODBC.P_DefaultValue = Nothing
        Me.TxtEmpresaODBC.P_Enabled = True
        Me.TxtEmpresaODBC.P_Format = CType(0, Short)
        Me.TxtEmpresaODBC.P_IgnoreUpdates = False
        Me.TxtEmpresaODBC.P_IgnoreValidation = False
        Me.TxtEmpresaODBC.P_InitialValue = Nothing
        Me.TxtEmpresaODBC.P_LanguageId = 0
        Me.TxtEmpresaODBC.P_MaxLength = 100
        Me.TxtEmpresaODBC.P_NoSaveIfEmpty = False
        Me.TxtEmpresaODBC.P_NoSaveIfEmptyCaption = ""
        Me.TxtEmpresaODBC.P_NotifyErrors = True
        Me.TxtEmpresaODBC.P_Readonly = False
        Me.TxtEmpresaODBC.P_SecurityId = 0
        Me.TxtEmpresaODBC.P_SetCaption = False
        Me.TxtEmpresaODBC.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtEmpresaODBC.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtEmpresaODBC.P_ValidOk = False
        Me.TxtEmpresaODBC.Size = New System.Drawing.Size(559, 20)
        Me.TxtEmpresaODBC.TabIndex = 1001
        '
        'LblEmpresaODBC
        '
        Me.LblEmpresaODBC.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblEmpresaODBC.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmpresaODBC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.LblEmpresaODBC.Location = New System.Drawing.Point(218, 280)
        Me.LblEmpresaODBC.Name = "LblEmpresaODBC"
        Me.LblEmpresaODBC.P_AsocitedChk = False
        Me.LblEmpresaODBC.P_CurrentValue = Nothing
        Me.LblEmpresaODBC.P_DBField = Nothing
        Me.LblEmpresaODBC.P_DBFieldType = 0
        Me.LblEmpresaODBC.P_DBId = 0
        Me.LblEmpresaODBC.P_DbTable = Nothing
        Me.LblEmpresaODBC.P_DefaultValue = Nothing
        Me.LblEmpresaODBC.P_Enabled = True
        Me.LblEmpresaODBC.P_IgnoreUpdates = False
        Me.LblEmpresaODBC.P_IgnoreValidation = False
        Me.LblEmpresaODBC.P_InitialValue = Nothing
        Me.LblEmpresaODBC.P_LanguageId = 0
        Me.LblEmpresaODBC.P_MaxLength = 0
        Me.LblEmpresaODBC.P_NoSaveIfEmpty = False
        Me.LblEmpresaODBC.P_NoSaveIfEmptyCaption = Nothing
        Me.LblEmpresaODBC.P_NotifyErrors = True
        Me.LblEmpresaODBC.P_SecurityId = 0
        Me.LblEmpresaODBC.P_SetCaption = False
        Me.LblEmpresaODBC.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblEmpresaODBC.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblEmpresaODBC.P_Text = "Nombre del ODBC para Velvovex (Dejar en blanco para usar el de por defecto)"
        Me.LblEmpresaODBC.P_Transparent = False
        Me.LblEmpresaODBC.P_ValidOk = False
        Me.LblEmpresaODBC.Size = New System.Drawing.Size(471, 15)
        Me.LblEmpresaODBC.TabIndex = 999
        Me.LblEmpresaODBC.TabStop = False
        '
        'Acc_CompanyEdi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(795, 446)
        Me.Controls.Add(Me.TxtEmpresaODBC)
        Me.Controls.Add(Me.LblEmpresaODBC)
        Me.Controls.Add(Me.CmdValidarCae)
        Me.Controls.Add(Me.TxtDireccion)
        Me.Controls.Add(Me.LblDireccion)
        Me.Controls.Add(Me.LblCodPos)
        Me.Controls.Add(Me.LblCodigoActivacion)
        Me.Controls.Add(Me.TxtCodPos)
        Me.Controls.Add(Me.TxtCodigoActivacion)
        Me.Controls.Add(Me.ChkPredeterminada)
        Me.Controls.Add(Me.LblNif)
        Me.Controls.Add(Me.TxtNif)
        Me.Controls.Add(Me.ET_C_Label7)
        Me.Controls.Add(Me.ctn_Color)
        Me.Controls.Add(Me.LblColorFondoApp)
        Me.Controls.Add(Me.TxtProvincia)
        Me.Controls.Add(Me.TxtPoblacion)
        Me.Controls.Add(Me.LblProvincia)
        Me.Controls.Add(Me.TxtAbrev)
        Me.Controls.Add(Me.LblPoblacion)
        Me.Controls.Add(Me.LblAbrev)
        Me.Controls.Add(Me.TxtNombre)
        Me.Controls.Add(Me.LblNombre)
        Me.Controls.Add(Me.CRdo_Certificado)
        Me.Name = "Acc_CompanyEdi"
        Me.P_DbTable = "Acc_Company"
        Me.P_LanguageId = 10000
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
        Me.Text = "Empresa propia"
        Me.CRdo_Certificado.ResumeLayout(False)
        Me.CRdo_Certificado.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ET_C_Label7 As TormeLio.ET_C_Label
    Friend WithEvents ctn_Color As TormeLio.ET_C_ColorPicker
    Friend WithEvents LblColorFondoApp As TormeLio.ET_C_Label
    Friend WithEvents TxtAbrev As TormeLio.ET_C_TextBox
    Friend WithEvents LblAbrev As TormeLio.ET_C_Label
    Friend WithEvents TxtNombre As TormeLio.ET_C_TextBox
    Friend WithEvents LblNombre As TormeLio.ET_C_Label
    Friend WithEvents LblNif As TormeLio.ET_C_Label
    Friend WithEvents TxtNif As TormeLio.ET_C_TextBox
    Friend WithEvents ChkPredeterminada As TormeLio.ET_C_CheckBox
    Friend WithEvents LblCodigoActivacion As TormeLio.ET_C_Label
    Friend WithEvents TxtCodigoActivacion As TormeLio.ET_C_TextBox
    Friend WithEvents TxtDireccion As TormeLio.ET_C_TextBox
    Friend WithEvents LblDireccion As TormeLio.ET_C_Label
    Friend WithEvents LblPoblacion As TormeLio.ET_C_Label
    Friend WithEvents TxtPoblacion As TormeLio.ET_C_TextBox
    Friend WithEvents LblProvincia As TormeLio.ET_C_Label
    Friend WithEvents TxtProvincia As TormeLio.ET_C_TextBox
    Friend WithEvents TxtCodPos As TormeLio.ET_C_TextBox
    Friend WithEvents LblCodPos As TormeLio.ET_C_Label
    Friend WithEvents Btn_BuscarFichero As TormeLio.ET_C_Button
    Friend WithEvents TxtFichero As TormeLio.ET_C_TextBox
    Friend WithEvents CRdo_Certificado As TormeLio.ET_C_Rdo
    Friend WithEvents Btn_BuscarCertificado As TormeLio.ET_C_Button
    Friend WithEvents TxtCertificado As TormeLio.ET_C_TextBox
    Friend WithEvents TxtContrasena As TormeLio.ET_C_TextBox
    Friend WithEvents LblContrasena As TormeLio.ET_C_Label
    Friend WithEvents CmdTextPass As TormeLio.ET_C_Button
    Friend WithEvents CmdValidarCae As TormeLio.ET_C_Button
    Friend WithEvents TxtEmpresaODBC As TormeLio.ET_C_TextBox
    Friend WithEvents LblEmpresaODBC As TormeLio.ET_C_Label
End Class
