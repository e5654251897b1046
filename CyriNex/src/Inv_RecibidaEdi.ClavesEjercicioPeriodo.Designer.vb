Partial Class Inv_RecibidaEdi
    Inherits QuaneDex.ET_F_Edit

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'TxtFacturaFechaExpedicion
        '
        Me.TxtFacturaFechaExpedicion.P_AllowPastDates = True
        Me.TxtFacturaFechaExpedicion.P_AsocitedChk = False
        Me.TxtFacturaFechaExpedicion.P_CurrentValue = New Date(CType(0, Long))
        Me.TxtFacturaFechaExpedicion.P_DayRangeBackward = 0
        Me.TxtFacturaFechaExpedicion.P_DayRangeForward = 0
        Me.TxtFacturaFechaExpedicion.P_DBField = "ifr_facdex"
        Me.TxtFacturaFechaExpedicion.P_DBFieldType = 0
        Me.TxtFacturaFechaExpedicion.P_DBId = 0
        Me.TxtFacturaFechaExpedicion.P_DbTable = Nothing
        Me.TxtFacturaFechaExpedicion.P_DefaultValue = New Date(CType(0, Long))
        Me.TxtFacturaFechaExpedicion.P_Enabled = True
        Me.TxtFacturaFechaExpedicion.P_FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDate
        Me.TxtFacturaFechaExpedicion.P_IgnoreUpdates = False
        Me.TxtFacturaFechaExpedicion.P_IgnoreValidation = False
        Me.TxtFacturaFechaExpedicion.P_InitialValue = Nothing
        Me.TxtFacturaFechaExpedicion.P_LanguageId = 0
        Me.TxtFacturaFechaExpedicion.P_MaxLength = 0
        Me.TxtFacturaFechaExpedicion.P_NoSaveIfEmpty = False
        Me.TxtFacturaFechaExpedicion.P_NoSaveIfEmptyCaption = "Fecha expedición"
        Me.TxtFacturaFechaExpedicion.P_NotifyErrors = True
        Me.TxtFacturaFechaExpedicion.P_SecurityId = 0
        Me.TxtFacturaFechaExpedicion.P_SetCaption = False
        Me.TxtFacturaFechaExpedicion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFacturaFechaExpedicion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFacturaFechaExpedicion.P_StrictDayRange = False
        Me.TxtFacturaFechaExpedicion.P_ValidOk = False
        Me.TxtFacturaFechaExpedicion.Size = New System.Drawing.Size(92, 20)
        Me.TxtFacturaFechaExpedicion.TabIndex = 9
        '
        'LblFacturaFechaExpedicion
        '
        Me.LblFacturaFechaExpedicion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblFacturaFechaExpedicion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFacturaFechaExpedicion.Location = New System.Drawing.Point(889, 57)
        Me.LblFacturaFechaExpedicion.Name = "LblFacturaFechaExpedicion"
        Me.LblFacturaFechaExpedicion.P_AsocitedChk = False
        Me.LblFacturaFechaExpedicion.P_CurrentValue = Nothing
        Me.LblFacturaFechaExpedicion.P_DBField = Nothing
        Me.LblFacturaFechaExpedicion.P_DBFieldType = 0
        Me.LblFacturaFechaExpedicion.P_DBId = 0
        Me.LblFacturaFechaExpedicion.P_DbTable = Nothing
        Me.LblFacturaFechaExpedicion.P_DefaultValue = Nothing
        Me.LblFacturaFechaExpedicion.P_Enabled = True
        Me.LblFacturaFechaExpedicion.P_IgnoreUpdates = False
        Me.LblFacturaFechaExpedicion.P_IgnoreValidation = False
        Me.LblFacturaFechaExpedicion.P_InitialValue = Nothing
        Me.LblFacturaFechaExpedicion.P_LanguageId = 0
        Me.LblFacturaFechaExpedicion.P_MaxLength = 0
        Me.LblFacturaFechaExpedicion.P_NoSaveIfEmpty = False
        Me.LblFacturaFechaExpedicion.P_NoSaveIfEmptyCaption = Nothing
        Me.LblFacturaFechaExpedicion.P_NotifyErrors = True
        Me.LblFacturaFechaExpedicion.P_SecurityId = 0
        Me.LblFacturaFechaExpedicion.P_SetCaption = False
        Me.LblFacturaFechaExpedicion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblFacturaFechaExpedicion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblFacturaFechaExpedicion.P_Text = "Fª exp. proveed"
        Me.LblFacturaFechaExpedicion.P_Transparent = False
        Me.LblFacturaFechaExpedicion.P_ValidOk = False
        Me.LblFacturaFechaExpedicion.Size = New System.Drawing.Size(96, 16)
        Me.LblFacturaFechaExpedicion.TabIndex = 999
        Me.LblFacturaFechaExpedicion.TabStop = False
        '
        'lblClaveOp1
        '
        Me.lblClaveOp1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblClaveOp1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClaveOp1.Location = New System.Drawing.Point(12, 103)
        Me.lblClaveOp1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblClaveOp1.Name = "lblClaveOp1"
        Me.lblClaveOp1.P_AsocitedChk = False
        Me.lblClaveOp1.P_CurrentValue = Nothing
        Me.lblClaveOp1.P_DBField = Nothing
        Me.lblClaveOp1.P_DBFieldType = 0
        Me.lblClaveOp1.P_DBId = 0
        Me.lblClaveOp1.P_DbTable = Nothing
        Me.lblClaveOp1.P_DefaultValue = Nothing
        Me.lblClaveOp1.P_Enabled = True
        Me.lblClaveOp1.P_IgnoreUpdates = False
        Me.lblClaveOp1.P_IgnoreValidation = False
        Me.lblClaveOp1.P_InitialValue = Nothing
        Me.lblClaveOp1.P_LanguageId = 0
        Me.lblClaveOp1.P_MaxLength = 0
        Me.lblClaveOp1.P_NoSaveIfEmpty = False
        Me.lblClaveOp1.P_NoSaveIfEmptyCaption = Nothing
        Me.lblClaveOp1.P_NotifyErrors = True
        Me.lblClaveOp1.P_SecurityId = 0
        Me.lblClaveOp1.P_SetCaption = False
        Me.lblClaveOp1.P_StaticBackColor = System.Drawing.Color.Empty
        Me.lblClaveOp1.P_StaticForeColor = System.Drawing.Color.Empty
        Me.lblClaveOp1.P_Text = "Clave operaciones 1"
        Me.lblClaveOp1.P_Transparent = False
        Me.lblClaveOp1.P_ValidOk = False
        Me.lblClaveOp1.Size = New System.Drawing.Size(119, 16)
        Me.lblClaveOp1.TabIndex = 999
        Me.lblClaveOp1.TabStop = False
        '
        'CboClave1
        '
        Me.CboClave1.BackColor = System.Drawing.Color.White
        Me.CboClave1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboClave1.Location = New System.Drawing.Point(12, 120)
        Me.CboClave1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CboClave1.Name = "CboClave1"
        Me.CboClave1.P_AddEmptyValue = False
        Me.CboClave1.P_AsocitedChk = False
        Me.CboClave1.P_CurrentText = Nothing
        Me.CboClave1.P_CurrentValue = Nothing
        Me.CboClave1.P_DBComboTable = Nothing
        Me.CboClave1.P_DBField = "ifr_stp_1"
        Me.CboClave1.P_DBFieldType = 0
        Me.CboClave1.P_DBId = 0
        Me.CboClave1.P_DbTable = Nothing
        Me.CboClave1.P_DefaultValue = Nothing
        Me.CboClave1.P_Enabled = True
        Me.CboClave1.P_IgnoreUpdates = False
        Me.CboClave1.P_IgnoreValidation = False
        Me.CboClave1.P_InitialValue = Nothing
        Me.CboClave1.P_LanguageId = 0
        Me.CboClave1.P_ManualReset = True
        Me.CboClave1.P_MaxLength = 0
        Me.CboClave1.P_NoSaveIfEmpty = True
        Me.CboClave1.P_NoSaveIfEmptyCaption = "Clave de operaciones 1"
        Me.CboClave1.P_NotifyErrors = True
        Me.CboClave1.P_SecurityId = 0
        Me.CboClave1.P_SetCaption = False
        Me.CboClave1.P_SourceOkToAdd = False
        Me.CboClave1.P_SourceSQL = ""
        Me.CboClave1.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboClave1.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboClave1.P_ValidOk = False
        Me.CboClave1.Size = New System.Drawing.Size(320, 21)
        Me.CboClave1.TabIndex = 10
        '
        'TxtFacturaFechaOperacion
        '
        Me.TxtFacturaFechaOperacion.BackColor = System.Drawing.Color.White
        Me.TxtFacturaFechaOperacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFacturaFechaOperacion.Location = New System.Drawing.Point(394, 31)
        Me.TxtFacturaFechaOperacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtFacturaFechaOperacion.Name = "TxtFacturaFechaOperacion"
        Me.TxtFacturaFechaOperacion.P_AllowFutureDates = True
        Me.TxtFacturaFechaOperacion.P_AllowPastDates = True
        Me.TxtFacturaFechaOperacion.P_AsocitedChk = False
        Me.TxtFacturaFechaOperacion.P_CurrentValue = New Date(CType(0, Long))
        Me.TxtFacturaFechaOperacion.P_DayRangeBackward = 0
        Me.TxtFacturaFechaOperacion.P_DayRangeForward = 0
        Me.TxtFacturaFechaOperacion.P_DBField = "ifr_facope"
        Me.TxtFacturaFechaOperacion.P_DBFieldType = 0
        Me.TxtFacturaFechaOperacion.P_DBId = 0
        Me.TxtFacturaFechaOperacion.P_DbTable = Nothing
        Me.TxtFacturaFechaOperacion.P_DefaultValue = New Date(CType(0, Long))
        Me.TxtFacturaFechaOperacion.P_Enabled = True
        Me.TxtFacturaFechaOperacion.P_FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDate
        Me.TxtFacturaFechaOperacion.P_IgnoreUpdates = False
        Me.TxtFacturaFechaOperacion.P_IgnoreValidation = False
        Me.TxtFacturaFechaOperacion.P_InitialValue = Nothing
        Me.TxtFacturaFechaOperacion.P_LanguageId = 0
        Me.TxtFacturaFechaOperacion.P_MaxLength = 0
        Me.TxtFacturaFechaOperacion.P_NoSaveIfEmpty = True
        Me.TxtFacturaFechaOperacion.P_NoSaveIfEmptyCaption = "Fecha operación proveedor"
        Me.TxtFacturaFechaOperacion.P_NotifyErrors = True
        Me.TxtFacturaFechaOperacion.P_SecurityId = 0
        Me.TxtFacturaFechaOperacion.P_SetCaption = False
        Me.TxtFacturaFechaOperacion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFacturaFechaOperacion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFacturaFechaOperacion.P_StrictDayRange = False
        Me.TxtFacturaFechaOperacion.P_ValidOk = False
        Me.TxtFacturaFechaOperacion.Size = New System.Drawing.Size(85, 20)
        Me.TxtFacturaFechaOperacion.TabIndex = 2
        '
        'LblFacturaFechaOperacion
        '
        Me.LblFacturaFechaOperacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblFacturaFechaOperacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFacturaFechaOperacion.Location = New System.Drawing.Point(390, 12)
        Me.LblFacturaFechaOperacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblFacturaFechaOperacion.Name = "LblFacturaFechaOperacion"
        Me.LblFacturaFechaOperacion.P_AsocitedChk = False
        Me.LblFacturaFechaOperacion.P_CurrentValue = Nothing
        Me.LblFacturaFechaOperacion.P_DBField = Nothing
        Me.LblFacturaFechaOperacion.P_DBFieldType = 0
        Me.LblFacturaFechaOperacion.P_DBId = 0
        Me.LblFacturaFechaOperacion.P_DbTable = Nothing
        Me.LblFacturaFechaOperacion.P_DefaultValue = Nothing
        Me.LblFacturaFechaOperacion.P_Enabled = True
        Me.LblFacturaFechaOperacion.P_IgnoreUpdates = False
        Me.LblFacturaFechaOperacion.P_IgnoreValidation = False
        Me.LblFacturaFechaOperacion.P_InitialValue = Nothing
        Me.LblFacturaFechaOperacion.P_LanguageId = 0
        Me.LblFacturaFechaOperacion.P_MaxLength = 0
        Me.LblFacturaFechaOperacion.P_NoSaveIfEmpty = False
        Me.LblFacturaFechaOperacion.P_NoSaveIfEmptyCaption = Nothing
        Me.LblFacturaFechaOperacion.P_NotifyErrors = True
        Me.LblFacturaFechaOperacion.P_SecurityId = 0
        Me.LblFacturaFechaOperacion.P_SetCaption = False
        Me.LblFacturaFechaOperacion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblFacturaFechaOperacion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblFacturaFechaOperacion.P_Text = "Fecha op. prov."
        Me.LblFacturaFechaOperacion.P_Transparent = False
        Me.LblFacturaFechaOperacion.P_ValidOk = False
        Me.LblFacturaFechaOperacion.Size = New System.Drawing.Size(92, 16)
        Me.LblFacturaFechaOperacion.TabIndex = 999
        Me.LblFacturaFechaOperacion.TabStop = False
        '
        'ChkPendienteEnviar
        '
        Me.ChkPendienteEnviar.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkPendienteEnviar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPendienteEnviar.Location = New System.Drawing.Point(335, 414)
        Me.ChkPendienteEnviar.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkPendienteEnviar.Name = "ChkPendienteEnviar"
        Me.ChkPendienteEnviar.P_AsocitedChk = False
        Me.ChkPendienteEnviar.P_CurrentValue = CType(0, Short)
        Me.ChkPendienteEnviar.P_DBField = "ifr_pencom"
        Me.ChkPendienteEnviar.P_DBFieldType = 0
        Me.ChkPendienteEnviar.P_DBId = 0
        Me.ChkPendienteEnviar.P_DbTable = Nothing
        Me.ChkPendienteEnviar.P_DefaultValue = CType(0, Short)
        Me.ChkPendienteEnviar.P_Enabled = False
        Me.ChkPendienteEnviar.P_IgnoreUpdates = False
        Me.ChkPendienteEnviar.P_IgnoreValidation = False
        Me.ChkPendienteEnviar.P_InitialValue = CType(0, Short)
        Me.ChkPendienteEnviar.P_LanguageId = 0
        Me.ChkPendienteEnviar.P_MaxLength = 0
        Me.ChkPendienteEnviar.P_NoSaveIfEmpty = False
        Me.ChkPendienteEnviar.P_NoSaveIfEmptyCaption = Nothing
        Me.ChkPendienteEnviar.P_NotifyErrors = True
        Me.ChkPendienteEnviar.P_SecurityId = 0
        Me.ChkPendienteEnviar.P_SetCaption = False
        Me.ChkPendienteEnviar.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ChkPendienteEnviar.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ChkPendienteEnviar.P_Text = "Pendiente de enviar"
        Me.ChkPendienteEnviar.P_Transparent = False
        Me.ChkPendienteEnviar.P_ValidOk = False
        Me.ChkPendienteEnviar.Size = New System.Drawing.Size(142, 20)
        Me.ChkPendienteEnviar.TabIndex = 22
        Me.ChkPendienteEnviar.TabStop = False
        '
        'LblFacturaCuotaDeducible
        '
        Me.LblFacturaCuotaDeducible.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblFacturaCuotaDeducible.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFacturaCuotaDeducible.Location = New System.Drawing.Point(783, 57)
        Me.LblFacturaCuotaDeducible.Name = "LblFacturaCuotaDeducible"
        Me.LblFacturaCuotaDeducible.P_AsocitedChk = False
        Me.LblFacturaCuotaDeducible.P_CurrentValue = Nothing
        Me.LblFacturaCuotaDeducible.P_DBField = Nothing
        Me.LblFacturaCuotaDeducible.P_DBFieldType = 0
        Me.LblFacturaCuotaDeducible.P_DBId = 0
        Me.LblFacturaCuotaDeducible.P_DbTable = Nothing
        Me.LblFacturaCuotaDeducible.P_DefaultValue = Nothing
        Me.LblFacturaCuotaDeducible.P_Enabled = True
        Me.LblFacturaCuotaDeducible.P_IgnoreUpdates = False
        Me.LblFacturaCuotaDeducible.P_IgnoreValidation = False
        Me.LblFacturaCuotaDeducible.P_InitialValue = Nothing
        Me.LblFacturaCuotaDeducible.P_LanguageId = 0
        Me.LblFacturaCuotaDeducible.P_MaxLength = 0
        Me.LblFacturaCuotaDeducible.P_NoSaveIfEmpty = False
        Me.LblFacturaCuotaDeducible.P_NoSaveIfEmptyCaption = Nothing
        Me.LblFacturaCuotaDeducible.P_NotifyErrors = True
        Me.LblFacturaCuotaDeducible.P_SecurityId = 0
        Me.LblFacturaCuotaDeducible.P_SetCaption = False
        Me.LblFacturaCuotaDeducible.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblFacturaCuotaDeducible.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblFacturaCuotaDeducible.P_Text = "Cuota deducible"
        Me.LblFacturaCuotaDeducible.P_Transparent = False
        Me.LblFacturaCuotaDeducible.P_ValidOk = False
        Me.LblFacturaCuotaDeducible.Size = New System.Drawing.Size(98, 16)
        Me.LblFacturaCuotaDeducible.TabIndex = 999
        Me.LblFacturaCuotaDeducible.TabStop = False
        '
        'TxtFacturaCuotaDeducible
        '
        Me.TxtFacturaCuotaDeducible.BackColor = System.Drawing.Color.White
        Me.TxtFacturaCuotaDeducible.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFacturaCuotaDeducible.Location = New System.Drawing.Point(783, 76)
        Me.TxtFacturaCuotaDeducible.Name = "TxtFacturaCuotaDeducible"
        Me.TxtFacturaCuotaDeducible.P_AllowDuplicates = True
        Me.TxtFacturaCuotaDeducible.P_AllowedChars = Nothing
        Me.TxtFacturaCuotaDeducible.P_AsocitedChk = False
        Me.TxtFacturaCuotaDeducible.P_CleanValue = CType(0, Short)
        Me.TxtFacturaCuotaDeducible.P_CurrentValue = Nothing
        Me.TxtFacturaCuotaDeducible.P_DBField = "ifr_faccuo"
        Me.TxtFacturaCuotaDeducible.P_DBFieldType = 0
        Me.TxtFacturaCuotaDeducible.P_DBId = 0
        Me.TxtFacturaCuotaDeducible.P_DbTable = Nothing
        Me.TxtFacturaCuotaDeducible.P_Decimals = CType(2, Short)
        Me.TxtFacturaCuotaDeducible.P_DefaultValue = Nothing
        Me.TxtFacturaCuotaDeducible.P_Enabled = True
        Me.TxtFacturaCuotaDeducible.P_Format = CType(5, Short)
        Me.TxtFacturaCuotaDeducible.P_IgnoreUpdates = False
        Me.TxtFacturaCuotaDeducible.P_IgnoreValidation = False
        Me.TxtFacturaCuotaDeducible.P_InitialValue = Nothing
        Me.TxtFacturaCuotaDeducible.P_LanguageId = 0
        Me.TxtFacturaCuotaDeducible.P_MaxLength = 0
        Me.TxtFacturaCuotaDeducible.P_NoSaveIfEmpty = False
        Me.TxtFacturaCuotaDeducible.P_NoSaveIfEmptyCaption = "Cuota deducible"
        Me.TxtFacturaCuotaDeducible.P_NotifyErrors = True
        Me.TxtFacturaCuotaDeducible.P_Readonly = False
        Me.TxtFacturaCuotaDeducible.P_SecurityId = 0
        Me.TxtFacturaCuotaDeducible.P_SetCaption = False
        Me.TxtFacturaCuotaDeducible.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFacturaCuotaDeducible.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFacturaCuotaDeducible.P_ValidOk = False
        Me.TxtFacturaCuotaDeducible.Size = New System.Drawing.Size(99, 20)
        Me.TxtFacturaCuotaDeducible.TabIndex = 8
        '
        'LblFacturaNumero
        '
        Me.LblFacturaNumero.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblFacturaNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFacturaNumero.Location = New System.Drawing.Point(12, 12)
        Me.LblFacturaNumero.Name = "LblFacturaNumero"
        Me.LblFacturaNumero.P_AsocitedChk = False
        Me.LblFacturaNumero.P_CurrentValue = Nothing
        Me.LblFacturaNumero.P_DBField = Nothing
        Me.LblFacturaNumero.P_DBFieldType = 0
        Me.LblFacturaNumero.P_DBId = 0
        Me.LblFacturaNumero.P_DbTable = Nothing
        Me.LblFacturaNumero.P_DefaultValue = Nothing
        Me.LblFacturaNumero.P_Enabled = True
        Me.LblFacturaNumero.P_IgnoreUpdates = False
        Me.LblFacturaNumero.P_IgnoreValidation = False
        Me.LblFacturaNumero.P_InitialValue = Nothing
        Me.LblFacturaNumero.P_LanguageId = 0
        Me.LblFacturaNumero.P_MaxLength = 0
        Me.LblFacturaNumero.P_NoSaveIfEmpty = False
        Me.LblFacturaNumero.P_NoSaveIfEmptyCaption = Nothing
        Me.LblFacturaNumero.P_NotifyErrors = True
        Me.LblFacturaNumero.P_SecurityId = 0
        Me.LblFacturaNumero.P_SetCaption = False
        Me.LblFacturaNumero.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblFacturaNumero.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblFacturaNumero.P_Text = "Número Factura"
        Me.LblFacturaNumero.P_Transparent = False
        Me.LblFacturaNumero.P_ValidOk = False
        Me.LblFacturaNumero.Size = New System.Drawing.Size(174, 16)
        Me.LblFacturaNumero.TabIndex = 999
        Me.LblFacturaNumero.TabStop = False
        '
        'TxtFacturaNumero
        '
        Me.TxtFacturaNumero.BackColor = System.Drawing.Color.White
        Me.TxtFacturaNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFacturaNumero.Location = New System.Drawing.Point(12, 31)
        Me.TxtFacturaNumero.Name = "TxtFacturaNumero"
        Me.TxtFacturaNumero.P_AllowDuplicates = True
        Me.TxtFacturaNumero.P_AllowedChars = Nothing
        Me.TxtFacturaNumero.P_AsocitedChk = False
        Me.TxtFacturaNumero.P_CleanValue = CType(0, Short)
        Me.TxtFacturaNumero.P_CurrentValue = Nothing
        Me.TxtFacturaNumero.P_DBField = "ifr_eminum"
        Me.TxtFacturaNumero.P_DBFieldType = 0
        Me.TxtFacturaNumero.P_DBId = 0
        Me.TxtFacturaNumero.P_DbTable = Nothing
        Me.TxtFacturaNumero.P_Decimals = CType(2, Short)
        Me.TxtFacturaNumero.P_DefaultValue = Nothing
        Me.TxtFacturaNumero.P_Enabled = True
        Me.TxtFacturaNumero.P_Format = CType(0, Short)
        Me.TxtFacturaNumero.P_IgnoreUpdates = False
        Me.TxtFacturaNumero.P_IgnoreValidation = False
        Me.TxtFacturaNumero.P_InitialValue = Nothing
        Me.TxtFacturaNumero.P_LanguageId = 0
        Me.TxtFacturaNumero.P_MaxLength = 60
        Me.TxtFacturaNumero.P_NoSaveIfEmpty = True
        Me.TxtFacturaNumero.P_NoSaveIfEmptyCaption = "Número de factura"
        Me.TxtFacturaNumero.P_NotifyErrors = True
        Me.TxtFacturaNumero.P_Readonly = False
        Me.TxtFacturaNumero.P_SecurityId = 0
        Me.TxtFacturaNumero.P_SetCaption = True
        Me.TxtFacturaNumero.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFacturaNumero.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFacturaNumero.P_ValidOk = False
        Me.TxtFacturaNumero.Size = New System.Drawing.Size(285, 20)
        Me.TxtFacturaNumero.TabIndex = 0
        '
        'lblClaveOp2
        '
        Me.lblClaveOp2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblClaveOp2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClaveOp2.Location = New System.Drawing.Point(340, 103)
        Me.lblClaveOp2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblClaveOp2.Name = "lblClaveOp2"
        Me.lblClaveOp2.P_AsocitedChk = False
        Me.lblClaveOp2.P_CurrentValue = Nothing
        Me.lblClaveOp2.P_DBField = Nothing
        Me.lblClaveOp2.P_DBFieldType = 0
        Me.lblClaveOp2.P_DBId = 0
        Me.lblClaveOp2.P_DbTable = Nothing
        Me.lblClaveOp2.P_DefaultValue = Nothing
        Me.lblClaveOp2.P_Enabled = True
        Me.lblClaveOp2.P_IgnoreUpdates = False
        Me.lblClaveOp2.P_IgnoreValidation = False
        Me.lblClaveOp2.P_InitialValue = Nothing
        Me.lblClaveOp2.P_LanguageId = 0
        Me.lblClaveOp2.P_MaxLength = 0
        Me.lblClaveOp2.P_NoSaveIfEmpty = False
        Me.lblClaveOp2.P_NoSaveIfEmptyCaption = Nothing
        Me.lblClaveOp2.P_NotifyErrors = True
        Me.lblClaveOp2.P_SecurityId = 0
        Me.lblClaveOp2.P_SetCaption = False
        Me.lblClaveOp2.P_StaticBackColor = System.Drawing.Color.Empty
        Me.lblClaveOp2.P_StaticForeColor = System.Drawing.Color.Empty
        Me.lblClaveOp2.P_Text = "Clave operaciones 2"
        Me.lblClaveOp2.P_Transparent = False
        Me.lblClaveOp2.P_ValidOk = False
        Me.lblClaveOp2.Size = New System.Drawing.Size(119, 16)
        Me.lblClaveOp2.TabIndex = 999
        Me.lblClaveOp2.TabStop = False
        '
        'CboClave2
        '
        Me.CboClave2.BackColor = System.Drawing.Color.White
        Me.CboClave2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboClave2.Location = New System.Drawing.Point(340, 120)
        Me.CboClave2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CboClave2.Name = "CboClave2"
        Me.CboClave2.P_AddEmptyValue = False
        Me.CboClave2.P_AsocitedChk = False
        Me.CboClave2.P_CurrentText = Nothing
        Me.CboClave2.P_CurrentValue = Nothing
        Me.CboClave2.P_DBComboTable = Nothing
        Me.CboClave2.P_DBField = "ifr_stp_2"
        Me.CboClave2.P_DBFieldType = 0
        Me.CboClave2.P_DBId = 0
        Me.CboClave2.P_DbTable = Nothing
        Me.CboClave2.P_DefaultValue = Nothing
        Me.CboClave2.P_Enabled = True
        Me.CboClave2.P_IgnoreUpdates = False
        Me.CboClave2.P_IgnoreValidation = False
        Me.CboClave2.P_InitialValue = Nothing
        Me.CboClave2.P_LanguageId = 0
        Me.CboClave2.P_ManualReset = True
        Me.CboClave2.P_MaxLength = 0
        Me.CboClave2.P_NoSaveIfEmpty = False
        Me.CboClave2.P_NoSaveIfEmptyCaption = "Clave de operaciones 2"
        Me.CboClave2.P_NotifyErrors = True
        Me.CboClave2.P_SecurityId = 0
        Me.CboClave2.P_SetCaption = False
        Me.CboClave2.P_SourceOkToAdd = False
        Me.CboClave2.P_SourceSQL = ""
        Me.CboClave2.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboClave2.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboClave2.P_ValidOk = False
        Me.CboClave2.Size = New System.Drawing.Size(320, 21)
        Me.CboClave2.TabIndex = 11
        '
        'lblClaveOp3
        '
        Me.lblClaveOp3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblClaveOp3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClaveOp3.Location = New System.Drawing.Point(670, 103)
        Me.lblClaveOp3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblClaveOp3.Name = "lblClaveOp3"
        Me.lblClaveOp3.P_AsocitedChk = False
        Me.lblClaveOp3.P_CurrentValue = Nothing
        Me.lblClaveOp3.P_DBField = Nothing
        Me.lblClaveOp3.P_DBFieldType = 0
        Me.lblClaveOp3.P_DBId = 0
        Me.lblClaveOp3.P_DbTable = Nothing
        Me.lblClaveOp3.P_DefaultValue = Nothing
        Me.lblClaveOp3.P_Enabled = True
        Me.lblClaveOp3.P_IgnoreUpdates = False
        Me.lblClaveOp3.P_IgnoreValidation = False
        Me.lblClaveOp3.P_InitialValue = Nothing
        Me.lblClaveOp3.P_LanguageId = 0
        Me.lblClaveOp3.P_MaxLength = 0
        Me.lblClaveOp3.P_NoSaveIfEmpty = False
        Me.lblClaveOp3.P_NoSaveIfEmptyCaption = Nothing
        Me.lblClaveOp3.P_NotifyErrors = True
        Me.lblClaveOp3.P_SecurityId = 0
        Me.lblClaveOp3.P_SetCaption = False
        Me.lblClaveOp3.P_StaticBackColor = System.Drawing.Color.Empty
        Me.lblClaveOp3.P_StaticForeColor = System.Drawing.Color.Empty
        Me.lblClaveOp3.P_Text = "Clave operaciones 3"
        Me.lblClaveOp3.P_Transparent = False
        Me.lblClaveOp3.P_ValidOk = False
        Me.lblClaveOp3.Size = New System.Drawing.Size(119, 16)
        Me.lblClaveOp3.TabIndex = 999
        Me.lblClaveOp3.TabStop = False
        '
        'CboClave3
        '
        Me.CboClave3.BackColor = System.Drawing.Color.White
        Me.CboClave3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboClave3.Location = New System.Drawing.Point(670, 120)
        Me.CboClave3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CboClave3.Name = "CboClave3"
        Me.CboClave3.P_AddEmptyValue = False
        Me.CboClave3.P_AsocitedChk = False
        Me.CboClave3.P_CurrentText = Nothing
        Me.CboClave3.P_CurrentValue = Nothing
        Me.CboClave3.P_DBComboTable = Nothing
        Me.CboClave3.P_DBField = "ifr_stp_3"
        Me.CboClave3.P_DBFieldType = 0
        Me.CboClave3.P_DBId = 0
        Me.CboClave3.P_DbTable = Nothing
        Me.CboClave3.P_DefaultValue = Nothing
        Me.CboClave3.P_Enabled = True
        Me.CboClave3.P_IgnoreUpdates = False
        Me.CboClave3.P_IgnoreValidation = False
        Me.CboClave3.P_InitialValue = Nothing
        Me.CboClave3.P_LanguageId = 0
        Me.CboClave3.P_ManualReset = True
        Me.CboClave3.P_MaxLength = 0
        Me.CboClave3.P_NoSaveIfEmpty = False
        Me.CboClave3.P_NoSaveIfEmptyCaption = "Clave de operaciones 3"
        Me.CboClave3.P_NotifyErrors = True
        Me.CboClave3.P_SecurityId = 0
        Me.CboClave3.P_SetCaption = False
        Me.CboClave3.P_SourceOkToAdd = False
        Me.CboClave3.P_SourceSQL = ""
        Me.CboClave3.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboClave3.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboClave3.P_ValidOk = False
        Me.CboClave3.Size = New System.Drawing.Size(311, 21)
        Me.CboClave3.TabIndex = 12
        '
        'CboFacturaPeriodo
        '
        Me.CboFacturaPeriodo.BackColor = System.Drawing.Color.White
        Me.CboFacturaPeriodo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFacturaPeriodo.Location = New System.Drawing.Point(568, 30)
        Me.CboFacturaPeriodo.Name = "CboFacturaPeriodo"
        Me.CboFacturaPeriodo.P_AsocitedChk = False
        Me.CboFacturaPeriodo.P_CurrentText = Nothing
        Me.CboFacturaPeriodo.P_CurrentValue = Nothing
        Me.CboFacturaPeriodo.P_DBComboTable = Nothing
        Me.CboFacturaPeriodo.P_DBField = "ifr_period"
        Me.CboFacturaPeriodo.P_DBFieldType = 0
        Me.CboFacturaPeriodo.P_DBId = 0
        Me.CboFacturaPeriodo.P_DbTable = Nothing
        Me.CboFacturaPeriodo.P_DefaultValue = Nothing
        Me.CboFacturaPeriodo.P_Enabled = True
        Me.CboFacturaPeriodo.P_FrmResultId = 0
        Me.CboFacturaPeriodo.P_IgnoreUpdates = False
        Me.CboFacturaPeriodo.P_IgnoreValidation = False
        Me.CboFacturaPeriodo.P_InitialValue = Nothing
        Me.CboFacturaPeriodo.P_LanguageId = 0
        Me.CboFacturaPeriodo.P_MaxLength = 0
        Me.CboFacturaPeriodo.P_NoSaveIfEmpty = True
        Me.CboFacturaPeriodo.P_NoSaveIfEmptyCaption = "Periodo"
        Me.CboFacturaPeriodo.P_NotifyErrors = True
        Me.CboFacturaPeriodo.P_SecurityId = 0
        Me.CboFacturaPeriodo.P_SetCaption = False
        Me.CboFacturaPeriodo.P_SourceFilter = "tb2_code<>13"
        Me.CboFacturaPeriodo.P_SourceTab = 1
        Me.CboFacturaPeriodo.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboFacturaPeriodo.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboFacturaPeriodo.P_TmpTable = Nothing
        Me.CboFacturaPeriodo.P_ValidOk = False
        Me.CboFacturaPeriodo.Size = New System.Drawing.Size(109, 21)
        Me.CboFacturaPeriodo.TabIndex = 4
        '
        'TxtFacturaEjercicio
        '
        Me.TxtFacturaEjercicio.BackColor = System.Drawing.Color.White
        Me.TxtFacturaEjercicio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFacturaEjercicio.Location = New System.Drawing.Point(485, 31)
        Me.TxtFacturaEjercicio.Name = "TxtFacturaEjercicio"
        Me.TxtFacturaEjercicio.P_AllowDuplicates = True
        Me.TxtFacturaEjercicio.P_AllowedChars = Nothing
        Me.TxtFacturaEjercicio.P_AsocitedChk = False
        Me.TxtFacturaEjercicio.P_CleanValue = CType(0, Short)
        Me.TxtFacturaEjercicio.P_CurrentValue = Nothing
        Me.TxtFacturaEjercicio.P_DBField = "ifr_ejerci"
        Me.TxtFacturaEjercicio.P_DBFieldType = 0
        Me.TxtFacturaEjercicio.P_DBId = 0
        Me.TxtFacturaEjercicio.P_DbTable = Nothing
        Me.TxtFacturaEjercicio.P_Decimals = CType(0, Short)
        Me.TxtFacturaEjercicio.P_DefaultValue = Nothing
        Me.TxtFacturaEjercicio.P_Enabled = True
        Me.TxtFacturaEjercicio.P_Format = CType(4, Short)
        Me.TxtFacturaEjercicio.P_IgnoreUpdates = False
        Me.TxtFacturaEjercicio.P_IgnoreValidation = False
        Me.TxtFacturaEjercicio.P_InitialValue = Nothing
        Me.TxtFacturaEjercicio.P_LanguageId = 0
        Me.TxtFacturaEjercicio.P_MaxLength = 4
        Me.TxtFacturaEjercicio.P_NoSaveIfEmpty = True
        Me.TxtFacturaEjercicio.P_NoSaveIfEmptyCaption = "Ejercicio"
        Me.TxtFacturaEjercicio.P_NotifyErrors = True
        Me.TxtFacturaEjercicio.P_Readonly = False
        Me.TxtFacturaEjercicio.P_SecurityId = 0
        Me.TxtFacturaEjercicio.P_SetCaption = False
        Me.TxtFacturaEjercicio.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFacturaEjercicio.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFacturaEjercicio.P_ValidOk = False
        Me.TxtFacturaEjercicio.Size = New System.Drawing.Size(77, 20)
        Me.TxtFacturaEjercicio.TabIndex = 3
        '
        'LblFacturaPeriodo
        '
        Me.LblFacturaPeriodo.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblFacturaPeriodo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFacturaPeriodo.Location = New System.Drawing.Point(569, 12)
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
        'LblFacturaEjercicio
        '
        Me.LblFacturaEjercicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblFacturaEjercicio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFacturaEjercicio.Location = New System.Drawing.Point(485, 12)
        Me.LblFacturaEjercicio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblFacturaEjercicio.Name = "LblFacturaEjercicio"
        Me.LblFacturaEjercicio.P_AsocitedChk = False
        Me.LblFacturaEjercicio.P_CurrentValue = Nothing
        Me.LblFacturaEjercicio.P_DBField = ""
        Me.LblFacturaEjercicio.P_DBFieldType = 0
        Me.LblFacturaEjercicio.P_DBId = 0
        Me.LblFacturaEjercicio.P_DbTable = Nothing
        Me.LblFacturaEjercicio.P_DefaultValue = Nothing
        Me.LblFacturaEjercicio.P_Enabled = True
        Me.LblFacturaEjercicio.P_IgnoreUpdates = False
        Me.LblFacturaEjercicio.P_IgnoreValidation = False
        Me.LblFacturaEjercicio.P_InitialValue = Nothing
        Me.LblFacturaEjercicio.P_LanguageId = 0
        Me.LblFacturaEjercicio.P_MaxLength = 0
        Me.LblFacturaEjercicio.P_NoSaveIfEmpty = False
        Me.LblFacturaEjercicio.P_NoSaveIfEmptyCaption = ""
        Me.LblFacturaEjercicio.P_NotifyErrors = True
        Me.LblFacturaEjercicio.P_SecurityId = 0
        Me.LblFacturaEjercicio.P_SetCaption = False
        Me.LblFacturaEjercicio.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblFacturaEjercicio.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblFacturaEjercicio.P_Text = "Ejercicio"
        Me.LblFacturaEjercicio.P_Transparent = False
        Me.LblFacturaEjercicio.P_ValidOk = False
        Me.LblFacturaEjercicio.Size = New System.Drawing.Size(77, 16)
        Me.LblFacturaEjercicio.TabIndex = 999
        Me.LblFacturaEjercicio.TabStop = False
        '
        'TxtFacturaNumeroFin
        '
        Me.TxtFacturaNumeroFin.BackColor = System.Drawing.Color.White
        Me.TxtFacturaNumeroFin.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFacturaNumeroFin.Location = New System.Drawing.Point(746, 176)
        Me.TxtFacturaNumeroFin.Name = "TxtFacturaNumeroFin"
        Me.TxtFacturaNumeroFin.P_AllowDuplicates = True
        Me.TxtFacturaNumeroFin.P_AllowedChars = Nothing
        Me.TxtFacturaNumeroFin.P_AsocitedChk = False
        Me.TxtFacturaNumeroFin.P_CleanValue = CType(0, Short)
    End Sub

End Class
