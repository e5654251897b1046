Partial Class Inv_EmitidaEdi
  Inherits QuaneDex.ET_F_Edit

#Region " Código generado por el Diseñador de Windows Forms "
  <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponentPart5()

    Dim UsrCfg As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg

    '
    'ChkRegPrevioGGEEoREDEMEoCompetencia
    '
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.Location = New System.Drawing.Point(488, 449)
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.Margin = New System.Windows.Forms.Padding(4)
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.Name = "ChkRegPrevioGGEEoREDEMEoCompetencia"
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_AsocitedChk = False
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_CurrentValue = CType(0, Short)
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_DBField = "ife_ggered"
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_DBFieldType = 0
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_DBId = 0
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_DbTable = Nothing
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_DefaultValue = CType(0, Short)
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_Enabled = True
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_IgnoreUpdates = False
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_IgnoreValidation = False
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_InitialValue = CType(0, Short)
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_LanguageId = 0
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_MaxLength = 0
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_NoSaveIfEmpty = False
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_NoSaveIfEmptyCaption = Nothing
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_NotifyErrors = True
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_SecurityId = 0
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_SetCaption = False
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_StaticBackColor = System.Drawing.Color.Empty
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_StaticForeColor = System.Drawing.Color.Empty
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_Text = "Reg. Previo GGEE o REDEME o Competencia "
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_Transparent = False
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_ValidOk = False
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.Size = New System.Drawing.Size(283, 18)
    Me.ChkRegPrevioGGEEoREDEMEoCompetencia.TabIndex = 25
    '
    'ChkFacturacionDispAdiciona
    '
    Me.ChkFacturacionDispAdiciona.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ChkFacturacionDispAdiciona.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ChkFacturacionDispAdiciona.Location = New System.Drawing.Point(488, 466)
    Me.ChkFacturacionDispAdiciona.Margin = New System.Windows.Forms.Padding(4)
    Me.ChkFacturacionDispAdiciona.Name = "ChkFacturacionDispAdiciona"
    Me.ChkFacturacionDispAdiciona.P_AsocitedChk = False
    Me.ChkFacturacionDispAdiciona.P_CurrentValue = CType(0, Short)
    Me.ChkFacturacionDispAdiciona.P_DBField = "ife_tergas"
    Me.ChkFacturacionDispAdiciona.P_DBFieldType = 0
    Me.ChkFacturacionDispAdiciona.P_DBId = 0
    Me.ChkFacturacionDispAdiciona.P_DbTable = Nothing
    Me.ChkFacturacionDispAdiciona.P_DefaultValue = CType(0, Short)
    Me.ChkFacturacionDispAdiciona.P_Enabled = True
    Me.ChkFacturacionDispAdiciona.P_IgnoreUpdates = False
    Me.ChkFacturacionDispAdiciona.P_IgnoreValidation = False
    Me.ChkFacturacionDispAdiciona.P_InitialValue = CType(0, Short)
    Me.ChkFacturacionDispAdiciona.P_LanguageId = 0
    Me.ChkFacturacionDispAdiciona.P_MaxLength = 0
    Me.ChkFacturacionDispAdiciona.P_NoSaveIfEmpty = False
    Me.ChkFacturacionDispAdiciona.P_NoSaveIfEmptyCaption = Nothing
    Me.ChkFacturacionDispAdiciona.P_NotifyErrors = True
    Me.ChkFacturacionDispAdiciona.P_SecurityId = 0
    Me.ChkFacturacionDispAdiciona.P_SetCaption = False
    Me.ChkFacturacionDispAdiciona.P_StaticBackColor = System.Drawing.Color.Empty
    Me.ChkFacturacionDispAdiciona.P_StaticForeColor = System.Drawing.Color.Empty
    Me.ChkFacturacionDispAdiciona.P_Text = "Facturacion Disp. Adicional Tercera y sexta y del Mercado Organizado del Gas "
    Me.ChkFacturacionDispAdiciona.P_Transparent = False
    Me.ChkFacturacionDispAdiciona.P_ValidOk = False
    Me.ChkFacturacionDispAdiciona.Size = New System.Drawing.Size(475, 17)
    Me.ChkFacturacionDispAdiciona.TabIndex = 26
    '
    'ChkFacturaSimplificadaArticulos72_73
    '
    Me.ChkFacturaSimplificadaArticulos72_73.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ChkFacturaSimplificadaArticulos72_73.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ChkFacturaSimplificadaArticulos72_73.Location = New System.Drawing.Point(488, 418)
    Me.ChkFacturaSimplificadaArticulos72_73.Margin = New System.Windows.Forms.Padding(4)
    Me.ChkFacturaSimplificadaArticulos72_73.Name = "ChkFacturaSimplificadaArticulos72_73"
    Me.ChkFacturaSimplificadaArticulos72_73.P_AsocitedChk = False
    Me.ChkFacturaSimplificadaArticulos72_73.P_CurrentValue = CType(0, Short)
    Me.ChkFacturaSimplificadaArticulos72_73.P_DBField = "ife_art723"
    Me.ChkFacturaSimplificadaArticulos72_73.P_DBFieldType = 0
    Me.ChkFacturaSimplificadaArticulos72_73.P_DBId = 0
    Me.ChkFacturaSimplificadaArticulos72_73.P_DbTable = Nothing
    Me.ChkFacturaSimplificadaArticulos72_73.P_DefaultValue = CType(0, Short)
    Me.ChkFacturaSimplificadaArticulos72_73.P_Enabled = True
    Me.ChkFacturaSimplificadaArticulos72_73.P_IgnoreUpdates = False
    Me.ChkFacturaSimplificadaArticulos72_73.P_IgnoreValidation = False
    Me.ChkFacturaSimplificadaArticulos72_73.P_InitialValue = CType(0, Short)
    Me.ChkFacturaSimplificadaArticulos72_73.P_LanguageId = 0
    Me.ChkFacturaSimplificadaArticulos72_73.P_MaxLength = 0
    Me.ChkFacturaSimplificadaArticulos72_73.P_NoSaveIfEmpty = False
    Me.ChkFacturaSimplificadaArticulos72_73.P_NoSaveIfEmptyCaption = Nothing
    Me.ChkFacturaSimplificadaArticulos72_73.P_NotifyErrors = True
    Me.ChkFacturaSimplificadaArticulos72_73.P_SecurityId = 0
    Me.ChkFacturaSimplificadaArticulos72_73.P_SetCaption = False
    Me.ChkFacturaSimplificadaArticulos72_73.P_StaticBackColor = System.Drawing.Color.Empty
    Me.ChkFacturaSimplificadaArticulos72_73.P_StaticForeColor = System.Drawing.Color.Empty
    Me.ChkFacturaSimplificadaArticulos72_73.P_Text = "Factura Simplificada Articulos 7.2 7.3"
    Me.ChkFacturaSimplificadaArticulos72_73.P_Transparent = False
    Me.ChkFacturaSimplificadaArticulos72_73.P_ValidOk = False
    Me.ChkFacturaSimplificadaArticulos72_73.Size = New System.Drawing.Size(246, 17)
    Me.ChkFacturaSimplificadaArticulos72_73.TabIndex = 23
    '
    'ChkFacturaSinIdentifDestinatarioAritculo61d
    '
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.Location = New System.Drawing.Point(488, 433)
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.Margin = New System.Windows.Forms.Padding(4)
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.Name = "ChkFacturaSinIdentifDestinatarioAritculo61d"
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_AsocitedChk = False
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_CurrentValue = CType(0, Short)
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_DBField = "ife_art61d"
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_DBFieldType = 0
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_DBId = 0
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_DbTable = Nothing
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_DefaultValue = CType(0, Short)
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_Enabled = True
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_IgnoreUpdates = False
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_IgnoreValidation = False
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_InitialValue = CType(0, Short)
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_LanguageId = 0
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_MaxLength = 0
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_NoSaveIfEmpty = False
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_NoSaveIfEmptyCaption = Nothing
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_NotifyErrors = True
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_SecurityId = 0
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_SetCaption = False
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_StaticBackColor = System.Drawing.Color.Empty
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_StaticForeColor = System.Drawing.Color.Empty
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_Text = "Factura Sin Identif Destinatario por Aritculo 6.1.d"
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_Transparent = False
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.P_ValidOk = False
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.Size = New System.Drawing.Size(312, 18)
    Me.ChkFacturaSinIdentifDestinatarioAritculo61d.TabIndex = 24
    '
    'TxtRefExterna
    '
    Me.TxtRefExterna.BackColor = System.Drawing.Color.White
    Me.TxtRefExterna.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtRefExterna.Location = New System.Drawing.Point(596, 78)
    Me.TxtRefExterna.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.TxtRefExterna.Name = "TxtRefExterna"
    Me.TxtRefExterna.P_AllowDuplicates = True
    Me.TxtRefExterna.P_AllowedChars = Nothing
    Me.TxtRefExterna.P_AsocitedChk = False
    Me.TxtRefExterna.P_CleanValue = CType(0, Short)
    Me.TxtRefExterna.P_CurrentValue = Nothing
    Me.TxtRefExterna.P_DBField = "ife_refext"
    Me.TxtRefExterna.P_DBFieldType = 0
    Me.TxtRefExterna.P_DBId = 0
    Me.TxtRefExterna.P_DbTable = Nothing
    Me.TxtRefExterna.P_Decimals = CType(0, Short)
    Me.TxtRefExterna.P_DefaultValue = ""
    Me.TxtRefExterna.P_Enabled = True
    Me.TxtRefExterna.P_Format = CType(1, Short)
    Me.TxtRefExterna.P_IgnoreUpdates = False
    Me.TxtRefExterna.P_IgnoreValidation = False
    Me.TxtRefExterna.P_InitialValue = Nothing
    Me.TxtRefExterna.P_LanguageId = 0
    Me.TxtRefExterna.P_MaxLength = 9
    Me.TxtRefExterna.P_NoSaveIfEmpty = False
    Me.TxtRefExterna.P_NoSaveIfEmptyCaption = ""
    Me.TxtRefExterna.P_NotifyErrors = True
    Me.TxtRefExterna.P_Readonly = False
    Me.TxtRefExterna.P_SecurityId = 0
    Me.TxtRefExterna.P_SetCaption = False
    Me.TxtRefExterna.P_StaticBackColor = System.Drawing.Color.Empty
    Me.TxtRefExterna.P_StaticForeColor = System.Drawing.Color.Empty
    Me.TxtRefExterna.P_ValidOk = False
    Me.TxtRefExterna.Size = New System.Drawing.Size(205, 20)
    Me.TxtRefExterna.TabIndex = 8
    '
    'ET_C_Label2
    '
    Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ET_C_Label2.Location = New System.Drawing.Point(596, 59)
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
    Me.ET_C_Label2.P_Text = "Ref. Externa"
    Me.ET_C_Label2.P_Transparent = False
    Me.ET_C_Label2.P_ValidOk = False
    Me.ET_C_Label2.Size = New System.Drawing.Size(122, 16)
    Me.ET_C_Label2.TabIndex = 999
    Me.ET_C_Label2.TabStop = False
    '
    'TxtFacturaEjercicio
    '
    Me.TxtFacturaEjercicio.BackColor = System.Drawing.Color.White
    Me.TxtFacturaEjercicio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtFacturaEjercicio.Location = New System.Drawing.Point(483, 31)
    Me.TxtFacturaEjercicio.Name = "TxtFacturaEjercicio"
    Me.TxtFacturaEjercicio.P_AllowDuplicates = True
    Me.TxtFacturaEjercicio.P_AllowedChars = Nothing
    Me.TxtFacturaEjercicio.P_AsocitedChk = False
    Me.TxtFacturaEjercicio.P_CleanValue = CType(0, Short)
    Me.TxtFacturaEjercicio.P_CurrentValue = Nothing
    Me.TxtFacturaEjercicio.P_DBField = "ife_ejerci"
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
    Me.TxtFacturaEjercicio.TabIndex = 4
    '
    'CboFacturaPeriodo
    '
    Me.CboFacturaPeriodo.BackColor = System.Drawing.Color.White
    Me.CboFacturaPeriodo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CboFacturaPeriodo.Location = New System.Drawing.Point(566, 30)
    Me.CboFacturaPeriodo.Name = "CboFacturaPeriodo"
    Me.CboFacturaPeriodo.P_AsocitedChk = False
    Me.CboFacturaPeriodo.P_CurrentText = Nothing
    Me.CboFacturaPeriodo.P_CurrentValue = Nothing
    Me.CboFacturaPeriodo.P_DBComboTable = Nothing
    Me.CboFacturaPeriodo.P_DBField = "ife_period"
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
    Me.CboFacturaPeriodo.P_SourceTab = ET_System.ET_Enums.ET_TabData.DATA
    Me.CboFacturaPeriodo.P_StaticBackColor = System.Drawing.Color.Empty
    Me.CboFacturaPeriodo.P_StaticForeColor = System.Drawing.Color.Empty
    Me.CboFacturaPeriodo.P_TmpTable = Nothing
    Me.CboFacturaPeriodo.P_ValidOk = False
    Me.CboFacturaPeriodo.Size = New System.Drawing.Size(109, 21)
    Me.CboFacturaPeriodo.TabIndex = 3
    '
    'LblFacturaEjercicio
    '
    Me.LblFacturaEjercicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblFacturaEjercicio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblFacturaEjercicio.Location = New System.Drawing.Point(483, 12)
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
    'LblFacturaPeriodo
    '
    Me.LblFacturaPeriodo.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblFacturaPeriodo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblFacturaPeriodo.Location = New System.Drawing.Point(567, 12)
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
    'CmdValidaNif
    '
    Me.CmdValidaNif.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.CmdValidaNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CmdValidaNif.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
    Me.CmdValidaNif.Location = New System.Drawing.Point(488, 500)
    Me.CmdValidaNif.Name = "CmdValidaNif"
    Me.CmdValidaNif.P_Cancel = False
    Me.CmdValidaNif.P_Enabled = True
    Me.CmdValidaNif.P_Image = Nothing
    Me.CmdValidaNif.P_ImageIndex = 0
    Me.CmdValidaNif.P_ImageNative = Nothing
    Me.CmdValidaNif.P_TabStop = False
    Me.CmdValidaNif.P_Text = "Validar Nif Receptor (VIES)"
    Me.CmdValidaNif.Size = New System.Drawing.Size(172, 22)
    Me.CmdValidaNif.TabIndex = 1000
    Me.CmdValidaNif.TabStop = False
    '
    'Inv_EmitidaEdi
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(993, 534)
    Me.Controls.Add(Me.CmdValidaNif)
    Me.Controls.Add(Me.TxtFacturaEjercicio)
    Me.Controls.Add(Me.CboFacturaPeriodo)
    Me.Controls.Add(Me.LblFacturaEjercicio)
    Me.Controls.Add(Me.LblFacturaPeriodo)
    Me.Controls.Add(Me.TxtRefExterna)
    Me.Controls.Add(Me.ET_C_Label2)
    Me.Controls.Add(Me.ChkFacturaSinIdentifDestinatarioAritculo61d)
    Me.Controls.Add(Me.ChkRegPrevioGGEEoREDEMEoCompetencia)
    Me.Controls.Add(Me.ChkFacturacionDispAdiciona)
    Me.Controls.Add(Me.ChkFacturaSimplificadaArticulos72_73)
    Me.Controls.Add(Me.TxtFacturaNumeroFin)
    Me.Controls.Add(Me.LblFacturaNumeroFin)
    Me.Controls.Add(Me.lblClaveOp3)
    Me.Controls.Add(Me.CboClave3)
    Me.Controls.Add(Me.lblClaveOp2)
    Me.Controls.Add(Me.CboClave2)
    Me.Controls.Add(Me.TxtFacturaFechaOperacion)
    Me.Controls.Add(Me.LblFacturaFechaOperacion)
    Me.Controls.Add(Me.ChkCupon)
    Me.Controls.Add(Me.ChkVariosDestinatarios)
    Me.Controls.Add(Me.lblClaveOp1)
    Me.Controls.Add(Me.CboClave1)
    Me.Controls.Add(Me.ChkPendienteEnviar)
    Me.Controls.Add(Me.ChkConErrores)
    Me.Controls.Add(Me.LblIncidencias)
    Me.Controls.Add(Me.TxtIncidencias)
    Me.Controls.Add(Me.TxtEmisorNif)
    Me.Controls.Add(Me.TxtFacturaNumero)
    Me.Controls.Add(Me.TxtReceptorRepresentante)
    Me.Controls.Add(Me.LblReceptorRepresentante)
    Me.Controls.Add(Me.LblFacturaDesglose)
    Me.Controls.Add(Me.CboFacturaDesglose)
    Me.Controls.Add(Me.ChkTercero)
    Me.Controls.Add(Me.LblReceptorTipoDocumentoEx)
    Me.Controls.Add(Me.CboReceptorTipoDocumentoEx)
    Me.Controls.Add(Me.LblEmisorTipoDocumentoEx)
    Me.Controls.Add(Me.CboEmisorTipoDocumentoEx)
    Me.Controls.Add(Me.LblReceptorPais)
    Me.Controls.Add(Me.TxtReceptorPais)
    Me.Controls.Add(Me.LblEmisorPais)
    Me.Controls.Add(Me.TxtEmisorPais)
    Me.Controls.Add(Me.TxtFacturaConcepto)
    Me.Controls.Add(Me.LblFacturaConcepto)
    Me.Controls.Add(Me.TxtFacturaImporte)
    Me.Controls.Add(Me.LblFacturaImporte)
    Me.Controls.Add(Me.LblFacturaTipo)
    Me.Controls.Add(Me.CboFacturaTipo)
    Me.Controls.Add(Me.TxtFacturaFecha)
    Me.Controls.Add(Me.LblFacturaFecha)
    Me.Controls.Add(Me.TxtReceptorNombre)
    Me.Controls.Add(Me.LblReceptorNombre)
    Me.Controls.Add(Me.TxtReceptorNif)
    Me.Controls.Add(Me.LblReceptorNif)
    Me.Controls.Add(Me.LblEmisorNif)
    Me.Controls.Add(Me.LblFacturaNumero)
    Me.Controls.Add(Me.ET_C_PageFrame1)
    Me.Margin = New System.Windows.Forms.Padding(5)
    Me.Name = "Inv_EmitidaEdi"
    Me.P_DbTable = "Inv_Emitida"
    Me.P_SecurityId = 1
    UsrCfg.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
    UsrCfg.P_ColorBCDis = System.Drawing.Color.White
    UsrCfg.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    UsrCfg.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    UsrCfg.P_ColorBCMan = System.Drawing.Color.White
    UsrCfg.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
    UsrCfg.P_ColorBCTxt = System.Drawing.Color.White
    UsrCfg.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
    UsrCfg.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
    UsrCfg.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
    UsrCfg.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
    UsrCfg.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
    UsrCfg.P_Data = Nothing
    UsrCfg.P_FlatComboBox = False
    UsrCfg.P_FlatComboBoxBackColor = System.Drawing.Color.White
    UsrCfg.P_UsrFullName = Nothing
    UsrCfg.P_UsrId = 0
    UsrCfg.P_UsrName = Nothing
    Me.P_UsrCgf = UsrCfg
    Me.Text = "Factura emitida"
    CType(Me.ET_C_PageFrame1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ET_C_PageFrame1.ResumeLayout(False)
    Me.C1DockingTabPage1.ResumeLayout(False)
    Me.C1DockingTabPage2.ResumeLayout(False)
    Me.pRectificativa.ResumeLayout(False)
    Me.C1DockingTabPage3.ResumeLayout(False)
    Me.C1DockingTabPage4.ResumeLayout(False)
    Me.C1DockingTabPage5.ResumeLayout(False)
    Me.C1DockingTabPage6.ResumeLayout(False)
    Me.C1DockingTabPage7.ResumeLayout(False)
    Me.C1DockingTabPage8.ResumeLayout(False)
    Me.C1DockingTabPage9.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

#End Region

End Class
