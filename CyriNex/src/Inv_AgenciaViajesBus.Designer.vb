<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inv_AgenciaViajesBus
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inv_AgenciaViajesBus))
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.EstadoAeat = New TormeLio.ET_C_CboTab()
        Me.chk_EstadoAeat = New TormeLio.ET_C_CheckBox()
        Me.Estado = New TormeLio.ET_C_CboTab()
        Me.chk_Estado = New TormeLio.ET_C_CheckBox()
        Me.YearHasta = New TormeLio.ET_C_TextBox()
        Me.YearDesde = New TormeLio.ET_C_TextBox()
        Me.chk_Enviado = New TormeLio.ET_C_CheckBox()
        Me.chk_Pendiente = New TormeLio.ET_C_CheckBox()
        Me.chk_SinIncidencia = New TormeLio.ET_C_CheckBox()
        Me.chk_ConIncidencia = New TormeLio.ET_C_CheckBox()
        Me.ReceptorNombre = New TormeLio.ET_C_TextBox()
        Me.chk_ReceptorNombre = New TormeLio.ET_C_CheckBox()
        Me.chk_YearHasta = New TormeLio.ET_C_CheckBox()
        Me.chk_YearDesde = New TormeLio.ET_C_CheckBox()
        Me.ReceptorNif = New TormeLio.ET_C_TextBox()
        Me.chk_ReceptorNif = New TormeLio.ET_C_CheckBox()
        Me.SuspendLayout()
        '
        'bt_Search
        '
        Me.bt_Search.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bt_Search.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.bt_Search.Location = New System.Drawing.Point(179, 351)
        Me.bt_Search.UseVisualStyleBackColor = False
        '
        'bt_Cancel
        '
        Me.bt_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bt_Cancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.bt_Cancel.Location = New System.Drawing.Point(441, 351)
        Me.bt_Cancel.UseVisualStyleBackColor = False
        '
        'EstadoAeat
        '
        Me.EstadoAeat.BackColor = System.Drawing.Color.White
        Me.EstadoAeat.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EstadoAeat.Location = New System.Drawing.Point(502, 67)
        Me.EstadoAeat.Name = "EstadoAeat"
        Me.EstadoAeat.P_AsocitedChk = False
        Me.EstadoAeat.P_CurrentText = Nothing
        Me.EstadoAeat.P_CurrentValue = Nothing
        Me.EstadoAeat.P_DBComboTable = Nothing
        Me.EstadoAeat.P_DBField = Nothing
        Me.EstadoAeat.P_DBFieldType = CType(0, Short)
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
        Me.EstadoAeat.TabIndex = 86
        '
        'chk_EstadoAeat
        '
        Me.chk_EstadoAeat.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_EstadoAeat.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_EstadoAeat.Location = New System.Drawing.Point(381, 67)
        Me.chk_EstadoAeat.Name = "chk_EstadoAeat"
        Me.chk_EstadoAeat.P_AsocitedChk = False
        Me.chk_EstadoAeat.P_CurrentValue = CType(0, Short)
        Me.chk_EstadoAeat.P_DBField = Nothing
        Me.chk_EstadoAeat.P_DBFieldType = CType(0, Short)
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
        Me.chk_EstadoAeat.TabIndex = 85
        Me.chk_EstadoAeat.TabStop = False
        '
        'Estado
        '
        Me.Estado.BackColor = System.Drawing.Color.White
        Me.Estado.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Estado.Location = New System.Drawing.Point(133, 66)
        Me.Estado.Name = "Estado"
        Me.Estado.P_AsocitedChk = False
        Me.Estado.P_CurrentText = Nothing
        Me.Estado.P_CurrentValue = Nothing
        Me.Estado.P_DBComboTable = Nothing
        Me.Estado.P_DBField = Nothing
        Me.Estado.P_DBFieldType = CType(0, Short)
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
        Me.Estado.TabIndex = 84
        '
        'chk_Estado
        '
        Me.chk_Estado.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_Estado.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Estado.Location = New System.Drawing.Point(12, 66)
        Me.chk_Estado.Name = "chk_Estado"
        Me.chk_Estado.P_AsocitedChk = False
        Me.chk_Estado.P_CurrentValue = CType(0, Short)
        Me.chk_Estado.P_DBField = Nothing
        Me.chk_Estado.P_DBFieldType = CType(0, Short)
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
        Me.chk_Estado.TabIndex = 83
        Me.chk_Estado.TabStop = False
        '
        'YearHasta
        '
        Me.YearHasta.BackColor = System.Drawing.Color.White
        Me.YearHasta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YearHasta.Location = New System.Drawing.Point(502, 39)
        Me.YearHasta.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.YearHasta.Name = "YearHasta"
        Me.YearHasta.P_AllowDuplicates = True
        Me.YearHasta.P_AllowedChars = Nothing
        Me.YearHasta.P_AsocitedChk = False
        Me.YearHasta.P_CleanValue = CType(0, Short)
        Me.YearHasta.P_CurrentValue = Nothing
        Me.YearHasta.P_DBField = ""
        Me.YearHasta.P_DBFieldType = CType(0, Short)
        Me.YearHasta.P_DBId = 0
        Me.YearHasta.P_DbTable = Nothing
        Me.YearHasta.P_Decimals = CType(0, Short)
        Me.YearHasta.P_DefaultValue = Nothing
        Me.YearHasta.P_Enabled = True
        Me.YearHasta.P_Format = CType(4, Short)
        Me.YearHasta.P_IgnoreUpdates = False
        Me.YearHasta.P_IgnoreValidation = False
        Me.YearHasta.P_InitialValue = Nothing
        Me.YearHasta.P_LanguageId = 0
        Me.YearHasta.P_MaxLength = 4
        Me.YearHasta.P_NoSaveIfEmpty = False
        Me.YearHasta.P_NoSaveIfEmptyCaption = Nothing
        Me.YearHasta.P_NotifyErrors = True
        Me.YearHasta.P_Readonly = False
        Me.YearHasta.P_SecurityId = 0
        Me.YearHasta.P_SetCaption = False
        Me.YearHasta.P_StaticBackColor = System.Drawing.Color.Empty
        Me.YearHasta.P_StaticForeColor = System.Drawing.Color.Empty
        Me.YearHasta.P_ValidOk = False
        Me.YearHasta.Size = New System.Drawing.Size(77, 20)
        Me.YearHasta.TabIndex = 82
        '
        'YearDesde
        '
        Me.YearDesde.BackColor = System.Drawing.Color.White
        Me.YearDesde.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YearDesde.Location = New System.Drawing.Point(133, 39)
        Me.YearDesde.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.YearDesde.Name = "YearDesde"
        Me.YearDesde.P_AllowDuplicates = True
        Me.YearDesde.P_AllowedChars = Nothing
        Me.YearDesde.P_AsocitedChk = False
        Me.YearDesde.P_CleanValue = CType(0, Short)
        Me.YearDesde.P_CurrentValue = Nothing
        Me.YearDesde.P_DBField = ""
        Me.YearDesde.P_DBFieldType = CType(0, Short)
        Me.YearDesde.P_DBId = 0
        Me.YearDesde.P_DbTable = Nothing
        Me.YearDesde.P_Decimals = CType(0, Short)
        Me.YearDesde.P_DefaultValue = Nothing
        Me.YearDesde.P_Enabled = True
        Me.YearDesde.P_Format = CType(4, Short)
        Me.YearDesde.P_IgnoreUpdates = False
        Me.YearDesde.P_IgnoreValidation = False
        Me.YearDesde.P_InitialValue = Nothing
        Me.YearDesde.P_LanguageId = 0
        Me.YearDesde.P_MaxLength = 4
        Me.YearDesde.P_NoSaveIfEmpty = False
        Me.YearDesde.P_NoSaveIfEmptyCaption = Nothing
        Me.YearDesde.P_NotifyErrors = True
        Me.YearDesde.P_Readonly = False
        Me.YearDesde.P_SecurityId = 0
        Me.YearDesde.P_SetCaption = False
        Me.YearDesde.P_StaticBackColor = System.Drawing.Color.Empty
        Me.YearDesde.P_StaticForeColor = System.Drawing.Color.Empty
        Me.YearDesde.P_ValidOk = False
        Me.YearDesde.Size = New System.Drawing.Size(77, 20)
        Me.YearDesde.TabIndex = 80
        '
        'chk_Enviado
        '
        Me.chk_Enviado.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_Enviado.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Enviado.Location = New System.Drawing.Point(318, 130)
        Me.chk_Enviado.Name = "chk_Enviado"
        Me.chk_Enviado.P_AsocitedChk = False
        Me.chk_Enviado.P_CurrentValue = CType(0, Short)
        Me.chk_Enviado.P_DBField = Nothing
        Me.chk_Enviado.P_DBFieldType = CType(0, Short)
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
        Me.chk_Enviado.TabIndex = 91
        '
        'chk_Pendiente
        '
        Me.chk_Pendiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_Pendiente.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Pendiente.Location = New System.Drawing.Point(133, 130)
        Me.chk_Pendiente.Name = "chk_Pendiente"
        Me.chk_Pendiente.P_AsocitedChk = False
        Me.chk_Pendiente.P_CurrentValue = CType(0, Short)
        Me.chk_Pendiente.P_DBField = Nothing
        Me.chk_Pendiente.P_DBFieldType = CType(0, Short)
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
        Me.chk_Pendiente.TabIndex = 90
        '
        'chk_SinIncidencia
        '
        Me.chk_SinIncidencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_SinIncidencia.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_SinIncidencia.Location = New System.Drawing.Point(318, 104)
        Me.chk_SinIncidencia.Name = "chk_SinIncidencia"
        Me.chk_SinIncidencia.P_AsocitedChk = False
        Me.chk_SinIncidencia.P_CurrentValue = CType(0, Short)
        Me.chk_SinIncidencia.P_DBField = Nothing
        Me.chk_SinIncidencia.P_DBFieldType = CType(0, Short)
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
        Me.chk_SinIncidencia.TabIndex = 89
        '
        'chk_ConIncidencia
        '
        Me.chk_ConIncidencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_ConIncidencia.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_ConIncidencia.Location = New System.Drawing.Point(133, 104)
        Me.chk_ConIncidencia.Name = "chk_ConIncidencia"
        Me.chk_ConIncidencia.P_AsocitedChk = False
        Me.chk_ConIncidencia.P_CurrentValue = CType(0, Short)
        Me.chk_ConIncidencia.P_DBField = Nothing
        Me.chk_ConIncidencia.P_DBFieldType = CType(0, Short)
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
        Me.chk_ConIncidencia.TabIndex = 88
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
        Me.ReceptorNombre.P_DBFieldType = CType(0, Short)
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
        Me.ReceptorNombre.TabIndex = 78
        '
        'chk_ReceptorNombre
        '
        Me.chk_ReceptorNombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_ReceptorNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_ReceptorNombre.Location = New System.Drawing.Point(381, 12)
        Me.chk_ReceptorNombre.Name = "chk_ReceptorNombre"
        Me.chk_ReceptorNombre.P_AsocitedChk = False
        Me.chk_ReceptorNombre.P_CurrentValue = CType(0, Short)
        Me.chk_ReceptorNombre.P_DBField = Nothing
        Me.chk_ReceptorNombre.P_DBFieldType = CType(0, Short)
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
        Me.chk_ReceptorNombre.TabIndex = 77
        Me.chk_ReceptorNombre.TabStop = False
        '
        'chk_YearHasta
        '
        Me.chk_YearHasta.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_YearHasta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_YearHasta.Location = New System.Drawing.Point(381, 38)
        Me.chk_YearHasta.Name = "chk_YearHasta"
        Me.chk_YearHasta.P_AsocitedChk = False
        Me.chk_YearHasta.P_CurrentValue = CType(0, Short)
        Me.chk_YearHasta.P_DBField = Nothing
        Me.chk_YearHasta.P_DBFieldType = CType(0, Short)
        Me.chk_YearHasta.P_DBId = 0
        Me.chk_YearHasta.P_DbTable = Nothing
        Me.chk_YearHasta.P_DefaultValue = CType(0, Short)
        Me.chk_YearHasta.P_Enabled = False
        Me.chk_YearHasta.P_IgnoreUpdates = False
        Me.chk_YearHasta.P_IgnoreValidation = False
        Me.chk_YearHasta.P_InitialValue = CType(0, Short)
        Me.chk_YearHasta.P_LanguageId = 0
        Me.chk_YearHasta.P_MaxLength = 0
        Me.chk_YearHasta.P_NoSaveIfEmpty = False
        Me.chk_YearHasta.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_YearHasta.P_NotifyErrors = True
        Me.chk_YearHasta.P_SecurityId = 0
        Me.chk_YearHasta.P_SetCaption = False
        Me.chk_YearHasta.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_YearHasta.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_YearHasta.P_Text = "Ejercicio hasta"
        Me.chk_YearHasta.P_Transparent = False
        Me.chk_YearHasta.P_ValidOk = False
        Me.chk_YearHasta.Size = New System.Drawing.Size(124, 20)
        Me.chk_YearHasta.TabIndex = 81
        Me.chk_YearHasta.TabStop = False
        '
        'chk_YearDesde
        '
        Me.chk_YearDesde.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_YearDesde.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_YearDesde.Location = New System.Drawing.Point(12, 38)
        Me.chk_YearDesde.Name = "chk_YearDesde"
        Me.chk_YearDesde.P_AsocitedChk = False
        Me.chk_YearDesde.P_CurrentValue = CType(0, Short)
        Me.chk_YearDesde.P_DBField = Nothing
        Me.chk_YearDesde.P_DBFieldType = CType(0, Short)
        Me.chk_YearDesde.P_DBId = 0
        Me.chk_YearDesde.P_DbTable = Nothing
        Me.chk_YearDesde.P_DefaultValue = CType(0, Short)
        Me.chk_YearDesde.P_Enabled = False
        Me.chk_YearDesde.P_IgnoreUpdates = False
        Me.chk_YearDesde.P_IgnoreValidation = False
        Me.chk_YearDesde.P_InitialValue = CType(0, Short)
        Me.chk_YearDesde.P_LanguageId = 0
        Me.chk_YearDesde.P_MaxLength = 0
        Me.chk_YearDesde.P_NoSaveIfEmpty = False
        Me.chk_YearDesde.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_YearDesde.P_NotifyErrors = True
        Me.chk_YearDesde.P_SecurityId = 0
        Me.chk_YearDesde.P_SetCaption = False
        Me.chk_YearDesde.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_YearDesde.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_YearDesde.P_Text = "Ejercicio desde"
        Me.chk_YearDesde.P_Transparent = False
        Me.chk_YearDesde.P_ValidOk = False
        Me.chk_YearDesde.Size = New System.Drawing.Size(115, 20)
        Me.chk_YearDesde.TabIndex = 79
        Me.chk_YearDesde.TabStop = False
        '
        'ReceptorNif
        '
        Me.ReceptorNif.BackColor = System.Drawing.Color.White
        Me.ReceptorNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReceptorNif.Location = New System.Drawing.Point(133, 12)
        Me.ReceptorNif.Name = "ReceptorNif"
        Me.ReceptorNif.P_AllowDuplicates = True
        Me.ReceptorNif.P_AllowedChars = Nothing
        Me.ReceptorNif.P_AsocitedChk = False
        Me.ReceptorNif.P_CleanValue = CType(0, Short)
        Me.ReceptorNif.P_CurrentValue = Nothing
        Me.ReceptorNif.P_DBField = Nothing
        Me.ReceptorNif.P_DBFieldType = CType(0, Short)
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
        Me.ReceptorNif.TabIndex = 76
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
        Me.chk_ReceptorNif.P_DBFieldType = CType(0, Short)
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
        Me.chk_ReceptorNif.TabIndex = 87
        Me.chk_ReceptorNif.TabStop = False
        '
        'Inv_AgenciaViajesBus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 386)
        Me.Controls.Add(Me.EstadoAeat)
        Me.Controls.Add(Me.chk_EstadoAeat)
        Me.Controls.Add(Me.Estado)
        Me.Controls.Add(Me.chk_Estado)
        Me.Controls.Add(Me.YearHasta)
        Me.Controls.Add(Me.YearDesde)
        Me.Controls.Add(Me.chk_Enviado)
        Me.Controls.Add(Me.chk_Pendiente)
        Me.Controls.Add(Me.chk_SinIncidencia)
        Me.Controls.Add(Me.chk_ConIncidencia)
        Me.Controls.Add(Me.ReceptorNombre)
        Me.Controls.Add(Me.chk_ReceptorNombre)
        Me.Controls.Add(Me.chk_YearHasta)
        Me.Controls.Add(Me.chk_YearDesde)
        Me.Controls.Add(Me.ReceptorNif)
        Me.Controls.Add(Me.chk_ReceptorNif)
        Me.Name = "Inv_AgenciaViajesBus"
        Me.P_EditForm = "Inv_AgenciaViajesEdi"
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields3"), TormeLio.ET_C_Grid.GrdField))
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields4"), TormeLio.ET_C_Grid.GrdField))
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields5"), TormeLio.ET_C_Grid.GrdField))
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields6"), TormeLio.ET_C_Grid.GrdField))
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields7"), TormeLio.ET_C_Grid.GrdField))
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
        Me.Text = "Agencia de viajes "
        Me.Controls.SetChildIndex(Me.bt_Search, 0)
        Me.Controls.SetChildIndex(Me.bt_Cancel, 0)
        Me.Controls.SetChildIndex(Me.chk_ReceptorNif, 0)
        Me.Controls.SetChildIndex(Me.ReceptorNif, 0)
        Me.Controls.SetChildIndex(Me.chk_YearDesde, 0)
        Me.Controls.SetChildIndex(Me.chk_YearHasta, 0)
        Me.Controls.SetChildIndex(Me.chk_ReceptorNombre, 0)
        Me.Controls.SetChildIndex(Me.ReceptorNombre, 0)
        Me.Controls.SetChildIndex(Me.chk_ConIncidencia, 0)
        Me.Controls.SetChildIndex(Me.chk_SinIncidencia, 0)
        Me.Controls.SetChildIndex(Me.chk_Pendiente, 0)
        Me.Controls.SetChildIndex(Me.chk_Enviado, 0)
        Me.Controls.SetChildIndex(Me.YearDesde, 0)
        Me.Controls.SetChildIndex(Me.YearHasta, 0)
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
    Friend WithEvents YearHasta As TormeLio.ET_C_TextBox
    Friend WithEvents YearDesde As TormeLio.ET_C_TextBox
    Friend WithEvents chk_Enviado As TormeLio.ET_C_CheckBox
    Friend WithEvents chk_Pendiente As TormeLio.ET_C_CheckBox
    Friend WithEvents chk_SinIncidencia As TormeLio.ET_C_CheckBox
    Friend WithEvents chk_ConIncidencia As TormeLio.ET_C_CheckBox
    Friend WithEvents ReceptorNombre As TormeLio.ET_C_TextBox
    Friend WithEvents chk_ReceptorNombre As TormeLio.ET_C_CheckBox
    Friend WithEvents chk_YearHasta As TormeLio.ET_C_CheckBox
    Friend WithEvents chk_YearDesde As TormeLio.ET_C_CheckBox
    Friend WithEvents ReceptorNif As TormeLio.ET_C_TextBox
    Friend WithEvents chk_ReceptorNif As TormeLio.ET_C_CheckBox
End Class
