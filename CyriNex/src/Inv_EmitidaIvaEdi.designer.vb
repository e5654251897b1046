<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inv_EmitidaIvaEdi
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
        Me.CboTipoNoSujeto = New TormeLio.ET_C_CboDb()
        Me.CboTipoExento = New TormeLio.ET_C_CboDb()
        Me.ChkExenta = New TormeLio.ET_C_CheckBox()
        Me.ChkSujeta = New TormeLio.ET_C_CheckBox()
        Me.CboTipoOperacion = New TormeLio.ET_C_CboDb()
        Me.LblTipoOp = New TormeLio.ET_C_Label()
        Me.TxtIncidencias = New TormeLio.ET_C_EditBox()
        Me.ET_C_Label2 = New TormeLio.ET_C_Label()
        Me.CboRecargoTipoIva = New TormeLio.ET_C_CboDb()
        Me.ET_C_Label3 = New TormeLio.ET_C_Label()
        Me.ET_C_Label4 = New TormeLio.ET_C_Label()
        Me.TxtRecargoCuota = New TormeLio.ET_C_TextBox()
        Me.SuspendLayout()
        '
        'ET_C_Label18
        '
        Me.ET_C_Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label18.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label18.Location = New System.Drawing.Point(148, 156)
        Me.ET_C_Label18.Name = "ET_C_Label18"
        Me.ET_C_Label18.P_AsocitedChk = False
        Me.ET_C_Label18.P_CurrentValue = Nothing
        Me.ET_C_Label18.P_DBField = Nothing
        Me.ET_C_Label18.P_DBFieldType = 0
        Me.ET_C_Label18.P_DBId = 0
        Me.ET_C_Label18.P_DbTable = Nothing
        Me.ET_C_Label18.P_DefaultValue = Nothing
        Me.ET_C_Label18.P_Enabled = True
        Me.ET_C_Label18.P_IgnoreUpdates = False
        Me.ET_C_Label18.P_IgnoreValidation = False
        Me.ET_C_Label18.P_InitialValue = Nothing
        Me.ET_C_Label18.P_LanguageId = 0
        Me.ET_C_Label18.P_MaxLength = 0
        Me.ET_C_Label18.P_NoSaveIfEmpty = False
        Me.ET_C_Label18.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label18.P_NotifyErrors = True
        Me.ET_C_Label18.P_SecurityId = 0
        Me.ET_C_Label18.P_SetCaption = False
        Me.ET_C_Label18.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label18.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label18.P_Text = "Tipo Iva"
        Me.ET_C_Label18.P_Transparent = False
        Me.ET_C_Label18.P_ValidOk = False
        Me.ET_C_Label18.Size = New System.Drawing.Size(57, 16)
        Me.ET_C_Label18.TabIndex = 42
        '
        'CboTipoIva
        '
        Me.CboTipoIva.BackColor = System.Drawing.Color.White
        Me.CboTipoIva.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoIva.Location = New System.Drawing.Point(148, 174)
        Me.CboTipoIva.Name = "CboTipoIva"
        Me.CboTipoIva.P_AddEmptyValue = False
        Me.CboTipoIva.P_AsocitedChk = False
        Me.CboTipoIva.P_CurrentText = Nothing
        Me.CboTipoIva.P_CurrentValue = Nothing
        Me.CboTipoIva.P_DBComboTable = Nothing
        Me.CboTipoIva.P_DBField = "ifv_stt_id"
        Me.CboTipoIva.P_DBFieldType = 0
        Me.CboTipoIva.P_DBId = 0
        Me.CboTipoIva.P_DbTable = Nothing
        Me.CboTipoIva.P_DefaultValue = Nothing
        Me.CboTipoIva.P_Enabled = True
        Me.CboTipoIva.P_IgnoreUpdates = False
        Me.CboTipoIva.P_IgnoreValidation = False
        Me.CboTipoIva.P_InitialValue = Nothing
        Me.CboTipoIva.P_LanguageId = 0
        Me.CboTipoIva.P_ManualReset = True
        Me.CboTipoIva.P_MaxLength = 0
        Me.CboTipoIva.P_NoSaveIfEmpty = True
        Me.CboTipoIva.P_NoSaveIfEmptyCaption = "Tipo iva"
        Me.CboTipoIva.P_NotifyErrors = True
        Me.CboTipoIva.P_SecurityId = 0
        Me.CboTipoIva.P_SetCaption = False
        Me.CboTipoIva.P_SourceOkToAdd = False
        Me.CboTipoIva.P_SourceSQL = ""
        Me.CboTipoIva.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboTipoIva.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboTipoIva.P_ValidOk = False
        Me.CboTipoIva.Size = New System.Drawing.Size(86, 21)
        Me.CboTipoIva.TabIndex = 7
        '
        'TxtBase
        '
        Me.TxtBase.BackColor = System.Drawing.Color.White
        Me.TxtBase.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBase.Location = New System.Drawing.Point(12, 175)
        Me.TxtBase.Name = "TxtBase"
        Me.TxtBase.P_AllowDuplicates = True
        Me.TxtBase.P_AllowedChars = Nothing
        Me.TxtBase.P_AsocitedChk = False
        Me.TxtBase.P_CleanValue = CType(0, Short)
        Me.TxtBase.P_CurrentValue = Nothing
        Me.TxtBase.P_DBField = "ifv_base"
        Me.TxtBase.P_DBFieldType = 0
        Me.TxtBase.P_DBId = 0
        Me.TxtBase.P_DbTable = Nothing
        Me.TxtBase.P_Decimals = CType(2, Short)
        Me.TxtBase.P_DefaultValue = Nothing
        Me.TxtBase.P_Enabled = True
        Me.TxtBase.P_Format = CType(5, Short)
        Me.TxtBase.P_IgnoreUpdates = False
        Me.TxtBase.P_IgnoreValidation = False
        Me.TxtBase.P_InitialValue = Nothing
        Me.TxtBase.P_LanguageId = 0
        Me.TxtBase.P_MaxLength = 0
        Me.TxtBase.P_NoSaveIfEmpty = False
        Me.TxtBase.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtBase.P_NotifyErrors = True
        Me.TxtBase.P_Readonly = False
        Me.TxtBase.P_SecurityId = 0
        Me.TxtBase.P_SetCaption = False
        Me.TxtBase.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtBase.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtBase.P_ValidOk = False
        Me.TxtBase.Size = New System.Drawing.Size(130, 20)
        Me.TxtBase.TabIndex = 6
        '
        'ET_C_Label9
        '
        Me.ET_C_Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label9.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label9.Location = New System.Drawing.Point(12, 156)
        Me.ET_C_Label9.Name = "ET_C_Label9"
        Me.ET_C_Label9.P_AsocitedChk = False
        Me.ET_C_Label9.P_CurrentValue = Nothing
        Me.ET_C_Label9.P_DBField = Nothing
        Me.ET_C_Label9.P_DBFieldType = 0
        Me.ET_C_Label9.P_DBId = 0
        Me.ET_C_Label9.P_DbTable = Nothing
        Me.ET_C_Label9.P_DefaultValue = Nothing
        Me.ET_C_Label9.P_Enabled = True
        Me.ET_C_Label9.P_IgnoreUpdates = False
        Me.ET_C_Label9.P_IgnoreValidation = False
        Me.ET_C_Label9.P_InitialValue = Nothing
        Me.ET_C_Label9.P_LanguageId = 0
        Me.ET_C_Label9.P_MaxLength = 0
        Me.ET_C_Label9.P_NoSaveIfEmpty = False
        Me.ET_C_Label9.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label9.P_NotifyErrors = True
        Me.ET_C_Label9.P_SecurityId = 0
        Me.ET_C_Label9.P_SetCaption = False
        Me.ET_C_Label9.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label9.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label9.P_Text = "Base"
        Me.ET_C_Label9.P_Transparent = False
        Me.ET_C_Label9.P_ValidOk = False
        Me.ET_C_Label9.Size = New System.Drawing.Size(65, 16)
        Me.ET_C_Label9.TabIndex = 43
        '
        'TxtCuota
        '
        Me.TxtCuota.BackColor = System.Drawing.Color.White
        Me.TxtCuota.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCuota.Location = New System.Drawing.Point(240, 175)
        Me.TxtCuota.Name = "TxtCuota"
        Me.TxtCuota.P_AllowDuplicates = True
        Me.TxtCuota.P_AllowedChars = Nothing
        Me.TxtCuota.P_AsocitedChk = False
        Me.TxtCuota.P_CleanValue = CType(0, Short)
        Me.TxtCuota.P_CurrentValue = Nothing
        Me.TxtCuota.P_DBField = "ifv_cuota"
        Me.TxtCuota.P_DBFieldType = 0
        Me.TxtCuota.P_DBId = 0
        Me.TxtCuota.P_DbTable = Nothing
        Me.TxtCuota.P_Decimals = CType(2, Short)
        Me.TxtCuota.P_DefaultValue = Nothing
        Me.TxtCuota.P_Enabled = True
        Me.TxtCuota.P_Format = CType(5, Short)
        Me.TxtCuota.P_IgnoreUpdates = False
        Me.TxtCuota.P_IgnoreValidation = False
        Me.TxtCuota.P_InitialValue = Nothing
        Me.TxtCuota.P_LanguageId = 0
        Me.TxtCuota.P_MaxLength = 0
        Me.TxtCuota.P_NoSaveIfEmpty = False
        Me.TxtCuota.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtCuota.P_NotifyErrors = True
        Me.TxtCuota.P_Readonly = False
        Me.TxtCuota.P_SecurityId = 0
        Me.TxtCuota.P_SetCaption = False
        Me.TxtCuota.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtCuota.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtCuota.P_ValidOk = False
        Me.TxtCuota.Size = New System.Drawing.Size(133, 20)
        Me.TxtCuota.TabIndex = 8
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.Location = New System.Drawing.Point(240, 155)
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
        Me.ET_C_Label1.P_Text = "Cuota"
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(69, 16)
        Me.ET_C_Label1.TabIndex = 45
        '
        'CboTipoNoSujeto
        '
        Me.CboTipoNoSujeto.BackColor = System.Drawing.Color.White
        Me.CboTipoNoSujeto.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoNoSujeto.Location = New System.Drawing.Point(12, 81)
        Me.CboTipoNoSujeto.Name = "CboTipoNoSujeto"
        Me.CboTipoNoSujeto.P_AddEmptyValue = False
        Me.CboTipoNoSujeto.P_AsocitedChk = False
        Me.CboTipoNoSujeto.P_CurrentText = Nothing
        Me.CboTipoNoSujeto.P_CurrentValue = Nothing
        Me.CboTipoNoSujeto.P_DBComboTable = Nothing
        Me.CboTipoNoSujeto.P_DBField = "ifv_stn_id"
        Me.CboTipoNoSujeto.P_DBFieldType = 0
        Me.CboTipoNoSujeto.P_DBId = 0
        Me.CboTipoNoSujeto.P_DbTable = Nothing
        Me.CboTipoNoSujeto.P_DefaultValue = Nothing
        Me.CboTipoNoSujeto.P_Enabled = True
        Me.CboTipoNoSujeto.P_IgnoreUpdates = False
        Me.CboTipoNoSujeto.P_IgnoreValidation = False
        Me.CboTipoNoSujeto.P_InitialValue = Nothing
        Me.CboTipoNoSujeto.P_LanguageId = 0
        Me.CboTipoNoSujeto.P_ManualReset = True
        Me.CboTipoNoSujeto.P_MaxLength = 0
        Me.CboTipoNoSujeto.P_NoSaveIfEmpty = False
        Me.CboTipoNoSujeto.P_NoSaveIfEmptyCaption = "Tipo No sujeto"
        Me.CboTipoNoSujeto.P_NotifyErrors = True
        Me.CboTipoNoSujeto.P_SecurityId = 0
        Me.CboTipoNoSujeto.P_SetCaption = False
        Me.CboTipoNoSujeto.P_SourceOkToAdd = False
        Me.CboTipoNoSujeto.P_SourceSQL = ""
        Me.CboTipoNoSujeto.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboTipoNoSujeto.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboTipoNoSujeto.P_ValidOk = False
        Me.CboTipoNoSujeto.Size = New System.Drawing.Size(361, 21)
        Me.CboTipoNoSujeto.TabIndex = 3
        '
        'CboTipoExento
        '
        Me.CboTipoExento.BackColor = System.Drawing.Color.White
        Me.CboTipoExento.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoExento.Location = New System.Drawing.Point(12, 131)
        Me.CboTipoExento.Name = "CboTipoExento"
        Me.CboTipoExento.P_AddEmptyValue = False
        Me.CboTipoExento.P_AsocitedChk = False
        Me.CboTipoExento.P_CurrentText = Nothing
        Me.CboTipoExento.P_CurrentValue = Nothing
        Me.CboTipoExento.P_DBComboTable = Nothing
        Me.CboTipoExento.P_DBField = "ifv_sts_id"
        Me.CboTipoExento.P_DBFieldType = 0
        Me.CboTipoExento.P_DBId = 0
        Me.CboTipoExento.P_DbTable = Nothing
        Me.CboTipoExento.P_DefaultValue = Nothing
        Me.CboTipoExento.P_Enabled = True
        Me.CboTipoExento.P_IgnoreUpdates = False
        Me.CboTipoExento.P_IgnoreValidation = False
        Me.CboTipoExento.P_InitialValue = Nothing
        Me.CboTipoExento.P_LanguageId = 0
        Me.CboTipoExento.P_ManualReset = True
        Me.CboTipoExento.P_MaxLength = 0
        Me.CboTipoExento.P_NoSaveIfEmpty = False
        Me.CboTipoExento.P_NoSaveIfEmptyCaption = "Tipo exento"
        Me.CboTipoExento.P_NotifyErrors = True
        Me.CboTipoExento.P_SecurityId = 0
        Me.CboTipoExento.P_SetCaption = False
        Me.CboTipoExento.P_SourceOkToAdd = False
        Me.CboTipoExento.P_SourceSQL = ""
        Me.CboTipoExento.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboTipoExento.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboTipoExento.P_ValidOk = False
        Me.CboTipoExento.Size = New System.Drawing.Size(361, 21)
        Me.CboTipoExento.TabIndex = 5
        '
        'ChkExenta
        '
        Me.ChkExenta.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkExenta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkExenta.Location = New System.Drawing.Point(12, 108)
        Me.ChkExenta.Name = "ChkExenta"
        Me.ChkExenta.P_AsocitedChk = False
        Me.ChkExenta.P_CurrentValue = CType(0, Short)
        Me.ChkExenta.P_DBField = "ifv_exenta"
        Me.ChkExenta.P_DBFieldType = 0
        Me.ChkExenta.P_DBId = 0
        Me.ChkExenta.P_DbTable = Nothing
        Me.ChkExenta.P_DefaultValue = CType(0, Short)
        Me.ChkExenta.P_Enabled = True
        Me.ChkExenta.P_IgnoreUpdates = False
        Me.ChkExenta.P_IgnoreValidation = False
        Me.ChkExenta.P_InitialValue = CType(0, Short)
        Me.ChkExenta.P_LanguageId = 0
        Me.ChkExenta.P_MaxLength = 0
        Me.ChkExenta.P_NoSaveIfEmpty = False
        Me.ChkExenta.P_NoSaveIfEmptyCaption = Nothing
        Me.ChkExenta.P_NotifyErrors = True
        Me.ChkExenta.P_SecurityId = 0
        Me.ChkExenta.P_SetCaption = False
        Me.ChkExenta.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ChkExenta.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ChkExenta.P_Text = "Exenta"
        Me.ChkExenta.P_Transparent = False
        Me.ChkExenta.P_ValidOk = False
        Me.ChkExenta.Size = New System.Drawing.Size(67, 20)
        Me.ChkExenta.TabIndex = 4
        '
        'ChkSujeta
        '
        Me.ChkSujeta.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkSujeta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSujeta.Location = New System.Drawing.Point(12, 58)
        Me.ChkSujeta.Name = "ChkSujeta"
        Me.ChkSujeta.P_AsocitedChk = False
        Me.ChkSujeta.P_CurrentValue = CType(0, Short)
        Me.ChkSujeta.P_DBField = "ifv_sujeta"
        Me.ChkSujeta.P_DBFieldType = 0
        Me.ChkSujeta.P_DBId = 0
        Me.ChkSujeta.P_DbTable = Nothing
        Me.ChkSujeta.P_DefaultValue = CType(0, Short)
        Me.ChkSujeta.P_Enabled = True
        Me.ChkSujeta.P_IgnoreUpdates = False
        Me.ChkSujeta.P_IgnoreValidation = False
        Me.ChkSujeta.P_InitialValue = CType(0, Short)
        Me.ChkSujeta.P_LanguageId = 0
        Me.ChkSujeta.P_MaxLength = 0
        Me.ChkSujeta.P_NoSaveIfEmpty = False
        Me.ChkSujeta.P_NoSaveIfEmptyCaption = Nothing
        Me.ChkSujeta.P_NotifyErrors = True
        Me.ChkSujeta.P_SecurityId = 0
        Me.ChkSujeta.P_SetCaption = False
        Me.ChkSujeta.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ChkSujeta.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ChkSujeta.P_Text = "Sujeta"
        Me.ChkSujeta.P_Transparent = False
        Me.ChkSujeta.P_ValidOk = False
        Me.ChkSujeta.Size = New System.Drawing.Size(63, 20)
        Me.ChkSujeta.TabIndex = 2
        '
        'CboTipoOperacion
        '
        Me.CboTipoOperacion.BackColor = System.Drawing.Color.White
        Me.CboTipoOperacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoOperacion.Location = New System.Drawing.Point(12, 31)
        Me.CboTipoOperacion.Name = "CboTipoOperacion"
        Me.CboTipoOperacion.P_AddEmptyValue = False
        Me.CboTipoOperacion.P_AsocitedChk = False
        Me.CboTipoOperacion.P_CurrentText = Nothing
        Me.CboTipoOperacion.P_CurrentValue = Nothing
        Me.CboTipoOperacion.P_DBComboTable = Nothing
        Me.CboTipoOperacion.P_DBField = "ifv_stv_id"
        Me.CboTipoOperacion.P_DBFieldType = 0
        Me.CboTipoOperacion.P_DBId = 0
        Me.CboTipoOperacion.P_DbTable = Nothing
        Me.CboTipoOperacion.P_DefaultValue = Nothing
        Me.CboTipoOperacion.P_Enabled = True
        Me.CboTipoOperacion.P_IgnoreUpdates = False
        Me.CboTipoOperacion.P_IgnoreValidation = False
        Me.CboTipoOperacion.P_InitialValue = Nothing
        Me.CboTipoOperacion.P_LanguageId = 0
        Me.CboTipoOperacion.P_ManualReset = True
        Me.CboTipoOperacion.P_MaxLength = 0
        Me.CboTipoOperacion.P_NoSaveIfEmpty = False
        Me.CboTipoOperacion.P_NoSaveIfEmptyCaption = "Tipo operación"
        Me.CboTipoOperacion.P_NotifyErrors = True
        Me.CboTipoOperacion.P_SecurityId = 0
        Me.CboTipoOperacion.P_SetCaption = False
        Me.CboTipoOperacion.P_SourceOkToAdd = False
        Me.CboTipoOperacion.P_SourceSQL = ""
        Me.CboTipoOperacion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboTipoOperacion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboTipoOperacion.P_ValidOk = False
        Me.CboTipoOperacion.Size = New System.Drawing.Size(361, 21)
        Me.CboTipoOperacion.TabIndex = 1
        '
        'LblTipoOp
        '
        Me.LblTipoOp.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblTipoOp.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoOp.Location = New System.Drawing.Point(12, 12)
        Me.LblTipoOp.Name = "LblTipoOp"
        Me.LblTipoOp.P_AsocitedChk = False
        Me.LblTipoOp.P_CurrentValue = Nothing
        Me.LblTipoOp.P_DBField = Nothing
        Me.LblTipoOp.P_DBFieldType = 0
        Me.LblTipoOp.P_DBId = 0
        Me.LblTipoOp.P_DbTable = Nothing
        Me.LblTipoOp.P_DefaultValue = Nothing
        Me.LblTipoOp.P_Enabled = True
        Me.LblTipoOp.P_IgnoreUpdates = False
        Me.LblTipoOp.P_IgnoreValidation = False
        Me.LblTipoOp.P_InitialValue = Nothing
        Me.LblTipoOp.P_LanguageId = 0
        Me.LblTipoOp.P_MaxLength = 0
        Me.LblTipoOp.P_NoSaveIfEmpty = False
        Me.LblTipoOp.P_NoSaveIfEmptyCaption = Nothing
        Me.LblTipoOp.P_NotifyErrors = True
        Me.LblTipoOp.P_SecurityId = 0
        Me.LblTipoOp.P_SetCaption = False
        Me.LblTipoOp.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblTipoOp.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblTipoOp.P_Text = "Tipo opereraciones"
        Me.LblTipoOp.P_Transparent = False
        Me.LblTipoOp.P_ValidOk = False
        Me.LblTipoOp.Size = New System.Drawing.Size(127, 16)
        Me.LblTipoOp.TabIndex = 53
        '
        'TxtIncidencias
        '
        Me.TxtIncidencias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtIncidencias.BackColor = System.Drawing.Color.White
        Me.TxtIncidencias.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIncidencias.Location = New System.Drawing.Point(12, 270)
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
        Me.TxtIncidencias.Size = New System.Drawing.Size(361, 151)
        Me.TxtIncidencias.TabIndex = 10
        '
        'ET_C_Label2
        '
        Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label2.Location = New System.Drawing.Point(12, 248)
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
        Me.ET_C_Label2.P_Text = "Incidencias"
        Me.ET_C_Label2.P_Transparent = False
        Me.ET_C_Label2.P_ValidOk = False
        Me.ET_C_Label2.Size = New System.Drawing.Size(69, 16)
        Me.ET_C_Label2.TabIndex = 58
        '
        'CboRecargoTipoIva
        '
        Me.CboRecargoTipoIva.BackColor = System.Drawing.Color.White
        Me.CboRecargoTipoIva.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboRecargoTipoIva.Location = New System.Drawing.Point(12, 221)
        Me.CboRecargoTipoIva.Name = "CboRecargoTipoIva"
        Me.CboRecargoTipoIva.P_AddEmptyValue = False
        Me.CboRecargoTipoIva.P_AsocitedChk = False
        Me.CboRecargoTipoIva.P_CurrentText = Nothing
        Me.CboRecargoTipoIva.P_CurrentValue = Nothing
        Me.CboRecargoTipoIva.P_DBComboTable = Nothing
        Me.CboRecargoTipoIva.P_DBField = "ifv_stq_id"
        Me.CboRecargoTipoIva.P_DBFieldType = 0
        Me.CboRecargoTipoIva.P_DBId = 0
        Me.CboRecargoTipoIva.P_DbTable = Nothing
        Me.CboRecargoTipoIva.P_DefaultValue = Nothing
        Me.CboRecargoTipoIva.P_Enabled = True
        Me.CboRecargoTipoIva.P_IgnoreUpdates = False
        Me.CboRecargoTipoIva.P_IgnoreValidation = False
        Me.CboRecargoTipoIva.P_InitialValue = Nothing
        Me.CboRecargoTipoIva.P_LanguageId = 0
        Me.CboRecargoTipoIva.P_ManualReset = True
        Me.CboRecargoTipoIva.P_MaxLength = 0
        Me.CboRecargoTipoIva.P_NoSaveIfEmpty = False
        Me.CboRecargoTipoIva.P_NoSaveIfEmptyCaption = "Tipo iva recargo equivalencia"
        Me.CboRecargoTipoIva.P_NotifyErrors = True
        Me.CboRecargoTipoIva.P_SecurityId = 0
        Me.CboRecargoTipoIva.P_SetCaption = False
        Me.CboRecargoTipoIva.P_SourceOkToAdd = False
        Me.CboRecargoTipoIva.P_SourceSQL = ""
        Me.CboRecargoTipoIva.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboRecargoTipoIva.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboRecargoTipoIva.P_ValidOk = False
        Me.CboRecargoTipoIva.Size = New System.Drawing.Size(222, 21)
        Me.CboRecargoTipoIva.TabIndex = 9
        '
        'ET_C_Label3
        '
        Me.ET_C_Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label3.Location = New System.Drawing.Point(12, 202)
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
        Me.ET_C_Label3.P_Text = "Recargo de equivalencia"
        Me.ET_C_Label3.P_Transparent = False
        Me.ET_C_Label3.P_ValidOk = False
        Me.ET_C_Label3.Size = New System.Drawing.Size(153, 16)
        Me.ET_C_Label3.TabIndex = 42
        '
        'ET_C_Label4
        '
        Me.ET_C_Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label4.Location = New System.Drawing.Point(240, 200)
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
        Me.ET_C_Label4.P_Text = "Cuota"
        Me.ET_C_Label4.P_Transparent = False
        Me.ET_C_Label4.P_ValidOk = False
        Me.ET_C_Label4.Size = New System.Drawing.Size(64, 16)
        Me.ET_C_Label4.TabIndex = 45
        '
        'TxtRecargoCuota
        '
        Me.TxtRecargoCuota.BackColor = System.Drawing.Color.White
        Me.TxtRecargoCuota.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRecargoCuota.Location = New System.Drawing.Point(240, 222)
        Me.TxtRecargoCuota.Name = "TxtRecargoCuota"
        Me.TxtRecargoCuota.P_AllowDuplicates = True
        Me.TxtRecargoCuota.P_AllowedChars = Nothing
        Me.TxtRecargoCuota.P_AsocitedChk = False
        Me.TxtRecargoCuota.P_CleanValue = CType(0, Short)
        Me.TxtRecargoCuota.P_CurrentValue = Nothing
        Me.TxtRecargoCuota.P_DBField = "ifv_reccuo"
        Me.TxtRecargoCuota.P_DBFieldType = 0
        Me.TxtRecargoCuota.P_DBId = 0
        Me.TxtRecargoCuota.P_DbTable = Nothing
        Me.TxtRecargoCuota.P_Decimals = CType(2, Short)
        Me.TxtRecargoCuota.P_DefaultValue = Nothing
        Me.TxtRecargoCuota.P_Enabled = True
        Me.TxtRecargoCuota.P_Format = CType(5, Short)
        Me.TxtRecargoCuota.P_IgnoreUpdates = False
        Me.TxtRecargoCuota.P_IgnoreValidation = False
        Me.TxtRecargoCuota.P_InitialValue = Nothing
        Me.TxtRecargoCuota.P_LanguageId = 0
        Me.TxtRecargoCuota.P_MaxLength = 0
        Me.TxtRecargoCuota.P_NoSaveIfEmpty = False
        Me.TxtRecargoCuota.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtRecargoCuota.P_NotifyErrors = True
        Me.TxtRecargoCuota.P_Readonly = False
        Me.TxtRecargoCuota.P_SecurityId = 0
        Me.TxtRecargoCuota.P_SetCaption = False
        Me.TxtRecargoCuota.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtRecargoCuota.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtRecargoCuota.P_ValidOk = False
        Me.TxtRecargoCuota.Size = New System.Drawing.Size(133, 20)
        Me.TxtRecargoCuota.TabIndex = 10
        '
        'Inv_EmitidaIvaEdi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(389, 433)
        Me.Controls.Add(Me.ET_C_Label2)
        Me.Controls.Add(Me.TxtIncidencias)
        Me.Controls.Add(Me.LblTipoOp)
        Me.Controls.Add(Me.CboTipoOperacion)
        Me.Controls.Add(Me.CboTipoNoSujeto)
        Me.Controls.Add(Me.CboTipoExento)
        Me.Controls.Add(Me.ChkExenta)
        Me.Controls.Add(Me.ChkSujeta)
        Me.Controls.Add(Me.TxtRecargoCuota)
        Me.Controls.Add(Me.ET_C_Label4)
        Me.Controls.Add(Me.TxtCuota)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Controls.Add(Me.TxtBase)
        Me.Controls.Add(Me.ET_C_Label9)
        Me.Controls.Add(Me.ET_C_Label3)
        Me.Controls.Add(Me.ET_C_Label18)
        Me.Controls.Add(Me.CboRecargoTipoIva)
        Me.Controls.Add(Me.CboTipoIva)
        Me.Name = "Inv_EmitidaIvaEdi"
        Me.P_DbTable = "Inv_EmitidaIva"
        Me.P_IsTopLevelForm = False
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
        ET_UsrCfg1.P_FlatComboBox = False
        ET_UsrCfg1.P_FlatComboBoxBackColor = System.Drawing.Color.White
        ET_UsrCfg1.P_UsrFullName = Nothing
        ET_UsrCfg1.P_UsrId = 0
        ET_UsrCfg1.P_UsrName = Nothing
        Me.P_UsrCgf = ET_UsrCfg1
        Me.Text = "Registro de IVA"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ET_C_Label18 As TormeLio.ET_C_Label
    Friend WithEvents CboTipoIva As TormeLio.ET_C_CboDb
    Friend WithEvents TxtBase As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label9 As TormeLio.ET_C_Label
    Friend WithEvents TxtCuota As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents CboTipoNoSujeto As TormeLio.ET_C_CboDb
    Friend WithEvents CboTipoExento As TormeLio.ET_C_CboDb
    Friend WithEvents ChkExenta As TormeLio.ET_C_CheckBox
    Friend WithEvents ChkSujeta As TormeLio.ET_C_CheckBox
    Friend WithEvents CboTipoOperacion As TormeLio.ET_C_CboDb
    Friend WithEvents LblTipoOp As TormeLio.ET_C_Label
    Friend WithEvents TxtIncidencias As TormeLio.ET_C_EditBox
    Friend WithEvents ET_C_Label2 As TormeLio.ET_C_Label
    Friend WithEvents CboRecargoTipoIva As TormeLio.ET_C_CboDb
    Friend WithEvents ET_C_Label3 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label4 As TormeLio.ET_C_Label
    Friend WithEvents TxtRecargoCuota As TormeLio.ET_C_TextBox
End Class
