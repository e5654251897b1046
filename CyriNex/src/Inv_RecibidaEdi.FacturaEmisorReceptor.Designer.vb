Partial Class Inv_RecibidaEdi
    Inherits QuaneDex.ET_F_Edit

    'NOTE: the following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        '
        'TxtFacturaFecha
        '
        Me.TxtFacturaFecha.P_DBFieldType = 0
        Me.TxtFacturaFecha.P_DBId = 0
        Me.TxtFacturaFecha.P_DbTable = Nothing
        Me.TxtFacturaFecha.P_DefaultValue = New Date(CType(0, Long))
        Me.TxtFacturaFecha.P_Enabled = True
        Me.TxtFacturaFecha.P_FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.TxtFacturaFecha.P_IgnoreUpdates = False
        Me.TxtFacturaFecha.P_IgnoreValidation = False
        Me.TxtFacturaFecha.P_InitialValue = Nothing
        Me.TxtFacturaFecha.P_LanguageId = 0
        Me.TxtFacturaFecha.P_MaxLength = 0
        Me.TxtFacturaFecha.P_NoSaveIfEmpty = True
        Me.TxtFacturaFecha.P_NoSaveIfEmptyCaption = "Fecha registro"
        Me.TxtFacturaFecha.P_NotifyErrors = True
        Me.TxtFacturaFecha.P_SecurityId = 0
        Me.TxtFacturaFecha.P_SetCaption = False
        Me.TxtFacturaFecha.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFacturaFecha.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFacturaFecha.P_StrictDayRange = False
        Me.TxtFacturaFecha.P_ValidOk = False
        Me.TxtFacturaFecha.Size = New System.Drawing.Size(85, 20)
        Me.TxtFacturaFecha.TabIndex = 1
        '
        'CboFacturaTipo
        '
        Me.CboFacturaTipo.BackColor = System.Drawing.Color.White
        Me.CboFacturaTipo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFacturaTipo.Location = New System.Drawing.Point(796, 30)
        Me.CboFacturaTipo.Name = "CboFacturaTipo"
        Me.CboFacturaTipo.P_AddEmptyValue = False
        Me.CboFacturaTipo.P_AsocitedChk = False
        Me.CboFacturaTipo.P_CurrentText = Nothing
        Me.CboFacturaTipo.P_CurrentValue = Nothing
        Me.CboFacturaTipo.P_DBComboTable = Nothing
        Me.CboFacturaTipo.P_DBField = "ifr_stc_id"
        Me.CboFacturaTipo.P_DBFieldType = 0
        Me.CboFacturaTipo.P_DBId = 0
        Me.CboFacturaTipo.P_DbTable = Nothing
        Me.CboFacturaTipo.P_DefaultValue = Nothing
        Me.CboFacturaTipo.P_Enabled = True
        Me.CboFacturaTipo.P_IgnoreUpdates = False
        Me.CboFacturaTipo.P_IgnoreValidation = False
        Me.CboFacturaTipo.P_InitialValue = Nothing
        Me.CboFacturaTipo.P_LanguageId = 0
        Me.CboFacturaTipo.P_ManualReset = True
        Me.CboFacturaTipo.P_MaxLength = 0
        Me.CboFacturaTipo.P_NoSaveIfEmpty = True
        Me.CboFacturaTipo.P_NoSaveIfEmptyCaption = "Tipo de factura"
        Me.CboFacturaTipo.P_NotifyErrors = True
        Me.CboFacturaTipo.P_SecurityId = 0
        Me.CboFacturaTipo.P_SetCaption = False
        Me.CboFacturaTipo.P_SourceOkToAdd = False
        Me.CboFacturaTipo.P_SourceSQL = ""
        Me.CboFacturaTipo.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboFacturaTipo.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboFacturaTipo.P_ValidOk = False
        Me.CboFacturaTipo.Size = New System.Drawing.Size(185, 21)
        Me.CboFacturaTipo.TabIndex = 6
        '
        'LblFacturaTipo
        '
        Me.LblFacturaTipo.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblFacturaTipo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFacturaTipo.Location = New System.Drawing.Point(796, 12)
        Me.LblFacturaTipo.Name = "LblFacturaTipo"
        Me.LblFacturaTipo.P_AsocitedChk = False
        Me.LblFacturaTipo.P_CurrentValue = Nothing
        Me.LblFacturaTipo.P_DBField = Nothing
        Me.LblFacturaTipo.P_DBFieldType = 0
        Me.LblFacturaTipo.P_DBId = 0
        Me.LblFacturaTipo.P_DbTable = Nothing
        Me.LblFacturaTipo.P_DefaultValue = Nothing
        Me.LblFacturaTipo.P_Enabled = True
        Me.LblFacturaTipo.P_IgnoreUpdates = False
        Me.LblFacturaTipo.P_IgnoreValidation = False
        Me.LblFacturaTipo.P_InitialValue = Nothing
        Me.LblFacturaTipo.P_LanguageId = 0
        Me.LblFacturaTipo.P_MaxLength = 0
        Me.LblFacturaTipo.P_NoSaveIfEmpty = False
        Me.LblFacturaTipo.P_NoSaveIfEmptyCaption = Nothing
        Me.LblFacturaTipo.P_NotifyErrors = True
        Me.LblFacturaTipo.P_SecurityId = 0
        Me.LblFacturaTipo.P_SetCaption = False
        Me.LblFacturaTipo.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblFacturaTipo.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblFacturaTipo.P_Text = "Tipo"
        Me.LblFacturaTipo.P_Transparent = False
        Me.LblFacturaTipo.P_ValidOk = False
        Me.LblFacturaTipo.Size = New System.Drawing.Size(57, 16)
        Me.LblFacturaTipo.TabIndex = 999
        Me.LblFacturaTipo.TabStop = False
        '
        'LblFacturaImporte
        '
        Me.LblFacturaImporte.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblFacturaImporte.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFacturaImporte.Location = New System.Drawing.Point(683, 12)
        Me.LblFacturaImporte.Name = "LblFacturaImporte"
        Me.LblFacturaImporte.P_AsocitedChk = False
        Me.LblFacturaImporte.P_CurrentValue = Nothing
        Me.LblFacturaImporte.P_DBField = Nothing
        Me.LblFacturaImporte.P_DBFieldType = 0
        Me.LblFacturaImporte.P_DBId = 0
        Me.LblFacturaImporte.P_DbTable = Nothing
        Me.LblFacturaImporte.P_DefaultValue = Nothing
        Me.LblFacturaImporte.P_Enabled = True
        Me.LblFacturaImporte.P_IgnoreUpdates = False
        Me.LblFacturaImporte.P_IgnoreValidation = False
        Me.LblFacturaImporte.P_InitialValue = Nothing
        Me.LblFacturaImporte.P_LanguageId = 0
        Me.LblFacturaImporte.P_MaxLength = 0
        Me.LblFacturaImporte.P_NoSaveIfEmpty = False
        Me.LblFacturaImporte.P_NoSaveIfEmptyCaption = Nothing
        Me.LblFacturaImporte.P_NotifyErrors = True
        Me.LblFacturaImporte.P_SecurityId = 0
        Me.LblFacturaImporte.P_SetCaption = False
        Me.LblFacturaImporte.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblFacturaImporte.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblFacturaImporte.P_Text = "Importe"
        Me.LblFacturaImporte.P_Transparent = False
        Me.LblFacturaImporte.P_ValidOk = False
        Me.LblFacturaImporte.Size = New System.Drawing.Size(57, 16)
        Me.LblFacturaImporte.TabIndex = 999
        Me.LblFacturaImporte.TabStop = False
        '
        'TxtFacturaImporte
        '
        Me.TxtFacturaImporte.BackColor = System.Drawing.Color.White
        Me.TxtFacturaImporte.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFacturaImporte.Location = New System.Drawing.Point(683, 31)
        Me.TxtFacturaImporte.Name = "TxtFacturaImporte"
        Me.TxtFacturaImporte.P_AllowDuplicates = True
        Me.TxtFacturaImporte.P_AllowedChars = Nothing
        Me.TxtFacturaImporte.P_AsocitedChk = False
        Me.TxtFacturaImporte.P_CleanValue = CType(0, Short)
        Me.TxtFacturaImporte.P_CurrentValue = Nothing
        Me.TxtFacturaImporte.P_DBField = "ifr_factot"
        Me.TxtFacturaImporte.P_DBFieldType = 0
        Me.TxtFacturaImporte.P_DBId = 0
        Me.TxtFacturaImporte.P_DbTable = Nothing
        Me.TxtFacturaImporte.P_Decimals = CType(2, Short)
        Me.TxtFacturaImporte.P_DefaultValue = Nothing
        Me.TxtFacturaImporte.P_Enabled = True
        Me.TxtFacturaImporte.P_Format = CType(5, Short)
        Me.TxtFacturaImporte.P_IgnoreUpdates = False
        Me.TxtFacturaImporte.P_IgnoreValidation = False
        Me.TxtFacturaImporte.P_InitialValue = Nothing
        Me.TxtFacturaImporte.P_LanguageId = 0
        Me.TxtFacturaImporte.P_MaxLength = 0
        Me.TxtFacturaImporte.P_NoSaveIfEmpty = False
        Me.TxtFacturaImporte.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtFacturaImporte.P_NotifyErrors = True
        Me.TxtFacturaImporte.P_Readonly = False
        Me.TxtFacturaImporte.P_SecurityId = 0
        Me.TxtFacturaImporte.P_SetCaption = False
        Me.TxtFacturaImporte.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFacturaImporte.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFacturaImporte.P_ValidOk = False
        Me.TxtFacturaImporte.Size = New System.Drawing.Size(107, 20)
        Me.TxtFacturaImporte.TabIndex = 5
        '
        'TxtFacturaConcepto
        '
        Me.TxtFacturaConcepto.BackColor = System.Drawing.Color.White
        Me.TxtFacturaConcepto.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFacturaConcepto.Location = New System.Drawing.Point(12, 76)
        Me.TxtFacturaConcepto.Name = "TxtFacturaConcepto"
        Me.TxtFacturaConcepto.P_AllowDuplicates = True
        Me.TxtFacturaConcepto.P_AllowedChars = Nothing
        Me.TxtFacturaConcepto.P_AsocitedChk = False
        Me.TxtFacturaConcepto.P_CleanValue = CType(0, Short)
        Me.TxtFacturaConcepto.P_CurrentValue = Nothing
        Me.TxtFacturaConcepto.P_DBField = "ifr_faccon"
        Me.TxtFacturaConcepto.P_DBFieldType = 0
        Me.TxtFacturaConcepto.P_DBId = 0
        Me.TxtFacturaConcepto.P_DbTable = Nothing
        Me.TxtFacturaConcepto.P_Decimals = CType(0, Short)
        Me.TxtFacturaConcepto.P_DefaultValue = ""
        Me.TxtFacturaConcepto.P_Enabled = True
        Me.TxtFacturaConcepto.P_Format = CType(0, Short)
        Me.TxtFacturaConcepto.P_IgnoreUpdates = False
        Me.TxtFacturaConcepto.P_IgnoreValidation = False
        Me.TxtFacturaConcepto.P_InitialValue = Nothing
        Me.TxtFacturaConcepto.P_LanguageId = 0
        Me.TxtFacturaConcepto.P_MaxLength = 500
        Me.TxtFacturaConcepto.P_NoSaveIfEmpty = True
        Me.TxtFacturaConcepto.P_NoSaveIfEmptyCaption = "Concepto de la factura"
        Me.TxtFacturaConcepto.P_NotifyErrors = True
        Me.TxtFacturaConcepto.P_Readonly = False
        Me.TxtFacturaConcepto.P_SecurityId = 0
        Me.TxtFacturaConcepto.P_SetCaption = False
        Me.TxtFacturaConcepto.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFacturaConcepto.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFacturaConcepto.P_ValidOk = False
        Me.TxtFacturaConcepto.Size = New System.Drawing.Size(574, 20)
        Me.TxtFacturaConcepto.TabIndex = 7
        '
        'LblFacturaConcepto
        '
        Me.LblFacturaConcepto.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblFacturaConcepto.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFacturaConcepto.Location = New System.Drawing.Point(12, 57)
        Me.LblFacturaConcepto.Name = "LblFacturaConcepto"
        Me.LblFacturaConcepto.P_AsocitedChk = False
        Me.LblFacturaConcepto.P_CurrentValue = Nothing
        Me.LblFacturaConcepto.P_DBField = Nothing
        Me.LblFacturaConcepto.P_DBFieldType = 0
        Me.LblFacturaConcepto.P_DBId = 0
        Me.LblFacturaConcepto.P_DbTable = Nothing
        Me.LblFacturaConcepto.P_DefaultValue = Nothing
        Me.LblFacturaConcepto.P_Enabled = True
        Me.LblFacturaConcepto.P_IgnoreUpdates = False
        Me.LblFacturaConcepto.P_IgnoreValidation = False
        Me.LblFacturaConcepto.P_InitialValue = Nothing
        Me.LblFacturaConcepto.P_LanguageId = 0
        Me.LblFacturaConcepto.P_MaxLength = 0
        Me.LblFacturaConcepto.P_NoSaveIfEmpty = False
        Me.LblFacturaConcepto.P_NoSaveIfEmptyCaption = Nothing
        Me.LblFacturaConcepto.P_NotifyErrors = True
        Me.LblFacturaConcepto.P_SecurityId = 0
        Me.LblFacturaConcepto.P_SetCaption = False
        Me.LblFacturaConcepto.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblFacturaConcepto.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblFacturaConcepto.P_Text = "Concepto"
        Me.LblFacturaConcepto.P_Transparent = False
        Me.LblFacturaConcepto.P_ValidOk = False
        Me.LblFacturaConcepto.Size = New System.Drawing.Size(65, 16)
        Me.LblFacturaConcepto.TabIndex = 999
        Me.LblFacturaConcepto.TabStop = False
        '
        'TxtEmisorPais
        '
        Me.TxtEmisorPais.BackColor = System.Drawing.Color.White
        Me.TxtEmisorPais.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmisorPais.Location = New System.Drawing.Point(12, 176)
        Me.TxtEmisorPais.Name = "TxtEmisorPais"
        Me.TxtEmisorPais.P_AsocitedChk = False
        Me.TxtEmisorPais.P_CleanValue = 0
        Me.TxtEmisorPais.P_CleanValueExtended = 0
        Me.TxtEmisorPais.P_CurrentText = Nothing
        Me.TxtEmisorPais.P_CurrentTextExtended = Nothing
        Me.TxtEmisorPais.P_CurrentValue = Nothing
        Me.TxtEmisorPais.P_DBField = "ifr_ge1_em"
        Me.TxtEmisorPais.P_DBFieldType = 0
        Me.TxtEmisorPais.P_DBId = 0
        Me.TxtEmisorPais.P_DbTable = Nothing
        Me.TxtEmisorPais.P_Decimals = CType(0, Short)
        Me.TxtEmisorPais.P_DecimalsExtended = CType(0, Short)
        Me.TxtEmisorPais.P_DefaultValue = Nothing
        Me.TxtEmisorPais.P_DontCleanSourceTables = False
        Me.TxtEmisorPais.P_EditForm = Nothing
        Me.TxtEmisorPais.P_EditFormAssembly = Nothing
        Me.TxtEmisorPais.P_Enabled = True
        Me.TxtEmisorPais.P_Format = CType(1, Short)
        Me.TxtEmisorPais.P_FormatExtended = CType(1, Short)
        Me.TxtEmisorPais.P_GrdColumnWidths = New Integer(5) {}
        Me.TxtEmisorPais.P_IgnoreUpdates = False
        Me.TxtEmisorPais.P_IgnoreValidation = False
        Me.TxtEmisorPais.P_InitialValue = Nothing
        Me.TxtEmisorPais.P_LanguageId = 0
        Me.TxtEmisorPais.P_LeftPanelWidth = 45
        Me.TxtEmisorPais.P_MaxLength = 0
        Me.TxtEmisorPais.P_MaxLengthExtended = 0
        Me.TxtEmisorPais.P_MultiSelect = False
        Me.TxtEmisorPais.P_NoSaveIfEmpty = True
        Me.TxtEmisorPais.P_NoSaveIfEmptyCaption = "País emisor"
        Me.TxtEmisorPais.P_NotifyErrors = True
        Me.TxtEmisorPais.P_Readonly = False
        Me.TxtEmisorPais.P_SecurityId = 0
        Me.TxtEmisorPais.P_SetCaption = False
        Me.TxtEmisorPais.P_SourceFieldHeaders = New String() {"Código", "Nombre"}
        Me.TxtEmisorPais.P_SourceFieldID = "ge1_id"
        Me.TxtEmisorPais.P_SourceFields = New String() {"ge1_iso", "ge1_name1"}
        Me.TxtEmisorPais.P_SourceFilter = Nothing
        Me.TxtEmisorPais.P_SourceFilterActive = Nothing
        Me.TxtEmisorPais.P_SourceOkToAdd = False
        Me.TxtEmisorPais.P_SourceTable = "geo_Country"
        Me.TxtEmisorPais.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtEmisorPais.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtEmisorPais.P_TmpTable = Nothing
        Me.TxtEmisorPais.P_ValidOk = False
        Me.TxtEmisorPais.Size = New System.Drawing.Size(238, 20)
        Me.TxtEmisorPais.TabIndex = 13
        '
        'LblEmisorPais
        '
        Me.LblEmisorPais.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblEmisorPais.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmisorPais.Location = New System.Drawing.Point(12, 157)
        Me.LblEmisorPais.Name = "LblEmisorPais"
        Me.LblEmisorPais.P_AsocitedChk = False
        Me.LblEmisorPais.P_CurrentValue = Nothing
        Me.LblEmisorPais.P_DBField = Nothing
        Me.LblEmisorPais.P_DBFieldType = 0
        Me.LblEmisorPais.P_DBId = 0
        Me.LblEmisorPais.P_DbTable = Nothing
        Me.LblEmisorPais.P_DefaultValue = Nothing
        Me.LblEmisorPais.P_Enabled = True
        Me.LblEmisorPais.P_IgnoreUpdates = False
        Me.LblEmisorPais.P_IgnoreValidation = False
        Me.LblEmisorPais.P_InitialValue = Nothing
        Me.LblEmisorPais.P_LanguageId = 0
        Me.LblEmisorPais.P_MaxLength = 0
        Me.LblEmisorPais.P_NoSaveIfEmpty = False
        Me.LblEmisorPais.P_NoSaveIfEmptyCaption = Nothing
        Me.LblEmisorPais.P_NotifyErrors = True
        Me.LblEmisorPais.P_SecurityId = 0
        Me.LblEmisorPais.P_SetCaption = False
        Me.LblEmisorPais.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblEmisorPais.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblEmisorPais.P_Text = "Pais emisor"
        Me.LblEmisorPais.P_Transparent = False
        Me.LblEmisorPais.P_ValidOk = False
        Me.LblEmisorPais.Size = New System.Drawing.Size(84, 16)
        Me.LblEmisorPais.TabIndex = 999
        Me.LblEmisorPais.TabStop = False
        '
        'LblReceptorPais
        '
        Me.LblReceptorPais.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblReceptorPais.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReceptorPais.Location = New System.Drawing.Point(12, 203)
        Me.LblReceptorPais.Name = "LblReceptorPais"
        Me.LblReceptorPais.P_AsocitedChk = False
        Me.LblReceptorPais.P_CurrentValue = Nothing
        Me.LblReceptorPais.P_DBField = Nothing
        Me.LblReceptorPais.P_DBFieldType = 0
        Me.LblReceptorPais.P_DBId = 0
        Me.LblReceptorPais.P_DbTable = Nothing
        Me.LblReceptorPais.P_DefaultValue = Nothing
        Me.LblReceptorPais.P_Enabled = True
        Me.LblReceptorPais.P_IgnoreUpdates = False
        Me.LblReceptorPais.P_IgnoreValidation = False
        Me.LblReceptorPais.P_InitialValue = Nothing
        Me.LblReceptorPais.P_LanguageId = 0
        Me.LblReceptorPais.P_MaxLength = 0
        Me.LblReceptorPais.P_NoSaveIfEmpty = False
        Me.LblReceptorPais.P_NoSaveIfEmptyCaption = Nothing
        Me.LblReceptorPais.P_NotifyErrors = True
        Me.LblReceptorPais.P_SecurityId = 0
        Me.LblReceptorPais.P_SetCaption = False
        Me.LblReceptorPais.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblReceptorPais.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblReceptorPais.P_Text = "Pais receptor"
        Me.LblReceptorPais.P_Transparent = False
        Me.LblReceptorPais.P_ValidOk = False
        Me.LblReceptorPais.Size = New System.Drawing.Size(84, 16)
        Me.LblReceptorPais.TabIndex = 999
        Me.LblReceptorPais.TabStop = False
        '
        'TxtReceptorPais
        '
        Me.TxtReceptorPais.BackColor = System.Drawing.Color.White
        Me.TxtReceptorPais.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReceptorPais.Location = New System.Drawing.Point(12, 222)
        Me.TxtReceptorPais.Name = "TxtReceptorPais"
        Me.TxtReceptorPais.P_AsocitedChk = False
        Me.TxtReceptorPais.P_CleanValue = 0
        Me.TxtReceptorPais.P_CleanValueExtended = 0
        Me.TxtReceptorPais.P_CurrentText = Nothing
        Me.TxtReceptorPais.P_CurrentTextExtended = Nothing
        Me.TxtReceptorPais.P_CurrentValue = Nothing
        Me.TxtReceptorPais.P_DBField = "ifr_ge1_re"
        Me.TxtReceptorPais.P_DBFieldType = 0
        Me.TxtReceptorPais.P_DBId = 0
        Me.TxtReceptorPais.P_DbTable = Nothing
        Me.TxtReceptorPais.P_Decimals = CType(0, Short)
        Me.TxtReceptorPais.P_DecimalsExtended = CType(0, Short)
        Me.TxtReceptorPais.P_DefaultValue = Nothing
        Me.TxtReceptorPais.P_DontCleanSourceTables = False
        Me.TxtReceptorPais.P_EditForm = Nothing
        Me.TxtReceptorPais.P_EditFormAssembly = Nothing
        Me.TxtReceptorPais.P_Enabled = True
        Me.TxtReceptorPais.P_Format = CType(1, Short)
        Me.TxtReceptorPais.P_FormatExtended = CType(1, Short)
        Me.TxtReceptorPais.P_GrdColumnWidths = New Integer(5) {}
        Me.TxtReceptorPais.P_IgnoreUpdates = False
        Me.TxtReceptorPais.P_IgnoreValidation = False
        Me.TxtReceptorPais.P_InitialValue = Nothing
        Me.TxtReceptorPais.P_LanguageId = 0
        Me.TxtReceptorPais.P_LeftPanelWidth = 45
        Me.TxtReceptorPais.P_MaxLength = 0
        Me.TxtReceptorPais.P_MaxLengthExtended = 0
        Me.TxtReceptorPais.P_MultiSelect = False
        Me.TxtReceptorPais.P_NoSaveIfEmpty = True
        Me.TxtReceptorPais.P_NoSaveIfEmptyCaption = "País receptor"
        Me.TxtReceptorPais.P_NotifyErrors = True
        Me.TxtReceptorPais.P_Readonly = False
        Me.TxtReceptorPais.P_SecurityId = 0
        Me.TxtReceptorPais.P_SetCaption = False
        Me.TxtReceptorPais.P_SourceFieldHeaders = New String() {"Código", "Nombre"}
        Me.TxtReceptorPais.P_SourceFieldID = "ge1_id"
        Me.TxtReceptorPais.P_SourceFields = New String() {"ge1_iso", "ge1_name1"}
        Me.TxtReceptorPais.P_SourceFilter = Nothing
        Me.TxtReceptorPais.P_SourceFilterActive = Nothing
        Me.TxtReceptorPais.P_SourceOkToAdd = False
        Me.TxtReceptorPais.P_SourceTable = "geo_Country"
        Me.TxtReceptorPais.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtReceptorPais.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtReceptorPais.P_TmpTable = Nothing
        Me.TxtReceptorPais.P_ValidOk = False
        Me.TxtReceptorPais.Size = New System.Drawing.Size(238, 20)
        Me.TxtReceptorPais.TabIndex = 18
        '
        'LblEmisorTipoDocumentoEx
        '
        Me.LblEmisorTipoDocumentoEx.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblEmisorTipoDocumentoEx.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmisorTipoDocumentoEx.Location = New System.Drawing.Point(256, 155)
        Me.LblEmisorTipoDocumentoEx.Name = "LblEmisorTipoDocumentoEx"
        Me.LblEmisorTipoDocumentoEx.P_AsocitedChk = False
        Me.LblEmisorTipoDocumentoEx.P_CurrentValue = Nothing
        Me.LblEmisorTipoDocumentoEx.P_DBField = Nothing
        Me.LblEmisorTipoDocumentoEx.P_DBFieldType = 0
        Me.LblEmisorTipoDocumentoEx.P_DBId = 0
        Me.LblEmisorTipoDocumentoEx.P_DbTable = Nothing
        Me.LblEmisorTipoDocumentoEx.P_DefaultValue = Nothing
        Me.LblEmisorTipoDocumentoEx.P_Enabled = True
        Me.LblEmisorTipoDocumentoEx.P_IgnoreUpdates = False
        Me.LblEmisorTipoDocumentoEx.P_IgnoreValidation = False
        Me.LblEmisorTipoDocumentoEx.P_InitialValue = Nothing
        Me.LblEmisorTipoDocumentoEx.P_LanguageId = 0
        Me.LblEmisorTipoDocumentoEx.P_MaxLength = 0
        Me.LblEmisorTipoDocumentoEx.P_NoSaveIfEmpty = False
        Me.LblEmisorTipoDocumentoEx.P_NoSaveIfEmptyCaption = Nothing
        Me.LblEmisorTipoDocumentoEx.P_NotifyErrors = True
        Me.LblEmisorTipoDocumentoEx.P_SecurityId = 0
        Me.LblEmisorTipoDocumentoEx.P_SetCaption = False
        Me.LblEmisorTipoDocumentoEx.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblEmisorTipoDocumentoEx.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblEmisorTipoDocumentoEx.P_Text = "Tipo documento"
        Me.LblEmisorTipoDocumentoEx.P_Transparent = False
        Me.LblEmisorTipoDocumentoEx.P_ValidOk = False
        Me.LblEmisorTipoDocumentoEx.Size = New System.Drawing.Size(98, 16)
        Me.LblEmisorTipoDocumentoEx.TabIndex = 999
        Me.LblEmisorTipoDocumentoEx.TabStop = False
        '
        'CboEmisorTipoDocumentoEx
        '
        Me.CboEmisorTipoDocumentoEx.BackColor = System.Drawing.Color.White
        Me.CboEmisorTipoDocumentoEx.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEmisorTipoDocumentoEx.Location = New System.Drawing.Point(256, 175)
        Me.CboEmisorTipoDocumentoEx.Name = "CboEmisorTipoDocumentoEx"
        Me.CboEmisorTipoDocumentoEx.P_AddEmptyValue = False
        Me.CboEmisorTipoDocumentoEx.P_AsocitedChk = False
        Me.CboEmisorTipoDocumentoEx.P_CurrentText = Nothing
        Me.CboEmisorTipoDocumentoEx.P_CurrentValue = Nothing
        Me.CboEmisorTipoDocumentoEx.P_DBComboTable = Nothing
        Me.CboEmisorTipoDocumentoEx.P_DBField = "ifr_std_em"
        Me.CboEmisorTipoDocumentoEx.P_DBFieldType = 0
        Me.CboEmisorTipoDocumentoEx.P_DBId = 0
        Me.CboEmisorTipoDocumentoEx.P_DbTable = Nothing
        Me.CboEmisorTipoDocumentoEx.P_DefaultValue = Nothing
        Me.CboEmisorTipoDocumentoEx.P_Enabled = True
        Me.CboEmisorTipoDocumentoEx.P_IgnoreUpdates = False
        Me.CboEmisorTipoDocumentoEx.P_IgnoreValidation = False
        Me.CboEmisorTipoDocumentoEx.P_InitialValue = Nothing
        Me.CboEmisorTipoDocumentoEx.P_LanguageId = 0
        Me.CboEmisorTipoDocumentoEx.P_ManualReset = True
        Me.CboEmisorTipoDocumentoEx.P_MaxLength = 0
        Me.CboEmisorTipoDocumentoEx.P_NoSaveIfEmpty = False
        Me.CboEmisorTipoDocumentoEx.P_NoSaveIfEmptyCaption = "Tipo documento externo del emisor"
        Me.CboEmisorTipoDocumentoEx.P_NotifyErrors = True
        Me.CboEmisorTipoDocumentoEx.P_SecurityId = 0
        Me.CboEmisorTipoDocumentoEx.P_SetCaption = False
        Me.CboEmisorTipoDocumentoEx.P_SourceOkToAdd = False
        Me.CboEmisorTipoDocumentoEx.P_SourceSQL = ""
        Me.CboEmisorTipoDocumentoEx.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboEmisorTipoDocumentoEx.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboEmisorTipoDocumentoEx.P_ValidOk = False
        Me.CboEmisorTipoDocumentoEx.Size = New System.Drawing.Size(113, 21)
        Me.CboEmisorTipoDocumentoEx.TabIndex = 14
        '
        'LblReceptorTipoDocumentoEx
        '
        Me.LblReceptorTipoDocumentoEx.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblReceptorTipoDocumentoEx.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReceptorTipoDocumentoEx.Location = New System.Drawing.Point(256, 202)
        Me.LblReceptorTipoDocumentoEx.Name = "LblReceptorTipoDocumentoEx"
        Me.LblReceptorTipoDocumentoEx.P_AsocitedChk = False
        Me.LblReceptorTipoDocumentoEx.P_CurrentValue = Nothing
        Me.LblReceptorTipoDocumentoEx.P_DBField = Nothing
        Me.LblReceptorTipoDocumentoEx.P_DBFieldType = 0
        Me.LblReceptorTipoDocumentoEx.P_DBId = 0
        Me.LblReceptorTipoDocumentoEx.P_DbTable = Nothing
        Me.LblReceptorTipoDocumentoEx.P_DefaultValue = Nothing
        Me.LblReceptorTipoDocumentoEx.P_Enabled = True
        Me.LblReceptorTipoDocumentoEx.P_IgnoreUpdates = False
        Me.LblReceptorTipoDocumentoEx.P_IgnoreValidation = False
        Me.LblReceptorTipoDocumentoEx.P_InitialValue = Nothing
        Me.LblReceptorTipoDocumentoEx.P_LanguageId = 0
        Me.LblReceptorTipoDocumentoEx.P_MaxLength = 0
        Me.LblReceptorTipoDocumentoEx.P_NoSaveIfEmpty = False
        Me.LblReceptorTipoDocumentoEx.P_NoSaveIfEmptyCaption = Nothing
        Me.LblReceptorTipoDocumentoEx.P_NotifyErrors = True
        Me.LblReceptorTipoDocumentoEx.P_SecurityId = 0
        Me.LblReceptorTipoDocumentoEx.P_SetCaption = False
        Me.LblReceptorTipoDocumentoEx.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblReceptorTipoDocumentoEx.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblReceptorTipoDocumentoEx.P_Text = "Tipo documento"
        Me.LblReceptorTipoDocumentoEx.P_Transparent = False
        Me.LblReceptorTipoDocumentoEx.P_ValidOk = False
        Me.LblReceptorTipoDocumentoEx.Size = New System.Drawing.Size(100, 16)
        Me.LblReceptorTipoDocumentoEx.TabIndex = 999
        Me.LblReceptorTipoDocumentoEx.TabStop = False
        '
        'CboReceptorTipoDocumentoEx
        '
        Me.CboReceptorTipoDocumentoEx.BackColor = System.Drawing.Color.White
        Me.CboReceptorTipoDocumentoEx.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboReceptorTipoDocumentoEx.Location = New System.Drawing.Point(256, 221)
        Me.CboReceptorTipoDocumentoEx.Name = "CboReceptorTipoDocumentoEx"
        Me.CboReceptorTipoDocumentoEx.P_AddEmptyValue = False
        Me.CboReceptorTipoDocumentoEx.P_AsocitedChk = False
        Me.CboReceptorTipoDocumentoEx.P_CurrentText = Nothing
        Me.CboReceptorTipoDocumentoEx.P_CurrentValue = Nothing
        Me.CboReceptorTipoDocumentoEx.P_DBComboTable = Nothing
        Me.CboReceptorTipoDocumentoEx.P_DBField = "ifr_std_re"
        Me.CboReceptorTipoDocumentoEx.P_DBFieldType = 0
        Me.CboReceptorTipoDocumentoEx.P_DBId = 0
        Me.CboReceptorTipoDocumentoEx.P_DbTable = Nothing
        Me.CboReceptorTipoDocumentoEx.P_DefaultValue = Nothing
        Me.CboReceptorTipoDocumentoEx.P_Enabled = True
        Me.CboReceptorTipoDocumentoEx.P_IgnoreUpdates = False
        Me.CboReceptorTipoDocumentoEx.P_IgnoreValidation = False
        Me.CboReceptorTipoDocumentoEx.P_InitialValue = Nothing
        Me.CboReceptorTipoDocumentoEx.P_LanguageId = 0
        Me.CboReceptorTipoDocumentoEx.P_ManualReset = True
        Me.CboReceptorTipoDocumentoEx.P_MaxLength = 0
        Me.CboReceptorTipoDocumentoEx.P_NoSaveIfEmpty = False
        Me.CboReceptorTipoDocumentoEx.P_NoSaveIfEmptyCaption = "Tipo documento externo del receptor"
        Me.CboReceptorTipoDocumentoEx.P_NotifyErrors = True
        Me.CboReceptorTipoDocumentoEx.P_SecurityId = 0
        Me.CboReceptorTipoDocumentoEx.P_SetCaption = False
        Me.CboReceptorTipoDocumentoEx.P_SourceOkToAdd = False
        Me.CboReceptorTipoDocumentoEx.P_SourceSQL = ""
        Me.CboReceptorTipoDocumentoEx.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboReceptorTipoDocumentoEx.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboReceptorTipoDocumentoEx.P_ValidOk = False
        Me.CboReceptorTipoDocumentoEx.Size = New System.Drawing.Size(113, 21)
        Me.CboReceptorTipoDocumentoEx.TabIndex = 19
        '
        'TxtEmisorNif
        '
        Me.TxtEmisorNif.BackColor = System.Drawing.Color.White
        Me.TxtEmisorNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmisorNif.Location = New System.Drawing.Point(375, 176)
        Me.TxtEmisorNif.Name = "TxtEmisorNif"
        Me.TxtEmisorNif.P_AllowDuplicates = True
        Me.TxtEmisorNif.P_AllowedChars = Nothing
        Me.TxtEmisorNif.P_AsocitedChk = False
        Me.TxtEmisorNif.P_CleanValue = CType(0, Short)
        Me.TxtEmisorNif.P_CurrentValue = Nothing
        Me.TxtEmisorNif.P_DBField = "ifr_eminif"
        Me.TxtEmisorNif.P_DBFieldType = 0
        Me.TxtEmisorNif.P_DBId = 0
        Me.TxtEmisorNif.P_DbTable = Nothing
        Me.TxtEmisorNif.P_Decimals = CType(0, Short)
        Me.TxtEmisorNif.P_DefaultValue = Nothing
        Me.TxtEmisorNif.P_Enabled = True
        Me.TxtEmisorNif.P_Format = CType(1, Short)
        Me.TxtEmisorNif.P_IgnoreUpdates = False
        Me.TxtEmisorNif.P_IgnoreValidation = False
        Me.TxtEmisorNif.P_InitialValue = Nothing
        Me.TxtEmisorNif.P_LanguageId = 0
        Me.TxtEmisorNif.P_MaxLength = 20
        Me.TxtEmisorNif.P_NoSaveIfEmpty = True
        Me.TxtEmisorNif.P_NoSaveIfEmptyCaption = "Nif emisor"
        Me.TxtEmisorNif.P_NotifyErrors = True
        Me.TxtEmisorNif.P_Readonly = False
        Me.TxtEmisorNif.P_SecurityId = 0
        Me.TxtEmisorNif.P_SetCaption = False
        Me.TxtEmisorNif.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtEmisorNif.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtEmisorNif.P_ValidOk = False
        Me.TxtEmisorNif.Size = New System.Drawing.Size(94, 20)
        Me.TxtEmisorNif.TabIndex = 15
        '
        'TxtIncidencias
        '
        Me.TxtIncidencias.BackColor = System.Drawing.Color.White
        Me.TxtIncidencias.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIncidencias.Location = New System.Drawing.Point(12, 437)
        Me.TxtIncidencias.Name = "TxtIncidencias"
        Me.TxtIncidencias.P_AsocitedChk = False
        Me.TxtIncidencias.P_CurrentValue = Nothing
        Me.TxtIncidencias.P_DBField = Nothing
        Me.TxtIncidencias.P_DBFieldType = 0
        Me.TxtIncidencias.P_DBId = 0
        Me.TxtIncidencias.P_DbTable = Nothing
        Me.TxtIncidencias.P_DefaultValue = Nothing
        Me.TxtIncidencias.P_Enabled = True
        Me.TxtIncidencias.P_IgnoreUpdates = True
        Me.TxtIncidencias.P_IgnoreValidation = False
        Me.TxtIncidencias.P_InitialValue = Nothing
        Me.TxtIncidencias.P_LanguageId = 0
        Me.TxtIncidencias.P_MaxLength = 0
        Me.TxtIncidencias.P_NoSaveIfEmpty = False
        Me.TxtIncidencias.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtIncidencias.P_NotifyErrors = True
        Me.TxtIncidencias.P_Readonly = True
        Me.TxtIncidencias.P_SecurityId = 0
        Me.TxtIncidencias.P_SetCaption = False
        Me.TxtIncidencias.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtIncidencias.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtIncidencias.P_ValidOk = False
        Me.TxtIncidencias.Size = New System.Drawing.Size(457, 82)
        Me.TxtIncidencias.TabIndex = 98
        '
        'LblIncidencias
        '
        Me.LblIncidencias.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblIncidencias.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIncidencias.Location = New System.Drawing.Point(12, 418)
        Me.LblIncidencias.Name = "LblIncidencias"
        Me.LblIncidencias.P_AsocitedChk = False
        Me.LblIncidencias.P_CurrentValue = Nothing
        Me.LblIncidencias.P_DBField = Nothing
        Me.LblIncidencias.P_DBFieldType = 0
        Me.LblIncidencias.P_DBId = 0
        Me.LblIncidencias.P_DbTable = Nothing
        Me.LblIncidencias.P_DefaultValue = Nothing
        Me.LblIncidencias.P_Enabled = True
        Me.LblIncidencias.P_IgnoreUpdates = False
        Me.LblIncidencias.P_IgnoreValidation = False
        Me.LblIncidencias.P_InitialValue = Nothing
        Me.LblIncidencias.P_LanguageId = 0
        Me.LblIncidencias.P_MaxLength = 0
        Me.LblIncidencias.P_NoSaveIfEmpty = False
        Me.LblIncidencias.P_NoSaveIfEmptyCaption = Nothing
        Me.LblIncidencias.P_NotifyErrors = True
        Me.LblIncidencias.P_SecurityId = 0
        Me.LblIncidencias.P_SetCaption = False
        Me.LblIncidencias.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblIncidencias.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblIncidencias.P_Text = "Incidencias"
        Me.LblIncidencias.P_Transparent = False
        Me.LblIncidencias.P_ValidOk = False
        Me.LblIncidencias.Size = New System.Drawing.Size(94, 16)
        Me.LblIncidencias.TabIndex = 999
        Me.LblIncidencias.TabStop = False
        '
        'ChkConErrores
        '
        Me.ChkConErrores.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkConErrores.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkConErrores.Location = New System.Drawing.Point(95, 413)
        Me.ChkConErrores.Name = "ChkConErrores"
        Me.ChkConErrores.P_AsocitedChk = False
        Me.ChkConErrores.P_CurrentValue = CType(0, Short)
        Me.ChkConErrores.P_DBField = "ifr_errfor"
        Me.ChkConErrores.P_DBFieldType = 0
        Me.ChkConErrores.P_DBId = 0
        Me.ChkConErrores.P_DbTable = Nothing
        Me.ChkConErrores.P_DefaultValue = CType(0, Short)
        Me.ChkConErrores.P_Enabled = False
        Me.ChkConErrores.P_IgnoreUpdates = False
        Me.ChkConErrores.P_IgnoreValidation = False
        Me.ChkConErrores.P_InitialValue = CType(0, Short)
        Me.ChkConErrores.P_LanguageId = 0
        Me.ChkConErrores.P_MaxLength = 0
        Me.ChkConErrores.P_NoSaveIfEmpty = False
        Me.ChkConErrores.P_NoSaveIfEmptyCaption = Nothing
        Me.ChkConErrores.P_NotifyErrors = True
        Me.ChkConErrores.P_SecurityId = 0
        Me.ChkConErrores.P_SetCaption = False
        Me.ChkConErrores.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ChkConErrores.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ChkConErrores.P_Text = "Con incidencias (no se puede enviar)"
        Me.ChkConErrores.P_Transparent = False
        Me.ChkConErrores.P_ValidOk = False
        Me.ChkConErrores.Size = New System.Drawing.Size(239, 20)
        Me.ChkConErrores.TabIndex = 21
        Me.ChkConErrores.TabStop = False
        '
        'TxtFacturaFechaExpedicion
        '
        Me.TxtFacturaFechaExpedicion.BackColor = System.Drawing.Color.White
        Me.TxtFacturaFechaExpedicion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFacturaFechaExpedicion.Location = New System.Drawing.Point(889, 76)
        Me.TxtFacturaFechaExpedicion.Name = "TxtFacturaFechaExpedicion"
        Me.TxtFacturaFechaExpedicion.P_AllowFutureDates = True
    End Sub

End Class
