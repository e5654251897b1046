<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inv_OpSeguroEdi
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inv_OpSeguroEdi))
    Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg
    Me.TxtEjercicio = New TormeLio.ET_C_TextBox
    Me.ChkPendienteEnviar = New TormeLio.ET_C_CheckBox
    Me.ChkConErrores = New TormeLio.ET_C_CheckBox
    Me.LblIncidencias = New TormeLio.ET_C_Label
    Me.TxtIncidencias = New TormeLio.ET_C_EditBox
    Me.TxtNumero = New TormeLio.ET_C_TextBox
    Me.LblEjercicio = New TormeLio.ET_C_Label
    Me.LblPartesComunicacion = New TormeLio.ET_C_Label
    Me.GrdComm = New TormeLio.ET_C_GridCmd
    Me.TxtFacturaImporte = New TormeLio.ET_C_TextBox
    Me.LblFacturaImporte = New TormeLio.ET_C_Label
    Me.TxtEmisorNif = New TormeLio.ET_C_TextBox
    Me.TxtReceptorRepresentante = New TormeLio.ET_C_TextBox
    Me.LblReceptorRepresentante = New TormeLio.ET_C_Label
    Me.LblReceptorTipoDocumentoEx = New TormeLio.ET_C_Label
    Me.CboReceptorTipoDocumentoEx = New TormeLio.ET_C_CboDb
    Me.LblEmisorTipoDocumentoEx = New TormeLio.ET_C_Label
    Me.CboEmisorTipoDocumentoEx = New TormeLio.ET_C_CboDb
    Me.LblReceptorPais = New TormeLio.ET_C_Label
    Me.TxtReceptorPais = New TormeLio.ET_C_DBTextBoxExtended
    Me.LblEmisorPais = New TormeLio.ET_C_Label
    Me.TxtEmisorPais = New TormeLio.ET_C_DBTextBoxExtended
    Me.TxtReceptorNombre = New TormeLio.ET_C_TextBox
    Me.LblReceptorNombre = New TormeLio.ET_C_Label
    Me.TxtReceptorNif = New TormeLio.ET_C_TextBox
    Me.LblReceptorNif = New TormeLio.ET_C_Label
    Me.LblEmisorNif = New TormeLio.ET_C_Label
    Me.lblClaveOp = New TormeLio.ET_C_Label
    Me.CboClave = New TormeLio.ET_C_CboDb
    Me.LblFacturaNumero = New TormeLio.ET_C_Label
    Me.TxtFacturaNumero = New TormeLio.ET_C_TextBox
    Me.TxtEntidadSucedidaNombre = New TormeLio.ET_C_TextBox
    Me.LblEntidadSucedidaNif = New TormeLio.ET_C_Label
    Me.TxtEntidadSucedidaNif = New TormeLio.ET_C_TextBox
    Me.LblEntidadSucedidaNombre = New TormeLio.ET_C_Label
    Me.SuspendLayout()
    '
    'TxtEjercicio
    '
    Me.TxtEjercicio.BackColor = System.Drawing.Color.White
    Me.TxtEjercicio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtEjercicio.Location = New System.Drawing.Point(589, 32)
    Me.TxtEjercicio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.TxtEjercicio.Name = "TxtEjercicio"
    Me.TxtEjercicio.P_AllowDuplicates = True
    Me.TxtEjercicio.P_AllowedChars = Nothing
    Me.TxtEjercicio.P_AsocitedChk = False
    Me.TxtEjercicio.P_CleanValue = CType(0, Short)
    Me.TxtEjercicio.P_CurrentValue = Nothing
    Me.TxtEjercicio.P_DBField = "ios_year"
    Me.TxtEjercicio.P_DBFieldType = 0
    Me.TxtEjercicio.P_DBId = 0
    Me.TxtEjercicio.P_DbTable = Nothing
    Me.TxtEjercicio.P_Decimals = CType(0, Short)
    Me.TxtEjercicio.P_DefaultValue = Nothing
    Me.TxtEjercicio.P_Enabled = True
    Me.TxtEjercicio.P_Format = CType(4, Short)
    Me.TxtEjercicio.P_IgnoreUpdates = False
    Me.TxtEjercicio.P_IgnoreValidation = False
    Me.TxtEjercicio.P_InitialValue = Nothing
    Me.TxtEjercicio.P_LanguageId = 0
    Me.TxtEjercicio.P_MaxLength = 4
    Me.TxtEjercicio.P_NoSaveIfEmpty = False
    Me.TxtEjercicio.P_NoSaveIfEmptyCaption = Nothing
    Me.TxtEjercicio.P_NotifyErrors = True
    Me.TxtEjercicio.P_Readonly = False
    Me.TxtEjercicio.P_SecurityId = 0
    Me.TxtEjercicio.P_SetCaption = False
    Me.TxtEjercicio.P_StaticBackColor = System.Drawing.Color.Empty
    Me.TxtEjercicio.P_StaticForeColor = System.Drawing.Color.Empty
    Me.TxtEjercicio.P_ValidOk = False
    Me.TxtEjercicio.Size = New System.Drawing.Size(77, 20)
    Me.TxtEjercicio.TabIndex = 4
    '
    'ChkPendienteEnviar
    '
    Me.ChkPendienteEnviar.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ChkPendienteEnviar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ChkPendienteEnviar.Location = New System.Drawing.Point(787, 310)
    Me.ChkPendienteEnviar.Margin = New System.Windows.Forms.Padding(4)
    Me.ChkPendienteEnviar.Name = "ChkPendienteEnviar"
    Me.ChkPendienteEnviar.P_AsocitedChk = False
    Me.ChkPendienteEnviar.P_CurrentValue = CType(0, Short)
    Me.ChkPendienteEnviar.P_DBField = "ios_pencom"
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
    Me.ChkPendienteEnviar.TabIndex = 1037
    Me.ChkPendienteEnviar.TabStop = False
    '
    'ChkConErrores
    '
    Me.ChkConErrores.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ChkConErrores.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ChkConErrores.Location = New System.Drawing.Point(477, 310)
    Me.ChkConErrores.Margin = New System.Windows.Forms.Padding(4)
    Me.ChkConErrores.Name = "ChkConErrores"
    Me.ChkConErrores.P_AsocitedChk = False
    Me.ChkConErrores.P_CurrentValue = CType(0, Short)
    Me.ChkConErrores.P_DBField = "ios_errfor"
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
    Me.ChkConErrores.TabIndex = 1036
    Me.ChkConErrores.TabStop = False
    '
    'LblIncidencias
    '
    Me.LblIncidencias.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblIncidencias.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblIncidencias.Location = New System.Drawing.Point(12, 314)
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
    Me.TxtIncidencias.Location = New System.Drawing.Point(12, 333)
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
    Me.TxtIncidencias.TabIndex = 1035
    '
    'TxtNumero
    '
    Me.TxtNumero.BackColor = System.Drawing.Color.White
    Me.TxtNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNumero.Location = New System.Drawing.Point(939, 3)
    Me.TxtNumero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.TxtNumero.Name = "TxtNumero"
    Me.TxtNumero.P_AllowDuplicates = True
    Me.TxtNumero.P_AllowedChars = Nothing
    Me.TxtNumero.P_AsocitedChk = False
    Me.TxtNumero.P_CleanValue = CType(0, Short)
    Me.TxtNumero.P_CurrentValue = Nothing
    Me.TxtNumero.P_DBField = "ios_id"
    Me.TxtNumero.P_DBFieldType = 0
    Me.TxtNumero.P_DBId = 0
    Me.TxtNumero.P_DbTable = Nothing
    Me.TxtNumero.P_Decimals = CType(0, Short)
    Me.TxtNumero.P_DefaultValue = ""
    Me.TxtNumero.P_Enabled = False
    Me.TxtNumero.P_Format = CType(1, Short)
    Me.TxtNumero.P_IgnoreUpdates = False
    Me.TxtNumero.P_IgnoreValidation = False
    Me.TxtNumero.P_InitialValue = Nothing
    Me.TxtNumero.P_LanguageId = 0
    Me.TxtNumero.P_MaxLength = 9
    Me.TxtNumero.P_NoSaveIfEmpty = False
    Me.TxtNumero.P_NoSaveIfEmptyCaption = ""
    Me.TxtNumero.P_NotifyErrors = True
    Me.TxtNumero.P_Readonly = False
    Me.TxtNumero.P_SecurityId = 0
    Me.TxtNumero.P_SetCaption = True
    Me.TxtNumero.P_StaticBackColor = System.Drawing.Color.Empty
    Me.TxtNumero.P_StaticForeColor = System.Drawing.Color.Empty
    Me.TxtNumero.P_ValidOk = False
    Me.TxtNumero.Size = New System.Drawing.Size(104, 20)
    Me.TxtNumero.TabIndex = 1050
    Me.TxtNumero.Visible = False
    '
    'LblEjercicio
    '
    Me.LblEjercicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblEjercicio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblEjercicio.Location = New System.Drawing.Point(589, 13)
    Me.LblEjercicio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.LblEjercicio.Name = "LblEjercicio"
    Me.LblEjercicio.P_AsocitedChk = False
    Me.LblEjercicio.P_CurrentValue = Nothing
    Me.LblEjercicio.P_DBField = Nothing
    Me.LblEjercicio.P_DBFieldType = 0
    Me.LblEjercicio.P_DBId = 0
    Me.LblEjercicio.P_DbTable = Nothing
    Me.LblEjercicio.P_DefaultValue = Nothing
    Me.LblEjercicio.P_Enabled = True
    Me.LblEjercicio.P_IgnoreUpdates = False
    Me.LblEjercicio.P_IgnoreValidation = False
    Me.LblEjercicio.P_InitialValue = Nothing
    Me.LblEjercicio.P_LanguageId = 0
    Me.LblEjercicio.P_MaxLength = 0
    Me.LblEjercicio.P_NoSaveIfEmpty = False
    Me.LblEjercicio.P_NoSaveIfEmptyCaption = Nothing
    Me.LblEjercicio.P_NotifyErrors = True
    Me.LblEjercicio.P_SecurityId = 0
    Me.LblEjercicio.P_SetCaption = False
    Me.LblEjercicio.P_StaticBackColor = System.Drawing.Color.Empty
    Me.LblEjercicio.P_StaticForeColor = System.Drawing.Color.Empty
    Me.LblEjercicio.P_Text = "Ejercicio"
    Me.LblEjercicio.P_Transparent = False
    Me.LblEjercicio.P_ValidOk = False
    Me.LblEjercicio.Size = New System.Drawing.Size(61, 16)
    Me.LblEjercicio.TabIndex = 999
    Me.LblEjercicio.TabStop = False
    '
    'LblPartesComunicacion
    '
    Me.LblPartesComunicacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblPartesComunicacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblPartesComunicacion.Location = New System.Drawing.Point(12, 150)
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
    Me.GrdComm.Location = New System.Drawing.Point(12, 170)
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
    Me.GrdComm.P_EnabledDelete = True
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
    Me.GrdComm.TabIndex = 1034
    '
    'TxtFacturaImporte
    '
    Me.TxtFacturaImporte.BackColor = System.Drawing.Color.White
    Me.TxtFacturaImporte.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtFacturaImporte.Location = New System.Drawing.Point(672, 32)
    Me.TxtFacturaImporte.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.TxtFacturaImporte.Name = "TxtFacturaImporte"
    Me.TxtFacturaImporte.P_AllowDuplicates = True
    Me.TxtFacturaImporte.P_AllowedChars = Nothing
    Me.TxtFacturaImporte.P_AsocitedChk = False
    Me.TxtFacturaImporte.P_CleanValue = CType(0, Short)
    Me.TxtFacturaImporte.P_CurrentValue = Nothing
    Me.TxtFacturaImporte.P_DBField = "ios_factot"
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
    Me.TxtFacturaImporte.Size = New System.Drawing.Size(121, 20)
    Me.TxtFacturaImporte.TabIndex = 5
    '
    'LblFacturaImporte
    '
    Me.LblFacturaImporte.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblFacturaImporte.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblFacturaImporte.Location = New System.Drawing.Point(672, 13)
    Me.LblFacturaImporte.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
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
    'TxtEmisorNif
    '
    Me.TxtEmisorNif.BackColor = System.Drawing.Color.White
    Me.TxtEmisorNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtEmisorNif.Location = New System.Drawing.Point(375, 32)
    Me.TxtEmisorNif.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.TxtEmisorNif.Name = "TxtEmisorNif"
    Me.TxtEmisorNif.P_AllowDuplicates = True
    Me.TxtEmisorNif.P_AllowedChars = Nothing
    Me.TxtEmisorNif.P_AsocitedChk = False
    Me.TxtEmisorNif.P_CleanValue = CType(0, Short)
    Me.TxtEmisorNif.P_CurrentValue = Nothing
    Me.TxtEmisorNif.P_DBField = "ios_eminif"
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
    Me.TxtEmisorNif.TabIndex = 2
    '
    'TxtReceptorRepresentante
    '
    Me.TxtReceptorRepresentante.BackColor = System.Drawing.Color.White
    Me.TxtReceptorRepresentante.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtReceptorRepresentante.Location = New System.Drawing.Point(479, 32)
    Me.TxtReceptorRepresentante.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.TxtReceptorRepresentante.Name = "TxtReceptorRepresentante"
    Me.TxtReceptorRepresentante.P_AllowDuplicates = True
    Me.TxtReceptorRepresentante.P_AllowedChars = Nothing
    Me.TxtReceptorRepresentante.P_AsocitedChk = False
    Me.TxtReceptorRepresentante.P_CleanValue = CType(0, Short)
    Me.TxtReceptorRepresentante.P_CurrentValue = Nothing
    Me.TxtReceptorRepresentante.P_DBField = "ios_nifrep"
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
    Me.TxtReceptorRepresentante.TabIndex = 3
    '
    'LblReceptorRepresentante
    '
    Me.LblReceptorRepresentante.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblReceptorRepresentante.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblReceptorRepresentante.Location = New System.Drawing.Point(479, 13)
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
    'LblReceptorTipoDocumentoEx
    '
    Me.LblReceptorTipoDocumentoEx.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblReceptorTipoDocumentoEx.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblReceptorTipoDocumentoEx.Location = New System.Drawing.Point(256, 56)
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
    Me.CboReceptorTipoDocumentoEx.Location = New System.Drawing.Point(256, 74)
    Me.CboReceptorTipoDocumentoEx.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.CboReceptorTipoDocumentoEx.Name = "CboReceptorTipoDocumentoEx"
    Me.CboReceptorTipoDocumentoEx.P_AddEmptyValue = False
    Me.CboReceptorTipoDocumentoEx.P_AsocitedChk = False
    Me.CboReceptorTipoDocumentoEx.P_CurrentText = Nothing
    Me.CboReceptorTipoDocumentoEx.P_CurrentValue = Nothing
    Me.CboReceptorTipoDocumentoEx.P_DBComboTable = Nothing
    Me.CboReceptorTipoDocumentoEx.P_DBField = "ios_std_re"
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
    Me.CboReceptorTipoDocumentoEx.TabIndex = 8
    '
    'LblEmisorTipoDocumentoEx
    '
    Me.LblEmisorTipoDocumentoEx.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblEmisorTipoDocumentoEx.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblEmisorTipoDocumentoEx.Location = New System.Drawing.Point(256, 13)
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
    Me.CboEmisorTipoDocumentoEx.Location = New System.Drawing.Point(256, 31)
    Me.CboEmisorTipoDocumentoEx.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.CboEmisorTipoDocumentoEx.Name = "CboEmisorTipoDocumentoEx"
    Me.CboEmisorTipoDocumentoEx.P_AddEmptyValue = False
    Me.CboEmisorTipoDocumentoEx.P_AsocitedChk = False
    Me.CboEmisorTipoDocumentoEx.P_CurrentText = Nothing
    Me.CboEmisorTipoDocumentoEx.P_CurrentValue = Nothing
    Me.CboEmisorTipoDocumentoEx.P_DBComboTable = Nothing
    Me.CboEmisorTipoDocumentoEx.P_DBField = "ios_std_em"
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
    Me.CboEmisorTipoDocumentoEx.TabIndex = 1
    '
    'LblReceptorPais
    '
    Me.LblReceptorPais.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblReceptorPais.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblReceptorPais.Location = New System.Drawing.Point(12, 56)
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
    Me.LblReceptorPais.Size = New System.Drawing.Size(84, 16)
    Me.LblReceptorPais.TabIndex = 999
    Me.LblReceptorPais.TabStop = False
    '
    'TxtReceptorPais
    '
    Me.TxtReceptorPais.BackColor = System.Drawing.Color.White
    Me.TxtReceptorPais.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtReceptorPais.Location = New System.Drawing.Point(12, 75)
    Me.TxtReceptorPais.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.TxtReceptorPais.Name = "TxtReceptorPais"
    Me.TxtReceptorPais.P_AsocitedChk = False
    Me.TxtReceptorPais.P_CleanValue = 0
    Me.TxtReceptorPais.P_CleanValueExtended = 0
    Me.TxtReceptorPais.P_CurrentText = Nothing
    Me.TxtReceptorPais.P_CurrentTextExtended = Nothing
    Me.TxtReceptorPais.P_CurrentValue = Nothing
    Me.TxtReceptorPais.P_DBField = "ios_ge1_re"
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
    Me.TxtReceptorPais.Size = New System.Drawing.Size(238, 20)
    Me.TxtReceptorPais.TabIndex = 7
    '
    'LblEmisorPais
    '
    Me.LblEmisorPais.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblEmisorPais.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblEmisorPais.Location = New System.Drawing.Point(12, 13)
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
    Me.TxtEmisorPais.Location = New System.Drawing.Point(12, 32)
    Me.TxtEmisorPais.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.TxtEmisorPais.Name = "TxtEmisorPais"
    Me.TxtEmisorPais.P_AsocitedChk = False
    Me.TxtEmisorPais.P_CleanValue = 0
    Me.TxtEmisorPais.P_CleanValueExtended = 0
    Me.TxtEmisorPais.P_CurrentText = Nothing
    Me.TxtEmisorPais.P_CurrentTextExtended = Nothing
    Me.TxtEmisorPais.P_CurrentValue = Nothing
    Me.TxtEmisorPais.P_DBField = "ios_ge1_em"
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
    Me.TxtEmisorPais.TabIndex = 0
    '
    'TxtReceptorNombre
    '
    Me.TxtReceptorNombre.BackColor = System.Drawing.Color.White
    Me.TxtReceptorNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtReceptorNombre.Location = New System.Drawing.Point(479, 75)
    Me.TxtReceptorNombre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.TxtReceptorNombre.Name = "TxtReceptorNombre"
    Me.TxtReceptorNombre.P_AllowDuplicates = True
    Me.TxtReceptorNombre.P_AllowedChars = Nothing
    Me.TxtReceptorNombre.P_AsocitedChk = False
    Me.TxtReceptorNombre.P_CleanValue = CType(0, Short)
    Me.TxtReceptorNombre.P_CurrentValue = Nothing
    Me.TxtReceptorNombre.P_DBField = "ios_recnom"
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
    Me.TxtReceptorNombre.Size = New System.Drawing.Size(503, 20)
    Me.TxtReceptorNombre.TabIndex = 10
    '
    'LblReceptorNombre
    '
    Me.LblReceptorNombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblReceptorNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblReceptorNombre.Location = New System.Drawing.Point(479, 56)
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
    Me.LblReceptorNombre.Size = New System.Drawing.Size(111, 16)
    Me.LblReceptorNombre.TabIndex = 999
    Me.LblReceptorNombre.TabStop = False
    '
    'TxtReceptorNif
    '
    Me.TxtReceptorNif.BackColor = System.Drawing.Color.White
    Me.TxtReceptorNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtReceptorNif.Location = New System.Drawing.Point(375, 75)
    Me.TxtReceptorNif.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.TxtReceptorNif.Name = "TxtReceptorNif"
    Me.TxtReceptorNif.P_AllowDuplicates = True
    Me.TxtReceptorNif.P_AllowedChars = Nothing
    Me.TxtReceptorNif.P_AsocitedChk = False
    Me.TxtReceptorNif.P_CleanValue = CType(0, Short)
    Me.TxtReceptorNif.P_CurrentValue = Nothing
    Me.TxtReceptorNif.P_DBField = "ios_recnif"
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
    Me.TxtReceptorNif.Size = New System.Drawing.Size(94, 20)
    Me.TxtReceptorNif.TabIndex = 9
    '
    'LblReceptorNif
    '
    Me.LblReceptorNif.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblReceptorNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblReceptorNif.Location = New System.Drawing.Point(375, 56)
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
    Me.LblReceptorNif.Size = New System.Drawing.Size(71, 16)
    Me.LblReceptorNif.TabIndex = 999
    Me.LblReceptorNif.TabStop = False
    '
    'LblEmisorNif
    '
    Me.LblEmisorNif.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblEmisorNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblEmisorNif.Location = New System.Drawing.Point(375, 13)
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
    'lblClaveOp
    '
    Me.lblClaveOp.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.lblClaveOp.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblClaveOp.Location = New System.Drawing.Point(799, 13)
    Me.lblClaveOp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.lblClaveOp.Name = "lblClaveOp"
    Me.lblClaveOp.P_AsocitedChk = False
    Me.lblClaveOp.P_CurrentValue = Nothing
    Me.lblClaveOp.P_DBField = Nothing
    Me.lblClaveOp.P_DBFieldType = 0
    Me.lblClaveOp.P_DBId = 0
    Me.lblClaveOp.P_DbTable = Nothing
    Me.lblClaveOp.P_DefaultValue = Nothing
    Me.lblClaveOp.P_Enabled = True
    Me.lblClaveOp.P_IgnoreUpdates = False
    Me.lblClaveOp.P_IgnoreValidation = False
    Me.lblClaveOp.P_InitialValue = Nothing
    Me.lblClaveOp.P_LanguageId = 0
    Me.lblClaveOp.P_MaxLength = 0
    Me.lblClaveOp.P_NoSaveIfEmpty = False
    Me.lblClaveOp.P_NoSaveIfEmptyCaption = Nothing
    Me.lblClaveOp.P_NotifyErrors = True
    Me.lblClaveOp.P_SecurityId = 0
    Me.lblClaveOp.P_SetCaption = False
    Me.lblClaveOp.P_StaticBackColor = System.Drawing.Color.Empty
    Me.lblClaveOp.P_StaticForeColor = System.Drawing.Color.Empty
    Me.lblClaveOp.P_Text = "Clave operaciones"
    Me.lblClaveOp.P_Transparent = False
    Me.lblClaveOp.P_ValidOk = False
    Me.lblClaveOp.Size = New System.Drawing.Size(119, 16)
    Me.lblClaveOp.TabIndex = 999
    Me.lblClaveOp.TabStop = False
    '
    'CboClave
    '
    Me.CboClave.BackColor = System.Drawing.Color.White
    Me.CboClave.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CboClave.Location = New System.Drawing.Point(799, 31)
    Me.CboClave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.CboClave.Name = "CboClave"
    Me.CboClave.P_AddEmptyValue = False
    Me.CboClave.P_AsocitedChk = False
    Me.CboClave.P_CurrentText = Nothing
    Me.CboClave.P_CurrentValue = Nothing
    Me.CboClave.P_DBComboTable = Nothing
    Me.CboClave.P_DBField = "ios_stu_id"
    Me.CboClave.P_DBFieldType = 0
    Me.CboClave.P_DBId = 0
    Me.CboClave.P_DbTable = Nothing
    Me.CboClave.P_DefaultValue = Nothing
    Me.CboClave.P_Enabled = True
    Me.CboClave.P_IgnoreUpdates = False
    Me.CboClave.P_IgnoreValidation = False
    Me.CboClave.P_InitialValue = Nothing
    Me.CboClave.P_LanguageId = 0
    Me.CboClave.P_ManualReset = True
    Me.CboClave.P_MaxLength = 0
    Me.CboClave.P_NoSaveIfEmpty = True
    Me.CboClave.P_NoSaveIfEmptyCaption = "Clave de operaciones"
    Me.CboClave.P_NotifyErrors = True
    Me.CboClave.P_SecurityId = 0
    Me.CboClave.P_SetCaption = False
    Me.CboClave.P_SourceOkToAdd = False
    Me.CboClave.P_SourceSQL = ""
    Me.CboClave.P_StaticBackColor = System.Drawing.Color.Empty
    Me.CboClave.P_StaticForeColor = System.Drawing.Color.Empty
    Me.CboClave.P_ValidOk = False
    Me.CboClave.Size = New System.Drawing.Size(186, 21)
    Me.CboClave.TabIndex = 6
    '
    'LblFacturaNumero
    '
    Me.LblFacturaNumero.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblFacturaNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblFacturaNumero.Location = New System.Drawing.Point(12, 103)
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
    Me.LblFacturaNumero.P_Text = "Referencia"
    Me.LblFacturaNumero.P_Transparent = False
    Me.LblFacturaNumero.P_ValidOk = False
    Me.LblFacturaNumero.Size = New System.Drawing.Size(111, 16)
    Me.LblFacturaNumero.TabIndex = 999
    Me.LblFacturaNumero.TabStop = False
    '
    'TxtFacturaNumero
    '
    Me.TxtFacturaNumero.BackColor = System.Drawing.Color.White
    Me.TxtFacturaNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtFacturaNumero.Location = New System.Drawing.Point(12, 122)
    Me.TxtFacturaNumero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.TxtFacturaNumero.Name = "TxtFacturaNumero"
    Me.TxtFacturaNumero.P_AllowDuplicates = True
    Me.TxtFacturaNumero.P_AllowedChars = Nothing
    Me.TxtFacturaNumero.P_AsocitedChk = False
    Me.TxtFacturaNumero.P_CleanValue = CType(0, Short)
    Me.TxtFacturaNumero.P_CurrentValue = Nothing
    Me.TxtFacturaNumero.P_DBField = "ios_eminum"
    Me.TxtFacturaNumero.P_DBFieldType = 0
    Me.TxtFacturaNumero.P_DBId = 0
    Me.TxtFacturaNumero.P_DbTable = Nothing
    Me.TxtFacturaNumero.P_Decimals = CType(0, Short)
    Me.TxtFacturaNumero.P_DefaultValue = ""
    Me.TxtFacturaNumero.P_Enabled = True
    Me.TxtFacturaNumero.P_Format = CType(1, Short)
    Me.TxtFacturaNumero.P_IgnoreUpdates = False
    Me.TxtFacturaNumero.P_IgnoreValidation = False
    Me.TxtFacturaNumero.P_InitialValue = Nothing
    Me.TxtFacturaNumero.P_LanguageId = 0
    Me.TxtFacturaNumero.P_MaxLength = 20
    Me.TxtFacturaNumero.P_NoSaveIfEmpty = True
    Me.TxtFacturaNumero.P_NoSaveIfEmptyCaption = "Referencia"
    Me.TxtFacturaNumero.P_NotifyErrors = True
    Me.TxtFacturaNumero.P_Readonly = False
    Me.TxtFacturaNumero.P_SecurityId = 0
    Me.TxtFacturaNumero.P_SetCaption = False
    Me.TxtFacturaNumero.P_StaticBackColor = System.Drawing.Color.Empty
    Me.TxtFacturaNumero.P_StaticForeColor = System.Drawing.Color.Empty
    Me.TxtFacturaNumero.P_ValidOk = False
    Me.TxtFacturaNumero.Size = New System.Drawing.Size(238, 20)
    Me.TxtFacturaNumero.TabIndex = 11
    '
    'TxtEntidadSucedidaNombre
    '
    Me.TxtEntidadSucedidaNombre.BackColor = System.Drawing.Color.White
    Me.TxtEntidadSucedidaNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtEntidadSucedidaNombre.Location = New System.Drawing.Point(390, 122)
    Me.TxtEntidadSucedidaNombre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.TxtEntidadSucedidaNombre.Name = "TxtEntidadSucedidaNombre"
    Me.TxtEntidadSucedidaNombre.P_AllowDuplicates = True
    Me.TxtEntidadSucedidaNombre.P_AllowedChars = Nothing
    Me.TxtEntidadSucedidaNombre.P_AsocitedChk = False
    Me.TxtEntidadSucedidaNombre.P_CleanValue = CType(0, Short)
    Me.TxtEntidadSucedidaNombre.P_CurrentValue = Nothing
    Me.TxtEntidadSucedidaNombre.P_DBField = "ios_sucnam"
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
    Me.TxtEntidadSucedidaNombre.Size = New System.Drawing.Size(262, 20)
    Me.TxtEntidadSucedidaNombre.TabIndex = 1052
    '
    'LblEntidadSucedidaNif
    '
    Me.LblEntidadSucedidaNif.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblEntidadSucedidaNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblEntidadSucedidaNif.Location = New System.Drawing.Point(256, 103)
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
    Me.LblEntidadSucedidaNif.TabIndex = 999
    Me.LblEntidadSucedidaNif.TabStop = False
    '
    'TxtEntidadSucedidaNif
    '
    Me.TxtEntidadSucedidaNif.BackColor = System.Drawing.Color.White
    Me.TxtEntidadSucedidaNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtEntidadSucedidaNif.Location = New System.Drawing.Point(256, 122)
    Me.TxtEntidadSucedidaNif.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.TxtEntidadSucedidaNif.Name = "TxtEntidadSucedidaNif"
    Me.TxtEntidadSucedidaNif.P_AllowDuplicates = True
    Me.TxtEntidadSucedidaNif.P_AllowedChars = Nothing
    Me.TxtEntidadSucedidaNif.P_AsocitedChk = False
    Me.TxtEntidadSucedidaNif.P_CleanValue = CType(0, Short)
    Me.TxtEntidadSucedidaNif.P_CurrentValue = Nothing
    Me.TxtEntidadSucedidaNif.P_DBField = "ios_sucnif"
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
    Me.TxtEntidadSucedidaNif.TabIndex = 1051
    '
    'LblEntidadSucedidaNombre
    '
    Me.LblEntidadSucedidaNombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblEntidadSucedidaNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblEntidadSucedidaNombre.Location = New System.Drawing.Point(390, 103)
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
    Me.LblEntidadSucedidaNombre.TabIndex = 999
    Me.LblEntidadSucedidaNombre.TabStop = False
    '
    'Inv_OpSeguroEdi
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(992, 430)
    Me.Controls.Add(Me.TxtEntidadSucedidaNombre)
    Me.Controls.Add(Me.LblEntidadSucedidaNif)
    Me.Controls.Add(Me.TxtEntidadSucedidaNif)
    Me.Controls.Add(Me.LblEntidadSucedidaNombre)
    Me.Controls.Add(Me.lblClaveOp)
    Me.Controls.Add(Me.CboClave)
    Me.Controls.Add(Me.TxtEjercicio)
    Me.Controls.Add(Me.ChkPendienteEnviar)
    Me.Controls.Add(Me.ChkConErrores)
    Me.Controls.Add(Me.LblIncidencias)
    Me.Controls.Add(Me.TxtIncidencias)
    Me.Controls.Add(Me.TxtNumero)
    Me.Controls.Add(Me.LblEjercicio)
    Me.Controls.Add(Me.LblPartesComunicacion)
    Me.Controls.Add(Me.GrdComm)
    Me.Controls.Add(Me.TxtFacturaImporte)
    Me.Controls.Add(Me.LblFacturaImporte)
    Me.Controls.Add(Me.TxtEmisorNif)
    Me.Controls.Add(Me.TxtReceptorRepresentante)
    Me.Controls.Add(Me.LblReceptorRepresentante)
    Me.Controls.Add(Me.LblReceptorTipoDocumentoEx)
    Me.Controls.Add(Me.CboReceptorTipoDocumentoEx)
    Me.Controls.Add(Me.LblEmisorTipoDocumentoEx)
    Me.Controls.Add(Me.CboEmisorTipoDocumentoEx)
    Me.Controls.Add(Me.LblReceptorPais)
    Me.Controls.Add(Me.TxtReceptorPais)
    Me.Controls.Add(Me.LblEmisorPais)
    Me.Controls.Add(Me.TxtEmisorPais)
    Me.Controls.Add(Me.TxtFacturaNumero)
    Me.Controls.Add(Me.LblFacturaNumero)
    Me.Controls.Add(Me.TxtReceptorNombre)
    Me.Controls.Add(Me.LblReceptorNombre)
    Me.Controls.Add(Me.TxtReceptorNif)
    Me.Controls.Add(Me.LblReceptorNif)
    Me.Controls.Add(Me.LblEmisorNif)
    Me.Name = "Inv_OpSeguroEdi"
    Me.P_DbTable = "Inv_OpSeguro"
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
    Me.Text = "Seguro"
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents TxtEjercicio As TormeLio.ET_C_TextBox
  Friend WithEvents ChkPendienteEnviar As TormeLio.ET_C_CheckBox
  Friend WithEvents ChkConErrores As TormeLio.ET_C_CheckBox
  Friend WithEvents LblIncidencias As TormeLio.ET_C_Label
  Friend WithEvents TxtIncidencias As TormeLio.ET_C_EditBox
  Friend WithEvents TxtNumero As TormeLio.ET_C_TextBox
  Friend WithEvents LblEjercicio As TormeLio.ET_C_Label
  Friend WithEvents LblPartesComunicacion As TormeLio.ET_C_Label
  Friend WithEvents GrdComm As TormeLio.ET_C_GridCmd
  Friend WithEvents TxtFacturaImporte As TormeLio.ET_C_TextBox
  Friend WithEvents LblFacturaImporte As TormeLio.ET_C_Label
  Friend WithEvents TxtEmisorNif As TormeLio.ET_C_TextBox
  Friend WithEvents TxtReceptorRepresentante As TormeLio.ET_C_TextBox
  Friend WithEvents LblReceptorRepresentante As TormeLio.ET_C_Label
  Friend WithEvents LblReceptorTipoDocumentoEx As TormeLio.ET_C_Label
  Friend WithEvents CboReceptorTipoDocumentoEx As TormeLio.ET_C_CboDb
  Friend WithEvents LblEmisorTipoDocumentoEx As TormeLio.ET_C_Label
  Friend WithEvents CboEmisorTipoDocumentoEx As TormeLio.ET_C_CboDb
  Friend WithEvents LblReceptorPais As TormeLio.ET_C_Label
  Friend WithEvents TxtReceptorPais As TormeLio.ET_C_DBTextBoxExtended
  Friend WithEvents LblEmisorPais As TormeLio.ET_C_Label
  Friend WithEvents TxtEmisorPais As TormeLio.ET_C_DBTextBoxExtended
  Friend WithEvents TxtReceptorNombre As TormeLio.ET_C_TextBox
  Friend WithEvents LblReceptorNombre As TormeLio.ET_C_Label
  Friend WithEvents TxtReceptorNif As TormeLio.ET_C_TextBox
  Friend WithEvents LblReceptorNif As TormeLio.ET_C_Label
  Friend WithEvents LblEmisorNif As TormeLio.ET_C_Label
  Friend WithEvents lblClaveOp As TormeLio.ET_C_Label
  Friend WithEvents CboClave As TormeLio.ET_C_CboDb
  Friend WithEvents LblFacturaNumero As TormeLio.ET_C_Label
  Friend WithEvents TxtFacturaNumero As TormeLio.ET_C_TextBox
  Friend WithEvents TxtEntidadSucedidaNombre As TormeLio.ET_C_TextBox
  Friend WithEvents LblEntidadSucedidaNif As TormeLio.ET_C_Label
  Friend WithEvents TxtEntidadSucedidaNif As TormeLio.ET_C_TextBox
  Friend WithEvents LblEntidadSucedidaNombre As TormeLio.ET_C_Label

End Class
