<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inv_OpIntracomBus
    Inherits QuaneDex.ET_F_MultiSearch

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inv_OpIntracomBus))
        Dim cfg_usr_1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.EstadoAeat = New TormeLio.ET_C_CboTab()
        Me.chk_EstadoAeat = New TormeLio.ET_C_CheckBox()
        Me.Estado = New TormeLio.ET_C_CboTab()
        Me.chk_Estado = New TormeLio.ET_C_CheckBox()
        Me.ReceptorNombre = New TormeLio.ET_C_TextBox()
        Me.chk_ReceptorNombre = New TormeLio.ET_C_CheckBox()
        Me.NumeroFactura = New TormeLio.ET_C_TextBox()
        Me.chk_NumeroFactura = New TormeLio.ET_C_CheckBox()
        Me.chk_Enviado = New TormeLio.ET_C_CheckBox()
        Me.chk_Pendiente = New TormeLio.ET_C_CheckBox()
        Me.chk_SinIncidencia = New TormeLio.ET_C_CheckBox()
        Me.chk_ConIncidencia = New TormeLio.ET_C_CheckBox()
        Me.FechaFacturaHasta = New TormeLio.ET_C_Date()
        Me.chk_FechaFacturaHasta = New TormeLio.ET_C_CheckBox()
        Me.FechaFacturaDesde = New TormeLio.ET_C_Date()
        Me.chk_FechaFacturaDesde = New TormeLio.ET_C_CheckBox()
        Me.ReceptorNif = New TormeLio.ET_C_TextBox()
        Me.chk_ReceptorNif = New TormeLio.ET_C_CheckBox()
        Me.SuspendLayout()
        '
        'bt_Search
        '
        Me.bt_Search.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bt_Search.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.bt_Search.Location = New System.Drawing.Point(141, 347)
        Me.bt_Search.TabIndex = 99
        Me.bt_Search.UseVisualStyleBackColor = False
        '
        'bt_Cancel
        '
        Me.bt_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bt_Cancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.bt_Cancel.Location = New System.Drawing.Point(453, 347)
        Me.bt_Cancel.TabIndex = 100
        Me.bt_Cancel.UseVisualStyleBackColor = False
        '
        'EstadoAeat
        '
        Me.EstadoAeat.BackColor = System.Drawing.Color.White
        Me.EstadoAeat.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EstadoAeat.Location = New System.Drawing.Point(502, 65)
        Me.EstadoAeat.Name = "EstadoAeat"
        Me.EstadoAeat.P_AsocitedChk = False
        Me.EstadoAeat.P_CurrentText = Nothing
        Me.EstadoAeat.P_CurrentValue = Nothing
        Me.EstadoAeat.P_DBComboTable = Nothing
        Me.EstadoAeat.P_DBField = Nothing
        Me.EstadoAeat.P_DBFieldType = 0
        Me.EstadoAeat.P_DBId = 0
        Me.EstadoAeat.P_DbTable = Nothing
        Me.EstadoAeat.P_DefaultValue = Nothing
        Me.EstadoAeat.P_Enabled = True
        Me.EstadoAeat.P_FrmResultId = 0
        Me.EstadoAeat.P_IgnoreUpdates = False
        Me.EstadoAeat.P_IgnoreValidation = False
        Me.EstadoAeat.P_InitialValue = Nothing
        Me.EstadoAeat.P_LanguageId = 0
        Me.EstadoAeat.P_MaxLength = 0
        Me.EstadoAeat.P_NoSaveIfEmpty = False
        Me.EstadoAeat.P_NoSaveIfEmptyCaption = Nothing
        Me.EstadoAeat.P_NotifyErrors = True
        Me.EstadoAeat.P_SecurityId = 0
        Me.EstadoAeat.P_SetCaption = False
        Me.EstadoAeat.P_SourceFilter = "tb2_code in (1,2,3)"
        Me.EstadoAeat.P_SourceTab = 1001
        Me.EstadoAeat.P_StaticBackColor = System.Drawing.Color.Empty
        Me.EstadoAeat.P_StaticForeColor = System.Drawing.Color.Empty
        Me.EstadoAeat.P_TmpTable = Nothing
        Me.EstadoAeat.P_ValidOk = False
        Me.EstadoAeat.Size = New System.Drawing.Size(264, 21)
        Me.EstadoAeat.TabIndex = 10
        '
        'chk_EstadoAeat
        '
        Me.chk_EstadoAeat.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_EstadoAeat.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_EstadoAeat.Location = New System.Drawing.Point(378, 65)
        Me.chk_EstadoAeat.Name = "chk_EstadoAeat"
        Me.chk_EstadoAeat.P_AsocitedChk = False
        Me.chk_EstadoAeat.P_CurrentValue = CType(0, Short)
        Me.chk_EstadoAeat.P_DBField = Nothing
        Me.chk_EstadoAeat.P_DBFieldType = 0
        Me.chk_EstadoAeat.P_DBId = 0
        Me.chk_EstadoAeat.P_DbTable = Nothing
        Me.chk_EstadoAeat.P_DefaultValue = CType(0, Short)
        Me.chk_EstadoAeat.P_Enabled = False
        Me.chk_EstadoAeat.P_IgnoreUpdates = False
        Me.chk_EstadoAeat.P_IgnoreValidation = False
        Me.chk_EstadoAeat.P_InitialValue = CType(0, Short)
        Me.chk_EstadoAeat.P_LanguageId = 0
        Me.chk_EstadoAeat.P_MaxLength = 0
        Me.chk_EstadoAeat.P_NoSaveIfEmpty = False
        Me.chk_EstadoAeat.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_EstadoAeat.P_NotifyErrors = True
        Me.chk_EstadoAeat.P_SecurityId = 0
        Me.chk_EstadoAeat.P_SetCaption = False
        Me.chk_EstadoAeat.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_EstadoAeat.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_EstadoAeat.P_Text = "Estado AEAT"
        Me.chk_EstadoAeat.P_Transparent = False
        Me.chk_EstadoAeat.P_ValidOk = False
        Me.chk_EstadoAeat.Size = New System.Drawing.Size(111, 20)
        Me.chk_EstadoAeat.TabIndex = 9
        Me.chk_EstadoAeat.TabStop = False
        '
        'Estado
        '
        Me.Estado.BackColor = System.Drawing.Color.White
        Me.Estado.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Estado.Location = New System.Drawing.Point(135, 64)
        Me.Estado.Name = "Estado"
        Me.Estado.P_AsocitedChk = False
        Me.Estado.P_CurrentText = Nothing
        Me.Estado.P_CurrentValue = Nothing
        Me.Estado.P_DBComboTable = Nothing
        Me.Estado.P_DBField = Nothing
        Me.Estado.P_DBFieldType = 0
        Me.Estado.P_DBId = 0
        Me.Estado.P_DbTable = Nothing
        Me.Estado.P_DefaultValue = Nothing
        Me.Estado.P_Enabled = True
        Me.Estado.P_FrmResultId = 0
        Me.Estado.P_IgnoreUpdates = False
        Me.Estado.P_IgnoreValidation = False
        Me.Estado.P_InitialValue = Nothing
        Me.Estado.P_LanguageId = 0
        Me.Estado.P_MaxLength = 0
        Me.Estado.P_NoSaveIfEmpty = False
        Me.Estado.P_NoSaveIfEmptyCaption = Nothing
        Me.Estado.P_NotifyErrors = True
        Me.Estado.P_SecurityId = 0
        Me.Estado.P_SetCaption = False
        Me.Estado.P_SourceFilter = "tb2_code >= 9"
        Me.Estado.P_SourceTab = 1001
        Me.Estado.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Estado.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Estado.P_TmpTable = Nothing
        Me.Estado.P_ValidOk = False
        Me.Estado.Size = New System.Drawing.Size(230, 21)
        Me.Estado.TabIndex = 8
        '
        'chk_Estado
        '
        Me.chk_Estado.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_Estado.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Estado.Location = New System.Drawing.Point(12, 64)
        Me.chk_Estado.Name = "chk_Estado"
        Me.chk_Estado.P_AsocitedChk = False
        Me.chk_Estado.P_CurrentValue = CType(0, Short)
        Me.chk_Estado.P_DBField = Nothing
        Me.chk_Estado.P_DBFieldType = 0
        Me.chk_Estado.P_DBId = 0
        Me.chk_Estado.P_DbTable = Nothing
        Me.chk_Estado.P_DefaultValue = CType(0, Short)
        Me.chk_Estado.P_Enabled = False
        Me.chk_Estado.P_IgnoreUpdates = False
        Me.chk_Estado.P_IgnoreValidation = False
        Me.chk_Estado.P_InitialValue = CType(0, Short)
        Me.chk_Estado.P_LanguageId = 0
        Me.chk_Estado.P_MaxLength = 0
        Me.chk_Estado.P_NoSaveIfEmpty = False
        Me.chk_Estado.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_Estado.P_NotifyErrors = True
        Me.chk_Estado.P_SecurityId = 0
        Me.chk_Estado.P_SetCaption = False
        Me.chk_Estado.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_Estado.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_Estado.P_Text = "Estado envío"
        Me.chk_Estado.P_Transparent = False
        Me.chk_Estado.P_ValidOk = False
        Me.chk_Estado.Size = New System.Drawing.Size(111, 20)
        Me.chk_Estado.TabIndex = 7
        Me.chk_Estado.TabStop = False
        '
        'ReceptorNombre
        '
        Me.ReceptorNombre.BackColor = System.Drawing.Color.White
        Me.ReceptorNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReceptorNombre.Location = New System.Drawing.Point(502, 12)
        Me.ReceptorNombre.Name = "ReceptorNombre"
        Me.ReceptorNombre.P_AllowDuplicates = True
        Me.ReceptorNombre.P_AllowedChars = Nothing
        Me.ReceptorNombre.P_AsocitedChk = False
        Me.ReceptorNombre.P_CleanValue = CType(0, Short)
        Me.ReceptorNombre.P_CurrentValue = Nothing
        Me.ReceptorNombre.P_DBField = Nothing
        Me.ReceptorNombre.P_DBFieldType = 0
        Me.ReceptorNombre.P_DBId = 0
        Me.ReceptorNombre.P_DbTable = Nothing
        Me.ReceptorNombre.P_Decimals = CType(2, Short)
        Me.ReceptorNombre.P_DefaultValue = Nothing
        Me.ReceptorNombre.P_Enabled = True
        Me.ReceptorNombre.P_Format = CType(1, Short)
        Me.ReceptorNombre.P_IgnoreUpdates = False
        Me.ReceptorNombre.P_IgnoreValidation = False
        Me.ReceptorNombre.P_InitialValue = Nothing
        Me.ReceptorNombre.P_LanguageId = 0
        Me.ReceptorNombre.P_MaxLength = 60
        Me.ReceptorNombre.P_NoSaveIfEmpty = False
        Me.ReceptorNombre.P_NoSaveIfEmptyCaption = Nothing
        Me.ReceptorNombre.P_NotifyErrors = True
        Me.ReceptorNombre.P_Readonly = False
        Me.ReceptorNombre.P_SecurityId = 0
        Me.ReceptorNombre.P_SetCaption = False
        Me.ReceptorNombre.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ReceptorNombre.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ReceptorNombre.P_ValidOk = False
        Me.ReceptorNombre.Size = New System.Drawing.Size(264, 20)
        Me.ReceptorNombre.TabIndex = 2
        '
        'chk_ReceptorNombre
        '
        Me.chk_ReceptorNombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_ReceptorNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_ReceptorNombre.Location = New System.Drawing.Point(378, 12)
        Me.chk_ReceptorNombre.Name = "chk_ReceptorNombre"
        Me.chk_ReceptorNombre.P_AsocitedChk = False
        Me.chk_ReceptorNombre.P_CurrentValue = CType(0, Short)
        Me.chk_ReceptorNombre.P_DBField = Nothing
        Me.chk_ReceptorNombre.P_DBFieldType = 0
        Me.chk_ReceptorNombre.P_DBId = 0
        Me.chk_ReceptorNombre.P_DbTable = Nothing
        Me.chk_ReceptorNombre.P_DefaultValue = CType(0, Short)
        Me.chk_ReceptorNombre.P_Enabled = False
        Me.chk_ReceptorNombre.P_IgnoreUpdates = False
        Me.chk_ReceptorNombre.P_IgnoreValidation = False
        Me.chk_ReceptorNombre.P_InitialValue = CType(0, Short)
        Me.chk_ReceptorNombre.P_LanguageId = 0
        Me.chk_ReceptorNombre.P_MaxLength = 0
        Me.chk_ReceptorNombre.P_NoSaveIfEmpty = False
        Me.chk_ReceptorNombre.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_ReceptorNombre.P_NotifyErrors = True
        Me.chk_ReceptorNombre.P_SecurityId = 0
        Me.chk_ReceptorNombre.P_SetCaption = False
        Me.chk_ReceptorNombre.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_ReceptorNombre.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_ReceptorNombre.P_Text = "Nombre receptor"
        Me.chk_ReceptorNombre.P_Transparent = False
        Me.chk_ReceptorNombre.P_ValidOk = False
        Me.chk_ReceptorNombre.Size = New System.Drawing.Size(124, 20)
        Me.chk_ReceptorNombre.TabIndex = 1
        Me.chk_ReceptorNombre.TabStop = False
        '
        'NumeroFactura
        '
        Me.NumeroFactura.BackColor = System.Drawing.Color.White
        Me.NumeroFactura.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumeroFactura.Location = New System.Drawing.Point(135, 91)
        Me.NumeroFactura.Name = "NumeroFactura"
        Me.NumeroFactura.P_AllowDuplicates = True
        Me.NumeroFactura.P_AllowedChars = Nothing
        Me.NumeroFactura.P_AsocitedChk = False
        Me.NumeroFactura.P_CleanValue = CType(0, Short)
        Me.NumeroFactura.P_CurrentValue = Nothing
        Me.NumeroFactura.P_DBField = Nothing
        Me.NumeroFactura.P_DBFieldType = 0
        Me.NumeroFactura.P_DBId = 0
        Me.NumeroFactura.P_DbTable = Nothing
        Me.NumeroFactura.P_Decimals = CType(2, Short)
        Me.NumeroFactura.P_DefaultValue = Nothing
        Me.NumeroFactura.P_Enabled = True
        Me.NumeroFactura.P_Format = CType(1, Short)
        Me.NumeroFactura.P_IgnoreUpdates = False
        Me.NumeroFactura.P_IgnoreValidation = False
        Me.NumeroFactura.P_InitialValue = Nothing
        Me.NumeroFactura.P_LanguageId = 0
        Me.NumeroFactura.P_MaxLength = 60
        Me.NumeroFactura.P_NoSaveIfEmpty = False
        Me.NumeroFactura.P_NoSaveIfEmptyCaption = Nothing
        Me.NumeroFactura.P_NotifyErrors = True
        Me.NumeroFactura.P_Readonly = False
        Me.NumeroFactura.P_SecurityId = 0
        Me.NumeroFactura.P_SetCaption = False
        Me.NumeroFactura.P_StaticBackColor = System.Drawing.Color.Empty
        Me.NumeroFactura.P_StaticForeColor = System.Drawing.Color.Empty
        Me.NumeroFactura.P_ValidOk = False
        Me.NumeroFactura.Size = New System.Drawing.Size(230, 20)
        Me.NumeroFactura.TabIndex = 12
        '
        'chk_NumeroFactura
        '
        Me.chk_NumeroFactura.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_NumeroFactura.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_NumeroFactura.Location = New System.Drawing.Point(12, 91)
        Me.chk_NumeroFactura.Name = "chk_NumeroFactura"
        Me.chk_NumeroFactura.P_AsocitedChk = False
        Me.chk_NumeroFactura.P_CurrentValue = CType(0, Short)
        Me.chk_NumeroFactura.P_DBField = Nothing
        Me.chk_NumeroFactura.P_DBFieldType = 0
        Me.chk_NumeroFactura.P_DBId = 0
        Me.chk_NumeroFactura.P_DbTable = Nothing
        Me.chk_NumeroFactura.P_DefaultValue = CType(0, Short)
        Me.chk_NumeroFactura.P_Enabled = False
        Me.chk_NumeroFactura.P_IgnoreUpdates = False
        Me.chk_NumeroFactura.P_IgnoreValidation = False
        Me.chk_NumeroFactura.P_InitialValue = CType(0, Short)
        Me.chk_NumeroFactura.P_LanguageId = 0
        Me.chk_NumeroFactura.P_MaxLength = 0
        Me.chk_NumeroFactura.P_NoSaveIfEmpty = False
        Me.chk_NumeroFactura.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_NumeroFactura.P_NotifyErrors = True
        Me.chk_NumeroFactura.P_SecurityId = 0
        Me.chk_NumeroFactura.P_SetCaption = False
        Me.chk_NumeroFactura.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_NumeroFactura.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_NumeroFactura.P_Text = "Nº factura"
        Me.chk_NumeroFactura.P_Transparent = False
        Me.chk_NumeroFactura.P_ValidOk = False
        Me.chk_NumeroFactura.Size = New System.Drawing.Size(124, 20)
        Me.chk_NumeroFactura.TabIndex = 11
        Me.chk_NumeroFactura.TabStop = False
        '
        'chk_Enviado
        '
        Me.chk_Enviado.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_Enviado.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Enviado.Location = New System.Drawing.Point(318, 186)
        Me.chk_Enviado.Name = "chk_Enviado"
        Me.chk_Enviado.P_AsocitedChk = False
        Me.chk_Enviado.P_CurrentValue = CType(0, Short)
        Me.chk_Enviado.P_DBField = Nothing
        Me.chk_Enviado.P_DBFieldType = 0
        Me.chk_Enviado.P_DBId = 0
        Me.chk_Enviado.P_DbTable = Nothing
        Me.chk_Enviado.P_DefaultValue = CType(0, Short)
        Me.chk_Enviado.P_Enabled = True
        Me.chk_Enviado.P_IgnoreUpdates = False
        Me.chk_Enviado.P_IgnoreValidation = False
        Me.chk_Enviado.P_InitialValue = CType(0, Short)
        Me.chk_Enviado.P_LanguageId = 0
        Me.chk_Enviado.P_MaxLength = 0
        Me.chk_Enviado.P_NoSaveIfEmpty = False
        Me.chk_Enviado.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_Enviado.P_NotifyErrors = True
        Me.chk_Enviado.P_SecurityId = 0
        Me.chk_Enviado.P_SetCaption = False
        Me.chk_Enviado.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_Enviado.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_Enviado.P_Text = "Solo enviado"
        Me.chk_Enviado.P_Transparent = False
        Me.chk_Enviado.P_ValidOk = False
        Me.chk_Enviado.Size = New System.Drawing.Size(179, 20)
        Me.chk_Enviado.TabIndex = 53
        '
        'chk_Pendiente
        '
        Me.chk_Pendiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_Pendiente.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Pendiente.Location = New System.Drawing.Point(135, 186)
        Me.chk_Pendiente.Name = "chk_Pendiente"
        Me.chk_Pendiente.P_AsocitedChk = False
        Me.chk_Pendiente.P_CurrentValue = CType(0, Short)
        Me.chk_Pendiente.P_DBField = Nothing
        Me.chk_Pendiente.P_DBFieldType = 0
        Me.chk_Pendiente.P_DBId = 0
        Me.chk_Pendiente.P_DbTable = Nothing
        Me.chk_Pendiente.P_DefaultValue = CType(0, Short)
        Me.chk_Pendiente.P_Enabled = True
        Me.chk_Pendiente.P_IgnoreUpdates = False
        Me.chk_Pendiente.P_IgnoreValidation = False
        Me.chk_Pendiente.P_InitialValue = CType(0, Short)
        Me.chk_Pendiente.P_LanguageId = 0
        Me.chk_Pendiente.P_MaxLength = 0
        Me.chk_Pendiente.P_NoSaveIfEmpty = False
        Me.chk_Pendiente.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_Pendiente.P_NotifyErrors = True
        Me.chk_Pendiente.P_SecurityId = 0
        Me.chk_Pendiente.P_SetCaption = False
        Me.chk_Pendiente.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_Pendiente.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_Pendiente.P_Text = "Solo pendiente de enviar"
        Me.chk_Pendiente.P_Transparent = False
        Me.chk_Pendiente.P_ValidOk = False
        Me.chk_Pendiente.Size = New System.Drawing.Size(179, 20)
        Me.chk_Pendiente.TabIndex = 51
        '
        'chk_SinIncidencia
        '
        Me.chk_SinIncidencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_SinIncidencia.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_SinIncidencia.Location = New System.Drawing.Point(318, 160)
        Me.chk_SinIncidencia.Name = "chk_SinIncidencia"
        Me.chk_SinIncidencia.P_AsocitedChk = False
        Me.chk_SinIncidencia.P_CurrentValue = CType(0, Short)
        Me.chk_SinIncidencia.P_DBField = Nothing
        Me.chk_SinIncidencia.P_DBFieldType = 0
        Me.chk_SinIncidencia.P_DBId = 0
        Me.chk_SinIncidencia.P_DbTable = Nothing
        Me.chk_SinIncidencia.P_DefaultValue = CType(0, Short)
        Me.chk_SinIncidencia.P_Enabled = True
        Me.chk_SinIncidencia.P_IgnoreUpdates = False
        Me.chk_SinIncidencia.P_IgnoreValidation = False
        Me.chk_SinIncidencia.P_InitialValue = CType(0, Short)
        Me.chk_SinIncidencia.P_LanguageId = 0
        Me.chk_SinIncidencia.P_MaxLength = 0
        Me.chk_SinIncidencia.P_NoSaveIfEmpty = False
        Me.chk_SinIncidencia.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_SinIncidencia.P_NotifyErrors = True
        Me.chk_SinIncidencia.P_SecurityId = 0
        Me.chk_SinIncidencia.P_SetCaption = False
        Me.chk_SinIncidencia.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_SinIncidencia.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_SinIncidencia.P_Text = "Solo sin incidencia"
        Me.chk_SinIncidencia.P_Transparent = False
        Me.chk_SinIncidencia.P_ValidOk = False
        Me.chk_SinIncidencia.Size = New System.Drawing.Size(145, 20)
        Me.chk_SinIncidencia.TabIndex = 52
        '
        'chk_ConIncidencia
        '
        Me.chk_ConIncidencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_ConIncidencia.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_ConIncidencia.Location = New System.Drawing.Point(135, 160)
        Me.chk_ConIncidencia.Name = "chk_ConIncidencia"
        Me.chk_ConIncidencia.P_AsocitedChk = False
        Me.chk_ConIncidencia.P_CurrentValue = CType(0, Short)
        Me.chk_ConIncidencia.P_DBField = Nothing
        Me.chk_ConIncidencia.P_DBFieldType = 0
        Me.chk_ConIncidencia.P_DBId = 0
        Me.chk_ConIncidencia.P_DbTable = Nothing
        Me.chk_ConIncidencia.P_DefaultValue = CType(0, Short)
        Me.chk_ConIncidencia.P_Enabled = True
        Me.chk_ConIncidencia.P_IgnoreUpdates = False
        Me.chk_ConIncidencia.P_IgnoreValidation = False
        Me.chk_ConIncidencia.P_InitialValue = CType(0, Short)
        Me.chk_ConIncidencia.P_LanguageId = 0
        Me.chk_ConIncidencia.P_MaxLength = 0
        Me.chk_ConIncidencia.P_NoSaveIfEmpty = False
        Me.chk_ConIncidencia.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_ConIncidencia.P_NotifyErrors = True
        Me.chk_ConIncidencia.P_SecurityId = 0
        Me.chk_ConIncidencia.P_SetCaption = False
        Me.chk_ConIncidencia.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_ConIncidencia.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_ConIncidencia.P_Text = "Solo con incidencia"
        Me.chk_ConIncidencia.P_Transparent = False
        Me.chk_ConIncidencia.P_ValidOk = False
        Me.chk_ConIncidencia.Size = New System.Drawing.Size(146, 20)
        Me.chk_ConIncidencia.TabIndex = 50
        '
        'FechaFacturaHasta
        '
        Me.FechaFacturaHasta.BackColor = System.Drawing.Color.White
        Me.FechaFacturaHasta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaFacturaHasta.Location = New System.Drawing.Point(502, 38)
        Me.FechaFacturaHasta.Name = "FechaFacturaHasta"
        Me.FechaFacturaHasta.P_AllowFutureDates = True
        Me.FechaFacturaHasta.P_AllowPastDates = True
        Me.FechaFacturaHasta.P_AsocitedChk = False
        Me.FechaFacturaHasta.P_CurrentValue = New Date(CType(0, Long))
        Me.FechaFacturaHasta.P_DayRangeBackward = 0
        Me.FechaFacturaHasta.P_DayRangeForward = 0
        Me.FechaFacturaHasta.P_DBField = Nothing
        Me.FechaFacturaHasta.P_DBFieldType = 0
        Me.FechaFacturaHasta.P_DBId = 0
        Me.FechaFacturaHasta.P_DbTable = Nothing
        Me.FechaFacturaHasta.P_DefaultValue = New Date(CType(0, Long))
        Me.FechaFacturaHasta.P_Enabled = True
        Me.FechaFacturaHasta.P_FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDate
        Me.FechaFacturaHasta.P_IgnoreUpdates = False
        Me.FechaFacturaHasta.P_IgnoreValidation = False
        Me.FechaFacturaHasta.P_InitialValue = Nothing
        Me.FechaFacturaHasta.P_LanguageId = 0
        Me.FechaFacturaHasta.P_MaxLength = 0
        Me.FechaFacturaHasta.P_NoSaveIfEmpty = False
        Me.FechaFacturaHasta.P_NoSaveIfEmptyCaption = Nothing
        Me.FechaFacturaHasta.P_NotifyErrors = True
        Me.FechaFacturaHasta.P_SecurityId = 0
        Me.FechaFacturaHasta.P_SetCaption = False
        Me.FechaFacturaHasta.P_StaticBackColor = System.Drawing.Color.Empty
        Me.FechaFacturaHasta.P_StaticForeColor = System.Drawing.Color.Empty
        Me.FechaFacturaHasta.P_StrictDayRange = False
        Me.FechaFacturaHasta.P_ValidOk = False
        Me.FechaFacturaHasta.Size = New System.Drawing.Size(85, 20)
        Me.FechaFacturaHasta.TabIndex = 6
        '
        'chk_FechaFacturaHasta
        '
        Me.chk_FechaFacturaHasta.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_FechaFacturaHasta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_FechaFacturaHasta.Location = New System.Drawing.Point(378, 38)
        Me.chk_FechaFacturaHasta.Name = "chk_FechaFacturaHasta"
        Me.chk_FechaFacturaHasta.P_AsocitedChk = False
        Me.chk_FechaFacturaHasta.P_CurrentValue = CType(0, Short)
        Me.chk_FechaFacturaHasta.P_DBField = Nothing
        Me.chk_FechaFacturaHasta.P_DBFieldType = 0
        Me.chk_FechaFacturaHasta.P_DBId = 0
        Me.chk_FechaFacturaHasta.P_DbTable = Nothing
        Me.chk_FechaFacturaHasta.P_DefaultValue = CType(0, Short)
        Me.chk_FechaFacturaHasta.P_Enabled = False
        Me.chk_FechaFacturaHasta.P_IgnoreUpdates = False
        Me.chk_FechaFacturaHasta.P_IgnoreValidation = False
        Me.chk_FechaFacturaHasta.P_InitialValue = CType(0, Short)
        Me.chk_FechaFacturaHasta.P_LanguageId = 0
        Me.chk_FechaFacturaHasta.P_MaxLength = 0
        Me.chk_FechaFacturaHasta.P_NoSaveIfEmpty = False
        Me.chk_FechaFacturaHasta.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_FechaFacturaHasta.P_NotifyErrors = True
        Me.chk_FechaFacturaHasta.P_SecurityId = 0
        Me.chk_FechaFacturaHasta.P_SetCaption = False
        Me.chk_FechaFacturaHasta.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_FechaFacturaHasta.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_FechaFacturaHasta.P_Text = "Fª factura hasta"
        Me.chk_FechaFacturaHasta.P_Transparent = False
        Me.chk_FechaFacturaHasta.P_ValidOk = False
        Me.chk_FechaFacturaHasta.Size = New System.Drawing.Size(124, 20)
        Me.chk_FechaFacturaHasta.TabIndex = 5
        Me.chk_FechaFacturaHasta.TabStop = False
        '
        'FechaFacturaDesde
        '
        Me.FechaFacturaDesde.BackColor = System.Drawing.Color.White
        Me.FechaFacturaDesde.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaFacturaDesde.Location = New System.Drawing.Point(135, 38)
        Me.FechaFacturaDesde.Name = "FechaFacturaDesde"
        Me.FechaFacturaDesde.P_AllowFutureDates = True
        Me.FechaFacturaDesde.P_AllowPastDates = True
        Me.FechaFacturaDesde.P_AsocitedChk = False
        Me.FechaFacturaDesde.P_CurrentValue = New Date(CType(0, Long))
        Me.FechaFacturaDesde.P_DayRangeBackward = 0
        Me.FechaFacturaDesde.P_DayRangeForward = 0
        Me.FechaFacturaDesde.P_DBField = Nothing
        Me.FechaFacturaDesde.P_DBFieldType = 0
        Me.FechaFacturaDesde.P_DBId = 0
        Me.FechaFacturaDesde.P_DbTable = Nothing
        Me.FechaFacturaDesde.P_DefaultValue = New Date(CType(0, Long))
        Me.FechaFacturaDesde.P_Enabled = True
        Me.FechaFacturaDesde.P_FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDate
        Me.FechaFacturaDesde.P_IgnoreUpdates = False
        Me.FechaFacturaDesde.P_IgnoreValidation = False
        Me.FechaFacturaDesde.P_InitialValue = Nothing
        Me.FechaFacturaDesde.P_LanguageId = 0
        Me.FechaFacturaDesde.P_MaxLength = 0
        Me.FechaFacturaDesde.P_NoSaveIfEmpty = False
        Me.FechaFacturaDesde.P_NoSaveIfEmptyCaption = Nothing
        Me.FechaFacturaDesde.P_NotifyErrors = True
        Me.FechaFacturaDesde.P_SecurityId = 0
        Me.FechaFacturaDesde.P_SetCaption = False
        Me.FechaFacturaDesde.P_StaticBackColor = System.Drawing.Color.Empty
        Me.FechaFacturaDesde.P_StaticForeColor = System.Drawing.Color.Empty
        Me.FechaFacturaDesde.P_StrictDayRange = False
        Me.FechaFacturaDesde.P_ValidOk = False
        Me.FechaFacturaDesde.Size = New System.Drawing.Size(85, 20)
        Me.FechaFacturaDesde.TabIndex = 4
        '
        'chk_FechaFacturaDesde
        '
        Me.chk_FechaFacturaDesde.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_FechaFacturaDesde.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_FechaFacturaDesde.Location = New System.Drawing.Point(12, 38)
        Me.chk_FechaFacturaDesde.Name = "chk_FechaFacturaDesde"
        Me.chk_FechaFacturaDesde.P_AsocitedChk = False
        Me.chk_FechaFacturaDesde.P_CurrentValue = CType(0, Short)
        Me.chk_FechaFacturaDesde.P_DBField = Nothing
        Me.chk_FechaFacturaDesde.P_DBFieldType = 0
        Me.chk_FechaFacturaDesde.P_DBId = 0
        Me.chk_FechaFacturaDesde.P_DbTable = Nothing
        Me.chk_FechaFacturaDesde.P_DefaultValue = CType(0, Short)
        Me.chk_FechaFacturaDesde.P_Enabled = False
        Me.chk_FechaFacturaDesde.P_IgnoreUpdates = False
        Me.chk_FechaFacturaDesde.P_IgnoreValidation = False
        Me.chk_FechaFacturaDesde.P_InitialValue = CType(0, Short)
        Me.chk_FechaFacturaDesde.P_LanguageId = 0
        Me.chk_FechaFacturaDesde.P_MaxLength = 0
        Me.chk_FechaFacturaDesde.P_NoSaveIfEmpty = False
        Me.chk_FechaFacturaDesde.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_FechaFacturaDesde.P_NotifyErrors = True
        Me.chk_FechaFacturaDesde.P_SecurityId = 0
        Me.chk_FechaFacturaDesde.P_SetCaption = False
        Me.chk_FechaFacturaDesde.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_FechaFacturaDesde.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_FechaFacturaDesde.P_Text = "Fª factura desde"
        Me.chk_FechaFacturaDesde.P_Transparent = False
        Me.chk_FechaFacturaDesde.P_ValidOk = False
        Me.chk_FechaFacturaDesde.Size = New System.Drawing.Size(120, 20)
        Me.chk_FechaFacturaDesde.TabIndex = 3
        Me.chk_FechaFacturaDesde.TabStop = False
        '
        'ReceptorNif
        '
        Me.ReceptorNif.BackColor = System.Drawing.Color.White
        Me.ReceptorNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReceptorNif.Location = New System.Drawing.Point(135, 12)
        Me.ReceptorNif.Name = "ReceptorNif"
        Me.ReceptorNif.P_AllowDuplicates = True
        Me.ReceptorNif.P_AllowedChars = Nothing
        Me.ReceptorNif.P_AsocitedChk = False
        Me.ReceptorNif.P_CleanValue = CType(0, Short)
        Me.ReceptorNif.P_CurrentValue = Nothing
        Me.ReceptorNif.P_DBField = Nothing
        Me.ReceptorNif.P_DBFieldType = 0
        Me.ReceptorNif.P_DBId = 0
        Me.ReceptorNif.P_DbTable = Nothing
        Me.ReceptorNif.P_Decimals = CType(2, Short)
        Me.ReceptorNif.P_DefaultValue = Nothing
        Me.ReceptorNif.P_Enabled = True
        Me.ReceptorNif.P_Format = CType(1, Short)
        Me.ReceptorNif.P_IgnoreUpdates = False
        Me.ReceptorNif.P_IgnoreValidation = False
        Me.ReceptorNif.P_InitialValue = Nothing
        Me.ReceptorNif.P_LanguageId = 0
        Me.ReceptorNif.P_MaxLength = 9
        Me.ReceptorNif.P_NoSaveIfEmpty = False
        Me.ReceptorNif.P_NoSaveIfEmptyCaption = Nothing
        Me.ReceptorNif.P_NotifyErrors = True
        Me.ReceptorNif.P_Readonly = False
        Me.ReceptorNif.P_SecurityId = 0
        Me.ReceptorNif.P_SetCaption = False
        Me.ReceptorNif.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ReceptorNif.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ReceptorNif.P_ValidOk = False
        Me.ReceptorNif.Size = New System.Drawing.Size(151, 20)
        Me.ReceptorNif.TabIndex = 0
        '
        'chk_ReceptorNif
        '
        Me.chk_ReceptorNif.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_ReceptorNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_ReceptorNif.Location = New System.Drawing.Point(12, 12)
        Me.chk_ReceptorNif.Name = "chk_ReceptorNif"
        Me.chk_ReceptorNif.P_AsocitedChk = False
        Me.chk_ReceptorNif.P_CurrentValue = CType(0, Short)
        Me.chk_ReceptorNif.P_DBField = Nothing
        Me.chk_ReceptorNif.P_DBFieldType = 0
        Me.chk_ReceptorNif.P_DBId = 0
        Me.chk_ReceptorNif.P_DbTable = Nothing
        Me.chk_ReceptorNif.P_DefaultValue = CType(0, Short)
        Me.chk_ReceptorNif.P_Enabled = False
        Me.chk_ReceptorNif.P_IgnoreUpdates = False
        Me.chk_ReceptorNif.P_IgnoreValidation = False
        Me.chk_ReceptorNif.P_InitialValue = CType(0, Short)
        Me.chk_ReceptorNif.P_LanguageId = 0
        Me.chk_ReceptorNif.P_MaxLength = 0
        Me.chk_ReceptorNif.P_NoSaveIfEmpty = False
        Me.chk_ReceptorNif.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_ReceptorNif.P_NotifyErrors = True
        Me.chk_ReceptorNif.P_SecurityId = 0
        Me.chk_ReceptorNif.P_SetCaption = False
        Me.chk_ReceptorNif.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_ReceptorNif.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_ReceptorNif.P_Text = "Nif receptor"
        Me.chk_ReceptorNif.P_Transparent = False
        Me.chk_ReceptorNif.P_ValidOk = False
        Me.chk_ReceptorNif.Size = New System.Drawing.Size(94, 20)
        Me.chk_ReceptorNif.TabIndex = 13
        Me.chk_ReceptorNif.TabStop = False
        '
        'Inv_OpIntracomBus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(787, 382)
        Me.Controls.Add(Me.EstadoAeat)
        Me.Controls.Add(Me.chk_EstadoAeat)
        Me.Controls.Add(Me.Estado)
        Me.Controls.Add(Me.chk_Estado)
        Me.Controls.Add(Me.ReceptorNombre)
        Me.Controls.Add(Me.chk_ReceptorNombre)
        Me.Controls.Add(Me.NumeroFactura)
        Me.Controls.Add(Me.chk_NumeroFactura)
        Me.Controls.Add(Me.chk_Enviado)
        Me.Controls.Add(Me.chk_Pendiente)
        Me.Controls.Add(Me.chk_SinIncidencia)
        Me.Controls.Add(Me.chk_ConIncidencia)
        Me.Controls.Add(Me.FechaFacturaHasta)
        Me.Controls.Add(Me.chk_FechaFacturaHasta)
        Me.Controls.Add(Me.FechaFacturaDesde)
        Me.Controls.Add(Me.chk_FechaFacturaDesde)
        Me.Controls.Add(Me.ReceptorNif)
        Me.Controls.Add(Me.chk_ReceptorNif)
        Me.Name = "Inv_OpIntracomBus"
        Me.P_EditForm = "Inv_OpIntracomEdi"
        Me.P_EnabledDelete = False
        Me.P_EnabledNew = False
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields3"), TormeLio.ET_C_Grid.GrdField))
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields4"), TormeLio.ET_C_Grid.GrdField))
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields5"), TormeLio.ET_C_Grid.GrdField))
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields6"), TormeLio.ET_C_Grid.GrdField))
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields7"), TormeLio.ET_C_Grid.GrdField))
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields8"), TormeLio.ET_C_Grid.GrdField))
        cfg_usr_1.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        cfg_usr_1.P_ColorBCDis = System.Drawing.Color.White
        cfg_usr_1.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        cfg_usr_1.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        cfg_usr_1.P_ColorBCMan = System.Drawing.Color.White
        cfg_usr_1.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        cfg_usr_1.P_ColorBCTxt = System.Drawing.Color.White
        cfg_usr_1.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        cfg_usr_1.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        cfg_usr_1.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        cfg_usr_1.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        cfg_usr_1.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        cfg_usr_1.P_Data = Nothing
        cfg_usr_1.P_FlatComboBox = False
        cfg_usr_1.P_FlatComboBoxBackColor = System.Drawing.Color.White
        cfg_usr_1.P_UsrFullName = Nothing
        cfg_usr_1.P_UsrId = 0
        cfg_usr_1.P_UsrName = Nothing
        Me.P_UsrCgf = cfg_usr_1
        Me.Text = "Buscar op. intracomunitaria"
        Me.Controls.SetChildIndex(Me.bt_Search, 0)
        Me.Controls.SetChildIndex(Me.bt_Cancel, 0)
        Me.Controls.SetChildIndex(Me.chk_ReceptorNif, 0)
        Me.Controls.SetChildIndex(Me.ReceptorNif, 0)
        Me.Controls.SetChildIndex(Me.chk_FechaFacturaDesde, 0)
        Me.Controls.SetChildIndex(Me.FechaFacturaDesde, 0)
        Me.Controls.SetChildIndex(Me.chk_FechaFacturaHasta, 0)
        Me.Controls.SetChildIndex(Me.FechaFacturaHasta, 0)
        Me.Controls.SetChildIndex(Me.chk_ConIncidencia, 0)
        Me.Controls.SetChildIndex(Me.chk_SinIncidencia, 0)
        Me.Controls.SetChildIndex(Me.chk_Pendiente, 0)
        Me.Controls.SetChildIndex(Me.chk_Enviado, 0)
        Me.Controls.SetChildIndex(Me.chk_NumeroFactura, 0)
        Me.Controls.SetChildIndex(Me.NumeroFactura, 0)
        Me.Controls.SetChildIndex(Me.chk_ReceptorNombre, 0)
        Me.Controls.SetChildIndex(Me.ReceptorNombre, 0)
        Me.Controls.SetChildIndex(Me.chk_Estado, 0)
        Me.Controls.SetChildIndex(Me.Estado, 0)
        Me.Controls.SetChildIndex(Me.chk_EstadoAeat, 0)
        Me.Controls.SetChildIndex(Me.EstadoAeat, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EstadoAeat As TormeLio.ET_C_CboTab
    Friend WithEvents chk_EstadoAeat As TormeLio.ET_C_CheckBox
    Friend WithEvents Estado As TormeLio.ET_C_CboTab
    Friend WithEvents chk_Estado As TormeLio.ET_C_CheckBox
    Friend WithEvents ReceptorNombre As TormeLio.ET_C_TextBox
    Friend WithEvents chk_ReceptorNombre As TormeLio.ET_C_CheckBox
    Friend WithEvents NumeroFactura As TormeLio.ET_C_TextBox
    Friend WithEvents chk_NumeroFactura As TormeLio.ET_C_CheckBox
    Friend WithEvents chk_Enviado As TormeLio.ET_C_CheckBox
    Friend WithEvents chk_Pendiente As TormeLio.ET_C_CheckBox
    Friend WithEvents chk_SinIncidencia As TormeLio.ET_C_CheckBox
    Friend WithEvents chk_ConIncidencia As TormeLio.ET_C_CheckBox
    Friend WithEvents FechaFacturaHasta As TormeLio.ET_C_Date
    Friend WithEvents chk_FechaFacturaHasta As TormeLio.ET_C_CheckBox
    Friend WithEvents FechaFacturaDesde As TormeLio.ET_C_Date
    Friend WithEvents chk_FechaFacturaDesde As TormeLio.ET_C_CheckBox
    Friend WithEvents ReceptorNif As TormeLio.ET_C_TextBox
    Friend WithEvents chk_ReceptorNif As TormeLio.ET_C_CheckBox
End Class
