<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inv_RecibidaIvaEdi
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
    	Me.ET_C_Label18 = New TormeLio.ET_C_Label()
    	Me.CboTipoIva = New TormeLio.ET_C_CboDb()
    	Me.TxtBase = New TormeLio.ET_C_TextBox()
    	Me.ET_C_Label9 = New TormeLio.ET_C_Label()
    	Me.TxtCuota = New TormeLio.ET_C_TextBox()
    	Me.ET_C_Label1 = New TormeLio.ET_C_Label()
    	Me.ChkInversionSujetoPasivo = New TormeLio.ET_C_CheckBox()
    	Me.TxtIncidencias = New TormeLio.ET_C_EditBox()
    	Me.ET_C_Label2 = New TormeLio.ET_C_Label()
    	Me.CboRecargoTipoIva = New TormeLio.ET_C_CboDb()
    	Me.ET_C_Label3 = New TormeLio.ET_C_Label()
    	Me.ET_C_Label4 = New TormeLio.ET_C_Label()
    	Me.TxtRecargoCuota = New TormeLio.ET_C_TextBox()
    	Me.LblIvaREAGYP = New TormeLio.ET_C_Label()
    	Me.LblImporteREAGYP = New TormeLio.ET_C_Label()
    	Me.TxtImporteREAGYP = New TormeLio.ET_C_TextBox()
    	Me.TxtIvaREAGYP = New TormeLio.ET_C_TextBox()
    	Me.SuspendLayout
    	'
    	'ET_C_Label18
    	'
    	Me.ET_C_Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(242,Byte),Integer), CType(CType(249,Byte),Integer), CType(CType(255,Byte),Integer))
    	Me.ET_C_Label18.Font = New System.Drawing.Font("Verdana", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.ET_C_Label18.Location = New System.Drawing.Point(148, 38)
    	Me.ET_C_Label18.Name = "ET_C_Label18"
    	Me.ET_C_Label18.P_AsocitedChk = false
    	Me.ET_C_Label18.P_CurrentValue = Nothing
    	Me.ET_C_Label18.P_DBField = Nothing
    	Me.ET_C_Label18.P_DBFieldType = Nothing
    	Me.ET_C_Label18.P_DBId = 0
    	Me.ET_C_Label18.P_DbTable = Nothing
    	Me.ET_C_Label18.P_DefaultValue = Nothing
    	Me.ET_C_Label18.P_Enabled = true
    	Me.ET_C_Label18.P_IgnoreUpdates = false
    	Me.ET_C_Label18.P_IgnoreValidation = false
    	Me.ET_C_Label18.P_InitialValue = Nothing
    	Me.ET_C_Label18.P_LanguageId = 0
    	Me.ET_C_Label18.P_MaxLength = 0
    	Me.ET_C_Label18.P_NoSaveIfEmpty = false
    	Me.ET_C_Label18.P_NoSaveIfEmptyCaption = Nothing
    	Me.ET_C_Label18.P_NotifyErrors = true
    	Me.ET_C_Label18.P_SecurityId = 0
    	Me.ET_C_Label18.P_SetCaption = false
    	Me.ET_C_Label18.P_StaticBackColor = System.Drawing.Color.Empty
    	Me.ET_C_Label18.P_StaticForeColor = System.Drawing.Color.Empty
    	Me.ET_C_Label18.P_Text = "Tipo Iva"
    	Me.ET_C_Label18.P_Transparent = false
    	Me.ET_C_Label18.P_ValidOk = false
    	Me.ET_C_Label18.Size = New System.Drawing.Size(57, 16)
    	Me.ET_C_Label18.TabIndex = 42
    	'
    	'CboTipoIva
    	'
    	Me.CboTipoIva.BackColor = System.Drawing.Color.White
    	Me.CboTipoIva.Font = New System.Drawing.Font("Verdana", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.CboTipoIva.Location = New System.Drawing.Point(148, 56)
    	Me.CboTipoIva.Name = "CboTipoIva"
    	Me.CboTipoIva.P_AddEmptyValue = false
    	Me.CboTipoIva.P_AsocitedChk = false
    	Me.CboTipoIva.P_CurrentText = Nothing
    	Me.CboTipoIva.P_CurrentValue = Nothing
    	Me.CboTipoIva.P_DBComboTable = Nothing
    	Me.CboTipoIva.P_DBField = "irv_stt_id"
    	Me.CboTipoIva.P_DBFieldType = Nothing
    	Me.CboTipoIva.P_DBId = 0
    	Me.CboTipoIva.P_DbTable = Nothing
    	Me.CboTipoIva.P_DefaultValue = Nothing
    	Me.CboTipoIva.P_Enabled = true
    	Me.CboTipoIva.P_IgnoreUpdates = false
    	Me.CboTipoIva.P_IgnoreValidation = false
    	Me.CboTipoIva.P_InitialValue = Nothing
    	Me.CboTipoIva.P_LanguageId = 0
    	Me.CboTipoIva.P_ManualReset = true
    	Me.CboTipoIva.P_MaxLength = 0
    	Me.CboTipoIva.P_NoSaveIfEmpty = true
    	Me.CboTipoIva.P_NoSaveIfEmptyCaption = "Tipo iva"
    	Me.CboTipoIva.P_NotifyErrors = true
    	Me.CboTipoIva.P_SecurityId = 0
    	Me.CboTipoIva.P_SetCaption = false
    	Me.CboTipoIva.P_SourceOkToAdd = false
    	Me.CboTipoIva.P_SourceSQL = ""
    	Me.CboTipoIva.P_StaticBackColor = System.Drawing.Color.Empty
    	Me.CboTipoIva.P_StaticForeColor = System.Drawing.Color.Empty
    	Me.CboTipoIva.P_ValidOk = false
    	Me.CboTipoIva.Size = New System.Drawing.Size(86, 21)
    	Me.CboTipoIva.TabIndex = 2
    	'
    	'TxtBase
    	'
    	Me.TxtBase.BackColor = System.Drawing.Color.White
    	Me.TxtBase.Font = New System.Drawing.Font("Verdana", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.TxtBase.Location = New System.Drawing.Point(12, 57)
    	Me.TxtBase.Name = "TxtBase"
    	Me.TxtBase.P_AllowDuplicates = true
    	Me.TxtBase.P_AllowedChars = Nothing
    	Me.TxtBase.P_AsocitedChk = false
    	Me.TxtBase.P_CleanValue = CType(0,Short)
    	Me.TxtBase.P_CurrentValue = Nothing
    	Me.TxtBase.P_DBField = "irv_base"
    	Me.TxtBase.P_DBFieldType = Nothing
    	Me.TxtBase.P_DBId = 0
    	Me.TxtBase.P_DbTable = Nothing
    	Me.TxtBase.P_Decimals = CType(2,Short)
    	Me.TxtBase.P_DefaultValue = Nothing
    	Me.TxtBase.P_Enabled = true
    	Me.TxtBase.P_Format = CType(5,Short)
    	Me.TxtBase.P_IgnoreUpdates = false
    	Me.TxtBase.P_IgnoreValidation = false
    	Me.TxtBase.P_InitialValue = Nothing
    	Me.TxtBase.P_LanguageId = 0
    	Me.TxtBase.P_MaxLength = 0
    	Me.TxtBase.P_NoSaveIfEmpty = false
    	Me.TxtBase.P_NoSaveIfEmptyCaption = Nothing
    	Me.TxtBase.P_NotifyErrors = true
    	Me.TxtBase.P_Readonly = false
    	Me.TxtBase.P_SecurityId = 0
    	Me.TxtBase.P_SetCaption = false
    	Me.TxtBase.P_StaticBackColor = System.Drawing.Color.Empty
    	Me.TxtBase.P_StaticForeColor = System.Drawing.Color.Empty
    	Me.TxtBase.P_ValidOk = false
    	Me.TxtBase.Size = New System.Drawing.Size(130, 20)
    	Me.TxtBase.TabIndex = 1
    	'
    	'ET_C_Label9
    	'
    	Me.ET_C_Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(242,Byte),Integer), CType(CType(249,Byte),Integer), CType(CType(255,Byte),Integer))
    	Me.ET_C_Label9.Font = New System.Drawing.Font("Verdana", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.ET_C_Label9.Location = New System.Drawing.Point(12, 38)
    	Me.ET_C_Label9.Name = "ET_C_Label9"
    	Me.ET_C_Label9.P_AsocitedChk = false
    	Me.ET_C_Label9.P_CurrentValue = Nothing
    	Me.ET_C_Label9.P_DBField = Nothing
    	Me.ET_C_Label9.P_DBFieldType = Nothing
    	Me.ET_C_Label9.P_DBId = 0
    	Me.ET_C_Label9.P_DbTable = Nothing
    	Me.ET_C_Label9.P_DefaultValue = Nothing
    	Me.ET_C_Label9.P_Enabled = true
    	Me.ET_C_Label9.P_IgnoreUpdates = false
    	Me.ET_C_Label9.P_IgnoreValidation = false
    	Me.ET_C_Label9.P_InitialValue = Nothing
    	Me.ET_C_Label9.P_LanguageId = 0
    	Me.ET_C_Label9.P_MaxLength = 0
    	Me.ET_C_Label9.P_NoSaveIfEmpty = false
    	Me.ET_C_Label9.P_NoSaveIfEmptyCaption = Nothing
    	Me.ET_C_Label9.P_NotifyErrors = true
    	Me.ET_C_Label9.P_SecurityId = 0
    	Me.ET_C_Label9.P_SetCaption = false
    	Me.ET_C_Label9.P_StaticBackColor = System.Drawing.Color.Empty
    	Me.ET_C_Label9.P_StaticForeColor = System.Drawing.Color.Empty
    	Me.ET_C_Label9.P_Text = "Base"
    	Me.ET_C_Label9.P_Transparent = false
    	Me.ET_C_Label9.P_ValidOk = false
    	Me.ET_C_Label9.Size = New System.Drawing.Size(65, 16)
    	Me.ET_C_Label9.TabIndex = 43
    	'
    	'TxtCuota
    	'
    	Me.TxtCuota.BackColor = System.Drawing.Color.White
    	Me.TxtCuota.Font = New System.Drawing.Font("Verdana", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.TxtCuota.Location = New System.Drawing.Point(240, 57)
    	Me.TxtCuota.Name = "TxtCuota"
    	Me.TxtCuota.P_AllowDuplicates = true
    	Me.TxtCuota.P_AllowedChars = Nothing
    	Me.TxtCuota.P_AsocitedChk = false
    	Me.TxtCuota.P_CleanValue = CType(0,Short)
    	Me.TxtCuota.P_CurrentValue = Nothing
    	Me.TxtCuota.P_DBField = "irv_cuota"
    	Me.TxtCuota.P_DBFieldType = Nothing
    	Me.TxtCuota.P_DBId = 0
    	Me.TxtCuota.P_DbTable = Nothing
    	Me.TxtCuota.P_Decimals = CType(2,Short)
    	Me.TxtCuota.P_DefaultValue = Nothing
    	Me.TxtCuota.P_Enabled = true
    	Me.TxtCuota.P_Format = CType(5,Short)
    	Me.TxtCuota.P_IgnoreUpdates = false
    	Me.TxtCuota.P_IgnoreValidation = false
    	Me.TxtCuota.P_InitialValue = Nothing
    	Me.TxtCuota.P_LanguageId = 0
    	Me.TxtCuota.P_MaxLength = 0
    	Me.TxtCuota.P_NoSaveIfEmpty = false
    	Me.TxtCuota.P_NoSaveIfEmptyCaption = Nothing
    	Me.TxtCuota.P_NotifyErrors = true
    	Me.TxtCuota.P_Readonly = false
    	Me.TxtCuota.P_SecurityId = 0
    	Me.TxtCuota.P_SetCaption = false
    	Me.TxtCuota.P_StaticBackColor = System.Drawing.Color.Empty
    	Me.TxtCuota.P_StaticForeColor = System.Drawing.Color.Empty
    	Me.TxtCuota.P_ValidOk = false
    	Me.TxtCuota.Size = New System.Drawing.Size(130, 20)
    	Me.TxtCuota.TabIndex = 3
    	'
    	'ET_C_Label1
    	'
    	Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242,Byte),Integer), CType(CType(249,Byte),Integer), CType(CType(255,Byte),Integer))
    	Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.ET_C_Label1.Location = New System.Drawing.Point(240, 37)
    	Me.ET_C_Label1.Name = "ET_C_Label1"
    	Me.ET_C_Label1.P_AsocitedChk = false
    	Me.ET_C_Label1.P_CurrentValue = Nothing
    	Me.ET_C_Label1.P_DBField = Nothing
    	Me.ET_C_Label1.P_DBFieldType = Nothing
    	Me.ET_C_Label1.P_DBId = 0
    	Me.ET_C_Label1.P_DbTable = Nothing
    	Me.ET_C_Label1.P_DefaultValue = Nothing
    	Me.ET_C_Label1.P_Enabled = true
    	Me.ET_C_Label1.P_IgnoreUpdates = false
    	Me.ET_C_Label1.P_IgnoreValidation = false
    	Me.ET_C_Label1.P_InitialValue = Nothing
    	Me.ET_C_Label1.P_LanguageId = 0
    	Me.ET_C_Label1.P_MaxLength = 0
    	Me.ET_C_Label1.P_NoSaveIfEmpty = false
    	Me.ET_C_Label1.P_NoSaveIfEmptyCaption = Nothing
    	Me.ET_C_Label1.P_NotifyErrors = true
    	Me.ET_C_Label1.P_SecurityId = 0
    	Me.ET_C_Label1.P_SetCaption = false
    	Me.ET_C_Label1.P_StaticBackColor = System.Drawing.Color.Empty
    	Me.ET_C_Label1.P_StaticForeColor = System.Drawing.Color.Empty
    	Me.ET_C_Label1.P_Text = "Cuota"
    	Me.ET_C_Label1.P_Transparent = false
    	Me.ET_C_Label1.P_ValidOk = false
    	Me.ET_C_Label1.Size = New System.Drawing.Size(69, 16)
    	Me.ET_C_Label1.TabIndex = 45
    	'
    	'ChkInversionSujetoPasivo
    	'
    	Me.ChkInversionSujetoPasivo.BackColor = System.Drawing.Color.FromArgb(CType(CType(242,Byte),Integer), CType(CType(249,Byte),Integer), CType(CType(255,Byte),Integer))
    	Me.ChkInversionSujetoPasivo.Font = New System.Drawing.Font("Verdana", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.ChkInversionSujetoPasivo.Location = New System.Drawing.Point(12, 12)
    	Me.ChkInversionSujetoPasivo.Name = "ChkInversionSujetoPasivo"
    	Me.ChkInversionSujetoPasivo.P_AsocitedChk = false
    	Me.ChkInversionSujetoPasivo.P_CurrentValue = CType(0,Short)
    	Me.ChkInversionSujetoPasivo.P_DBField = "irv_invsuj"
    	Me.ChkInversionSujetoPasivo.P_DBFieldType = Nothing
    	Me.ChkInversionSujetoPasivo.P_DBId = 0
    	Me.ChkInversionSujetoPasivo.P_DbTable = Nothing
    	Me.ChkInversionSujetoPasivo.P_DefaultValue = CType(0,Short)
    	Me.ChkInversionSujetoPasivo.P_Enabled = true
    	Me.ChkInversionSujetoPasivo.P_IgnoreUpdates = false
    	Me.ChkInversionSujetoPasivo.P_IgnoreValidation = false
    	Me.ChkInversionSujetoPasivo.P_InitialValue = CType(0,Short)
    	Me.ChkInversionSujetoPasivo.P_LanguageId = 0
    	Me.ChkInversionSujetoPasivo.P_MaxLength = 0
    	Me.ChkInversionSujetoPasivo.P_NoSaveIfEmpty = false
    	Me.ChkInversionSujetoPasivo.P_NoSaveIfEmptyCaption = Nothing
    	Me.ChkInversionSujetoPasivo.P_NotifyErrors = true
    	Me.ChkInversionSujetoPasivo.P_SecurityId = 0
    	Me.ChkInversionSujetoPasivo.P_SetCaption = false
    	Me.ChkInversionSujetoPasivo.P_StaticBackColor = System.Drawing.Color.Empty
    	Me.ChkInversionSujetoPasivo.P_StaticForeColor = System.Drawing.Color.Empty
    	Me.ChkInversionSujetoPasivo.P_Text = "Inversión del sujeto pasivo"
    	Me.ChkInversionSujetoPasivo.P_Transparent = false
    	Me.ChkInversionSujetoPasivo.P_ValidOk = false
    	Me.ChkInversionSujetoPasivo.Size = New System.Drawing.Size(193, 20)
    	Me.ChkInversionSujetoPasivo.TabIndex = 0
    	'
    	'TxtIncidencias
    	'
    	Me.TxtIncidencias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top  _
    	            Or System.Windows.Forms.AnchorStyles.Bottom)  _
    	            Or System.Windows.Forms.AnchorStyles.Left)  _
    	            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
    	Me.TxtIncidencias.BackColor = System.Drawing.Color.White
    	Me.TxtIncidencias.Font = New System.Drawing.Font("Verdana", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.TxtIncidencias.Location = New System.Drawing.Point(12, 197)
    	Me.TxtIncidencias.Name = "TxtIncidencias"
    	Me.TxtIncidencias.P_AsocitedChk = false
    	Me.TxtIncidencias.P_CurrentValue = Nothing
    	Me.TxtIncidencias.P_DBField = Nothing
    	Me.TxtIncidencias.P_DBFieldType = Nothing
    	Me.TxtIncidencias.P_DBId = 0
    	Me.TxtIncidencias.P_DbTable = Nothing
    	Me.TxtIncidencias.P_DefaultValue = Nothing
    	Me.TxtIncidencias.P_Enabled = true
    	Me.TxtIncidencias.P_IgnoreUpdates = true
    	Me.TxtIncidencias.P_IgnoreValidation = false
    	Me.TxtIncidencias.P_InitialValue = Nothing
    	Me.TxtIncidencias.P_LanguageId = 0
    	Me.TxtIncidencias.P_MaxLength = 0
    	Me.TxtIncidencias.P_NoSaveIfEmpty = false
    	Me.TxtIncidencias.P_NoSaveIfEmptyCaption = Nothing
    	Me.TxtIncidencias.P_NotifyErrors = true
    	Me.TxtIncidencias.P_Readonly = true
    	Me.TxtIncidencias.P_SecurityId = 0
    	Me.TxtIncidencias.P_SetCaption = false
    	Me.TxtIncidencias.P_StaticBackColor = System.Drawing.Color.Empty
    	Me.TxtIncidencias.P_StaticForeColor = System.Drawing.Color.Empty
    	Me.TxtIncidencias.P_ValidOk = false
    	Me.TxtIncidencias.Size = New System.Drawing.Size(367, 184)
    	Me.TxtIncidencias.TabIndex = 8
    	'
    	'ET_C_Label2
    	'
    	Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242,Byte),Integer), CType(CType(249,Byte),Integer), CType(CType(255,Byte),Integer))
    	Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.ET_C_Label2.Location = New System.Drawing.Point(12, 175)
    	Me.ET_C_Label2.Name = "ET_C_Label2"
    	Me.ET_C_Label2.P_AsocitedChk = false
    	Me.ET_C_Label2.P_CurrentValue = Nothing
    	Me.ET_C_Label2.P_DBField = Nothing
    	Me.ET_C_Label2.P_DBFieldType = Nothing
    	Me.ET_C_Label2.P_DBId = 0
    	Me.ET_C_Label2.P_DbTable = Nothing
    	Me.ET_C_Label2.P_DefaultValue = Nothing
    	Me.ET_C_Label2.P_Enabled = true
    	Me.ET_C_Label2.P_IgnoreUpdates = false
    	Me.ET_C_Label2.P_IgnoreValidation = false
    	Me.ET_C_Label2.P_InitialValue = Nothing
    	Me.ET_C_Label2.P_LanguageId = 0
    	Me.ET_C_Label2.P_MaxLength = 0
    	Me.ET_C_Label2.P_NoSaveIfEmpty = false
    	Me.ET_C_Label2.P_NoSaveIfEmptyCaption = Nothing
    	Me.ET_C_Label2.P_NotifyErrors = true
    	Me.ET_C_Label2.P_SecurityId = 0
    	Me.ET_C_Label2.P_SetCaption = false
    	Me.ET_C_Label2.P_StaticBackColor = System.Drawing.Color.Empty
    	Me.ET_C_Label2.P_StaticForeColor = System.Drawing.Color.Empty
    	Me.ET_C_Label2.P_Text = "Incidencias"
    	Me.ET_C_Label2.P_Transparent = false
    	Me.ET_C_Label2.P_ValidOk = false
    	Me.ET_C_Label2.Size = New System.Drawing.Size(69, 16)
    	Me.ET_C_Label2.TabIndex = 58
    	'
    	'CboRecargoTipoIva
    	'
    	Me.CboRecargoTipoIva.BackColor = System.Drawing.Color.White
    	Me.CboRecargoTipoIva.Font = New System.Drawing.Font("Verdana", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.CboRecargoTipoIva.Location = New System.Drawing.Point(12, 103)
    	Me.CboRecargoTipoIva.Name = "CboRecargoTipoIva"
    	Me.CboRecargoTipoIva.P_AddEmptyValue = false
    	Me.CboRecargoTipoIva.P_AsocitedChk = false
    	Me.CboRecargoTipoIva.P_CurrentText = Nothing
    	Me.CboRecargoTipoIva.P_CurrentValue = Nothing
    	Me.CboRecargoTipoIva.P_DBComboTable = Nothing
    	Me.CboRecargoTipoIva.P_DBField = "irv_stq_id"
    	Me.CboRecargoTipoIva.P_DBFieldType = Nothing
    	Me.CboRecargoTipoIva.P_DBId = 0
    	Me.CboRecargoTipoIva.P_DbTable = Nothing
    	Me.CboRecargoTipoIva.P_DefaultValue = Nothing
    	Me.CboRecargoTipoIva.P_Enabled = true
    	Me.CboRecargoTipoIva.P_IgnoreUpdates = false
    	Me.CboRecargoTipoIva.P_IgnoreValidation = false
    	Me.CboRecargoTipoIva.P_InitialValue = Nothing
    	Me.CboRecargoTipoIva.P_LanguageId = 0
    	Me.CboRecargoTipoIva.P_ManualReset = true
    	Me.CboRecargoTipoIva.P_MaxLength = 0
    	Me.CboRecargoTipoIva.P_NoSaveIfEmpty = false
    	Me.CboRecargoTipoIva.P_NoSaveIfEmptyCaption = "Tipo iva recargo equivalencia"
    	Me.CboRecargoTipoIva.P_NotifyErrors = true
    	Me.CboRecargoTipoIva.P_SecurityId = 0
    	Me.CboRecargoTipoIva.P_SetCaption = false
    	Me.CboRecargoTipoIva.P_SourceOkToAdd = false
    	Me.CboRecargoTipoIva.P_SourceSQL = ""
    	Me.CboRecargoTipoIva.P_StaticBackColor = System.Drawing.Color.Empty
    	Me.CboRecargoTipoIva.P_StaticForeColor = System.Drawing.Color.Empty
    	Me.CboRecargoTipoIva.P_ValidOk = false
    	Me.CboRecargoTipoIva.Size = New System.Drawing.Size(222, 21)
    	Me.CboRecargoTipoIva.TabIndex = 4
    	'
    	'ET_C_Label3
    	'
    	Me.ET_C_Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242,Byte),Integer), CType(CType(249,Byte),Integer), CType(CType(255,Byte),Integer))
    	Me.ET_C_Label3.Font = New System.Drawing.Font("Verdana", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.ET_C_Label3.Location = New System.Drawing.Point(12, 84)
    	Me.ET_C_Label3.Name = "ET_C_Label3"
    	Me.ET_C_Label3.P_AsocitedChk = false
    	Me.ET_C_Label3.P_CurrentValue = Nothing
    	Me.ET_C_Label3.P_DBField = Nothing
    	Me.ET_C_Label3.P_DBFieldType = Nothing
    	Me.ET_C_Label3.P_DBId = 0
    	Me.ET_C_Label3.P_DbTable = Nothing
    	Me.ET_C_Label3.P_DefaultValue = Nothing
    	Me.ET_C_Label3.P_Enabled = true
    	Me.ET_C_Label3.P_IgnoreUpdates = false
    	Me.ET_C_Label3.P_IgnoreValidation = false
    	Me.ET_C_Label3.P_InitialValue = Nothing
    	Me.ET_C_Label3.P_LanguageId = 0
    	Me.ET_C_Label3.P_MaxLength = 0
    	Me.ET_C_Label3.P_NoSaveIfEmpty = false
    	Me.ET_C_Label3.P_NoSaveIfEmptyCaption = Nothing
    	Me.ET_C_Label3.P_NotifyErrors = true
    	Me.ET_C_Label3.P_SecurityId = 0
    	Me.ET_C_Label3.P_SetCaption = false
    	Me.ET_C_Label3.P_StaticBackColor = System.Drawing.Color.Empty
    	Me.ET_C_Label3.P_StaticForeColor = System.Drawing.Color.Empty
    	Me.ET_C_Label3.P_Text = "Recargo de equivalencia"
    	Me.ET_C_Label3.P_Transparent = false
    	Me.ET_C_Label3.P_ValidOk = false
    	Me.ET_C_Label3.Size = New System.Drawing.Size(153, 16)
    	Me.ET_C_Label3.TabIndex = 42
    	'
    	'ET_C_Label4
    	'
    	Me.ET_C_Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(242,Byte),Integer), CType(CType(249,Byte),Integer), CType(CType(255,Byte),Integer))
    	Me.ET_C_Label4.Font = New System.Drawing.Font("Verdana", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.ET_C_Label4.Location = New System.Drawing.Point(240, 82)
    	Me.ET_C_Label4.Name = "ET_C_Label4"
    	Me.ET_C_Label4.P_AsocitedChk = false
    	Me.ET_C_Label4.P_CurrentValue = Nothing
    	Me.ET_C_Label4.P_DBField = Nothing
    	Me.ET_C_Label4.P_DBFieldType = Nothing
    	Me.ET_C_Label4.P_DBId = 0
    	Me.ET_C_Label4.P_DbTable = Nothing
    	Me.ET_C_Label4.P_DefaultValue = Nothing
    	Me.ET_C_Label4.P_Enabled = true
    	Me.ET_C_Label4.P_IgnoreUpdates = false
    	Me.ET_C_Label4.P_IgnoreValidation = false
    	Me.ET_C_Label4.P_InitialValue = Nothing
    	Me.ET_C_Label4.P_LanguageId = 0
    	Me.ET_C_Label4.P_MaxLength = 0
    	Me.ET_C_Label4.P_NoSaveIfEmpty = false
    	Me.ET_C_Label4.P_NoSaveIfEmptyCaption = Nothing
    	Me.ET_C_Label4.P_NotifyErrors = true
    	Me.ET_C_Label4.P_SecurityId = 0
    	Me.ET_C_Label4.P_SetCaption = false
    	Me.ET_C_Label4.P_StaticBackColor = System.Drawing.Color.Empty
    	Me.ET_C_Label4.P_StaticForeColor = System.Drawing.Color.Empty
    	Me.ET_C_Label4.P_Text = "Cuota"
    	Me.ET_C_Label4.P_Transparent = false
    	Me.ET_C_Label4.P_ValidOk = false
    	Me.ET_C_Label4.Size = New System.Drawing.Size(64, 16)
    	Me.ET_C_Label4.TabIndex = 45
    	'
    	'TxtRecargoCuota
    	'
    	Me.TxtRecargoCuota.BackColor = System.Drawing.Color.White
    	Me.TxtRecargoCuota.Font = New System.Drawing.Font("Verdana", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.TxtRecargoCuota.Location = New System.Drawing.Point(240, 104)
    	Me.TxtRecargoCuota.Name = "TxtRecargoCuota"
    	Me.TxtRecargoCuota.P_AllowDuplicates = true
    	Me.TxtRecargoCuota.P_AllowedChars = Nothing
    	Me.TxtRecargoCuota.P_AsocitedChk = false
    	Me.TxtRecargoCuota.P_CleanValue = CType(0,Short)
    	Me.TxtRecargoCuota.P_CurrentValue = Nothing
    	Me.TxtRecargoCuota.P_DBField = "irv_reccuo"
    	Me.TxtRecargoCuota.P_DBFieldType = Nothing
    	Me.TxtRecargoCuota.P_DBId = 0
    	Me.TxtRecargoCuota.P_DbTable = Nothing
    	Me.TxtRecargoCuota.P_Decimals = CType(2,Short)
    	Me.TxtRecargoCuota.P_DefaultValue = Nothing
    	Me.TxtRecargoCuota.P_Enabled = true
    	Me.TxtRecargoCuota.P_Format = CType(5,Short)
    	Me.TxtRecargoCuota.P_IgnoreUpdates = false
    	Me.TxtRecargoCuota.P_IgnoreValidation = false
    	Me.TxtRecargoCuota.P_InitialValue = Nothing
    	Me.TxtRecargoCuota.P_LanguageId = 0
    	Me.TxtRecargoCuota.P_MaxLength = 0
    	Me.TxtRecargoCuota.P_NoSaveIfEmpty = false
    	Me.TxtRecargoCuota.P_NoSaveIfEmptyCaption = Nothing
    	Me.TxtRecargoCuota.P_NotifyErrors = true
    	Me.TxtRecargoCuota.P_Readonly = false
    	Me.TxtRecargoCuota.P_SecurityId = 0
    	Me.TxtRecargoCuota.P_SetCaption = false
    	Me.TxtRecargoCuota.P_StaticBackColor = System.Drawing.Color.Empty
    	Me.TxtRecargoCuota.P_StaticForeColor = System.Drawing.Color.Empty
    	Me.TxtRecargoCuota.P_ValidOk = false
    	Me.TxtRecargoCuota.Size = New System.Drawing.Size(130, 20)
    	Me.TxtRecargoCuota.TabIndex = 5
    	'
    	'LblIvaREAGYP
    	'
    	Me.LblIvaREAGYP.BackColor = System.Drawing.Color.FromArgb(CType(CType(242,Byte),Integer), CType(CType(249,Byte),Integer), CType(CType(255,Byte),Integer))
    	Me.LblIvaREAGYP.Font = New System.Drawing.Font("Verdana", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.LblIvaREAGYP.Location = New System.Drawing.Point(12, 130)
    	Me.LblIvaREAGYP.Name = "LblIvaREAGYP"
    	Me.LblIvaREAGYP.P_AsocitedChk = false
    	Me.LblIvaREAGYP.P_CurrentValue = Nothing
    	Me.LblIvaREAGYP.P_DBField = Nothing
    	Me.LblIvaREAGYP.P_DBFieldType = Nothing
    	Me.LblIvaREAGYP.P_DBId = 0
    	Me.LblIvaREAGYP.P_DbTable = Nothing
    	Me.LblIvaREAGYP.P_DefaultValue = Nothing
    	Me.LblIvaREAGYP.P_Enabled = true
    	Me.LblIvaREAGYP.P_IgnoreUpdates = false
    	Me.LblIvaREAGYP.P_IgnoreValidation = false
    	Me.LblIvaREAGYP.P_InitialValue = Nothing
    	Me.LblIvaREAGYP.P_LanguageId = 0
    	Me.LblIvaREAGYP.P_MaxLength = 0
    	Me.LblIvaREAGYP.P_NoSaveIfEmpty = false
    	Me.LblIvaREAGYP.P_NoSaveIfEmptyCaption = Nothing
    	Me.LblIvaREAGYP.P_NotifyErrors = true
    	Me.LblIvaREAGYP.P_SecurityId = 0
    	Me.LblIvaREAGYP.P_SetCaption = false
    	Me.LblIvaREAGYP.P_StaticBackColor = System.Drawing.Color.Empty
    	Me.LblIvaREAGYP.P_StaticForeColor = System.Drawing.Color.Empty
    	Me.LblIvaREAGYP.P_Text = "Iva REAGYP"
    	Me.LblIvaREAGYP.P_Transparent = false
    	Me.LblIvaREAGYP.P_ValidOk = false
    	Me.LblIvaREAGYP.Size = New System.Drawing.Size(76, 16)
    	Me.LblIvaREAGYP.TabIndex = 42
    	'
    	'LblImporteREAGYP
    	'
    	Me.LblImporteREAGYP.BackColor = System.Drawing.Color.FromArgb(CType(CType(242,Byte),Integer), CType(CType(249,Byte),Integer), CType(CType(255,Byte),Integer))
    	Me.LblImporteREAGYP.Font = New System.Drawing.Font("Verdana", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.LblImporteREAGYP.Location = New System.Drawing.Point(91, 129)
    	Me.LblImporteREAGYP.Name = "LblImporteREAGYP"
    	Me.LblImporteREAGYP.P_AsocitedChk = false
    	Me.LblImporteREAGYP.P_CurrentValue = Nothing
    	Me.LblImporteREAGYP.P_DBField = Nothing
    	Me.LblImporteREAGYP.P_DBFieldType = Nothing
    	Me.LblImporteREAGYP.P_DBId = 0
    	Me.LblImporteREAGYP.P_DbTable = Nothing
    	Me.LblImporteREAGYP.P_DefaultValue = Nothing
    	Me.LblImporteREAGYP.P_Enabled = true
    	Me.LblImporteREAGYP.P_IgnoreUpdates = false
    	Me.LblImporteREAGYP.P_IgnoreValidation = false
    	Me.LblImporteREAGYP.P_InitialValue = Nothing
    	Me.LblImporteREAGYP.P_LanguageId = 0
    	Me.LblImporteREAGYP.P_MaxLength = 0
    	Me.LblImporteREAGYP.P_NoSaveIfEmpty = false
    	Me.LblImporteREAGYP.P_NoSaveIfEmptyCaption = Nothing
    	Me.LblImporteREAGYP.P_NotifyErrors = true
    	Me.LblImporteREAGYP.P_SecurityId = 0
    	Me.LblImporteREAGYP.P_SetCaption = false
    	Me.LblImporteREAGYP.P_StaticBackColor = System.Drawing.Color.Empty
    	Me.LblImporteREAGYP.P_StaticForeColor = System.Drawing.Color.Empty
    	Me.LblImporteREAGYP.P_Text = "Importe REAGYP"
    	Me.LblImporteREAGYP.P_Transparent = false
    	Me.LblImporteREAGYP.P_ValidOk = false
    	Me.LblImporteREAGYP.Size = New System.Drawing.Size(110, 16)
    	Me.LblImporteREAGYP.TabIndex = 45
    	'
    	'TxtImporteREAGYP
    	'
    	Me.TxtImporteREAGYP.BackColor = System.Drawing.Color.White
    	Me.TxtImporteREAGYP.Font = New System.Drawing.Font("Verdana", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.TxtImporteREAGYP.Location = New System.Drawing.Point(91, 149)
    	Me.TxtImporteREAGYP.Name = "TxtImporteREAGYP"
    	Me.TxtImporteREAGYP.P_AllowDuplicates = true
    	Me.TxtImporteREAGYP.P_AllowedChars = Nothing
    	Me.TxtImporteREAGYP.P_AsocitedChk = false
    	Me.TxtImporteREAGYP.P_CleanValue = CType(0,Short)
    	Me.TxtImporteREAGYP.P_CurrentValue = Nothing
    	Me.TxtImporteREAGYP.P_DBField = "irv_impgyp"
    	Me.TxtImporteREAGYP.P_DBFieldType = Nothing
    	Me.TxtImporteREAGYP.P_DBId = 0
    	Me.TxtImporteREAGYP.P_DbTable = Nothing
    	Me.TxtImporteREAGYP.P_Decimals = CType(2,Short)
    	Me.TxtImporteREAGYP.P_DefaultValue = Nothing
    	Me.TxtImporteREAGYP.P_Enabled = true
    	Me.TxtImporteREAGYP.P_Format = CType(5,Short)
    	Me.TxtImporteREAGYP.P_IgnoreUpdates = false
    	Me.TxtImporteREAGYP.P_IgnoreValidation = false
    	Me.TxtImporteREAGYP.P_InitialValue = Nothing
    	Me.TxtImporteREAGYP.P_LanguageId = 0
    	Me.TxtImporteREAGYP.P_MaxLength = 0
    	Me.TxtImporteREAGYP.P_NoSaveIfEmpty = false
    	Me.TxtImporteREAGYP.P_NoSaveIfEmptyCaption = Nothing
    	Me.TxtImporteREAGYP.P_NotifyErrors = true
    	Me.TxtImporteREAGYP.P_Readonly = false
    	Me.TxtImporteREAGYP.P_SecurityId = 0
    	Me.TxtImporteREAGYP.P_SetCaption = false
    	Me.TxtImporteREAGYP.P_StaticBackColor = System.Drawing.Color.Empty
    	Me.TxtImporteREAGYP.P_StaticForeColor = System.Drawing.Color.Empty
    	Me.TxtImporteREAGYP.P_ValidOk = false
    	Me.TxtImporteREAGYP.Size = New System.Drawing.Size(130, 20)
    	Me.TxtImporteREAGYP.TabIndex = 7
    	'
    	'TxtIvaREAGYP
    	'
    	Me.TxtIvaREAGYP.BackColor = System.Drawing.Color.White
    	Me.TxtIvaREAGYP.Font = New System.Drawing.Font("Verdana", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    	Me.TxtIvaREAGYP.Location = New System.Drawing.Point(12, 149)
    	Me.TxtIvaREAGYP.Name = "TxtIvaREAGYP"
    	Me.TxtIvaREAGYP.P_AllowDuplicates = true
    	Me.TxtIvaREAGYP.P_AllowedChars = Nothing
    	Me.TxtIvaREAGYP.P_AsocitedChk = false
    	Me.TxtIvaREAGYP.P_CleanValue = CType(0,Short)
    	Me.TxtIvaREAGYP.P_CurrentValue = Nothing
    	Me.TxtIvaREAGYP.P_DBField = "irv_ivagyp"
    	Me.TxtIvaREAGYP.P_DBFieldType = Nothing
    	Me.TxtIvaREAGYP.P_DBId = 0
    	Me.TxtIvaREAGYP.P_DbTable = Nothing
    	Me.TxtIvaREAGYP.P_Decimals = CType(2,Short)
    	Me.TxtIvaREAGYP.P_DefaultValue = Nothing
    	Me.TxtIvaREAGYP.P_Enabled = true
    	Me.TxtIvaREAGYP.P_Format = CType(5,Short)
    	Me.TxtIvaREAGYP.P_IgnoreUpdates = false
    	Me.TxtIvaREAGYP.P_IgnoreValidation = false
    	Me.TxtIvaREAGYP.P_InitialValue = Nothing
    	Me.TxtIvaREAGYP.P_LanguageId = 0
    	Me.TxtIvaREAGYP.P_MaxLength = 0
    	Me.TxtIvaREAGYP.P_NoSaveIfEmpty = false
    	Me.TxtIvaREAGYP.P_NoSaveIfEmptyCaption = Nothing
    	Me.TxtIvaREAGYP.P_NotifyErrors = true
    	Me.TxtIvaREAGYP.P_Readonly = false
    	Me.TxtIvaREAGYP.P_SecurityId = 0
    	Me.TxtIvaREAGYP.P_SetCaption = false
    	Me.TxtIvaREAGYP.P_StaticBackColor = System.Drawing.Color.Empty
    	Me.TxtIvaREAGYP.P_StaticForeColor = System.Drawing.Color.Empty
    	Me.TxtIvaREAGYP.P_ValidOk = false
    	Me.TxtIvaREAGYP.Size = New System.Drawing.Size(73, 20)
    	Me.TxtIvaREAGYP.TabIndex = 6
    	'
    	'Inv_RecibidaIvaEdi
    	'
    	Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
    	Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    	Me.ClientSize = New System.Drawing.Size(395, 393)
    	Me.Controls.Add(Me.TxtIvaREAGYP)
    	Me.Controls.Add(Me.ET_C_Label2)
    	Me.Controls.Add(Me.TxtIncidencias)
    	Me.Controls.Add(Me.ChkInversionSujetoPasivo)
    	Me.Controls.Add(Me.TxtRecargoCuota)
    	Me.Controls.Add(Me.ET_C_Label4)
    	Me.Controls.Add(Me.TxtImporteREAGYP)
    	Me.Controls.Add(Me.TxtCuota)
    	Me.Controls.Add(Me.LblImporteREAGYP)
    	Me.Controls.Add(Me.ET_C_Label1)
    	Me.Controls.Add(Me.TxtBase)
    	Me.Controls.Add(Me.ET_C_Label9)
    	Me.Controls.Add(Me.ET_C_Label3)
    	Me.Controls.Add(Me.LblIvaREAGYP)
    	Me.Controls.Add(Me.ET_C_Label18)
    	Me.Controls.Add(Me.CboRecargoTipoIva)
    	Me.Controls.Add(Me.CboTipoIva)
    	Me.Name = "Inv_RecibidaIvaEdi"
    	Me.P_DbTable = "Inv_RecibidaIva"
    	Me.P_IsTopLevelForm = false
    	ET_UsrCfg1.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213,Byte),Integer), CType(CType(234,Byte),Integer), CType(CType(255,Byte),Integer))
    	ET_UsrCfg1.P_ColorBCDis = System.Drawing.Color.White
    	ET_UsrCfg1.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242,Byte),Integer), CType(CType(249,Byte),Integer), CType(CType(255,Byte),Integer))
    	ET_UsrCfg1.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242,Byte),Integer), CType(CType(249,Byte),Integer), CType(CType(255,Byte),Integer))
    	ET_UsrCfg1.P_ColorBCMan = System.Drawing.Color.White
    	ET_UsrCfg1.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249,Byte),Integer), CType(CType(252,Byte),Integer), CType(CType(255,Byte),Integer))
    	ET_UsrCfg1.P_ColorBCTxt = System.Drawing.Color.White
    	ET_UsrCfg1.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(27,Byte),Integer), CType(CType(53,Byte),Integer))
    	ET_UsrCfg1.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92,Byte),Integer), CType(CType(92,Byte),Integer), CType(CType(92,Byte),Integer))
    	ET_UsrCfg1.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(27,Byte),Integer), CType(CType(53,Byte),Integer))
    	ET_UsrCfg1.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(27,Byte),Integer), CType(CType(53,Byte),Integer))
    	ET_UsrCfg1.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(27,Byte),Integer), CType(CType(53,Byte),Integer))
    	ET_UsrCfg1.P_Data = Nothing
    	ET_UsrCfg1.P_FlatComboBox = false
    	ET_UsrCfg1.P_FlatComboBoxBackColor = System.Drawing.Color.White
    	ET_UsrCfg1.P_UsrFullName = Nothing
    	ET_UsrCfg1.P_UsrId = 0
    	ET_UsrCfg1.P_UsrName = Nothing
    	Me.P_UsrCgf = ET_UsrCfg1
    	Me.Text = "Registro de IVA"
    	Me.ResumeLayout(false)

End Sub
    Friend WithEvents ET_C_Label18 As TormeLio.ET_C_Label
    Friend WithEvents CboTipoIva As TormeLio.ET_C_CboDb
    Friend WithEvents TxtBase As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label9 As TormeLio.ET_C_Label
    Friend WithEvents TxtCuota As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents ChkInversionSujetoPasivo As TormeLio.ET_C_CheckBox
    Friend WithEvents TxtIncidencias As TormeLio.ET_C_EditBox
    Friend WithEvents ET_C_Label2 As TormeLio.ET_C_Label
    Friend WithEvents CboRecargoTipoIva As TormeLio.ET_C_CboDb
    Friend WithEvents ET_C_Label3 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label4 As TormeLio.ET_C_Label
    Friend WithEvents TxtRecargoCuota As TormeLio.ET_C_TextBox
    Friend WithEvents LblIvaREAGYP As TormeLio.ET_C_Label
    Friend WithEvents LblImporteREAGYP As TormeLio.ET_C_Label
    Friend WithEvents TxtImporteREAGYP As TormeLio.ET_C_TextBox
    Friend WithEvents TxtIvaREAGYP As TormeLio.ET_C_TextBox
End Class
