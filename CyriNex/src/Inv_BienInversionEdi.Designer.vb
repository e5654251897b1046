Imports ET_SysCfg

Partial Class Inv_BienInversionEdi
    Inherits QuaneDex.ET_F_Edit

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inv_BienInversionEdi))
        Dim UsrCfg As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.TxtBienProrrata = New TormeLio.ET_C_TextBox()
        Me.LblBienProrrata = New TormeLio.ET_C_Label()
        Me.ChkPendienteEnviar = New TormeLio.ET_C_CheckBox()
        Me.ChkConErrores = New TormeLio.ET_C_CheckBox()
        Me.LblIncidencias = New TormeLio.ET_C_Label()
        Me.TxtIncidencias = New TormeLio.ET_C_EditBox()
        Me.LblPartesComunicacion = New TormeLio.ET_C_Label()
        Me.GrdComm = New TormeLio.ET_C_GridCmd()
        Me.TxtBienIdentificacion = New TormeLio.ET_C_TextBox()
        Me.LblBienIdentificacion = New TormeLio.ET_C_Label()
        Me.TxtBienFechaInicio = New TormeLio.ET_C_Date()
        Me.LblBienFechaInicio = New TormeLio.ET_C_Label()
        Me.LblBienRegularizacionAnual = New TormeLio.ET_C_Label()
        Me.TxtBienRegularizacionAnual = New TormeLio.ET_C_TextBox()
        Me.LblBienEntrega = New TormeLio.ET_C_Label()
        Me.TxtBienEntrega = New TormeLio.ET_C_TextBox()
        Me.LblBienRegularizacionEfectuada = New TormeLio.ET_C_Label()
        Me.TxtBienRegularizacionEfectuada = New TormeLio.ET_C_TextBox()
        Me.TxtFacturaNumero = New TormeLio.ET_C_TextBox()
        Me.TxtFacturaFecha = New TormeLio.ET_C_Date()
        Me.LblFacturaFecha = New TormeLio.ET_C_Label()
        Me.LblFacturaNumero = New TormeLio.ET_C_Label()
        Me.TxtEmisorNif = New TormeLio.ET_C_TextBox()
        Me.TxtReceptorRepresentante = New TormeLio.ET_C_TextBox()
        Me.LblReceptorRepresentante = New TormeLio.ET_C_Label()
        Me.LblEmisorTipoDocumentoEx = New TormeLio.ET_C_Label()
        Me.CboEmisorTipoDocumentoEx = New TormeLio.ET_C_CboDb()
        Me.LblEmisorPais = New TormeLio.ET_C_Label()
        Me.TxtEmisorPais = New TormeLio.ET_C_DBTextBoxExtended()
        Me.LblEmisorNif = New TormeLio.ET_C_Label()
        Me.TxtFacturaEmisorNombre = New TormeLio.ET_C_TextBox()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.CmdFacturaOpen = New TormeLio.ET_C_Button()
        Me.TxtEntidadSucedidaNombre = New TormeLio.ET_C_TextBox()
        Me.LblEntidadSucedidaNif = New TormeLio.ET_C_Label()
        Me.TxtEntidadSucedidaNif = New TormeLio.ET_C_TextBox()
        Me.LblEntidadSucedidaNombre = New TormeLio.ET_C_Label()
        Me.TxtRefExterna = New TormeLio.ET_C_TextBox()
        Me.ET_C_Label2 = New TormeLio.ET_C_Label()
        Me.TxtNumRegistroAcuerdoFacturacion = New TormeLio.ET_C_TextBox()
        Me.LblNumRegistroAcuerdoFacturacion = New TormeLio.ET_C_Label()
        Me.SuspendLayout()
        '
        'TxtBienProrrata
        '
        Me.TxtBienProrrata.BackColor = System.Drawing.Color.White
        Me.TxtBienProrrata.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBienProrrata.Location = New System.Drawing.Point(557, 32)
        Me.TxtBienProrrata.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtBienProrrata.Name = "TxtBienProrrata"
        Me.TxtBienProrrata.P_AllowDuplicates = True
        Me.TxtBienProrrata.P_AllowedChars = Nothing
        Me.TxtBienProrrata.P_AsocitedChk = False
        Me.TxtBienProrrata.P_CleanValue = CType(0, Short)
        Me.TxtBienProrrata.P_CurrentValue = Nothing
        Me.TxtBienProrrata.P_DBField = "ibi_imppro"
        Me.TxtBienProrrata.P_DBFieldType = 0
        Me.TxtBienProrrata.P_DBId = 0
        Me.TxtBienProrrata.P_DbTable = Nothing
        Me.TxtBienProrrata.P_Decimals = CType(2, Short)
        Me.TxtBienProrrata.P_DefaultValue = Nothing
        Me.TxtBienProrrata.P_Enabled = True
        Me.TxtBienProrrata.P_Format = CType(4, Short)
        Me.TxtBienProrrata.P_IgnoreUpdates = False
        Me.TxtBienProrrata.P_IgnoreValidation = False
        Me.TxtBienProrrata.P_InitialValue = Nothing
        Me.TxtBienProrrata.P_LanguageId = 0
        Me.TxtBienProrrata.P_MaxLength = 5
        Me.TxtBienProrrata.P_NoSaveIfEmpty = False
        Me.TxtBienProrrata.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtBienProrrata.P_NotifyErrors = True
        Me.TxtBienProrrata.P_Readonly = False
        Me.TxtBienProrrata.P_SecurityId = 0
        Me.TxtBienProrrata.P_SetCaption = False
        Me.TxtBienProrrata.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtBienProrrata.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtBienProrrata.P_ValidOk = False
        Me.TxtBienProrrata.Size = New System.Drawing.Size(74, 20)
        Me.TxtBienProrrata.TabIndex = 3
        '
        'LblBienProrrata
        '
        Me.LblBienProrrata.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblBienProrrata.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBienProrrata.Location = New System.Drawing.Point(557, 13)
        Me.LblBienProrrata.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblBienProrrata.Name = "LblBienProrrata"
        Me.LblBienProrrata.P_AsocitedChk = False
        Me.LblBienProrrata.P_CurrentValue = Nothing
        Me.LblBienProrrata.P_DBField = Nothing
        Me.LblBienProrrata.P_DBFieldType = 0
        Me.LblBienProrrata.P_DBId = 0
        Me.LblBienProrrata.P_DbTable = Nothing
        Me.LblBienProrrata.P_DefaultValue = Nothing
        Me.LblBienProrrata.P_Enabled = True
        Me.LblBienProrrata.P_IgnoreUpdates = False
        Me.LblBienProrrata.P_IgnoreValidation = False
        Me.LblBienProrrata.P_InitialValue = Nothing
        Me.LblBienProrrata.P_LanguageId = 0
        Me.LblBienProrrata.P_MaxLength = 0
        Me.LblBienProrrata.P_NoSaveIfEmpty = False
        Me.LblBienProrrata.P_NoSaveIfEmptyCaption = Nothing
        Me.LblBienProrrata.P_NotifyErrors = True
        Me.LblBienProrrata.P_SecurityId = 0
        Me.LblBienProrrata.P_SetCaption = False
        Me.LblBienProrrata.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblBienProrrata.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblBienProrrata.P_Text = "% Prorrata"
        Me.LblBienProrrata.P_Transparent = False
        Me.LblBienProrrata.P_ValidOk = False
        Me.LblBienProrrata.Size = New System.Drawing.Size(72, 16)
        Me.LblBienProrrata.TabIndex = 999
        Me.LblBienProrrata.TabStop = False
        '
        'ChkPendienteEnviar
        '
        Me.ChkPendienteEnviar.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkPendienteEnviar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPendienteEnviar.Location = New System.Drawing.Point(784, 357)
        Me.ChkPendienteEnviar.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkPendienteEnviar.Name = "ChkPendienteEnviar"
        Me.ChkPendienteEnviar.P_AsocitedChk = False
        Me.ChkPendienteEnviar.P_CurrentValue = CType(0, Short)
        Me.ChkPendienteEnviar.P_DBField = "ibi_pencom"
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
        Me.ChkPendienteEnviar.Size = New System.Drawing.Size(198, 20)
        Me.ChkPendienteEnviar.TabIndex = 1019
        Me.ChkPendienteEnviar.TabStop = False
        '
        'ChkConErrores
        '
        Me.ChkConErrores.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkConErrores.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkConErrores.Location = New System.Drawing.Point(477, 357)
        Me.ChkConErrores.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkConErrores.Name = "ChkConErrores"
        Me.ChkConErrores.P_AsocitedChk = False
        Me.ChkConErrores.P_CurrentValue = CType(0, Short)
        Me.ChkConErrores.P_DBField = "ibi_errfor"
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
        Me.ChkConErrores.Size = New System.Drawing.Size(290, 20)
        Me.ChkConErrores.TabIndex = 1018
        Me.ChkConErrores.TabStop = False
        '
        'LblIncidencias
        '
        Me.LblIncidencias.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblIncidencias.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIncidencias.Location = New System.Drawing.Point(12, 361)
        Me.LblIncidencias.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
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
        'TxtIncidencias
        '
        Me.TxtIncidencias.BackColor = System.Drawing.Color.White
        Me.TxtIncidencias.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIncidencias.Location = New System.Drawing.Point(12, 380)
        Me.TxtIncidencias.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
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
        Me.TxtIncidencias.Size = New System.Drawing.Size(973, 82)
        Me.TxtIncidencias.TabIndex = 1017
        '
        'LblPartesComunicacion
        '
        Me.LblPartesComunicacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblPartesComunicacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPartesComunicacion.Location = New System.Drawing.Point(12, 197)
        Me.LblPartesComunicacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblPartesComunicacion.Name = "LblPartesComunicacion"
        Me.LblPartesComunicacion.P_AsocitedChk = False
        Me.LblPartesComunicacion.P_CurrentValue = Nothing
        Me.LblPartesComunicacion.P_DBField = Nothing
        Me.LblPartesComunicacion.P_DBFieldType = 0
        Me.LblPartesComunicacion.P_DBId = 0
        Me.LblPartesComunicacion.P_DbTable = Nothing
        Me.LblPartesComunicacion.P_DefaultValue = Nothing
        Me.LblPartesComunicacion.P_Enabled = True
        Me.LblPartesComunicacion.P_IgnoreUpdates = False
        Me.LblPartesComunicacion.P_IgnoreValidation = False
        Me.LblPartesComunicacion.P_InitialValue = Nothing
        Me.LblPartesComunicacion.P_LanguageId = 0
        Me.LblPartesComunicacion.P_MaxLength = 0
        Me.LblPartesComunicacion.P_NoSaveIfEmpty = False
        Me.LblPartesComunicacion.P_NoSaveIfEmptyCaption = Nothing
        Me.LblPartesComunicacion.P_NotifyErrors = True
        Me.LblPartesComunicacion.P_SecurityId = 0
        Me.LblPartesComunicacion.P_SetCaption = False
        Me.LblPartesComunicacion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblPartesComunicacion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblPartesComunicacion.P_Text = "Partes de comunicación"
        Me.LblPartesComunicacion.P_Transparent = False
        Me.LblPartesComunicacion.P_ValidOk = False
        Me.LblPartesComunicacion.Size = New System.Drawing.Size(152, 16)
        Me.LblPartesComunicacion.TabIndex = 999
        Me.LblPartesComunicacion.TabStop = False
        '
        'GrdComm
        '
        Me.GrdComm.BackColor = System.Drawing.Color.White
        Me.GrdComm.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdComm.Location = New System.Drawing.Point(12, 217)
        Me.GrdComm.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdComm.Name = "GrdComm"
        Me.GrdComm.P_AllowColDragging = True
        Me.GrdComm.P_AllowSorting = True
        Me.GrdComm.P_AsocitedChk = False
        Me.GrdComm.P_AutoRefresh = True
        Me.GrdComm.P_CurrentRow = 0
        Me.GrdComm.P_CurrentValue = Nothing
        Me.GrdComm.P_DBField = Nothing
        Me.GrdComm.P_DBFieldType = 0
        Me.GrdComm.P_DBGrdTableTransac = "Inv_Comm"
        Me.GrdComm.P_DBId = 0
        Me.GrdComm.P_DbTable = Nothing
        Me.GrdComm.P_DefaultValue = Nothing
        Me.GrdComm.P_EditForm = "Inv_CommSub"
        Me.GrdComm.P_EditFormAssembly = Nothing
        Me.GrdComm.P_EditFormParameters = Nothing
        Me.GrdComm.P_Enabled = True
        Me.GrdComm.P_EnabledDelete = False
        Me.GrdComm.P_EnabledNew = True
        Me.GrdComm.P_EnabledOpen = True
        Me.GrdComm.P_GrdCaption = Nothing
        Me.GrdComm.P_GrdColumnImages = Nothing
        Me.GrdComm.P_GrdColumns = Nothing
        Me.GrdComm.P_GrdColumnStyles = Nothing
        Me.GrdComm.P_GrdColumnWidths = Nothing
        Me.GrdComm.P_GrdFields.Add(CType(resources.GetObject("GrdComm.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdComm.P_GrdFields.Add(CType(resources.GetObject("GrdComm.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdComm.P_GrdFields.Add(CType(resources.GetObject("GrdComm.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdComm.P_GrdFields.Add(CType(resources.GetObject("GrdComm.P_GrdFields3"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdComm.P_GrdFields.Add(CType(resources.GetObject("GrdComm.P_GrdFields4"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdComm.P_GrdHeaders = Nothing
        Me.GrdComm.P_GrdIdColumn = "ifm_id"
        Me.GrdComm.P_GrdImageList = Nothing
        Me.GrdComm.P_GrdTable = ""
        Me.GrdComm.P_IgnoreUpdates = False
        Me.GrdComm.P_IgnoreValidation = False
        Me.GrdComm.P_InitialValue = Nothing
        Me.GrdComm.P_LanguageId = 0
        Me.GrdComm.P_MaxLength = 0
        Me.GrdComm.P_NoSaveIfEmpty = False
        Me.GrdComm.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdComm.P_NotifyErrors = True
        Me.GrdComm.P_OkToDelete = False
        Me.GrdComm.P_OkToNew = False
        Me.GrdComm.P_OkToOpen = False
        Me.GrdComm.P_SecurityId = 0
        Me.GrdComm.P_SelectedId = 0
        Me.GrdComm.P_SetCaption = False
        Me.GrdComm.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdComm.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdComm.P_ValidOk = False
        Me.GrdComm.Size = New System.Drawing.Size(970, 136)
        Me.GrdComm.TabIndex = 8
        '
        'TxtBienIdentificacion
        '
        Me.TxtBienIdentificacion.BackColor = System.Drawing.Color.White
        Me.TxtBienIdentificacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBienIdentificacion.Location = New System.Drawing.Point(12, 126)
        Me.TxtBienIdentificacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtBienIdentificacion.Name = "TxtBienIdentificacion"
        Me.TxtBienIdentificacion.P_AllowDuplicates = True
        Me.TxtBienIdentificacion.P_AllowedChars = Nothing
        Me.TxtBienIdentificacion.P_AsocitedChk = False
        Me.TxtBienIdentificacion.P_CleanValue = CType(0, Short)
        Me.TxtBienIdentificacion.P_CurrentValue = Nothing
        Me.TxtBienIdentificacion.P_DBField = "ibi_conbie"
        Me.TxtBienIdentificacion.P_DBFieldType = 0
        Me.TxtBienIdentificacion.P_DBId = 0
        Me.TxtBienIdentificacion.P_DbTable = Nothing
        Me.TxtBienIdentificacion.P_Decimals = CType(0, Short)
        Me.TxtBienIdentificacion.P_DefaultValue = ""
        Me.TxtBienIdentificacion.P_Enabled = True
        Me.TxtBienIdentificacion.P_Format = CType(0, Short)
        Me.TxtBienIdentificacion.P_IgnoreUpdates = False
        Me.TxtBienIdentificacion.P_IgnoreValidation = False
        Me.TxtBienIdentificacion.P_InitialValue = Nothing
        Me.TxtBienIdentificacion.P_LanguageId = 0
        Me.TxtBienIdentificacion.P_MaxLength = 40
        Me.TxtBienIdentificacion.P_NoSaveIfEmpty = False
        Me.TxtBienIdentificacion.P_NoSaveIfEmptyCaption = "Identificación del bien"
        Me.TxtBienIdentificacion.P_NotifyErrors = True
        Me.TxtBienIdentificacion.P_Readonly = False
        Me.TxtBienIdentificacion.P_SecurityId = 0
        Me.TxtBienIdentificacion.P_SetCaption = False
        Me.TxtBienIdentificacion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtBienIdentificacion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtBienIdentificacion.P_ValidOk = False
        Me.TxtBienIdentificacion.Size = New System.Drawing.Size(435, 20)
        Me.TxtBienIdentificacion.TabIndex = 11
        '
        'LblBienIdentificacion
        '
        Me.LblBienIdentificacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblBienIdentificacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBienIdentificacion.Location = New System.Drawing.Point(12, 107)
        Me.LblBienIdentificacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblBienIdentificacion.Name = "LblBienIdentificacion"
        Me.LblBienIdentificacion.P_AsocitedChk = False
        Me.LblBienIdentificacion.P_CurrentValue = Nothing
        Me.LblBienIdentificacion.P_DBField = Nothing
        Me.LblBienIdentificacion.P_DBFieldType = 0
        Me.LblBienIdentificacion.P_DBId = 0
        Me.LblBienIdentificacion.P_DbTable = Nothing
        Me.LblBienIdentificacion.P_DefaultValue = Nothing
        Me.LblBienIdentificacion.P_Enabled = True
        Me.LblBienIdentificacion.P_IgnoreUpdates = False
        Me.LblBienIdentificacion.P_IgnoreValidation = False
        Me.LblBienIdentificacion.P_InitialValue = Nothing
        Me.LblBienIdentificacion.P_LanguageId = 0
        Me.LblBienIdentificacion.P_MaxLength = 0
        Me.LblBienIdentificacion.P_NoSaveIfEmpty = False
        Me.LblBienIdentificacion.P_NoSaveIfEmptyCaption = Nothing
        Me.LblBienIdentificacion.P_NotifyErrors = True
        Me.LblBienIdentificacion.P_SecurityId = 0
        Me.LblBienIdentificacion.P_SetCaption = False
        Me.LblBienIdentificacion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblBienIdentificacion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblBienIdentificacion.P_Text = "Descripción de los bienes"
        Me.LblBienIdentificacion.P_Transparent = False
        Me.LblBienIdentificacion.P_ValidOk = False
        Me.LblBienIdentificacion.Size = New System.Drawing.Size(152, 16)
        Me.LblBienIdentificacion.TabIndex = 999
        Me.LblBienIdentificacion.TabStop = False
        '
        'TxtBienFechaInicio
        '
        Me.TxtBienFechaInicio.BackColor = System.Drawing.Color.White
        Me.TxtBienFechaInicio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBienFechaInicio.Location = New System.Drawing.Point(466, 32)
        Me.TxtBienFechaInicio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtBienFechaInicio.Name = "TxtBienFechaInicio"
        Me.TxtBienFechaInicio.P_AllowFutureDates = True
        Me.TxtBienFechaInicio.P_AllowPastDates = True
        Me.TxtBienFechaInicio.P_AsocitedChk = False
        Me.TxtBienFechaInicio.P_CurrentValue = New Date(CType(0, Long))
        Me.TxtBienFechaInicio.P_DayRangeBackward = 0
        Me.TxtBienFechaInicio.P_DayRangeForward = 0
        Me.TxtBienFechaInicio.P_DBField = "ibi_datini"
        Me.TxtBienFechaInicio.P_DBFieldType = 0
        Me.TxtBienFechaInicio.P_DBId = 0
        Me.TxtBienFechaInicio.P_DbTable = Nothing
        Me.TxtBienFechaInicio.P_DefaultValue = New Date(CType(0, Long))
        Me.TxtBienFechaInicio.P_Enabled = True
        Me.TxtBienFechaInicio.P_FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDate
        Me.TxtBienFechaInicio.P_IgnoreUpdates = False
        Me.TxtBienFechaInicio.P_IgnoreValidation = False
        Me.TxtBienFechaInicio.P_InitialValue = Nothing
        Me.TxtBienFechaInicio.P_LanguageId = 0
        Me.TxtBienFechaInicio.P_MaxLength = 0
        Me.TxtBienFechaInicio.P_NoSaveIfEmpty = True
        Me.TxtBienFechaInicio.P_NoSaveIfEmptyCaption = "Fecha factura"
        Me.TxtBienFechaInicio.P_NotifyErrors = True
        Me.TxtBienFechaInicio.P_SecurityId = 0
        Me.TxtBienFechaInicio.P_SetCaption = False
        Me.TxtBienFechaInicio.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtBienFechaInicio.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtBienFechaInicio.P_StrictDayRange = False
        Me.TxtBienFechaInicio.P_ValidOk = False
        Me.TxtBienFechaInicio.Size = New System.Drawing.Size(85, 20)
        Me.TxtBienFechaInicio.TabIndex = 2
        '
        'LblBienFechaInicio
        '
        Me.LblBienFechaInicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblBienFechaInicio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBienFechaInicio.Location = New System.Drawing.Point(466, 13)
        Me.LblBienFechaInicio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblBienFechaInicio.Name = "LblBienFechaInicio"
        Me.LblBienFechaInicio.P_AsocitedChk = False
        Me.LblBienFechaInicio.P_CurrentValue = Nothing
        Me.LblBienFechaInicio.P_DBField = Nothing
        Me.LblBienFechaInicio.P_DBFieldType = 0
        Me.LblBienFechaInicio.P_DBId = 0
        Me.LblBienFechaInicio.P_DbTable = Nothing
        Me.LblBienFechaInicio.P_DefaultValue = Nothing
        Me.LblBienFechaInicio.P_Enabled = True
        Me.LblBienFechaInicio.P_IgnoreUpdates = False
        Me.LblBienFechaInicio.P_IgnoreValidation = False
        Me.LblBienFechaInicio.P_InitialValue = Nothing
        Me.LblBienFechaInicio.P_LanguageId = 0
        Me.LblBienFechaInicio.P_MaxLength = 0
        Me.LblBienFechaInicio.P_NoSaveIfEmpty = False
        Me.LblBienFechaInicio.P_NoSaveIfEmptyCaption = Nothing
        Me.LblBienFechaInicio.P_NotifyErrors = True
        Me.LblBienFechaInicio.P_SecurityId = 0
        Me.LblBienFechaInicio.P_SetCaption = False
        Me.LblBienFechaInicio.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblBienFechaInicio.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblBienFechaInicio.P_Text = "Fª inicio"
        Me.LblBienFechaInicio.P_Transparent = False
        Me.LblBienFechaInicio.P_ValidOk = False
        Me.LblBienFechaInicio.Size = New System.Drawing.Size(61, 16)
        Me.LblBienFechaInicio.TabIndex = 999
        Me.LblBienFechaInicio.TabStop = False
        '
        'LblBienRegularizacionAnual
        '
        Me.LblBienRegularizacionAnual.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblBienRegularizacionAnual.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBienRegularizacionAnual.Location = New System.Drawing.Point(637, 13)
        Me.LblBienRegularizacionAnual.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblBienRegularizacionAnual.Name = "LblBienRegularizacionAnual"
        Me.LblBienRegularizacionAnual.P_AsocitedChk = False
        Me.LblBienRegularizacionAnual.P_CurrentValue = Nothing
        Me.LblBienRegularizacionAnual.P_DBField = Nothing
        Me.LblBienRegularizacionAnual.P_DBFieldType = 0
        Me.LblBienRegularizacionAnual.P_DBId = 0
        Me.LblBienRegularizacionAnual.P_DbTable = Nothing
        Me.LblBienRegularizacionAnual.P_DefaultValue = Nothing
        Me.LblBienRegularizacionAnual.P_Enabled = True
        Me.LblBienRegularizacionAnual.P_IgnoreUpdates = False
        Me.LblBienRegularizacionAnual.P_IgnoreValidation = False
        Me.LblBienRegularizacionAnual.P_InitialValue = Nothing
        Me.LblBienRegularizacionAnual.P_LanguageId = 0
        Me.LblBienRegularizacionAnual.P_MaxLength = 0
        Me.LblBienRegularizacionAnual.P_NoSaveIfEmpty = False
        Me.LblBienRegularizacionAnual.P_NoSaveIfEmptyCaption = Nothing
        Me.LblBienRegularizacionAnual.P_NotifyErrors = True
        Me.LblBienRegularizacionAnual.P_SecurityId = 0
        Me.LblBienRegularizacionAnual.P_SetCaption = False
        Me.LblBienRegularizacionAnual.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblBienRegularizacionAnual.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblBienRegularizacionAnual.P_Text = "Regularización anual"
        Me.LblBienRegularizacionAnual.P_Transparent = False
        Me.LblBienRegularizacionAnual.P_ValidOk = False
        Me.LblBienRegularizacionAnual.Size = New System.Drawing.Size(121, 16)
        Me.LblBienRegularizacionAnual.TabIndex = 999
        Me.LblBienRegularizacionAnual.TabStop = False
        '
        'TxtBienRegularizacionAnual
        '
        Me.TxtBienRegularizacionAnual.BackColor = System.Drawing.Color.White
        Me.TxtBienRegularizacionAnual.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBienRegularizacionAnual.Location = New System.Drawing.Point(637, 32)
        Me.TxtBienRegularizacionAnual.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtBienRegularizacionAnual.Name = "TxtBienRegularizacionAnual"
        Me.TxtBienRegularizacionAnual.P_AllowDuplicates = True
        Me.TxtBienRegularizacionAnual.P_AllowedChars = Nothing
        Me.TxtBienRegularizacionAnual.P_AsocitedChk = False
        Me.TxtBienRegularizacionAnual.P_CleanValue = CType(0, Short)
        Me.TxtBienRegularizacionAnual.P_CurrentValue = Nothing
        Me.TxtBienRegularizacionAnual.P_DBField = "ibi_impanu"
        Me.TxtBienRegularizacionAnual.P_DBFieldType = 0
        Me.TxtBienRegularizacionAnual.P_DBId = 0
        Me.TxtBienRegularizacionAnual.P_DbTable = Nothing
        Me.TxtBienRegularizacionAnual.P_Decimals = CType(2, Short)
        Me.TxtBienRegularizacionAnual.P_DefaultValue = Nothing
        Me.TxtBienRegularizacionAnual.P_Enabled = True
        Me.TxtBienRegularizacionAnual.P_Format = CType(5, Short)
        Me.TxtBienRegularizacionAnual.P_IgnoreUpdates = False
        Me.TxtBienRegularizacionAnual.P_IgnoreValidation = False
        Me.TxtBienRegularizacionAnual.P_InitialValue = Nothing
        Me.TxtBienRegularizacionAnual.P_LanguageId = 0
        Me.TxtBienRegularizacionAnual.P_MaxLength = 0
        Me.TxtBienRegularizacionAnual.P_NoSaveIfEmpty = False
        Me.TxtBienRegularizacionAnual.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtBienRegularizacionAnual.P_NotifyErrors = True
        Me.TxtBienRegularizacionAnual.P_Readonly = False
        Me.TxtBienRegularizacionAnual.P_SecurityId = 0
        Me.TxtBienRegularizacionAnual.P_SetCaption = False
        Me.TxtBienRegularizacionAnual.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtBienRegularizacionAnual.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtBienRegularizacionAnual.P_ValidOk = False
        Me.TxtBienRegularizacionAnual.Size = New System.Drawing.Size(121, 20)
        Me.TxtBienRegularizacionAnual.TabIndex = 4
        '
        'LblBienEntrega
        '
        Me.LblBienEntrega.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblBienEntrega.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBienEntrega.Location = New System.Drawing.Point(453, 107)
        Me.LblBienEntrega.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblBienEntrega.Name = "LblBienEntrega"
        Me.LblBienEntrega.P_AsocitedChk = False
        Me.LblBienEntrega.P_CurrentValue = Nothing
        Me.LblBienEntrega.P_DBField = Nothing
        Me.LblBienEntrega.P_DBFieldType = 0
        Me.LblBienEntrega.P_DBId = 0
        Me.LblBienEntrega.P_DbTable = Nothing
        Me.LblBienEntrega.P_DefaultValue = Nothing
        Me.LblBienEntrega.P_Enabled = True
        Me.LblBienEntrega.P_IgnoreUpdates = False
        Me.LblBienEntrega.P_IgnoreValidation = False
        Me.LblBienEntrega.P_InitialValue = Nothing
        Me.LblBienEntrega.P_LanguageId = 0
        Me.LblBienEntrega.P_MaxLength = 0
        Me.LblBienEntrega.P_NoSaveIfEmpty = False
        Me.LblBienEntrega.P_NoSaveIfEmptyCaption = Nothing
        Me.LblBienEntrega.P_NotifyErrors = True
        Me.LblBienEntrega.P_SecurityId = 0
        Me.LblBienEntrega.P_SetCaption = False
        Me.LblBienEntrega.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblBienEntrega.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblBienEntrega.P_Text = "Identificación de la entrega"
        Me.LblBienEntrega.P_Transparent = False
        Me.LblBienEntrega.P_ValidOk = False
        Me.LblBienEntrega.Size = New System.Drawing.Size(180, 16)
        Me.LblBienEntrega.TabIndex = 999
        Me.LblBienEntrega.TabStop = False
        '
        'TxtBienEntrega
        '
        Me.TxtBienEntrega.BackColor = System.Drawing.Color.White
        Me.TxtBienEntrega.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBienEntrega.Location = New System.Drawing.Point(453, 126)
        Me.TxtBienEntrega.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtBienEntrega.Name = "TxtBienEntrega"
        Me.TxtBienEntrega.P_AllowDuplicates = True
        Me.TxtBienEntrega.P_AllowedChars = Nothing
        Me.TxtBienEntrega.P_AsocitedChk = False
        Me.TxtBienEntrega.P_CleanValue = CType(0, Short)
        Me.TxtBienEntrega.P_CurrentValue = Nothing
        Me.TxtBienEntrega.P_DBField = "ibi_conent"
        Me.TxtBienEntrega.P_DBFieldType = 0
        Me.TxtBienEntrega.P_DBId = 0
        Me.TxtBienEntrega.P_DbTable = Nothing
        Me.TxtBienEntrega.P_Decimals = CType(0, Short)
        Me.TxtBienEntrega.P_DefaultValue = ""
        Me.TxtBienEntrega.P_Enabled = True
        Me.TxtBienEntrega.P_Format = CType(0, Short)
        Me.TxtBienEntrega.P_IgnoreUpdates = False
        Me.TxtBienEntrega.P_IgnoreValidation = False
        Me.TxtBienEntrega.P_InitialValue = Nothing
        Me.TxtBienEntrega.P_LanguageId = 0
        Me.TxtBienEntrega.P_MaxLength = 40
        Me.TxtBienEntrega.P_NoSaveIfEmpty = False
        Me.TxtBienEntrega.P_NoSaveIfEmptyCaption = "Identificación de la entrega"
        Me.TxtBienEntrega.P_NotifyErrors = True
        Me.TxtBienEntrega.P_Readonly = False
        Me.TxtBienEntrega.P_SecurityId = 0
        Me.TxtBienEntrega.P_SetCaption = False
        Me.TxtBienEntrega.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtBienEntrega.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtBienEntrega.P_ValidOk = False
        Me.TxtBienEntrega.Size = New System.Drawing.Size(529, 20)
        Me.TxtBienEntrega.TabIndex = 12
        '
        'LblBienRegularizacionEfectuada
        '
        Me.LblBienRegularizacionEfectuada.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblBienRegularizacionEfectuada.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBienRegularizacionEfectuada.Location = New System.Drawing.Point(765, 13)
        Me.LblBienRegularizacionEfectuada.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblBienRegularizacionEfectuada.Name = "LblBienRegularizacionEfectuada"
        Me.LblBienRegularizacionEfectuada.P_AsocitedChk = False
        Me.LblBienRegularizacionEfectuada.P_CurrentValue = Nothing
        Me.LblBienRegularizacionEfectuada.P_DBField = Nothing
        Me.LblBienRegularizacionEfectuada.P_DBFieldType = 0
        Me.LblBienRegularizacionEfectuada.P_DBId = 0
        Me.LblBienRegularizacionEfectuada.P_DbTable = Nothing
        Me.LblBienRegularizacionEfectuada.P_DefaultValue = Nothing
        Me.LblBienRegularizacionEfectuada.P_Enabled = True
        Me.LblBienRegularizacionEfectuada.P_IgnoreUpdates = False
        Me.LblBienRegularizacionEfectuada.P_IgnoreValidation = False
        Me.LblBienRegularizacionEfectuada.P_InitialValue = Nothing
        Me.LblBienRegularizacionEfectuada.P_LanguageId = 0
        Me.LblBienRegularizacionEfectuada.P_MaxLength = 0
        Me.LblBienRegularizacionEfectuada.P_NoSaveIfEmpty = False
        Me.LblBienRegularizacionEfectuada.P_NoSaveIfEmptyCaption = Nothing
        Me.LblBienRegularizacionEfectuada.P_NotifyErrors = True
        Me.LblBienRegularizacionEfectuada.P_SecurityId = 0
        Me.LblBienRegularizacionEfectuada.P_SetCaption = False
        Me.LblBienRegularizacionEfectuada.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblBienRegularizacionEfectuada.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblBienRegularizacionEfectuada.P_Text = "Regularización efectuada"
        Me.LblBienRegularizacionEfectuada.P_Transparent = False
        Me.LblBienRegularizacionEfectuada.P_ValidOk = False
        Me.LblBienRegularizacionEfectuada.Size = New System.Drawing.Size(148, 16)
        Me.LblBienRegularizacionEfectuada.TabIndex = 999
        Me.LblBienRegularizacionEfectuada.TabStop = False
        '
        'TxtBienRegularizacionEfectuada
        '
        Me.TxtBienRegularizacionEfectuada.BackColor = System.Drawing.Color.White
        Me.TxtBienRegularizacionEfectuada.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBienRegularizacionEfectuada.Location = New System.Drawing.Point(765, 32)
        Me.TxtBienRegularizacionEfectuada.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtBienRegularizacionEfectuada.Name = "TxtBienRegularizacionEfectuada"
        Me.TxtBienRegularizacionEfectuada.P_AllowDuplicates = True
        Me.TxtBienRegularizacionEfectuada.P_AllowedChars = Nothing
        Me.TxtBienRegularizacionEfectuada.P_AsocitedChk = False
        Me.TxtBienRegularizacionEfectuada.P_CleanValue = CType(0, Short)
        Me.TxtBienRegularizacionEfectuada.P_CurrentValue = Nothing
        Me.TxtBienRegularizacionEfectuada.P_DBField = "ibi_impefe"
        Me.TxtBienRegularizacionEfectuada.P_DBFieldType = 0
        Me.TxtBienRegularizacionEfectuada.P_DBId = 0
        Me.TxtBienRegularizacionEfectuada.P_DbTable = Nothing
        Me.TxtBienRegularizacionEfectuada.P_Decimals = CType(2, Short)
        Me.TxtBienRegularizacionEfectuada.P_DefaultValue = Nothing
        Me.TxtBienRegularizacionEfectuada.P_Enabled = True
        Me.TxtBienRegularizacionEfectuada.P_Format = CType(5, Short)
        Me.TxtBienRegularizacionEfectuada.P_IgnoreUpdates = False
        Me.TxtBienRegularizacionEfectuada.P_IgnoreValidation = False
        Me.TxtBienRegularizacionEfectuada.P_InitialValue = Nothing
        Me.TxtBienRegularizacionEfectuada.P_LanguageId = 0
        Me.TxtBienRegularizacionEfectuada.P_MaxLength = 0
        Me.TxtBienRegularizacionEfectuada.P_NoSaveIfEmpty = False
        Me.TxtBienRegularizacionEfectuada.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtBienRegularizacionEfectuada.P_NotifyErrors = True
        Me.TxtBienRegularizacionEfectuada.P_Readonly = False
        Me.TxtBienRegularizacionEfectuada.P_SecurityId = 0
        Me.TxtBienRegularizacionEfectuada.P_SetCaption = False
        Me.TxtBienRegularizacionEfectuada.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtBienRegularizacionEfectuada.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtBienRegularizacionEfectuada.P_ValidOk = False
        Me.TxtBienRegularizacionEfectuada.Size = New System.Drawing.Size(220, 20)
        Me.TxtBienRegularizacionEfectuada.TabIndex = 5
        '
        'TxtFacturaNumero
        '
        Me.TxtFacturaNumero.BackColor = System.Drawing.Color.White
        Me.TxtFacturaNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFacturaNumero.Location = New System.Drawing.Point(12, 32)
        Me.TxtFacturaNumero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtFacturaNumero.Name = "TxtFacturaNumero"
        Me.TxtFacturaNumero.P_AllowDuplicates = True
        Me.TxtFacturaNumero.P_AllowedChars = Nothing
        Me.TxtFacturaNumero.P_AsocitedChk = False
        Me.TxtFacturaNumero.P_CleanValue = CType(0, Short)
        Me.TxtFacturaNumero.P_CurrentValue = Nothing
        Me.TxtFacturaNumero.P_DBField = "ibi_eminum"
        Me.TxtFacturaNumero.P_DBFieldType = 0
        Me.TxtFacturaNumero.P_DBId = 0
        Me.TxtFacturaNumero.P_DbTable = Nothing
        Me.TxtFacturaNumero.P_Decimals = CType(2, Short)
        Me.TxtFacturaNumero.P_DefaultValue = Nothing
        Me.TxtFacturaNumero.P_Enabled = True
        Me.TxtFacturaNumero.P_Format = CType(1, Short)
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
        Me.TxtFacturaNumero.Size = New System.Drawing.Size(321, 20)
        Me.TxtFacturaNumero.TabIndex = 0
        '
        'TxtFacturaFecha
        '
        Me.TxtFacturaFecha.BackColor = System.Drawing.Color.White
        Me.TxtFacturaFecha.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFacturaFecha.Location = New System.Drawing.Point(375, 32)
        Me.TxtFacturaFecha.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtFacturaFecha.Name = "TxtFacturaFecha"
        Me.TxtFacturaFecha.P_AllowFutureDates = True
        Me.TxtFacturaFecha.P_AllowPastDates = True
        Me.TxtFacturaFecha.P_AsocitedChk = False
        Me.TxtFacturaFecha.P_CurrentValue = New Date(CType(0, Long))
        Me.TxtFacturaFecha.P_DayRangeBackward = 0
        Me.TxtFacturaFecha.P_DayRangeForward = 0
        Me.TxtFacturaFecha.P_DBField = "ibi_facdat"
        Me.TxtFacturaFecha.P_DBFieldType = 0
        Me.TxtFacturaFecha.P_DBId = 0
        Me.TxtFacturaFecha.P_DbTable = Nothing
        Me.TxtFacturaFecha.P_DefaultValue = New Date(CType(0, Long))
        Me.TxtFacturaFecha.P_Enabled = True
        Me.TxtFacturaFecha.P_FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDate
        Me.TxtFacturaFecha.P_IgnoreUpdates = False
        Me.TxtFacturaFecha.P_IgnoreValidation = False
        Me.TxtFacturaFecha.P_InitialValue = Nothing
        Me.TxtFacturaFecha.P_LanguageId = 0
        Me.TxtFacturaFecha.P_MaxLength = 0
        Me.TxtFacturaFecha.P_NoSaveIfEmpty = True
        Me.TxtFacturaFecha.P_NoSaveIfEmptyCaption = "Fecha factura"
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
        'LblFacturaFecha
        '
        Me.LblFacturaFecha.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblFacturaFecha.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFacturaFecha.Location = New System.Drawing.Point(375, 13)
        Me.LblFacturaFecha.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblFacturaFecha.Name = "LblFacturaFecha"
        Me.LblFacturaFecha.P_AsocitedChk = False
        Me.LblFacturaFecha.P_CurrentValue = Nothing
        Me.LblFacturaFecha.P_DBField = Nothing
        Me.LblFacturaFecha.P_DBFieldType = 0
        Me.LblFacturaFecha.P_DBId = 0
        Me.LblFacturaFecha.P_DbTable = Nothing
        Me.LblFacturaFecha.P_DefaultValue = Nothing
        Me.LblFacturaFecha.P_Enabled = True
        Me.LblFacturaFecha.P_IgnoreUpdates = False
        Me.LblFacturaFecha.P_IgnoreValidation = False
        Me.LblFacturaFecha.P_InitialValue = Nothing
        Me.LblFacturaFecha.P_LanguageId = 0
        Me.LblFacturaFecha.P_MaxLength = 0
        Me.LblFacturaFecha.P_NoSaveIfEmpty = False
        Me.LblFacturaFecha.P_NoSaveIfEmptyCaption = Nothing
        Me.LblFacturaFecha.P_NotifyErrors = True
        Me.LblFacturaFecha.P_SecurityId = 0
        Me.LblFacturaFecha.P_SetCaption = False
        Me.LblFacturaFecha.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblFacturaFecha.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblFacturaFecha.P_Text = "Fª factura"
        Me.LblFacturaFecha.P_Transparent = False
        Me.LblFacturaFecha.P_ValidOk = False
        Me.LblFacturaFecha.Size = New System.Drawing.Size(61, 16)
        Me.LblFacturaFecha.TabIndex = 999
        Me.LblFacturaFecha.TabStop = False
        '
        'LblFacturaNumero
        '
        Me.LblFacturaNumero.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblFacturaNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFacturaNumero.Location = New System.Drawing.Point(12, 13)
        Me.LblFacturaNumero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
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
        Me.LblFacturaNumero.P_Text = "Número"
        Me.LblFacturaNumero.P_Transparent = False
        Me.LblFacturaNumero.P_ValidOk = False
        Me.LblFacturaNumero.Size = New System.Drawing.Size(71, 16)
        Me.LblFacturaNumero.TabIndex = 999
        Me.LblFacturaNumero.TabStop = False
        '
        'TxtEmisorNif
        '
        Me.TxtEmisorNif.BackColor = System.Drawing.Color.White
        Me.TxtEmisorNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmisorNif.Location = New System.Drawing.Point(375, 79)
        Me.TxtEmisorNif.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtEmisorNif.Name = "TxtEmisorNif"
        Me.TxtEmisorNif.P_AllowDuplicates = True
        Me.TxtEmisorNif.P_AllowedChars = Nothing
        Me.TxtEmisorNif.P_AsocitedChk = False
        Me.TxtEmisorNif.P_CleanValue = CType(0, Short)
        Me.TxtEmisorNif.P_CurrentValue = Nothing
        Me.TxtEmisorNif.P_DBField = "ibi_eminif"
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
        Me.TxtEmisorNif.P_NoSaveIfEmpty = False
        Me.TxtEmisorNif.P_NoSaveIfEmptyCaption = "Nif emisor"
        Me.TxtEmisorNif.P_NotifyErrors = True
        Me.TxtEmisorNif.P_Readonly = False
        Me.TxtEmisorNif.P_SecurityId = 0
        Me.TxtEmisorNif.P_SetCaption = False
        Me.TxtEmisorNif.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtEmisorNif.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtEmisorNif.P_ValidOk = False
        Me.TxtEmisorNif.Size = New System.Drawing.Size(112, 20)
        Me.TxtEmisorNif.TabIndex = 8
        '
        'TxtReceptorRepresentante
        '
        Me.TxtReceptorRepresentante.BackColor = System.Drawing.Color.White
        Me.TxtReceptorRepresentante.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReceptorRepresentante.Location = New System.Drawing.Point(881, 79)
        Me.TxtReceptorRepresentante.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtReceptorRepresentante.Name = "TxtReceptorRepresentante"
        Me.TxtReceptorRepresentante.P_AllowDuplicates = True
        Me.TxtReceptorRepresentante.P_AllowedChars = Nothing
        Me.TxtReceptorRepresentante.P_AsocitedChk = False
        Me.TxtReceptorRepresentante.P_CleanValue = CType(0, Short)
        Me.TxtReceptorRepresentante.P_CurrentValue = Nothing
        Me.TxtReceptorRepresentante.P_DBField = "ibi_clirep"
        Me.TxtReceptorRepresentante.P_DBFieldType = 0
        Me.TxtReceptorRepresentante.P_DBId = 0
        Me.TxtReceptorRepresentante.P_DbTable = Nothing
        Me.TxtReceptorRepresentante.P_Decimals = CType(0, Short)
        Me.TxtReceptorRepresentante.P_DefaultValue = ""
        Me.TxtReceptorRepresentante.P_Enabled = True
        Me.TxtReceptorRepresentante.P_Format = CType(1, Short)
        Me.TxtReceptorRepresentante.P_IgnoreUpdates = False
        Me.TxtReceptorRepresentante.P_IgnoreValidation = False
        Me.TxtReceptorRepresentante.P_InitialValue = Nothing
        Me.TxtReceptorRepresentante.P_LanguageId = 0
        Me.TxtReceptorRepresentante.P_MaxLength = 9
        Me.TxtReceptorRepresentante.P_NoSaveIfEmpty = False
        Me.TxtReceptorRepresentante.P_NoSaveIfEmptyCaption = "Nif representante receptor"
        Me.TxtReceptorRepresentante.P_NotifyErrors = True
        Me.TxtReceptorRepresentante.P_Readonly = False
        Me.TxtReceptorRepresentante.P_SecurityId = 0
        Me.TxtReceptorRepresentante.P_SetCaption = False
        Me.TxtReceptorRepresentante.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtReceptorRepresentante.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtReceptorRepresentante.P_ValidOk = False
        Me.TxtReceptorRepresentante.Size = New System.Drawing.Size(104, 20)
        Me.TxtReceptorRepresentante.TabIndex = 10
        '
        'LblReceptorRepresentante
        '
        Me.LblReceptorRepresentante.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblReceptorRepresentante.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReceptorRepresentante.Location = New System.Drawing.Point(878, 60)
        Me.LblReceptorRepresentante.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblReceptorRepresentante.Name = "LblReceptorRepresentante"
        Me.LblReceptorRepresentante.P_AsocitedChk = False
        Me.LblReceptorRepresentante.P_CurrentValue = Nothing
        Me.LblReceptorRepresentante.P_DBField = Nothing
        Me.LblReceptorRepresentante.P_DBFieldType = 0
        Me.LblReceptorRepresentante.P_DBId = 0
        Me.LblReceptorRepresentante.P_DbTable = Nothing
        Me.LblReceptorRepresentante.P_DefaultValue = Nothing
        Me.LblReceptorRepresentante.P_Enabled = True
        Me.LblReceptorRepresentante.P_IgnoreUpdates = False
        Me.LblReceptorRepresentante.P_IgnoreValidation = False
        Me.LblReceptorRepresentante.P_InitialValue = Nothing
        Me.LblReceptorRepresentante.P_LanguageId = 0
        Me.LblReceptorRepresentante.P_MaxLength = 0
        Me.LblReceptorRepresentante.P_NoSaveIfEmpty = False
        Me.LblReceptorRepresentante.P_NoSaveIfEmptyCaption = Nothing
        Me.LblReceptorRepresentante.P_NotifyErrors = True
        Me.LblReceptorRepresentante.P_SecurityId = 0
        Me.LblReceptorRepresentante.P_SetCaption = False
        Me.LblReceptorRepresentante.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblReceptorRepresentante.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblReceptorRepresentante.P_Text = "Nif repres. recep."
        Me.LblReceptorRepresentante.P_Transparent = False
        Me.LblReceptorRepresentante.P_ValidOk = False
        Me.LblReceptorRepresentante.Size = New System.Drawing.Size(102, 16)
        Me.LblReceptorRepresentante.TabIndex = 999
        Me.LblReceptorRepresentante.TabStop = False
        '
        'LblEmisorTipoDocumentoEx
        '
        Me.LblEmisorTipoDocumentoEx.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblEmisorTipoDocumentoEx.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmisorTipoDocumentoEx.Location = New System.Drawing.Point(256, 59)
        Me.LblEmisorTipoDocumentoEx.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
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
        Me.LblEmisorTipoDocumentoEx.P_Text = "Tipo doc."
        Me.LblEmisorTipoDocumentoEx.P_Transparent = False
        Me.LblEmisorTipoDocumentoEx.P_ValidOk = False
        Me.LblEmisorTipoDocumentoEx.Size = New System.Drawing.Size(57, 16)
        Me.LblEmisorTipoDocumentoEx.TabIndex = 999
        Me.LblEmisorTipoDocumentoEx.TabStop = False
        '
        'CboEmisorTipoDocumentoEx
        '
        Me.CboEmisorTipoDocumentoEx.BackColor = System.Drawing.Color.White
        Me.CboEmisorTipoDocumentoEx.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEmisorTipoDocumentoEx.Location = New System.Drawing.Point(256, 78)
        Me.CboEmisorTipoDocumentoEx.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CboEmisorTipoDocumentoEx.Name = "CboEmisorTipoDocumentoEx"
        Me.CboEmisorTipoDocumentoEx.P_AddEmptyValue = False
        Me.CboEmisorTipoDocumentoEx.P_AsocitedChk = False
        Me.CboEmisorTipoDocumentoEx.P_CurrentText = Nothing
        Me.CboEmisorTipoDocumentoEx.P_CurrentValue = Nothing
        Me.CboEmisorTipoDocumentoEx.P_DBComboTable = Nothing
        Me.CboEmisorTipoDocumentoEx.P_DBField = "ibi_std_em"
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
        Me.CboEmisorTipoDocumentoEx.P_NoSaveIfEmpty = True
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
        Me.CboEmisorTipoDocumentoEx.TabIndex = 7
        '
        'LblEmisorPais
        '
        Me.LblEmisorPais.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblEmisorPais.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmisorPais.Location = New System.Drawing.Point(12, 60)
        Me.LblEmisorPais.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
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
        'TxtEmisorPais
        '
        Me.TxtEmisorPais.BackColor = System.Drawing.Color.White
        Me.TxtEmisorPais.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmisorPais.Location = New System.Drawing.Point(12, 79)
        Me.TxtEmisorPais.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtEmisorPais.Name = "TxtEmisorPais"
        Me.TxtEmisorPais.P_AsocitedChk = False
        Me.TxtEmisorPais.P_CleanValue = 0
        Me.TxtEmisorPais.P_CleanValueExtended = 0
        Me.TxtEmisorPais.P_CurrentText = Nothing
        Me.TxtEmisorPais.P_CurrentTextExtended = Nothing
        Me.TxtEmisorPais.P_CurrentValue = Nothing
        Me.TxtEmisorPais.P_DBField = "ibi_ge1_em"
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
        Me.TxtEmisorPais.TabIndex = 6
        '
        'LblEmisorNif
        '
        Me.LblEmisorNif.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblEmisorNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmisorNif.Location = New System.Drawing.Point(375, 60)
        Me.LblEmisorNif.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblEmisorNif.Name = "LblEmisorNif"
        Me.LblEmisorNif.P_AsocitedChk = False
        Me.LblEmisorNif.P_CurrentValue = Nothing
        Me.LblEmisorNif.P_DBField = Nothing
        Me.LblEmisorNif.P_DBFieldType = 0
        Me.LblEmisorNif.P_DBId = 0
        Me.LblEmisorNif.P_DbTable = Nothing
        Me.LblEmisorNif.P_DefaultValue = Nothing
        Me.LblEmisorNif.P_Enabled = True
        Me.LblEmisorNif.P_IgnoreUpdates = False
        Me.LblEmisorNif.P_IgnoreValidation = False
        Me.LblEmisorNif.P_InitialValue = Nothing
        Me.LblEmisorNif.P_LanguageId = 0
        Me.LblEmisorNif.P_MaxLength = 0
        Me.LblEmisorNif.P_NoSaveIfEmpty = False
        Me.LblEmisorNif.P_NoSaveIfEmptyCaption = Nothing
        Me.LblEmisorNif.P_NotifyErrors = True
        Me.LblEmisorNif.P_SecurityId = 0
        Me.LblEmisorNif.P_SetCaption = False
        Me.LblEmisorNif.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblEmisorNif.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblEmisorNif.P_Text = "Nif emisor"
        Me.LblEmisorNif.P_Transparent = False
        Me.LblEmisorNif.P_ValidOk = False
        Me.LblEmisorNif.Size = New System.Drawing.Size(102, 16)
        Me.LblEmisorNif.TabIndex = 999
        Me.LblEmisorNif.TabStop = False
        '
        'TxtFacturaEmisorNombre
        '
        Me.TxtFacturaEmisorNombre.BackColor = System.Drawing.Color.White
        Me.TxtFacturaEmisorNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFacturaEmisorNombre.Location = New System.Drawing.Point(493, 79)
        Me.TxtFacturaEmisorNombre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtFacturaEmisorNombre.Name = "TxtFacturaEmisorNombre"
        Me.TxtFacturaEmisorNombre.P_AllowDuplicates = True
        Me.TxtFacturaEmisorNombre.P_AllowedChars = Nothing
        Me.TxtFacturaEmisorNombre.P_AsocitedChk = False
        Me.TxtFacturaEmisorNombre.P_CleanValue = CType(0, Short)
        Me.TxtFacturaEmisorNombre.P_CurrentValue = Nothing
        Me.TxtFacturaEmisorNombre.P_DBField = "ibi_eminom"
        Me.TxtFacturaEmisorNombre.P_DBFieldType = 0
        Me.TxtFacturaEmisorNombre.P_DBId = 0
        Me.TxtFacturaEmisorNombre.P_DbTable = Nothing
        Me.TxtFacturaEmisorNombre.P_Decimals = CType(0, Short)
        Me.TxtFacturaEmisorNombre.P_DefaultValue = ""
        Me.TxtFacturaEmisorNombre.P_Enabled = True
        Me.TxtFacturaEmisorNombre.P_Format = CType(1, Short)
        Me.TxtFacturaEmisorNombre.P_IgnoreUpdates = False
        Me.TxtFacturaEmisorNombre.P_IgnoreValidation = False
        Me.TxtFacturaEmisorNombre.P_InitialValue = Nothing
        Me.TxtFacturaEmisorNombre.P_LanguageId = 0
        Me.TxtFacturaEmisorNombre.P_MaxLength = 120
        Me.TxtFacturaEmisorNombre.P_NoSaveIfEmpty = True
        Me.TxtFacturaEmisorNombre.P_NoSaveIfEmptyCaption = "Nombre emisor"
        Me.TxtFacturaEmisorNombre.P_NotifyErrors = True
        Me.TxtFacturaEmisorNombre.P_Readonly = False
        Me.TxtFacturaEmisorNombre.P_SecurityId = 0
        Me.TxtFacturaEmisorNombre.P_SetCaption = False
        Me.TxtFacturaEmisorNombre.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFacturaEmisorNombre.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFacturaEmisorNombre.P_ValidOk = False
        Me.TxtFacturaEmisorNombre.Size = New System.Drawing.Size(382, 20)
        Me.TxtFacturaEmisorNombre.TabIndex = 9
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.Location = New System.Drawing.Point(493, 60)
        Me.ET_C_Label1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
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
        Me.ET_C_Label1.P_Text = "Nombre emisor"
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(127, 16)
        Me.ET_C_Label1.TabIndex = 999
        Me.ET_C_Label1.TabStop = False
        '
        'CmdFacturaOpen
        '
        Me.CmdFacturaOpen.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdFacturaOpen.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdFacturaOpen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdFacturaOpen.Location = New System.Drawing.Point(339, 29)
        Me.CmdFacturaOpen.Name = "CmdFacturaOpen"
        Me.CmdFacturaOpen.P_Cancel = False
        Me.CmdFacturaOpen.P_Enabled = True
        Me.CmdFacturaOpen.P_Image = Nothing
        Me.CmdFacturaOpen.P_ImageIndex = 0
        Me.CmdFacturaOpen.P_ImageNative = CType(resources.GetObject("CmdFacturaOpen.P_ImageNative"), System.Drawing.Image)
        Me.CmdFacturaOpen.P_TabStop = False
        Me.CmdFacturaOpen.P_Text = " "
        Me.CmdFacturaOpen.Size = New System.Drawing.Size(30, 23)
        Me.CmdFacturaOpen.TabIndex = 1020
        Me.CmdFacturaOpen.TabStop = False
        '
        'TxtEntidadSucedidaNombre
        '
        Me.TxtEntidadSucedidaNombre.BackColor = System.Drawing.Color.White
        Me.TxtEntidadSucedidaNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEntidadSucedidaNombre.Location = New System.Drawing.Point(146, 173)
        Me.TxtEntidadSucedidaNombre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtEntidadSucedidaNombre.Name = "TxtEntidadSucedidaNombre"
        Me.TxtEntidadSucedidaNombre.P_AllowDuplicates = True
        Me.TxtEntidadSucedidaNombre.P_AllowedChars = Nothing
        Me.TxtEntidadSucedidaNombre.P_AsocitedChk = False
        Me.TxtEntidadSucedidaNombre.P_CleanValue = CType(0, Short)
        Me.TxtEntidadSucedidaNombre.P_CurrentValue = Nothing
        Me.TxtEntidadSucedidaNombre.P_DBField = "ibi_sucnam"
        Me.TxtEntidadSucedidaNombre.P_DBFieldType = 0
        Me.TxtEntidadSucedidaNombre.P_DBId = 0
        Me.TxtEntidadSucedidaNombre.P_DbTable = Nothing
        Me.TxtEntidadSucedidaNombre.P_Decimals = CType(2, Short)
        Me.TxtEntidadSucedidaNombre.P_DefaultValue = Nothing
        Me.TxtEntidadSucedidaNombre.P_Enabled = True
        Me.TxtEntidadSucedidaNombre.P_Format = CType(1, Short)
        Me.TxtEntidadSucedidaNombre.P_IgnoreUpdates = False
        Me.TxtEntidadSucedidaNombre.P_IgnoreValidation = False
        Me.TxtEntidadSucedidaNombre.P_InitialValue = Nothing
        Me.TxtEntidadSucedidaNombre.P_LanguageId = 0
        Me.TxtEntidadSucedidaNombre.P_MaxLength = 60
        Me.TxtEntidadSucedidaNombre.P_NoSaveIfEmpty = False
        Me.TxtEntidadSucedidaNombre.P_NoSaveIfEmptyCaption = ""
        Me.TxtEntidadSucedidaNombre.P_NotifyErrors = True
        Me.TxtEntidadSucedidaNombre.P_Readonly = False
        Me.TxtEntidadSucedidaNombre.P_SecurityId = 0
        Me.TxtEntidadSucedidaNombre.P_SetCaption = True
        Me.TxtEntidadSucedidaNombre.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtEntidadSucedidaNombre.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtEntidadSucedidaNombre.P_ValidOk = False
        Me.TxtEntidadSucedidaNombre.Size = New System.Drawing.Size(301, 20)
        Me.TxtEntidadSucedidaNombre.TabIndex = 14
        '
        'LblEntidadSucedidaNif
        '
        Me.LblEntidadSucedidaNif.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblEntidadSucedidaNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEntidadSucedidaNif.Location = New System.Drawing.Point(12, 154)
        Me.LblEntidadSucedidaNif.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblEntidadSucedidaNif.Name = "LblEntidadSucedidaNif"
        Me.LblEntidadSucedidaNif.P_AsocitedChk = False
        Me.LblEntidadSucedidaNif.P_CurrentValue = Nothing
        Me.LblEntidadSucedidaNif.P_DBField = Nothing
        Me.LblEntidadSucedidaNif.P_DBFieldType = 0
        Me.LblEntidadSucedidaNif.P_DBId = 0
        Me.LblEntidadSucedidaNif.P_DbTable = Nothing
        Me.LblEntidadSucedidaNif.P_DefaultValue = Nothing
        Me.LblEntidadSucedidaNif.P_Enabled = True
        Me.LblEntidadSucedidaNif.P_IgnoreUpdates = False
        Me.LblEntidadSucedidaNif.P_IgnoreValidation = False
        Me.LblEntidadSucedidaNif.P_InitialValue = Nothing
        Me.LblEntidadSucedidaNif.P_LanguageId = 0
        Me.LblEntidadSucedidaNif.P_MaxLength = 0
        Me.LblEntidadSucedidaNif.P_NoSaveIfEmpty = False
        Me.LblEntidadSucedidaNif.P_NoSaveIfEmptyCaption = Nothing
        Me.LblEntidadSucedidaNif.P_NotifyErrors = True
        Me.LblEntidadSucedidaNif.P_SecurityId = 0
        Me.LblEntidadSucedidaNif.P_SetCaption = False
        Me.LblEntidadSucedidaNif.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblEntidadSucedidaNif.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblEntidadSucedidaNif.P_Text = "Nif Entidad Sucedida"
        Me.LblEntidadSucedidaNif.P_Transparent = False
        Me.LblEntidadSucedidaNif.P_ValidOk = False
        Me.LblEntidadSucedidaNif.Size = New System.Drawing.Size(122, 16)
        Me.LblEntidadSucedidaNif.TabIndex = 1021
        Me.LblEntidadSucedidaNif.TabStop = False
        '
        'TxtEntidadSucedidaNif
        '
        Me.TxtEntidadSucedidaNif.BackColor = System.Drawing.Color.White
        Me.TxtEntidadSucedidaNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEntidadSucedidaNif.Location = New System.Drawing.Point(12, 173)
        Me.TxtEntidadSucedidaNif.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtEntidadSucedidaNif.Name = "TxtEntidadSucedidaNif"
        Me.TxtEntidadSucedidaNif.P_AllowDuplicates = True
        Me.TxtEntidadSucedidaNif.P_AllowedChars = Nothing
        Me.TxtEntidadSucedidaNif.P_AsocitedChk = False
        Me.TxtEntidadSucedidaNif.P_CleanValue = CType(0, Short)
        Me.TxtEntidadSucedidaNif.P_CurrentValue = Nothing
        Me.TxtEntidadSucedidaNif.P_DBField = "ibi_sucnif"
        Me.TxtEntidadSucedidaNif.P_DBFieldType = 0
        Me.TxtEntidadSucedidaNif.P_DBId = 0
        Me.TxtEntidadSucedidaNif.P_DbTable = Nothing
        Me.TxtEntidadSucedidaNif.P_Decimals = CType(0, Short)
        Me.TxtEntidadSucedidaNif.P_DefaultValue = ""
        Me.TxtEntidadSucedidaNif.P_Enabled = True
        Me.TxtEntidadSucedidaNif.P_Format = CType(1, Short)
        Me.TxtEntidadSucedidaNif.P_IgnoreUpdates = False
        Me.TxtEntidadSucedidaNif.P_IgnoreValidation = False
        Me.TxtEntidadSucedidaNif.P_InitialValue = Nothing
        Me.TxtEntidadSucedidaNif.P_LanguageId = 0
        Me.TxtEntidadSucedidaNif.P_MaxLength = 9
        Me.TxtEntidadSucedidaNif.P_NoSaveIfEmpty = False
        Me.TxtEntidadSucedidaNif.P_NoSaveIfEmptyCaption = ""
        Me.TxtEntidadSucedidaNif.P_NotifyErrors = True
        Me.TxtEntidadSucedidaNif.P_Readonly = False
        Me.TxtEntidadSucedidaNif.P_SecurityId = 0
        Me.TxtEntidadSucedidaNif.P_SetCaption = False
        Me.TxtEntidadSucedidaNif.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtEntidadSucedidaNif.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtEntidadSucedidaNif.P_ValidOk = False
        Me.TxtEntidadSucedidaNif.Size = New System.Drawing.Size(128, 20)
        Me.TxtEntidadSucedidaNif.TabIndex = 13
        '
        'LblEntidadSucedidaNombre
        '
        Me.LblEntidadSucedidaNombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblEntidadSucedidaNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEntidadSucedidaNombre.Location = New System.Drawing.Point(146, 154)
        Me.LblEntidadSucedidaNombre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblEntidadSucedidaNombre.Name = "LblEntidadSucedidaNombre"
        Me.LblEntidadSucedidaNombre.P_AsocitedChk = False
        Me.LblEntidadSucedidaNombre.P_CurrentValue = Nothing
        Me.LblEntidadSucedidaNombre.P_DBField = Nothing
        Me.LblEntidadSucedidaNombre.P_DBFieldType = 0
        Me.LblEntidadSucedidaNombre.P_DBId = 0
        Me.LblEntidadSucedidaNombre.P_DbTable = Nothing
        Me.LblEntidadSucedidaNombre.P_DefaultValue = Nothing
        Me.LblEntidadSucedidaNombre.P_Enabled = True
        Me.LblEntidadSucedidaNombre.P_IgnoreUpdates = False
        Me.LblEntidadSucedidaNombre.P_IgnoreValidation = False
        Me.LblEntidadSucedidaNombre.P_InitialValue = Nothing
        Me.LblEntidadSucedidaNombre.P_LanguageId = 0
        Me.LblEntidadSucedidaNombre.P_MaxLength = 0
        Me.LblEntidadSucedidaNombre.P_NoSaveIfEmpty = False
        Me.LblEntidadSucedidaNombre.P_NoSaveIfEmptyCaption = Nothing
        Me.LblEntidadSucedidaNombre.P_NotifyErrors = True
        Me.LblEntidadSucedidaNombre.P_SecurityId = 0
        Me.LblEntidadSucedidaNombre.P_SetCaption = False
        Me.LblEntidadSucedidaNombre.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblEntidadSucedidaNombre.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblEntidadSucedidaNombre.P_Text = "Nombre Entidad Sucedida"
        Me.LblEntidadSucedidaNombre.P_Transparent = False
        Me.LblEntidadSucedidaNombre.P_ValidOk = False
        Me.LblEntidadSucedidaNombre.Size = New System.Drawing.Size(152, 16)
        Me.LblEntidadSucedidaNombre.TabIndex = 1022
        Me.LblEntidadSucedidaNombre.TabStop = False
        '
        'TxtRefExterna
        '
        Me.TxtRefExterna.BackColor = System.Drawing.Color.White
        Me.TxtRefExterna.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRefExterna.Location = New System.Drawing.Point(453, 173)
        Me.TxtRefExterna.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtRefExterna.Name = "TxtRefExterna"
        Me.TxtRefExterna.P_AllowDuplicates = True
        Me.TxtRefExterna.P_AllowedChars = Nothing
        Me.TxtRefExterna.P_AsocitedChk = False
        Me.TxtRefExterna.P_CleanValue = CType(0, Short)
        Me.TxtRefExterna.P_CurrentValue = Nothing
        Me.TxtRefExterna.P_DBField = "ibi_refext"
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
        Me.TxtRefExterna.TabIndex = 15
        '
        'ET_C_Label2
        '
        Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label2.Location = New System.Drawing.Point(453, 154)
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
        Me.ET_C_Label2.TabIndex = 1026
        Me.ET_C_Label2.TabStop = False
        '
        'TxtNumRegistroAcuerdoFacturacion
        '
        Me.TxtNumRegistroAcuerdoFacturacion.BackColor = System.Drawing.Color.White
        Me.TxtNumRegistroAcuerdoFacturacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumRegistroAcuerdoFacturacion.Location = New System.Drawing.Point(664, 173)
        Me.TxtNumRegistroAcuerdoFacturacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtNumRegistroAcuerdoFacturacion.Name = "TxtNumRegistroAcuerdoFacturacion"
        Me.TxtNumRegistroAcuerdoFacturacion.P_AllowDuplicates = True
        Me.TxtNumRegistroAcuerdoFacturacion.P_AllowedChars = Nothing
        Me.TxtNumRegistroAcuerdoFacturacion.P_AsocitedChk = False
        Me.TxtNumRegistroAcuerdoFacturacion.P_CleanValue = CType(0, Short)
        Me.TxtNumRegistroAcuerdoFacturacion.P_CurrentValue = Nothing
        Me.TxtNumRegistroAcuerdoFacturacion.P_DBField = "ibi_regfac"
        Me.TxtNumRegistroAcuerdoFacturacion.P_DBFieldType = 0
        Me.TxtNumRegistroAcuerdoFacturacion.P_DBId = 0
        Me.TxtNumRegistroAcuerdoFacturacion.P_DbTable = Nothing
        Me.TxtNumRegistroAcuerdoFacturacion.P_Decimals = CType(0, Short)
        Me.TxtNumRegistroAcuerdoFacturacion.P_DefaultValue = ""
        Me.TxtNumRegistroAcuerdoFacturacion.P_Enabled = True
        Me.TxtNumRegistroAcuerdoFacturacion.P_Format = CType(1, Short)
        Me.TxtNumRegistroAcuerdoFacturacion.P_IgnoreUpdates = False
        Me.TxtNumRegistroAcuerdoFacturacion.P_IgnoreValidation = False
        Me.TxtNumRegistroAcuerdoFacturacion.P_InitialValue = Nothing
        Me.TxtNumRegistroAcuerdoFacturacion.P_LanguageId = 0
        Me.TxtNumRegistroAcuerdoFacturacion.P_MaxLength = 9
        Me.TxtNumRegistroAcuerdoFacturacion.P_NoSaveIfEmpty = False
        Me.TxtNumRegistroAcuerdoFacturacion.P_NoSaveIfEmptyCaption = ""
        Me.TxtNumRegistroAcuerdoFacturacion.P_NotifyErrors = True
        Me.TxtNumRegistroAcuerdoFacturacion.P_Readonly = False
        Me.TxtNumRegistroAcuerdoFacturacion.P_SecurityId = 0
        Me.TxtNumRegistroAcuerdoFacturacion.P_SetCaption = False
        Me.TxtNumRegistroAcuerdoFacturacion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtNumRegistroAcuerdoFacturacion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtNumRegistroAcuerdoFacturacion.P_ValidOk = False
        Me.TxtNumRegistroAcuerdoFacturacion.Size = New System.Drawing.Size(321, 20)
        Me.TxtNumRegistroAcuerdoFacturacion.TabIndex = 16
        '
        'LblNumRegistroAcuerdoFacturacion
        '
        Me.LblNumRegistroAcuerdoFacturacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblNumRegistroAcuerdoFacturacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumRegistroAcuerdoFacturacion.Location = New System.Drawing.Point(664, 154)
        Me.LblNumRegistroAcuerdoFacturacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblNumRegistroAcuerdoFacturacion.Name = "LblNumRegistroAcuerdoFacturacion"
        Me.LblNumRegistroAcuerdoFacturacion.P_AsocitedChk = False
        Me.LblNumRegistroAcuerdoFacturacion.P_CurrentValue = Nothing
        Me.LblNumRegistroAcuerdoFacturacion.P_DBField = Nothing
        Me.LblNumRegistroAcuerdoFacturacion.P_DBFieldType = 0
        Me.LblNumRegistroAcuerdoFacturacion.P_DBId = 0
        Me.LblNumRegistroAcuerdoFacturacion.P_DbTable = Nothing
        Me.LblNumRegistroAcuerdoFacturacion.P_DefaultValue = Nothing
        Me.LblNumRegistroAcuerdoFacturacion.P_Enabled = True
        Me.LblNumRegistroAcuerdoFacturacion.P_IgnoreUpdates = False
        Me.LblNumRegistroAcuerdoFacturacion.P_IgnoreValidation = False
        Me.LblNumRegistroAcuerdoFacturacion.P_InitialValue = Nothing
        Me.LblNumRegistroAcuerdoFacturacion.P_LanguageId = 0
        Me.LblNumRegistroAcuerdoFacturacion.P_MaxLength = 0
        Me.LblNumRegistroAcuerdoFacturacion.P_NoSaveIfEmpty = False
        Me.LblNumRegistroAcuerdoFacturacion.P_NoSaveIfEmptyCaption = Nothing
        Me.LblNumRegistroAcuerdoFacturacion.P_NotifyErrors = True
        Me.LblNumRegistroAcuerdoFacturacion.P_SecurityId = 0
        Me.LblNumRegistroAcuerdoFacturacion.P_SetCaption = False
        Me.LblNumRegistroAcuerdoFacturacion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblNumRegistroAcuerdoFacturacion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblNumRegistroAcuerdoFacturacion.P_Text = "Num. Registro Acuerdo Facturación"
        Me.LblNumRegistroAcuerdoFacturacion.P_Transparent = False
        Me.LblNumRegistroAcuerdoFacturacion.P_ValidOk = False
        Me.LblNumRegistroAcuerdoFacturacion.Size = New System.Drawing.Size(249, 16)
        Me.LblNumRegistroAcuerdoFacturacion.TabIndex = 1027
        Me.LblNumRegistroAcuerdoFacturacion.TabStop = False
        '
        'Inv_BienInversionEdi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(997, 475)
        Me.Controls.Add(Me.TxtNumRegistroAcuerdoFacturacion)
        Me.Controls.Add(Me.LblNumRegistroAcuerdoFacturacion)
        Me.Controls.Add(Me.TxtRefExterna)
        Me.Controls.Add(Me.ET_C_Label2)
        Me.Controls.Add(Me.TxtEntidadSucedidaNombre)
        Me.Controls.Add(Me.LblEntidadSucedidaNif)
        Me.Controls.Add(Me.TxtEntidadSucedidaNif)
        Me.Controls.Add(Me.LblEntidadSucedidaNombre)
        Me.Controls.Add(Me.CmdFacturaOpen)
        Me.Controls.Add(Me.TxtFacturaEmisorNombre)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Controls.Add(Me.TxtEmisorNif)
        Me.Controls.Add(Me.TxtReceptorRepresentante)
        Me.Controls.Add(Me.LblReceptorRepresentante)
        Me.Controls.Add(Me.LblEmisorTipoDocumentoEx)
        Me.Controls.Add(Me.CboEmisorTipoDocumentoEx)
        Me.Controls.Add(Me.LblEmisorPais)
        Me.Controls.Add(Me.TxtEmisorPais)
        Me.Controls.Add(Me.LblEmisorNif)
        Me.Controls.Add(Me.TxtFacturaNumero)
        Me.Controls.Add(Me.TxtFacturaFecha)
        Me.Controls.Add(Me.LblFacturaFecha)
        Me.Controls.Add(Me.LblFacturaNumero)
        Me.Controls.Add(Me.TxtBienFechaInicio)
        Me.Controls.Add(Me.LblBienFechaInicio)
        Me.Controls.Add(Me.TxtBienEntrega)
        Me.Controls.Add(Me.LblBienEntrega)
        Me.Controls.Add(Me.TxtBienIdentificacion)
        Me.Controls.Add(Me.LblBienIdentificacion)
        Me.Controls.Add(Me.ChkPendienteEnviar)
        Me.Controls.Add(Me.ChkConErrores)
        Me.Controls.Add(Me.LblIncidencias)
        Me.Controls.Add(Me.TxtIncidencias)
        Me.Controls.Add(Me.LblPartesComunicacion)
        Me.Controls.Add(Me.GrdComm)
        Me.Controls.Add(Me.TxtBienRegularizacionEfectuada)
        Me.Controls.Add(Me.LblBienRegularizacionEfectuada)
        Me.Controls.Add(Me.TxtBienRegularizacionAnual)
        Me.Controls.Add(Me.LblBienRegularizacionAnual)
        Me.Controls.Add(Me.TxtBienProrrata)
        Me.Controls.Add(Me.LblBienProrrata)
        Me.Name = "Inv_BienInversionEdi"
        Me.P_DbTable = "Inv_BienInversion"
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
        Me.Text = "Bien de inversión"
        Me.ResumeLayout(False)

    End Sub

End Class
