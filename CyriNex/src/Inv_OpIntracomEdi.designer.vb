Partial Class Inv_OpIntracomEdi
    Inherits QuaneDex.ET_F_Edit

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inv_OpIntracomEdi))
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.ChkPendienteEnviar = New TormeLio.ET_C_CheckBox()
        Me.ChkConErrores = New TormeLio.ET_C_CheckBox()
        Me.LblIncidencias = New TormeLio.ET_C_Label()
        Me.TxtIncidencias = New TormeLio.ET_C_EditBox()
        Me.LblPartesComunicacion = New TormeLio.ET_C_Label()
        Me.GrdComm = New TormeLio.ET_C_GridCmd()
        Me.lblIntracomClaveDeclarado = New TormeLio.ET_C_Label()
        Me.CboIntracomClaveDeclarado = New TormeLio.ET_C_CboDb()
        Me.LblIntracomTipoOperacion = New TormeLio.ET_C_Label()
        Me.CboIntracomTipoOperacion = New TormeLio.ET_C_CboDb()
        Me.LblIntracomPais = New TormeLio.ET_C_Label()
        Me.TxtIntracomPais = New TormeLio.ET_C_DBTextBoxExtended()
        Me.TxtIntracomFacturasDocumentos = New TormeLio.ET_C_TextBox()
        Me.LblIntracomFacturasDocumentos = New TormeLio.ET_C_Label()
        Me.TxtIntracomDireccion = New TormeLio.ET_C_TextBox()
        Me.LblIntracomDireccion = New TormeLio.ET_C_Label()
        Me.TxtIntracomPlazo = New TormeLio.ET_C_TextBox()
        Me.LblIntracomPlazo = New TormeLio.ET_C_Label()
        Me.TxtIntracomDescripcion = New TormeLio.ET_C_TextBox()
        Me.LblIntracomDescripcion = New TormeLio.ET_C_Label()
        Me.TxtEmisorNif = New TormeLio.ET_C_TextBox()
        Me.TxtReceptorRepresentante = New TormeLio.ET_C_TextBox()
        Me.LblReceptorRepresentante = New TormeLio.ET_C_Label()
        Me.LblEmisorTipoDocumentoEx = New TormeLio.ET_C_Label()
        Me.CboEmisorTipoDocumentoEx = New TormeLio.ET_C_CboDb()
        Me.LblEmisorPais = New TormeLio.ET_C_Label()
        Me.TxtEmisorPais = New TormeLio.ET_C_DBTextBoxExtended()
        Me.LblEmisorNif = New TormeLio.ET_C_Label()
        Me.TxtFacturaNumero = New TormeLio.ET_C_TextBox()
        Me.TxtFacturaFecha = New TormeLio.ET_C_Date()
        Me.LblFacturaFecha = New TormeLio.ET_C_Label()
        Me.LblFacturaNumero = New TormeLio.ET_C_Label()
        Me.LblReceptorTipoDocumentoEx = New TormeLio.ET_C_Label()
        Me.CboReceptorTipoDocumentoEx = New TormeLio.ET_C_CboDb()
        Me.LblReceptorPais = New TormeLio.ET_C_Label()
        Me.TxtReceptorPais = New TormeLio.ET_C_DBTextBoxExtended()
        Me.TxtReceptorNombre = New TormeLio.ET_C_TextBox()
        Me.LblReceptorNombre = New TormeLio.ET_C_Label()
        Me.TxtReceptorNif = New TormeLio.ET_C_TextBox()
        Me.LblReceptorNif = New TormeLio.ET_C_Label()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.TxtFacturaEmisorNombre = New TormeLio.ET_C_TextBox()
        Me.CmdFacturaOpen = New TormeLio.ET_C_Button()
        Me.TxtNumRegistroAcuerdoFacturacion = New TormeLio.ET_C_TextBox()
        Me.LblNumRegistroAcuerdoFacturacion = New TormeLio.ET_C_Label()
        Me.TxtRefExterna = New TormeLio.ET_C_TextBox()
        Me.ET_C_Label2 = New TormeLio.ET_C_Label()
        Me.TxtEntidadSucedidaNombre = New TormeLio.ET_C_TextBox()
        Me.LblEntidadSucedidaNif = New TormeLio.ET_C_Label()
        Me.TxtEntidadSucedidaNif = New TormeLio.ET_C_TextBox()
        Me.LblEntidadSucedidaNombre = New TormeLio.ET_C_Label()
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia = New TormeLio.ET_C_CheckBox()
        Me.SuspendLayout()
        '
        'ChkPendienteEnviar
        '
        Me.ChkPendienteEnviar.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkPendienteEnviar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPendienteEnviar.Location = New System.Drawing.Point(348, 408)
        Me.ChkPendienteEnviar.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkPendienteEnviar.Name = "ChkPendienteEnviar"
        Me.ChkPendienteEnviar.P_AsocitedChk = False
        Me.ChkPendienteEnviar.P_CurrentValue = CType(0, Short)
        Me.ChkPendienteEnviar.P_DBField = "iop_pencom"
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
        Me.ChkPendienteEnviar.Size = New System.Drawing.Size(147, 20)
        Me.ChkPendienteEnviar.TabIndex = 1025
        Me.ChkPendienteEnviar.TabStop = False
        '
        'ChkConErrores
        '
        Me.ChkConErrores.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkConErrores.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkConErrores.Location = New System.Drawing.Point(101, 410)
        Me.ChkConErrores.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkConErrores.Name = "ChkConErrores"
        Me.ChkConErrores.P_AsocitedChk = False
        Me.ChkConErrores.P_CurrentValue = CType(0, Short)
        Me.ChkConErrores.P_DBField = "iop_errfor"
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
        Me.ChkConErrores.TabIndex = 1024
        Me.ChkConErrores.TabStop = False
        '
        'LblIncidencias
        '
        Me.LblIncidencias.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblIncidencias.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIncidencias.Location = New System.Drawing.Point(14, 412)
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
        Me.TxtIncidencias.Location = New System.Drawing.Point(14, 431)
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
        Me.TxtIncidencias.Size = New System.Drawing.Size(481, 82)
        Me.TxtIncidencias.TabIndex = 1023
        '
        'LblPartesComunicacion
        '
        Me.LblPartesComunicacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblPartesComunicacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPartesComunicacion.Location = New System.Drawing.Point(14, 248)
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
        Me.GrdComm.Location = New System.Drawing.Point(14, 268)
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
        Me.GrdComm.TabIndex = 18
        '
        'lblIntracomClaveDeclarado
        '
        Me.lblIntracomClaveDeclarado.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblIntracomClaveDeclarado.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntracomClaveDeclarado.Location = New System.Drawing.Point(563, 12)
        Me.lblIntracomClaveDeclarado.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblIntracomClaveDeclarado.Name = "lblIntracomClaveDeclarado"
        Me.lblIntracomClaveDeclarado.P_AsocitedChk = False
        Me.lblIntracomClaveDeclarado.P_CurrentValue = Nothing
        Me.lblIntracomClaveDeclarado.P_DBField = Nothing
        Me.lblIntracomClaveDeclarado.P_DBFieldType = 0
        Me.lblIntracomClaveDeclarado.P_DBId = 0
        Me.lblIntracomClaveDeclarado.P_DbTable = Nothing
        Me.lblIntracomClaveDeclarado.P_DefaultValue = Nothing
        Me.lblIntracomClaveDeclarado.P_Enabled = True
        Me.lblIntracomClaveDeclarado.P_IgnoreUpdates = False
        Me.lblIntracomClaveDeclarado.P_IgnoreValidation = False
        Me.lblIntracomClaveDeclarado.P_InitialValue = Nothing
        Me.lblIntracomClaveDeclarado.P_LanguageId = 0
        Me.lblIntracomClaveDeclarado.P_MaxLength = 0
        Me.lblIntracomClaveDeclarado.P_NoSaveIfEmpty = False
        Me.lblIntracomClaveDeclarado.P_NoSaveIfEmptyCaption = Nothing
        Me.lblIntracomClaveDeclarado.P_NotifyErrors = True
        Me.lblIntracomClaveDeclarado.P_SecurityId = 0
        Me.lblIntracomClaveDeclarado.P_SetCaption = False
        Me.lblIntracomClaveDeclarado.P_StaticBackColor = System.Drawing.Color.Empty
        Me.lblIntracomClaveDeclarado.P_StaticForeColor = System.Drawing.Color.Empty
        Me.lblIntracomClaveDeclarado.P_Text = "Clave operaciones"
        Me.lblIntracomClaveDeclarado.P_Transparent = False
        Me.lblIntracomClaveDeclarado.P_ValidOk = False
        Me.lblIntracomClaveDeclarado.Size = New System.Drawing.Size(119, 16)
        Me.lblIntracomClaveDeclarado.TabIndex = 999
        Me.lblIntracomClaveDeclarado.TabStop = False
        '
        'CboIntracomClaveDeclarado
        '
        Me.CboIntracomClaveDeclarado.BackColor = System.Drawing.Color.White
        Me.CboIntracomClaveDeclarado.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboIntracomClaveDeclarado.Location = New System.Drawing.Point(563, 31)
        Me.CboIntracomClaveDeclarado.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CboIntracomClaveDeclarado.Name = "CboIntracomClaveDeclarado"
        Me.CboIntracomClaveDeclarado.P_AddEmptyValue = False
        Me.CboIntracomClaveDeclarado.P_AsocitedChk = False
        Me.CboIntracomClaveDeclarado.P_CurrentText = Nothing
        Me.CboIntracomClaveDeclarado.P_CurrentValue = Nothing
        Me.CboIntracomClaveDeclarado.P_DBComboTable = Nothing
        Me.CboIntracomClaveDeclarado.P_DBField = "iop_stl_id"
        Me.CboIntracomClaveDeclarado.P_DBFieldType = 0
        Me.CboIntracomClaveDeclarado.P_DBId = 0
        Me.CboIntracomClaveDeclarado.P_DbTable = Nothing
        Me.CboIntracomClaveDeclarado.P_DefaultValue = Nothing
        Me.CboIntracomClaveDeclarado.P_Enabled = True
        Me.CboIntracomClaveDeclarado.P_IgnoreUpdates = False
        Me.CboIntracomClaveDeclarado.P_IgnoreValidation = False
        Me.CboIntracomClaveDeclarado.P_InitialValue = Nothing
        Me.CboIntracomClaveDeclarado.P_LanguageId = 0
        Me.CboIntracomClaveDeclarado.P_ManualReset = True
        Me.CboIntracomClaveDeclarado.P_MaxLength = 0
        Me.CboIntracomClaveDeclarado.P_NoSaveIfEmpty = True
        Me.CboIntracomClaveDeclarado.P_NoSaveIfEmptyCaption = "Clave de operaciones"
        Me.CboIntracomClaveDeclarado.P_NotifyErrors = True
        Me.CboIntracomClaveDeclarado.P_SecurityId = 0
        Me.CboIntracomClaveDeclarado.P_SetCaption = False
        Me.CboIntracomClaveDeclarado.P_SourceOkToAdd = False
        Me.CboIntracomClaveDeclarado.P_SourceSQL = ""
        Me.CboIntracomClaveDeclarado.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboIntracomClaveDeclarado.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboIntracomClaveDeclarado.P_ValidOk = False
        Me.CboIntracomClaveDeclarado.Size = New System.Drawing.Size(203, 21)
        Me.CboIntracomClaveDeclarado.TabIndex = 3
        '
        'LblIntracomTipoOperacion
        '
        Me.LblIntracomTipoOperacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblIntracomTipoOperacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIntracomTipoOperacion.Location = New System.Drawing.Point(397, 13)
        Me.LblIntracomTipoOperacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblIntracomTipoOperacion.Name = "LblIntracomTipoOperacion"
        Me.LblIntracomTipoOperacion.P_AsocitedChk = False
        Me.LblIntracomTipoOperacion.P_CurrentValue = Nothing
        Me.LblIntracomTipoOperacion.P_DBField = Nothing
        Me.LblIntracomTipoOperacion.P_DBFieldType = 0
        Me.LblIntracomTipoOperacion.P_DBId = 0
        Me.LblIntracomTipoOperacion.P_DbTable = Nothing
        Me.LblIntracomTipoOperacion.P_DefaultValue = Nothing
        Me.LblIntracomTipoOperacion.P_Enabled = True
        Me.LblIntracomTipoOperacion.P_IgnoreUpdates = False
        Me.LblIntracomTipoOperacion.P_IgnoreValidation = False
        Me.LblIntracomTipoOperacion.P_InitialValue = Nothing
        Me.LblIntracomTipoOperacion.P_LanguageId = 0
        Me.LblIntracomTipoOperacion.P_MaxLength = 0
        Me.LblIntracomTipoOperacion.P_NoSaveIfEmpty = False
        Me.LblIntracomTipoOperacion.P_NoSaveIfEmptyCaption = Nothing
        Me.LblIntracomTipoOperacion.P_NotifyErrors = True
        Me.LblIntracomTipoOperacion.P_SecurityId = 0
        Me.LblIntracomTipoOperacion.P_SetCaption = False
        Me.LblIntracomTipoOperacion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblIntracomTipoOperacion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblIntracomTipoOperacion.P_Text = "Tipo"
        Me.LblIntracomTipoOperacion.P_Transparent = False
        Me.LblIntracomTipoOperacion.P_ValidOk = False
        Me.LblIntracomTipoOperacion.Size = New System.Drawing.Size(57, 16)
        Me.LblIntracomTipoOperacion.TabIndex = 999
        Me.LblIntracomTipoOperacion.TabStop = False
        '
        'CboIntracomTipoOperacion
        '
        Me.CboIntracomTipoOperacion.BackColor = System.Drawing.Color.White
        Me.CboIntracomTipoOperacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboIntracomTipoOperacion.Location = New System.Drawing.Point(397, 31)
        Me.CboIntracomTipoOperacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CboIntracomTipoOperacion.Name = "CboIntracomTipoOperacion"
        Me.CboIntracomTipoOperacion.P_AddEmptyValue = False
        Me.CboIntracomTipoOperacion.P_AsocitedChk = False
        Me.CboIntracomTipoOperacion.P_CurrentText = Nothing
        Me.CboIntracomTipoOperacion.P_CurrentValue = Nothing
        Me.CboIntracomTipoOperacion.P_DBComboTable = Nothing
        Me.CboIntracomTipoOperacion.P_DBField = "iop_stz_id"
        Me.CboIntracomTipoOperacion.P_DBFieldType = 0
        Me.CboIntracomTipoOperacion.P_DBId = 0
        Me.CboIntracomTipoOperacion.P_DbTable = Nothing
        Me.CboIntracomTipoOperacion.P_DefaultValue = Nothing
        Me.CboIntracomTipoOperacion.P_Enabled = True
        Me.CboIntracomTipoOperacion.P_IgnoreUpdates = False
        Me.CboIntracomTipoOperacion.P_IgnoreValidation = False
        Me.CboIntracomTipoOperacion.P_InitialValue = Nothing
        Me.CboIntracomTipoOperacion.P_LanguageId = 0
        Me.CboIntracomTipoOperacion.P_ManualReset = True
        Me.CboIntracomTipoOperacion.P_MaxLength = 0
        Me.CboIntracomTipoOperacion.P_NoSaveIfEmpty = True
        Me.CboIntracomTipoOperacion.P_NoSaveIfEmptyCaption = "Tipo de operación"
        Me.CboIntracomTipoOperacion.P_NotifyErrors = True
        Me.CboIntracomTipoOperacion.P_SecurityId = 0
        Me.CboIntracomTipoOperacion.P_SetCaption = False
        Me.CboIntracomTipoOperacion.P_SourceOkToAdd = False
        Me.CboIntracomTipoOperacion.P_SourceSQL = ""
        Me.CboIntracomTipoOperacion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboIntracomTipoOperacion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboIntracomTipoOperacion.P_ValidOk = False
        Me.CboIntracomTipoOperacion.Size = New System.Drawing.Size(160, 21)
        Me.CboIntracomTipoOperacion.TabIndex = 2
        '
        'LblIntracomPais
        '
        Me.LblIntracomPais.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblIntracomPais.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIntracomPais.Location = New System.Drawing.Point(772, 13)
        Me.LblIntracomPais.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblIntracomPais.Name = "LblIntracomPais"
        Me.LblIntracomPais.P_AsocitedChk = False
        Me.LblIntracomPais.P_CurrentValue = Nothing
        Me.LblIntracomPais.P_DBField = Nothing
        Me.LblIntracomPais.P_DBFieldType = 0
        Me.LblIntracomPais.P_DBId = 0
        Me.LblIntracomPais.P_DbTable = Nothing
        Me.LblIntracomPais.P_DefaultValue = Nothing
        Me.LblIntracomPais.P_Enabled = True
        Me.LblIntracomPais.P_IgnoreUpdates = False
        Me.LblIntracomPais.P_IgnoreValidation = False
        Me.LblIntracomPais.P_InitialValue = Nothing
        Me.LblIntracomPais.P_LanguageId = 0
        Me.LblIntracomPais.P_MaxLength = 0
        Me.LblIntracomPais.P_NoSaveIfEmpty = False
        Me.LblIntracomPais.P_NoSaveIfEmptyCaption = Nothing
        Me.LblIntracomPais.P_NotifyErrors = True
        Me.LblIntracomPais.P_SecurityId = 0
        Me.LblIntracomPais.P_SetCaption = False
        Me.LblIntracomPais.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblIntracomPais.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblIntracomPais.P_Text = "Pais estado miembro"
        Me.LblIntracomPais.P_Transparent = False
        Me.LblIntracomPais.P_ValidOk = False
        Me.LblIntracomPais.Size = New System.Drawing.Size(125, 16)
        Me.LblIntracomPais.TabIndex = 999
        Me.LblIntracomPais.TabStop = False
        '
        'TxtIntracomPais
        '
        Me.TxtIntracomPais.BackColor = System.Drawing.Color.White
        Me.TxtIntracomPais.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntracomPais.Location = New System.Drawing.Point(772, 32)
        Me.TxtIntracomPais.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtIntracomPais.Name = "TxtIntracomPais"
        Me.TxtIntracomPais.P_AsocitedChk = False
        Me.TxtIntracomPais.P_CleanValue = 0
        Me.TxtIntracomPais.P_CleanValueExtended = 0
        Me.TxtIntracomPais.P_CurrentText = Nothing
        Me.TxtIntracomPais.P_CurrentTextExtended = Nothing
        Me.TxtIntracomPais.P_CurrentValue = Nothing
        Me.TxtIntracomPais.P_DBField = "iop_ge1_id"
        Me.TxtIntracomPais.P_DBFieldType = 0
        Me.TxtIntracomPais.P_DBId = 0
        Me.TxtIntracomPais.P_DbTable = Nothing
        Me.TxtIntracomPais.P_Decimals = CType(0, Short)
        Me.TxtIntracomPais.P_DecimalsExtended = CType(0, Short)
        Me.TxtIntracomPais.P_DefaultValue = Nothing
        Me.TxtIntracomPais.P_DontCleanSourceTables = False
        Me.TxtIntracomPais.P_EditForm = Nothing
        Me.TxtIntracomPais.P_EditFormAssembly = Nothing
        Me.TxtIntracomPais.P_Enabled = True
        Me.TxtIntracomPais.P_Format = CType(1, Short)
        Me.TxtIntracomPais.P_FormatExtended = CType(1, Short)
        Me.TxtIntracomPais.P_GrdColumnWidths = New Integer(5) {}
        Me.TxtIntracomPais.P_IgnoreUpdates = False
        Me.TxtIntracomPais.P_IgnoreValidation = False
        Me.TxtIntracomPais.P_InitialValue = Nothing
        Me.TxtIntracomPais.P_LanguageId = 0
        Me.TxtIntracomPais.P_LeftPanelWidth = 45
        Me.TxtIntracomPais.P_MaxLength = 0
        Me.TxtIntracomPais.P_MaxLengthExtended = 0
        Me.TxtIntracomPais.P_MultiSelect = False
        Me.TxtIntracomPais.P_NoSaveIfEmpty = True
        Me.TxtIntracomPais.P_NoSaveIfEmptyCaption = "País estado miembro"
        Me.TxtIntracomPais.P_NotifyErrors = True
        Me.TxtIntracomPais.P_Readonly = False
        Me.TxtIntracomPais.P_SecurityId = 0
        Me.TxtIntracomPais.P_SetCaption = False
        Me.TxtIntracomPais.P_SourceFieldHeaders = New String() {"Código", "Nombre"}
        Me.TxtIntracomPais.P_SourceFieldID = "ge1_id"
        Me.TxtIntracomPais.P_SourceFields = New String() {"ge1_iso", "ge1_name1"}
        Me.TxtIntracomPais.P_SourceFilter = ""
        Me.TxtIntracomPais.P_SourceFilterActive = ""
        Me.TxtIntracomPais.P_SourceOkToAdd = False
        Me.TxtIntracomPais.P_SourceTable = "geo_Country"
        Me.TxtIntracomPais.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtIntracomPais.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtIntracomPais.P_TmpTable = Nothing
        Me.TxtIntracomPais.P_ValidOk = False
        Me.TxtIntracomPais.Size = New System.Drawing.Size(208, 20)
        Me.TxtIntracomPais.TabIndex = 4
        '
        'TxtIntracomFacturasDocumentos
        '
        Me.TxtIntracomFacturasDocumentos.BackColor = System.Drawing.Color.White
        Me.TxtIntracomFacturasDocumentos.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntracomFacturasDocumentos.Location = New System.Drawing.Point(85, 173)
        Me.TxtIntracomFacturasDocumentos.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtIntracomFacturasDocumentos.Name = "TxtIntracomFacturasDocumentos"
        Me.TxtIntracomFacturasDocumentos.P_AllowDuplicates = True
        Me.TxtIntracomFacturasDocumentos.P_AllowedChars = Nothing
        Me.TxtIntracomFacturasDocumentos.P_AsocitedChk = False
        Me.TxtIntracomFacturasDocumentos.P_CleanValue = CType(0, Short)
        Me.TxtIntracomFacturasDocumentos.P_CurrentValue = Nothing
        Me.TxtIntracomFacturasDocumentos.P_DBField = "iop_docs"
        Me.TxtIntracomFacturasDocumentos.P_DBFieldType = 0
        Me.TxtIntracomFacturasDocumentos.P_DBId = 0
        Me.TxtIntracomFacturasDocumentos.P_DbTable = Nothing
        Me.TxtIntracomFacturasDocumentos.P_Decimals = CType(0, Short)
        Me.TxtIntracomFacturasDocumentos.P_DefaultValue = ""
        Me.TxtIntracomFacturasDocumentos.P_Enabled = True
        Me.TxtIntracomFacturasDocumentos.P_Format = CType(0, Short)
        Me.TxtIntracomFacturasDocumentos.P_IgnoreUpdates = False
        Me.TxtIntracomFacturasDocumentos.P_IgnoreValidation = False
        Me.TxtIntracomFacturasDocumentos.P_InitialValue = Nothing
        Me.TxtIntracomFacturasDocumentos.P_LanguageId = 0
        Me.TxtIntracomFacturasDocumentos.P_MaxLength = 150
        Me.TxtIntracomFacturasDocumentos.P_NoSaveIfEmpty = False
        Me.TxtIntracomFacturasDocumentos.P_NoSaveIfEmptyCaption = "Facturas o documentos"
        Me.TxtIntracomFacturasDocumentos.P_NotifyErrors = True
        Me.TxtIntracomFacturasDocumentos.P_Readonly = False
        Me.TxtIntracomFacturasDocumentos.P_SecurityId = 0
        Me.TxtIntracomFacturasDocumentos.P_SetCaption = False
        Me.TxtIntracomFacturasDocumentos.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtIntracomFacturasDocumentos.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtIntracomFacturasDocumentos.P_ValidOk = False
        Me.TxtIntracomFacturasDocumentos.Size = New System.Drawing.Size(895, 20)
        Me.TxtIntracomFacturasDocumentos.TabIndex = 15
        '
        'LblIntracomFacturasDocumentos
        '
        Me.LblIntracomFacturasDocumentos.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblIntracomFacturasDocumentos.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIntracomFacturasDocumentos.Location = New System.Drawing.Point(85, 154)
        Me.LblIntracomFacturasDocumentos.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblIntracomFacturasDocumentos.Name = "LblIntracomFacturasDocumentos"
        Me.LblIntracomFacturasDocumentos.P_AsocitedChk = False
        Me.LblIntracomFacturasDocumentos.P_CurrentValue = Nothing
        Me.LblIntracomFacturasDocumentos.P_DBField = Nothing
        Me.LblIntracomFacturasDocumentos.P_DBFieldType = 0
        Me.LblIntracomFacturasDocumentos.P_DBId = 0
        Me.LblIntracomFacturasDocumentos.P_DbTable = Nothing
        Me.LblIntracomFacturasDocumentos.P_DefaultValue = Nothing
        Me.LblIntracomFacturasDocumentos.P_Enabled = True
        Me.LblIntracomFacturasDocumentos.P_IgnoreUpdates = False
        Me.LblIntracomFacturasDocumentos.P_IgnoreValidation = False
        Me.LblIntracomFacturasDocumentos.P_InitialValue = Nothing
        Me.LblIntracomFacturasDocumentos.P_LanguageId = 0
        Me.LblIntracomFacturasDocumentos.P_MaxLength = 0
        Me.LblIntracomFacturasDocumentos.P_NoSaveIfEmpty = False
        Me.LblIntracomFacturasDocumentos.P_NoSaveIfEmptyCaption = Nothing
        Me.LblIntracomFacturasDocumentos.P_NotifyErrors = True
        Me.LblIntracomFacturasDocumentos.P_SecurityId = 0
        Me.LblIntracomFacturasDocumentos.P_SetCaption = False
        Me.LblIntracomFacturasDocumentos.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblIntracomFacturasDocumentos.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblIntracomFacturasDocumentos.P_Text = "Facturas o documentos"
        Me.LblIntracomFacturasDocumentos.P_Transparent = False
        Me.LblIntracomFacturasDocumentos.P_ValidOk = False
        Me.LblIntracomFacturasDocumentos.Size = New System.Drawing.Size(152, 16)
        Me.LblIntracomFacturasDocumentos.TabIndex = 999
        Me.LblIntracomFacturasDocumentos.TabStop = False
        '
        'TxtIntracomDireccion
        '
        Me.TxtIntracomDireccion.BackColor = System.Drawing.Color.White
        Me.TxtIntracomDireccion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntracomDireccion.Location = New System.Drawing.Point(14, 220)
        Me.TxtIntracomDireccion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtIntracomDireccion.Name = "TxtIntracomDireccion"
        Me.TxtIntracomDireccion.P_AllowDuplicates = True
        Me.TxtIntracomDireccion.P_AllowedChars = Nothing
        Me.TxtIntracomDireccion.P_AsocitedChk = False
        Me.TxtIntracomDireccion.P_CleanValue = CType(0, Short)
        Me.TxtIntracomDireccion.P_CurrentValue = Nothing
        Me.TxtIntracomDireccion.P_DBField = "iop_addres"
        Me.TxtIntracomDireccion.P_DBFieldType = 0
        Me.TxtIntracomDireccion.P_DBId = 0
        Me.TxtIntracomDireccion.P_DbTable = Nothing
        Me.TxtIntracomDireccion.P_Decimals = CType(0, Short)
        Me.TxtIntracomDireccion.P_DefaultValue = ""
        Me.TxtIntracomDireccion.P_Enabled = True
        Me.TxtIntracomDireccion.P_Format = CType(0, Short)
        Me.TxtIntracomDireccion.P_IgnoreUpdates = False
        Me.TxtIntracomDireccion.P_IgnoreValidation = False
        Me.TxtIntracomDireccion.P_InitialValue = Nothing
        Me.TxtIntracomDireccion.P_LanguageId = 0
        Me.TxtIntracomDireccion.P_MaxLength = 120
        Me.TxtIntracomDireccion.P_NoSaveIfEmpty = False
        Me.TxtIntracomDireccion.P_NoSaveIfEmptyCaption = "Facturas o documentos"
        Me.TxtIntracomDireccion.P_NotifyErrors = True
        Me.TxtIntracomDireccion.P_Readonly = False
        Me.TxtIntracomDireccion.P_SecurityId = 0
        Me.TxtIntracomDireccion.P_SetCaption = False
        Me.TxtIntracomDireccion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtIntracomDireccion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtIntracomDireccion.P_ValidOk = False
        Me.TxtIntracomDireccion.Size = New System.Drawing.Size(440, 20)
        Me.TxtIntracomDireccion.TabIndex = 16
        '
        'LblIntracomDireccion
        '
        Me.LblIntracomDireccion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblIntracomDireccion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIntracomDireccion.Location = New System.Drawing.Point(14, 201)
        Me.LblIntracomDireccion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblIntracomDireccion.Name = "LblIntracomDireccion"
        Me.LblIntracomDireccion.P_AsocitedChk = False
        Me.LblIntracomDireccion.P_CurrentValue = Nothing
        Me.LblIntracomDireccion.P_DBField = Nothing
        Me.LblIntracomDireccion.P_DBFieldType = 0
        Me.LblIntracomDireccion.P_DBId = 0
        Me.LblIntracomDireccion.P_DbTable = Nothing
        Me.LblIntracomDireccion.P_DefaultValue = Nothing
        Me.LblIntracomDireccion.P_Enabled = True
        Me.LblIntracomDireccion.P_IgnoreUpdates = False
        Me.LblIntracomDireccion.P_IgnoreValidation = False
        Me.LblIntracomDireccion.P_InitialValue = Nothing
        Me.LblIntracomDireccion.P_LanguageId = 0
        Me.LblIntracomDireccion.P_MaxLength = 0
        Me.LblIntracomDireccion.P_NoSaveIfEmpty = False
        Me.LblIntracomDireccion.P_NoSaveIfEmptyCaption = Nothing
        Me.LblIntracomDireccion.P_NotifyErrors = True
        Me.LblIntracomDireccion.P_SecurityId = 0
        Me.LblIntracomDireccion.P_SetCaption = False
        Me.LblIntracomDireccion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblIntracomDireccion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblIntracomDireccion.P_Text = "Dirección del operador"
        Me.LblIntracomDireccion.P_Transparent = False
        Me.LblIntracomDireccion.P_ValidOk = False
        Me.LblIntracomDireccion.Size = New System.Drawing.Size(152, 16)
        Me.LblIntracomDireccion.TabIndex = 999
        Me.LblIntracomDireccion.TabStop = False
        '
        'TxtIntracomPlazo
        '
        Me.TxtIntracomPlazo.BackColor = System.Drawing.Color.White
        Me.TxtIntracomPlazo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntracomPlazo.Location = New System.Drawing.Point(14, 173)
        Me.TxtIntracomPlazo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtIntracomPlazo.Name = "TxtIntracomPlazo"
        Me.TxtIntracomPlazo.P_AllowDuplicates = True
        Me.TxtIntracomPlazo.P_AllowedChars = Nothing
        Me.TxtIntracomPlazo.P_AsocitedChk = False
        Me.TxtIntracomPlazo.P_CleanValue = CType(0, Short)
        Me.TxtIntracomPlazo.P_CurrentValue = Nothing
        Me.TxtIntracomPlazo.P_DBField = "iop_plazo"
        Me.TxtIntracomPlazo.P_DBFieldType = 0
        Me.TxtIntracomPlazo.P_DBId = 0
        Me.TxtIntracomPlazo.P_DbTable = Nothing
        Me.TxtIntracomPlazo.P_Decimals = CType(0, Short)
        Me.TxtIntracomPlazo.P_DefaultValue = Nothing
        Me.TxtIntracomPlazo.P_Enabled = True
        Me.TxtIntracomPlazo.P_Format = CType(4, Short)
        Me.TxtIntracomPlazo.P_IgnoreUpdates = False
        Me.TxtIntracomPlazo.P_IgnoreValidation = False
        Me.TxtIntracomPlazo.P_InitialValue = Nothing
        Me.TxtIntracomPlazo.P_LanguageId = 0
        Me.TxtIntracomPlazo.P_MaxLength = 3
        Me.TxtIntracomPlazo.P_NoSaveIfEmpty = False
        Me.TxtIntracomPlazo.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtIntracomPlazo.P_NotifyErrors = True
        Me.TxtIntracomPlazo.P_Readonly = False
        Me.TxtIntracomPlazo.P_SecurityId = 0
        Me.TxtIntracomPlazo.P_SetCaption = False
        Me.TxtIntracomPlazo.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtIntracomPlazo.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtIntracomPlazo.P_ValidOk = False
        Me.TxtIntracomPlazo.Size = New System.Drawing.Size(65, 20)
        Me.TxtIntracomPlazo.TabIndex = 14
        '
        'LblIntracomPlazo
        '
        Me.LblIntracomPlazo.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblIntracomPlazo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIntracomPlazo.Location = New System.Drawing.Point(14, 155)
        Me.LblIntracomPlazo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblIntracomPlazo.Name = "LblIntracomPlazo"
        Me.LblIntracomPlazo.P_AsocitedChk = False
        Me.LblIntracomPlazo.P_CurrentValue = Nothing
        Me.LblIntracomPlazo.P_DBField = Nothing
        Me.LblIntracomPlazo.P_DBFieldType = 0
        Me.LblIntracomPlazo.P_DBId = 0
        Me.LblIntracomPlazo.P_DbTable = Nothing
        Me.LblIntracomPlazo.P_DefaultValue = Nothing
        Me.LblIntracomPlazo.P_Enabled = True
        Me.LblIntracomPlazo.P_IgnoreUpdates = False
        Me.LblIntracomPlazo.P_IgnoreValidation = False
        Me.LblIntracomPlazo.P_InitialValue = Nothing
        Me.LblIntracomPlazo.P_LanguageId = 0
        Me.LblIntracomPlazo.P_MaxLength = 0
        Me.LblIntracomPlazo.P_NoSaveIfEmpty = False
        Me.LblIntracomPlazo.P_NoSaveIfEmptyCaption = Nothing
        Me.LblIntracomPlazo.P_NotifyErrors = True
        Me.LblIntracomPlazo.P_SecurityId = 0
        Me.LblIntracomPlazo.P_SetCaption = False
        Me.LblIntracomPlazo.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblIntracomPlazo.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblIntracomPlazo.P_Text = "Plazo"
        Me.LblIntracomPlazo.P_Transparent = False
        Me.LblIntracomPlazo.P_ValidOk = False
        Me.LblIntracomPlazo.Size = New System.Drawing.Size(61, 16)
        Me.LblIntracomPlazo.TabIndex = 999
        Me.LblIntracomPlazo.TabStop = False
        '
        'TxtIntracomDescripcion
        '
        Me.TxtIntracomDescripcion.BackColor = System.Drawing.Color.White
        Me.TxtIntracomDescripcion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntracomDescripcion.Location = New System.Drawing.Point(460, 220)
        Me.TxtIntracomDescripcion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtIntracomDescripcion.Name = "TxtIntracomDescripcion"
        Me.TxtIntracomDescripcion.P_AllowDuplicates = True
        Me.TxtIntracomDescripcion.P_AllowedChars = Nothing
        Me.TxtIntracomDescripcion.P_AsocitedChk = False
        Me.TxtIntracomDescripcion.P_CleanValue = CType(0, Short)
        Me.TxtIntracomDescripcion.P_CurrentValue = Nothing
        Me.TxtIntracomDescripcion.P_DBField = "iop_descri"
        Me.TxtIntracomDescripcion.P_DBFieldType = 0
        Me.TxtIntracomDescripcion.P_DBId = 0
        Me.TxtIntracomDescripcion.P_DbTable = Nothing
        Me.TxtIntracomDescripcion.P_Decimals = CType(0, Short)
        Me.TxtIntracomDescripcion.P_DefaultValue = ""
        Me.TxtIntracomDescripcion.P_Enabled = True
        Me.TxtIntracomDescripcion.P_Format = CType(0, Short)
        Me.TxtIntracomDescripcion.P_IgnoreUpdates = False
        Me.TxtIntracomDescripcion.P_IgnoreValidation = False
        Me.TxtIntracomDescripcion.P_InitialValue = Nothing
        Me.TxtIntracomDescripcion.P_LanguageId = 0
        Me.TxtIntracomDescripcion.P_MaxLength = 40
        Me.TxtIntracomDescripcion.P_NoSaveIfEmpty = False
        Me.TxtIntracomDescripcion.P_NoSaveIfEmptyCaption = "Descripción de los bienes"
        Me.TxtIntracomDescripcion.P_NotifyErrors = True
        Me.TxtIntracomDescripcion.P_Readonly = False
        Me.TxtIntracomDescripcion.P_SecurityId = 0
        Me.TxtIntracomDescripcion.P_SetCaption = False
        Me.TxtIntracomDescripcion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtIntracomDescripcion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtIntracomDescripcion.P_ValidOk = False
        Me.TxtIntracomDescripcion.Size = New System.Drawing.Size(520, 20)
        Me.TxtIntracomDescripcion.TabIndex = 17
        '
        'LblIntracomDescripcion
        '
        Me.LblIntracomDescripcion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblIntracomDescripcion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIntracomDescripcion.Location = New System.Drawing.Point(460, 201)
        Me.LblIntracomDescripcion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblIntracomDescripcion.Name = "LblIntracomDescripcion"
        Me.LblIntracomDescripcion.P_AsocitedChk = False
        Me.LblIntracomDescripcion.P_CurrentValue = Nothing
        Me.LblIntracomDescripcion.P_DBField = Nothing
        Me.LblIntracomDescripcion.P_DBFieldType = 0
        Me.LblIntracomDescripcion.P_DBId = 0
        Me.LblIntracomDescripcion.P_DbTable = Nothing
        Me.LblIntracomDescripcion.P_DefaultValue = Nothing
        Me.LblIntracomDescripcion.P_Enabled = True
        Me.LblIntracomDescripcion.P_IgnoreUpdates = False
        Me.LblIntracomDescripcion.P_IgnoreValidation = False
        Me.LblIntracomDescripcion.P_InitialValue = Nothing
        Me.LblIntracomDescripcion.P_LanguageId = 0
        Me.LblIntracomDescripcion.P_MaxLength = 0
        Me.LblIntracomDescripcion.P_NoSaveIfEmpty = False
        Me.LblIntracomDescripcion.P_NoSaveIfEmptyCaption = Nothing
        Me.LblIntracomDescripcion.P_NotifyErrors = True
        Me.LblIntracomDescripcion.P_SecurityId = 0
        Me.LblIntracomDescripcion.P_SetCaption = False
        Me.LblIntracomDescripcion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblIntracomDescripcion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblIntracomDescripcion.P_Text = "Descripción de los bienes"
        Me.LblIntracomDescripcion.P_Transparent = False
        Me.LblIntracomDescripcion.P_ValidOk = False
        Me.LblIntracomDescripcion.Size = New System.Drawing.Size(152, 16)
        Me.LblIntracomDescripcion.TabIndex = 999
        Me.LblIntracomDescripcion.TabStop = False
        '
        'TxtEmisorNif
        '
        Me.TxtEmisorNif.BackColor = System.Drawing.Color.White
        Me.TxtEmisorNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmisorNif.Location = New System.Drawing.Point(375, 80)
        Me.TxtEmisorNif.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtEmisorNif.Name = "TxtEmisorNif"
        Me.TxtEmisorNif.P_AllowDuplicates = True
        Me.TxtEmisorNif.P_AllowedChars = Nothing
        Me.TxtEmisorNif.P_AsocitedChk = False
        Me.TxtEmisorNif.P_CleanValue = CType(0, Short)
        Me.TxtEmisorNif.P_CurrentValue = Nothing
        Me.TxtEmisorNif.P_DBField = "iop_eminif"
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
        Me.TxtEmisorNif.Size = New System.Drawing.Size(111, 20)
        Me.TxtEmisorNif.TabIndex = 7
        '
        'TxtReceptorRepresentante
        '
        Me.TxtReceptorRepresentante.BackColor = System.Drawing.Color.White
        Me.TxtReceptorRepresentante.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReceptorRepresentante.Location = New System.Drawing.Point(876, 80)
        Me.TxtReceptorRepresentante.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtReceptorRepresentante.Name = "TxtReceptorRepresentante"
        Me.TxtReceptorRepresentante.P_AllowDuplicates = True
        Me.TxtReceptorRepresentante.P_AllowedChars = Nothing
        Me.TxtReceptorRepresentante.P_AsocitedChk = False
        Me.TxtReceptorRepresentante.P_CleanValue = CType(0, Short)
        Me.TxtReceptorRepresentante.P_CurrentValue = Nothing
        Me.TxtReceptorRepresentante.P_DBField = "iop_clirep"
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
        Me.TxtReceptorRepresentante.TabIndex = 9
        '
        'LblReceptorRepresentante
        '
        Me.LblReceptorRepresentante.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblReceptorRepresentante.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReceptorRepresentante.Location = New System.Drawing.Point(876, 60)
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
        Me.LblEmisorTipoDocumentoEx.Location = New System.Drawing.Point(256, 60)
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
        Me.CboEmisorTipoDocumentoEx.Location = New System.Drawing.Point(256, 79)
        Me.CboEmisorTipoDocumentoEx.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CboEmisorTipoDocumentoEx.Name = "CboEmisorTipoDocumentoEx"
        Me.CboEmisorTipoDocumentoEx.P_AddEmptyValue = False
        Me.CboEmisorTipoDocumentoEx.P_AsocitedChk = False
        Me.CboEmisorTipoDocumentoEx.P_CurrentText = Nothing
        Me.CboEmisorTipoDocumentoEx.P_CurrentValue = Nothing
        Me.CboEmisorTipoDocumentoEx.P_DBComboTable = Nothing
        Me.CboEmisorTipoDocumentoEx.P_DBField = "iop_std_em"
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
        Me.CboEmisorTipoDocumentoEx.TabIndex = 6
        '
        'LblEmisorPais
        '
        Me.LblEmisorPais.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblEmisorPais.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmisorPais.Location = New System.Drawing.Point(12, 61)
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
        Me.TxtEmisorPais.Location = New System.Drawing.Point(12, 80)
        Me.TxtEmisorPais.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtEmisorPais.Name = "TxtEmisorPais"
        Me.TxtEmisorPais.P_AsocitedChk = False
        Me.TxtEmisorPais.P_CleanValue = 0
        Me.TxtEmisorPais.P_CleanValueExtended = 0
        Me.TxtEmisorPais.P_CurrentText = Nothing
        Me.TxtEmisorPais.P_CurrentTextExtended = Nothing
        Me.TxtEmisorPais.P_CurrentValue = Nothing
        Me.TxtEmisorPais.P_DBField = "iop_ge1_em"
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
        Me.TxtEmisorPais.TabIndex = 5
        '
        'LblEmisorNif
        '
        Me.LblEmisorNif.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblEmisorNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmisorNif.Location = New System.Drawing.Point(375, 61)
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
        Me.TxtFacturaNumero.P_DBField = "iop_eminum"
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
        Me.TxtFacturaNumero.Size = New System.Drawing.Size(252, 20)
        Me.TxtFacturaNumero.TabIndex = 0
        '
        'TxtFacturaFecha
        '
        Me.TxtFacturaFecha.BackColor = System.Drawing.Color.White
        Me.TxtFacturaFecha.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFacturaFecha.Location = New System.Drawing.Point(306, 32)
        Me.TxtFacturaFecha.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtFacturaFecha.Name = "TxtFacturaFecha"
        Me.TxtFacturaFecha.P_AllowFutureDates = True
        Me.TxtFacturaFecha.P_AllowPastDates = True
        Me.TxtFacturaFecha.P_AsocitedChk = False
        Me.TxtFacturaFecha.P_CurrentValue = New Date(CType(0, Long))
        Me.TxtFacturaFecha.P_DayRangeBackward = 0
        Me.TxtFacturaFecha.P_DayRangeForward = 0
        Me.TxtFacturaFecha.P_DBField = "iop_facdat"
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
        Me.LblFacturaFecha.Location = New System.Drawing.Point(306, 13)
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
        'LblReceptorTipoDocumentoEx
        '
        Me.LblReceptorTipoDocumentoEx.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblReceptorTipoDocumentoEx.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReceptorTipoDocumentoEx.Location = New System.Drawing.Point(256, 107)
        Me.LblReceptorTipoDocumentoEx.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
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
        Me.LblReceptorTipoDocumentoEx.P_Text = "Tipo doc."
        Me.LblReceptorTipoDocumentoEx.P_Transparent = False
        Me.LblReceptorTipoDocumentoEx.P_ValidOk = False
        Me.LblReceptorTipoDocumentoEx.Size = New System.Drawing.Size(57, 16)
        Me.LblReceptorTipoDocumentoEx.TabIndex = 999
        Me.LblReceptorTipoDocumentoEx.TabStop = False
        '
        'CboReceptorTipoDocumentoEx
        '
        Me.CboReceptorTipoDocumentoEx.BackColor = System.Drawing.Color.White
        Me.CboReceptorTipoDocumentoEx.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboReceptorTipoDocumentoEx.Location = New System.Drawing.Point(256, 126)
        Me.CboReceptorTipoDocumentoEx.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CboReceptorTipoDocumentoEx.Name = "CboReceptorTipoDocumentoEx"
        Me.CboReceptorTipoDocumentoEx.P_AddEmptyValue = False
        Me.CboReceptorTipoDocumentoEx.P_AsocitedChk = False
        Me.CboReceptorTipoDocumentoEx.P_CurrentText = Nothing
        Me.CboReceptorTipoDocumentoEx.P_CurrentValue = Nothing
        Me.CboReceptorTipoDocumentoEx.P_DBComboTable = Nothing
        Me.CboReceptorTipoDocumentoEx.P_DBField = "iop_std_re"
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
        Me.CboReceptorTipoDocumentoEx.P_NoSaveIfEmpty = True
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
        Me.CboReceptorTipoDocumentoEx.TabIndex = 11
        '
        'LblReceptorPais
        '
        Me.LblReceptorPais.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblReceptorPais.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReceptorPais.Location = New System.Drawing.Point(14, 108)
        Me.LblReceptorPais.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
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
        Me.LblReceptorPais.Size = New System.Drawing.Size(113, 16)
        Me.LblReceptorPais.TabIndex = 999
        Me.LblReceptorPais.TabStop = False
        '
        'TxtReceptorPais
        '
        Me.TxtReceptorPais.BackColor = System.Drawing.Color.White
        Me.TxtReceptorPais.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReceptorPais.Location = New System.Drawing.Point(14, 127)
        Me.TxtReceptorPais.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtReceptorPais.Name = "TxtReceptorPais"
        Me.TxtReceptorPais.P_AsocitedChk = False
        Me.TxtReceptorPais.P_CleanValue = 0
        Me.TxtReceptorPais.P_CleanValueExtended = 0
        Me.TxtReceptorPais.P_CurrentText = Nothing
        Me.TxtReceptorPais.P_CurrentTextExtended = Nothing
        Me.TxtReceptorPais.P_CurrentValue = Nothing
        Me.TxtReceptorPais.P_DBField = "iop_ge1_re"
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
        Me.TxtReceptorPais.P_NoSaveIfEmpty = False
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
        Me.TxtReceptorPais.Size = New System.Drawing.Size(236, 20)
        Me.TxtReceptorPais.TabIndex = 10
        '
        'TxtReceptorNombre
        '
        Me.TxtReceptorNombre.BackColor = System.Drawing.Color.White
        Me.TxtReceptorNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReceptorNombre.Location = New System.Drawing.Point(498, 126)
        Me.TxtReceptorNombre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtReceptorNombre.Name = "TxtReceptorNombre"
        Me.TxtReceptorNombre.P_AllowDuplicates = True
        Me.TxtReceptorNombre.P_AllowedChars = Nothing
        Me.TxtReceptorNombre.P_AsocitedChk = False
        Me.TxtReceptorNombre.P_CleanValue = CType(0, Short)
        Me.TxtReceptorNombre.P_CurrentValue = Nothing
        Me.TxtReceptorNombre.P_DBField = "iop_recnom"
        Me.TxtReceptorNombre.P_DBFieldType = 0
        Me.TxtReceptorNombre.P_DBId = 0
        Me.TxtReceptorNombre.P_DbTable = Nothing
        Me.TxtReceptorNombre.P_Decimals = CType(0, Short)
        Me.TxtReceptorNombre.P_DefaultValue = ""
        Me.TxtReceptorNombre.P_Enabled = True
        Me.TxtReceptorNombre.P_Format = CType(1, Short)
        Me.TxtReceptorNombre.P_IgnoreUpdates = False
        Me.TxtReceptorNombre.P_IgnoreValidation = False
        Me.TxtReceptorNombre.P_InitialValue = Nothing
        Me.TxtReceptorNombre.P_LanguageId = 0
        Me.TxtReceptorNombre.P_MaxLength = 120
        Me.TxtReceptorNombre.P_NoSaveIfEmpty = True
        Me.TxtReceptorNombre.P_NoSaveIfEmptyCaption = "Nombre receptor"
        Me.TxtReceptorNombre.P_NotifyErrors = True
        Me.TxtReceptorNombre.P_Readonly = False
        Me.TxtReceptorNombre.P_SecurityId = 0
        Me.TxtReceptorNombre.P_SetCaption = False
        Me.TxtReceptorNombre.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtReceptorNombre.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtReceptorNombre.P_ValidOk = False
        Me.TxtReceptorNombre.Size = New System.Drawing.Size(482, 20)
        Me.TxtReceptorNombre.TabIndex = 13
        '
        'LblReceptorNombre
        '
        Me.LblReceptorNombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblReceptorNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReceptorNombre.Location = New System.Drawing.Point(498, 107)
        Me.LblReceptorNombre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblReceptorNombre.Name = "LblReceptorNombre"
        Me.LblReceptorNombre.P_AsocitedChk = False
        Me.LblReceptorNombre.P_CurrentValue = Nothing
        Me.LblReceptorNombre.P_DBField = Nothing
        Me.LblReceptorNombre.P_DBFieldType = 0
        Me.LblReceptorNombre.P_DBId = 0
        Me.LblReceptorNombre.P_DbTable = Nothing
        Me.LblReceptorNombre.P_DefaultValue = Nothing
        Me.LblReceptorNombre.P_Enabled = True
        Me.LblReceptorNombre.P_IgnoreUpdates = False
        Me.LblReceptorNombre.P_IgnoreValidation = False
        Me.LblReceptorNombre.P_InitialValue = Nothing
        Me.LblReceptorNombre.P_LanguageId = 0
        Me.LblReceptorNombre.P_MaxLength = 0
        Me.LblReceptorNombre.P_NoSaveIfEmpty = False
        Me.LblReceptorNombre.P_NoSaveIfEmptyCaption = Nothing
        Me.LblReceptorNombre.P_NotifyErrors = True
        Me.LblReceptorNombre.P_SecurityId = 0
        Me.LblReceptorNombre.P_SetCaption = False
        Me.LblReceptorNombre.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblReceptorNombre.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblReceptorNombre.P_Text = "Nombre receptor"
        Me.LblReceptorNombre.P_Transparent = False
        Me.LblReceptorNombre.P_ValidOk = False
        Me.LblReceptorNombre.Size = New System.Drawing.Size(127, 16)
        Me.LblReceptorNombre.TabIndex = 999
        Me.LblReceptorNombre.TabStop = False
        '
        'TxtReceptorNif
        '
        Me.TxtReceptorNif.BackColor = System.Drawing.Color.White
        Me.TxtReceptorNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReceptorNif.Location = New System.Drawing.Point(375, 127)
        Me.TxtReceptorNif.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtReceptorNif.Name = "TxtReceptorNif"
        Me.TxtReceptorNif.P_AllowDuplicates = True
        Me.TxtReceptorNif.P_AllowedChars = Nothing
        Me.TxtReceptorNif.P_AsocitedChk = False
        Me.TxtReceptorNif.P_CleanValue = CType(0, Short)
        Me.TxtReceptorNif.P_CurrentValue = Nothing
        Me.TxtReceptorNif.P_DBField = "iop_recnif"
        Me.TxtReceptorNif.P_DBFieldType = 0
        Me.TxtReceptorNif.P_DBId = 0
        Me.TxtReceptorNif.P_DbTable = Nothing
        Me.TxtReceptorNif.P_Decimals = CType(0, Short)
        Me.TxtReceptorNif.P_DefaultValue = ""
        Me.TxtReceptorNif.P_Enabled = True
        Me.TxtReceptorNif.P_Format = CType(1, Short)
        Me.TxtReceptorNif.P_IgnoreUpdates = False
        Me.TxtReceptorNif.P_IgnoreValidation = False
        Me.TxtReceptorNif.P_InitialValue = Nothing
        Me.TxtReceptorNif.P_LanguageId = 0
        Me.TxtReceptorNif.P_MaxLength = 20
        Me.TxtReceptorNif.P_NoSaveIfEmpty = False
        Me.TxtReceptorNif.P_NoSaveIfEmptyCaption = "Nif receptor"
        Me.TxtReceptorNif.P_NotifyErrors = True
        Me.TxtReceptorNif.P_Readonly = False
        Me.TxtReceptorNif.P_SecurityId = 0
        Me.TxtReceptorNif.P_SetCaption = False
        Me.TxtReceptorNif.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtReceptorNif.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtReceptorNif.P_ValidOk = False
        Me.TxtReceptorNif.Size = New System.Drawing.Size(111, 20)
        Me.TxtReceptorNif.TabIndex = 12
        '
        'LblReceptorNif
        '
        Me.LblReceptorNif.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblReceptorNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReceptorNif.Location = New System.Drawing.Point(375, 108)
        Me.LblReceptorNif.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblReceptorNif.Name = "LblReceptorNif"
        Me.LblReceptorNif.P_AsocitedChk = False
        Me.LblReceptorNif.P_CurrentValue = Nothing
        Me.LblReceptorNif.P_DBField = Nothing
        Me.LblReceptorNif.P_DBFieldType = 0
        Me.LblReceptorNif.P_DBId = 0
        Me.LblReceptorNif.P_DbTable = Nothing
        Me.LblReceptorNif.P_DefaultValue = Nothing
        Me.LblReceptorNif.P_Enabled = True
        Me.LblReceptorNif.P_IgnoreUpdates = False
        Me.LblReceptorNif.P_IgnoreValidation = False
        Me.LblReceptorNif.P_InitialValue = Nothing
        Me.LblReceptorNif.P_LanguageId = 0
        Me.LblReceptorNif.P_MaxLength = 0
        Me.LblReceptorNif.P_NoSaveIfEmpty = False
        Me.LblReceptorNif.P_NoSaveIfEmptyCaption = Nothing
        Me.LblReceptorNif.P_NotifyErrors = True
        Me.LblReceptorNif.P_SecurityId = 0
        Me.LblReceptorNif.P_SetCaption = False
        Me.LblReceptorNif.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblReceptorNif.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblReceptorNif.P_Text = "Nif receptor"
        Me.LblReceptorNif.P_Transparent = False
        Me.LblReceptorNif.P_ValidOk = False
        Me.LblReceptorNif.Size = New System.Drawing.Size(93, 16)
        Me.LblReceptorNif.TabIndex = 999
        Me.LblReceptorNif.TabStop = False
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.Location = New System.Drawing.Point(498, 61)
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
        'TxtFacturaEmisorNombre
        '
        Me.TxtFacturaEmisorNombre.BackColor = System.Drawing.Color.White
        Me.TxtFacturaEmisorNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFacturaEmisorNombre.Location = New System.Drawing.Point(498, 80)
        Me.TxtFacturaEmisorNombre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtFacturaEmisorNombre.Name = "TxtFacturaEmisorNombre"
        Me.TxtFacturaEmisorNombre.P_AllowDuplicates = True
        Me.TxtFacturaEmisorNombre.P_AllowedChars = Nothing
        Me.TxtFacturaEmisorNombre.P_AsocitedChk = False
        Me.TxtFacturaEmisorNombre.P_CleanValue = CType(0, Short)
        Me.TxtFacturaEmisorNombre.P_CurrentValue = Nothing
        Me.TxtFacturaEmisorNombre.P_DBField = "iop_eminom"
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
        Me.TxtFacturaEmisorNombre.Size = New System.Drawing.Size(372, 20)
        Me.TxtFacturaEmisorNombre.TabIndex = 8
        '
        'CmdFacturaOpen
        '
        Me.CmdFacturaOpen.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdFacturaOpen.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdFacturaOpen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdFacturaOpen.Location = New System.Drawing.Point(270, 29)
        Me.CmdFacturaOpen.Name = "CmdFacturaOpen"
        Me.CmdFacturaOpen.P_Cancel = False
        Me.CmdFacturaOpen.P_Enabled = True
        Me.CmdFacturaOpen.P_Image = Nothing
        Me.CmdFacturaOpen.P_ImageIndex = 0
        Me.CmdFacturaOpen.P_ImageNative = CType(resources.GetObject("CmdFacturaOpen.P_ImageNative"), System.Drawing.Image)
        Me.CmdFacturaOpen.P_TabStop = False
        Me.CmdFacturaOpen.P_Text = " "
        Me.CmdFacturaOpen.Size = New System.Drawing.Size(30, 23)
        Me.CmdFacturaOpen.TabIndex = 1026
        Me.CmdFacturaOpen.TabStop = False
        '
        'TxtNumRegistroAcuerdoFacturacion
        '
        Me.TxtNumRegistroAcuerdoFacturacion.BackColor = System.Drawing.Color.White
        Me.TxtNumRegistroAcuerdoFacturacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumRegistroAcuerdoFacturacion.Location = New System.Drawing.Point(724, 475)
        Me.TxtNumRegistroAcuerdoFacturacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtNumRegistroAcuerdoFacturacion.Name = "TxtNumRegistroAcuerdoFacturacion"
        Me.TxtNumRegistroAcuerdoFacturacion.P_AllowDuplicates = True
        Me.TxtNumRegistroAcuerdoFacturacion.P_AllowedChars = Nothing
        Me.TxtNumRegistroAcuerdoFacturacion.P_AsocitedChk = False
        Me.TxtNumRegistroAcuerdoFacturacion.P_CleanValue = CType(0, Short)
        Me.TxtNumRegistroAcuerdoFacturacion.P_CurrentValue = Nothing
        Me.TxtNumRegistroAcuerdoFacturacion.P_DBField = "iop_regfac"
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
        Me.TxtNumRegistroAcuerdoFacturacion.Size = New System.Drawing.Size(260, 20)
        Me.TxtNumRegistroAcuerdoFacturacion.TabIndex = 1030
        '
        'LblNumRegistroAcuerdoFacturacion
        '
        Me.LblNumRegistroAcuerdoFacturacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblNumRegistroAcuerdoFacturacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumRegistroAcuerdoFacturacion.Location = New System.Drawing.Point(724, 456)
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
        Me.LblNumRegistroAcuerdoFacturacion.TabIndex = 1031
        Me.LblNumRegistroAcuerdoFacturacion.TabStop = False
        '
        'TxtRefExterna
        '
        Me.TxtRefExterna.BackColor = System.Drawing.Color.White
        Me.TxtRefExterna.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRefExterna.Location = New System.Drawing.Point(513, 475)
        Me.TxtRefExterna.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtRefExterna.Name = "TxtRefExterna"
        Me.TxtRefExterna.P_AllowDuplicates = True
        Me.TxtRefExterna.P_AllowedChars = Nothing
        Me.TxtRefExterna.P_AsocitedChk = False
        Me.TxtRefExterna.P_CleanValue = CType(0, Short)
        Me.TxtRefExterna.P_CurrentValue = Nothing
        Me.TxtRefExterna.P_DBField = "iop_refext"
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
        Me.TxtRefExterna.TabIndex = 1029
        '
        'ET_C_Label2
        '
        Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label2.Location = New System.Drawing.Point(513, 456)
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
        Me.ET_C_Label2.TabIndex = 1032
        Me.ET_C_Label2.TabStop = False
        '
        'TxtEntidadSucedidaNombre
        '
        Me.TxtEntidadSucedidaNombre.BackColor = System.Drawing.Color.White
        Me.TxtEntidadSucedidaNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEntidadSucedidaNombre.Location = New System.Drawing.Point(647, 431)
        Me.TxtEntidadSucedidaNombre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtEntidadSucedidaNombre.Name = "TxtEntidadSucedidaNombre"
        Me.TxtEntidadSucedidaNombre.P_AllowDuplicates = True
        Me.TxtEntidadSucedidaNombre.P_AllowedChars = Nothing
        Me.TxtEntidadSucedidaNombre.P_AsocitedChk = False
        Me.TxtEntidadSucedidaNombre.P_CleanValue = CType(0, Short)
        Me.TxtEntidadSucedidaNombre.P_CurrentValue = Nothing
        Me.TxtEntidadSucedidaNombre.P_DBField = "iop_sucnam"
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
        Me.TxtEntidadSucedidaNombre.Size = New System.Drawing.Size(337, 20)
        Me.TxtEntidadSucedidaNombre.TabIndex = 1028
        '
        'LblEntidadSucedidaNif
        '
        Me.LblEntidadSucedidaNif.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblEntidadSucedidaNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEntidadSucedidaNif.Location = New System.Drawing.Point(513, 412)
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
        Me.LblEntidadSucedidaNif.TabIndex = 1033
        Me.LblEntidadSucedidaNif.TabStop = False
        '
        'TxtEntidadSucedidaNif
        '
        Me.TxtEntidadSucedidaNif.BackColor = System.Drawing.Color.White
        Me.TxtEntidadSucedidaNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEntidadSucedidaNif.Location = New System.Drawing.Point(513, 431)
        Me.TxtEntidadSucedidaNif.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtEntidadSucedidaNif.Name = "TxtEntidadSucedidaNif"
        Me.TxtEntidadSucedidaNif.P_AllowDuplicates = True
        Me.TxtEntidadSucedidaNif.P_AllowedChars = Nothing
        Me.TxtEntidadSucedidaNif.P_AsocitedChk = False
        Me.TxtEntidadSucedidaNif.P_CleanValue = CType(0, Short)
        Me.TxtEntidadSucedidaNif.P_CurrentValue = Nothing
        Me.TxtEntidadSucedidaNif.P_DBField = "iop_sucnif"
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
        Me.TxtEntidadSucedidaNif.TabIndex = 1027
        '
        'LblEntidadSucedidaNombre
        '
        Me.LblEntidadSucedidaNombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblEntidadSucedidaNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEntidadSucedidaNombre.Location = New System.Drawing.Point(647, 412)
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
        Me.LblEntidadSucedidaNombre.TabIndex = 1034
        Me.LblEntidadSucedidaNombre.TabStop = False
        '
        'ChkRegPrevioGGEEoREDEMEoCompetencia
        '
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.Location = New System.Drawing.Point(515, 500)
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.Name = "ChkRegPrevioGGEEoREDEMEoCompetencia"
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_AsocitedChk = False
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_CurrentValue = CType(0, Short)
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_DBField = "iop_ggered"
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
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.TabIndex = 1035
        '
        'Inv_OpIntracomEdi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 523)
        Me.Controls.Add(Me.ChkRegPrevioGGEEoREDEMEoCompetencia)
        Me.Controls.Add(Me.TxtNumRegistroAcuerdoFacturacion)
        Me.Controls.Add(Me.LblNumRegistroAcuerdoFacturacion)
        Me.Controls.Add(Me.TxtRefExterna)
        Me.Controls.Add(Me.ET_C_Label2)
        Me.Controls.Add(Me.TxtEntidadSucedidaNombre)
        Me.Controls.Add(Me.LblEntidadSucedidaNif)
        Me.Controls.Add(Me.TxtEntidadSucedidaNif)
        Me.Controls.Add(Me.LblEntidadSucedidaNombre)
        Me.Controls.Add(Me.CmdFacturaOpen)
        Me.Controls.Add(Me.LblReceptorTipoDocumentoEx)
        Me.Controls.Add(Me.CboReceptorTipoDocumentoEx)
        Me.Controls.Add(Me.LblReceptorPais)
        Me.Controls.Add(Me.TxtReceptorPais)
        Me.Controls.Add(Me.TxtFacturaEmisorNombre)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Controls.Add(Me.TxtReceptorNombre)
        Me.Controls.Add(Me.LblReceptorNombre)
        Me.Controls.Add(Me.TxtReceptorNif)
        Me.Controls.Add(Me.LblReceptorNif)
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
        Me.Controls.Add(Me.TxtIntracomDescripcion)
        Me.Controls.Add(Me.LblIntracomDescripcion)
        Me.Controls.Add(Me.TxtIntracomPlazo)
        Me.Controls.Add(Me.LblIntracomPlazo)
        Me.Controls.Add(Me.TxtIntracomDireccion)
        Me.Controls.Add(Me.LblIntracomDireccion)
        Me.Controls.Add(Me.TxtIntracomFacturasDocumentos)
        Me.Controls.Add(Me.LblIntracomFacturasDocumentos)
        Me.Controls.Add(Me.LblIntracomPais)
        Me.Controls.Add(Me.TxtIntracomPais)
        Me.Controls.Add(Me.lblIntracomClaveDeclarado)
        Me.Controls.Add(Me.CboIntracomClaveDeclarado)
        Me.Controls.Add(Me.LblIntracomTipoOperacion)
        Me.Controls.Add(Me.CboIntracomTipoOperacion)
        Me.Controls.Add(Me.ChkPendienteEnviar)
        Me.Controls.Add(Me.ChkConErrores)
        Me.Controls.Add(Me.LblIncidencias)
        Me.Controls.Add(Me.TxtIncidencias)
        Me.Controls.Add(Me.LblPartesComunicacion)
        Me.Controls.Add(Me.GrdComm)
        Me.Name = "Inv_OpIntracomEdi"
        Me.P_DbTable = "Inv_OpIntracom"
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
        Me.Text = "Op. Intracomunitaria"
        Me.ResumeLayout(False)

    End Sub

End Class
