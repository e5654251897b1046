<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inv_CobroEmitidaEdi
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inv_CobroEmitidaEdi))
    Dim UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
    Me.ChkPendienteEnviar = New TormeLio.ET_C_CheckBox()
    Me.ChkConErrores = New TormeLio.ET_C_CheckBox()
    Me.LblIncidencias = New TormeLio.ET_C_Label()
    Me.TxtIncidencias = New TormeLio.ET_C_EditBox()
    Me.LblPartesComunicacion = New TormeLio.ET_C_Label()
    Me.GrdComm = New TormeLio.ET_C_GridCmd()
    Me.TxtCobroFechaOperacion = New TormeLio.ET_C_Date()
    Me.LblCobroFechaOperacion = New TormeLio.ET_C_Label()
    Me.TxtCobroImporte = New TormeLio.ET_C_TextBox()
    Me.LblCobroImporte = New TormeLio.ET_C_Label()
    Me.TxtCobroFacturaNumero = New TormeLio.ET_C_TextBox()
    Me.LblCobroFacturaNumero = New TormeLio.ET_C_Label()
    Me.CmdFacturaOpen = New TormeLio.ET_C_Button()
    Me.LblCobroMedio = New TormeLio.ET_C_Label()
    Me.CboCobroMedio = New TormeLio.ET_C_CboDb()
    Me.TxtCobroCuenta = New TormeLio.ET_C_TextBox()
    Me.LblCobroCuenta = New TormeLio.ET_C_Label()
    Me.LblCobroNumero = New TormeLio.ET_C_Label()
    Me.TxtCobroNumero = New TormeLio.ET_C_TextBox()
    Me.SuspendLayout()
    '
    'ChkPendienteEnviar
    '
    Me.ChkPendienteEnviar.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ChkPendienteEnviar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ChkPendienteEnviar.Location = New System.Drawing.Point(784, 271)
    Me.ChkPendienteEnviar.Margin = New System.Windows.Forms.Padding(4)
    Me.ChkPendienteEnviar.Name = "ChkPendienteEnviar"
    Me.ChkPendienteEnviar.P_AsocitedChk = False
    Me.ChkPendienteEnviar.P_CurrentValue = CType(0, Short)
    Me.ChkPendienteEnviar.P_DBField = "ice_pencom"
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
    Me.ChkPendienteEnviar.TabIndex = 1003
    Me.ChkPendienteEnviar.TabStop = False
    '
    'ChkConErrores
    '
    Me.ChkConErrores.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ChkConErrores.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ChkConErrores.Location = New System.Drawing.Point(477, 271)
    Me.ChkConErrores.Margin = New System.Windows.Forms.Padding(4)
    Me.ChkConErrores.Name = "ChkConErrores"
    Me.ChkConErrores.P_AsocitedChk = False
    Me.ChkConErrores.P_CurrentValue = CType(0, Short)
    Me.ChkConErrores.P_DBField = "ice_errfor"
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
    Me.ChkConErrores.TabIndex = 1002
    Me.ChkConErrores.TabStop = False
    '
    'LblIncidencias
    '
    Me.LblIncidencias.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblIncidencias.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblIncidencias.Location = New System.Drawing.Point(12, 275)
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
    Me.TxtIncidencias.Location = New System.Drawing.Point(12, 294)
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
    Me.TxtIncidencias.TabIndex = 1001
    '
    'LblPartesComunicacion
    '
    Me.LblPartesComunicacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblPartesComunicacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblPartesComunicacion.Location = New System.Drawing.Point(12, 111)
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
    Me.GrdComm.Location = New System.Drawing.Point(12, 131)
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
    Me.GrdComm.TabIndex = 1000
    '
    'TxtCobroFechaOperacion
    '
    Me.TxtCobroFechaOperacion.BackColor = System.Drawing.Color.White
    Me.TxtCobroFechaOperacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCobroFechaOperacion.Location = New System.Drawing.Point(338, 32)
    Me.TxtCobroFechaOperacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.TxtCobroFechaOperacion.Name = "TxtCobroFechaOperacion"
    Me.TxtCobroFechaOperacion.P_AllowFutureDates = True
    Me.TxtCobroFechaOperacion.P_AllowPastDates = True
    Me.TxtCobroFechaOperacion.P_AsocitedChk = False
    Me.TxtCobroFechaOperacion.P_CurrentValue = New Date(CType(0, Long))
    Me.TxtCobroFechaOperacion.P_DayRangeBackward = 0
    Me.TxtCobroFechaOperacion.P_DayRangeForward = 0
    Me.TxtCobroFechaOperacion.P_DBField = "ice_datope"
    Me.TxtCobroFechaOperacion.P_DBFieldType = 0
    Me.TxtCobroFechaOperacion.P_DBId = 0
    Me.TxtCobroFechaOperacion.P_DbTable = Nothing
    Me.TxtCobroFechaOperacion.P_DefaultValue = New Date(CType(0, Long))
    Me.TxtCobroFechaOperacion.P_Enabled = True
    Me.TxtCobroFechaOperacion.P_FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
    Me.TxtCobroFechaOperacion.P_IgnoreUpdates = False
    Me.TxtCobroFechaOperacion.P_IgnoreValidation = False
    Me.TxtCobroFechaOperacion.P_InitialValue = Nothing
    Me.TxtCobroFechaOperacion.P_LanguageId = 0
    Me.TxtCobroFechaOperacion.P_MaxLength = 0
    Me.TxtCobroFechaOperacion.P_NoSaveIfEmpty = True
    Me.TxtCobroFechaOperacion.P_NoSaveIfEmptyCaption = "Fecha factura operación"
    Me.TxtCobroFechaOperacion.P_NotifyErrors = True
    Me.TxtCobroFechaOperacion.P_SecurityId = 0
    Me.TxtCobroFechaOperacion.P_SetCaption = False
    Me.TxtCobroFechaOperacion.P_StaticBackColor = System.Drawing.Color.Empty
    Me.TxtCobroFechaOperacion.P_StaticForeColor = System.Drawing.Color.Empty
    Me.TxtCobroFechaOperacion.P_StrictDayRange = False
    Me.TxtCobroFechaOperacion.P_ValidOk = False
    Me.TxtCobroFechaOperacion.Size = New System.Drawing.Size(85, 20)
    Me.TxtCobroFechaOperacion.TabIndex = 1006
    '
    'LblCobroFechaOperacion
    '
    Me.LblCobroFechaOperacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblCobroFechaOperacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCobroFechaOperacion.Location = New System.Drawing.Point(334, 13)
    Me.LblCobroFechaOperacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.LblCobroFechaOperacion.Name = "LblCobroFechaOperacion"
    Me.LblCobroFechaOperacion.P_AsocitedChk = False
    Me.LblCobroFechaOperacion.P_CurrentValue = Nothing
    Me.LblCobroFechaOperacion.P_DBField = Nothing
    Me.LblCobroFechaOperacion.P_DBFieldType = 0
    Me.LblCobroFechaOperacion.P_DBId = 0
    Me.LblCobroFechaOperacion.P_DbTable = Nothing
    Me.LblCobroFechaOperacion.P_DefaultValue = Nothing
    Me.LblCobroFechaOperacion.P_Enabled = True
    Me.LblCobroFechaOperacion.P_IgnoreUpdates = False
    Me.LblCobroFechaOperacion.P_IgnoreValidation = False
    Me.LblCobroFechaOperacion.P_InitialValue = Nothing
    Me.LblCobroFechaOperacion.P_LanguageId = 0
    Me.LblCobroFechaOperacion.P_MaxLength = 0
    Me.LblCobroFechaOperacion.P_NoSaveIfEmpty = False
    Me.LblCobroFechaOperacion.P_NoSaveIfEmptyCaption = Nothing
    Me.LblCobroFechaOperacion.P_NotifyErrors = True
    Me.LblCobroFechaOperacion.P_SecurityId = 0
    Me.LblCobroFechaOperacion.P_SetCaption = False
    Me.LblCobroFechaOperacion.P_StaticBackColor = System.Drawing.Color.Empty
    Me.LblCobroFechaOperacion.P_StaticForeColor = System.Drawing.Color.Empty
    Me.LblCobroFechaOperacion.P_Text = "Fª operación"
    Me.LblCobroFechaOperacion.P_Transparent = False
    Me.LblCobroFechaOperacion.P_ValidOk = False
    Me.LblCobroFechaOperacion.Size = New System.Drawing.Size(96, 16)
    Me.LblCobroFechaOperacion.TabIndex = 999
    Me.LblCobroFechaOperacion.TabStop = False
    '
    'TxtCobroImporte
    '
    Me.TxtCobroImporte.BackColor = System.Drawing.Color.White
    Me.TxtCobroImporte.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCobroImporte.Location = New System.Drawing.Point(429, 32)
    Me.TxtCobroImporte.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.TxtCobroImporte.Name = "TxtCobroImporte"
    Me.TxtCobroImporte.P_AllowDuplicates = True
    Me.TxtCobroImporte.P_AllowedChars = Nothing
    Me.TxtCobroImporte.P_AsocitedChk = False
    Me.TxtCobroImporte.P_CleanValue = CType(0, Short)
    Me.TxtCobroImporte.P_CurrentValue = Nothing
    Me.TxtCobroImporte.P_DBField = "ice_total"
    Me.TxtCobroImporte.P_DBFieldType = 0
    Me.TxtCobroImporte.P_DBId = 0
    Me.TxtCobroImporte.P_DbTable = Nothing
    Me.TxtCobroImporte.P_Decimals = CType(2, Short)
    Me.TxtCobroImporte.P_DefaultValue = Nothing
    Me.TxtCobroImporte.P_Enabled = True
    Me.TxtCobroImporte.P_Format = CType(5, Short)
    Me.TxtCobroImporte.P_IgnoreUpdates = False
    Me.TxtCobroImporte.P_IgnoreValidation = False
    Me.TxtCobroImporte.P_InitialValue = Nothing
    Me.TxtCobroImporte.P_LanguageId = 0
    Me.TxtCobroImporte.P_MaxLength = 0
    Me.TxtCobroImporte.P_NoSaveIfEmpty = False
    Me.TxtCobroImporte.P_NoSaveIfEmptyCaption = Nothing
    Me.TxtCobroImporte.P_NotifyErrors = True
    Me.TxtCobroImporte.P_Readonly = False
    Me.TxtCobroImporte.P_SecurityId = 0
    Me.TxtCobroImporte.P_SetCaption = False
    Me.TxtCobroImporte.P_StaticBackColor = System.Drawing.Color.Empty
    Me.TxtCobroImporte.P_StaticForeColor = System.Drawing.Color.Empty
    Me.TxtCobroImporte.P_ValidOk = False
    Me.TxtCobroImporte.Size = New System.Drawing.Size(121, 20)
    Me.TxtCobroImporte.TabIndex = 1007
    '
    'LblCobroImporte
    '
    Me.LblCobroImporte.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblCobroImporte.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCobroImporte.Location = New System.Drawing.Point(429, 13)
    Me.LblCobroImporte.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.LblCobroImporte.Name = "LblCobroImporte"
    Me.LblCobroImporte.P_AsocitedChk = False
    Me.LblCobroImporte.P_CurrentValue = Nothing
    Me.LblCobroImporte.P_DBField = Nothing
    Me.LblCobroImporte.P_DBFieldType = 0
    Me.LblCobroImporte.P_DBId = 0
    Me.LblCobroImporte.P_DbTable = Nothing
    Me.LblCobroImporte.P_DefaultValue = Nothing
    Me.LblCobroImporte.P_Enabled = True
    Me.LblCobroImporte.P_IgnoreUpdates = False
    Me.LblCobroImporte.P_IgnoreValidation = False
    Me.LblCobroImporte.P_InitialValue = Nothing
    Me.LblCobroImporte.P_LanguageId = 0
    Me.LblCobroImporte.P_MaxLength = 0
    Me.LblCobroImporte.P_NoSaveIfEmpty = False
    Me.LblCobroImporte.P_NoSaveIfEmptyCaption = Nothing
    Me.LblCobroImporte.P_NotifyErrors = True
    Me.LblCobroImporte.P_SecurityId = 0
    Me.LblCobroImporte.P_SetCaption = False
    Me.LblCobroImporte.P_StaticBackColor = System.Drawing.Color.Empty
    Me.LblCobroImporte.P_StaticForeColor = System.Drawing.Color.Empty
    Me.LblCobroImporte.P_Text = "Importe"
    Me.LblCobroImporte.P_Transparent = False
    Me.LblCobroImporte.P_ValidOk = False
    Me.LblCobroImporte.Size = New System.Drawing.Size(57, 16)
    Me.LblCobroImporte.TabIndex = 999
    Me.LblCobroImporte.TabStop = False
    '
    'TxtCobroFacturaNumero
    '
    Me.TxtCobroFacturaNumero.BackColor = System.Drawing.Color.White
    Me.TxtCobroFacturaNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCobroFacturaNumero.Location = New System.Drawing.Point(12, 32)
    Me.TxtCobroFacturaNumero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.TxtCobroFacturaNumero.Name = "TxtCobroFacturaNumero"
    Me.TxtCobroFacturaNumero.P_AllowDuplicates = True
    Me.TxtCobroFacturaNumero.P_AllowedChars = Nothing
    Me.TxtCobroFacturaNumero.P_AsocitedChk = False
    Me.TxtCobroFacturaNumero.P_CleanValue = CType(0, Short)
    Me.TxtCobroFacturaNumero.P_CurrentValue = Nothing
    Me.TxtCobroFacturaNumero.P_DBField = ""
    Me.TxtCobroFacturaNumero.P_DBFieldType = 0
    Me.TxtCobroFacturaNumero.P_DBId = 0
    Me.TxtCobroFacturaNumero.P_DbTable = Nothing
    Me.TxtCobroFacturaNumero.P_Decimals = CType(2, Short)
    Me.TxtCobroFacturaNumero.P_DefaultValue = Nothing
    Me.TxtCobroFacturaNumero.P_Enabled = True
    Me.TxtCobroFacturaNumero.P_Format = CType(1, Short)
    Me.TxtCobroFacturaNumero.P_IgnoreUpdates = True
    Me.TxtCobroFacturaNumero.P_IgnoreValidation = True
    Me.TxtCobroFacturaNumero.P_InitialValue = Nothing
    Me.TxtCobroFacturaNumero.P_LanguageId = 0
    Me.TxtCobroFacturaNumero.P_MaxLength = 60
    Me.TxtCobroFacturaNumero.P_NoSaveIfEmpty = True
    Me.TxtCobroFacturaNumero.P_NoSaveIfEmptyCaption = "Número de factura"
    Me.TxtCobroFacturaNumero.P_NotifyErrors = True
    Me.TxtCobroFacturaNumero.P_Readonly = True
    Me.TxtCobroFacturaNumero.P_SecurityId = 0
    Me.TxtCobroFacturaNumero.P_SetCaption = True
    Me.TxtCobroFacturaNumero.P_StaticBackColor = System.Drawing.Color.Empty
    Me.TxtCobroFacturaNumero.P_StaticForeColor = System.Drawing.Color.Empty
    Me.TxtCobroFacturaNumero.P_ValidOk = False
    Me.TxtCobroFacturaNumero.Size = New System.Drawing.Size(287, 20)
    Me.TxtCobroFacturaNumero.TabIndex = 1010
    '
    'LblCobroFacturaNumero
    '
    Me.LblCobroFacturaNumero.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblCobroFacturaNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCobroFacturaNumero.Location = New System.Drawing.Point(12, 13)
    Me.LblCobroFacturaNumero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.LblCobroFacturaNumero.Name = "LblCobroFacturaNumero"
    Me.LblCobroFacturaNumero.P_AsocitedChk = False
    Me.LblCobroFacturaNumero.P_CurrentValue = Nothing
    Me.LblCobroFacturaNumero.P_DBField = Nothing
    Me.LblCobroFacturaNumero.P_DBFieldType = 0
    Me.LblCobroFacturaNumero.P_DBId = 0
    Me.LblCobroFacturaNumero.P_DbTable = Nothing
    Me.LblCobroFacturaNumero.P_DefaultValue = Nothing
    Me.LblCobroFacturaNumero.P_Enabled = True
    Me.LblCobroFacturaNumero.P_IgnoreUpdates = False
    Me.LblCobroFacturaNumero.P_IgnoreValidation = False
    Me.LblCobroFacturaNumero.P_InitialValue = Nothing
    Me.LblCobroFacturaNumero.P_LanguageId = 0
    Me.LblCobroFacturaNumero.P_MaxLength = 0
    Me.LblCobroFacturaNumero.P_NoSaveIfEmpty = False
    Me.LblCobroFacturaNumero.P_NoSaveIfEmptyCaption = Nothing
    Me.LblCobroFacturaNumero.P_NotifyErrors = True
    Me.LblCobroFacturaNumero.P_SecurityId = 0
    Me.LblCobroFacturaNumero.P_SetCaption = False
    Me.LblCobroFacturaNumero.P_StaticBackColor = System.Drawing.Color.Empty
    Me.LblCobroFacturaNumero.P_StaticForeColor = System.Drawing.Color.Empty
    Me.LblCobroFacturaNumero.P_Text = "Número factura"
    Me.LblCobroFacturaNumero.P_Transparent = False
    Me.LblCobroFacturaNumero.P_ValidOk = False
    Me.LblCobroFacturaNumero.Size = New System.Drawing.Size(109, 16)
    Me.LblCobroFacturaNumero.TabIndex = 999
    Me.LblCobroFacturaNumero.TabStop = False
    '
    'CmdFacturaOpen
    '
    Me.CmdFacturaOpen.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.CmdFacturaOpen.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CmdFacturaOpen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
    Me.CmdFacturaOpen.Location = New System.Drawing.Point(302, 29)
    Me.CmdFacturaOpen.Name = "CmdFacturaOpen"
    Me.CmdFacturaOpen.P_Cancel = False
    Me.CmdFacturaOpen.P_Enabled = True
    Me.CmdFacturaOpen.P_Image = Nothing
    Me.CmdFacturaOpen.P_ImageIndex = 0
    Me.CmdFacturaOpen.P_ImageNative = CType(resources.GetObject("CmdFacturaOpen.P_ImageNative"), System.Drawing.Image)
    Me.CmdFacturaOpen.P_TabStop = False
    Me.CmdFacturaOpen.P_Text = " "
    Me.CmdFacturaOpen.Size = New System.Drawing.Size(30, 23)
    Me.CmdFacturaOpen.TabIndex = 1012
    Me.CmdFacturaOpen.TabStop = False
    '
    'LblCobroMedio
    '
    Me.LblCobroMedio.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblCobroMedio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCobroMedio.Location = New System.Drawing.Point(12, 60)
    Me.LblCobroMedio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.LblCobroMedio.Name = "LblCobroMedio"
    Me.LblCobroMedio.P_AsocitedChk = False
    Me.LblCobroMedio.P_CurrentValue = Nothing
    Me.LblCobroMedio.P_DBField = Nothing
    Me.LblCobroMedio.P_DBFieldType = 0
    Me.LblCobroMedio.P_DBId = 0
    Me.LblCobroMedio.P_DbTable = Nothing
    Me.LblCobroMedio.P_DefaultValue = Nothing
    Me.LblCobroMedio.P_Enabled = True
    Me.LblCobroMedio.P_IgnoreUpdates = False
    Me.LblCobroMedio.P_IgnoreValidation = False
    Me.LblCobroMedio.P_InitialValue = Nothing
    Me.LblCobroMedio.P_LanguageId = 0
    Me.LblCobroMedio.P_MaxLength = 0
    Me.LblCobroMedio.P_NoSaveIfEmpty = False
    Me.LblCobroMedio.P_NoSaveIfEmptyCaption = Nothing
    Me.LblCobroMedio.P_NotifyErrors = True
    Me.LblCobroMedio.P_SecurityId = 0
    Me.LblCobroMedio.P_SetCaption = False
    Me.LblCobroMedio.P_StaticBackColor = System.Drawing.Color.Empty
    Me.LblCobroMedio.P_StaticForeColor = System.Drawing.Color.Empty
    Me.LblCobroMedio.P_Text = "Medio de cobro"
    Me.LblCobroMedio.P_Transparent = False
    Me.LblCobroMedio.P_ValidOk = False
    Me.LblCobroMedio.Size = New System.Drawing.Size(94, 16)
    Me.LblCobroMedio.TabIndex = 999
    Me.LblCobroMedio.TabStop = False
    '
    'CboCobroMedio
    '
    Me.CboCobroMedio.BackColor = System.Drawing.Color.White
    Me.CboCobroMedio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CboCobroMedio.Location = New System.Drawing.Point(12, 78)
    Me.CboCobroMedio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.CboCobroMedio.Name = "CboCobroMedio"
    Me.CboCobroMedio.P_AddEmptyValue = False
    Me.CboCobroMedio.P_AsocitedChk = False
    Me.CboCobroMedio.P_CurrentText = Nothing
    Me.CboCobroMedio.P_CurrentValue = Nothing
    Me.CboCobroMedio.P_DBComboTable = Nothing
    Me.CboCobroMedio.P_DBField = "ice_stm_id"
    Me.CboCobroMedio.P_DBFieldType = 0
    Me.CboCobroMedio.P_DBId = 0
    Me.CboCobroMedio.P_DbTable = Nothing
    Me.CboCobroMedio.P_DefaultValue = Nothing
    Me.CboCobroMedio.P_Enabled = True
    Me.CboCobroMedio.P_IgnoreUpdates = False
    Me.CboCobroMedio.P_IgnoreValidation = False
    Me.CboCobroMedio.P_InitialValue = Nothing
    Me.CboCobroMedio.P_LanguageId = 0
    Me.CboCobroMedio.P_ManualReset = True
    Me.CboCobroMedio.P_MaxLength = 0
    Me.CboCobroMedio.P_NoSaveIfEmpty = True
    Me.CboCobroMedio.P_NoSaveIfEmptyCaption = "Medio de cobro"
    Me.CboCobroMedio.P_NotifyErrors = True
    Me.CboCobroMedio.P_SecurityId = 0
    Me.CboCobroMedio.P_SetCaption = False
    Me.CboCobroMedio.P_SourceOkToAdd = False
    Me.CboCobroMedio.P_SourceSQL = ""
    Me.CboCobroMedio.P_StaticBackColor = System.Drawing.Color.Empty
    Me.CboCobroMedio.P_StaticForeColor = System.Drawing.Color.Empty
    Me.CboCobroMedio.P_ValidOk = False
    Me.CboCobroMedio.Size = New System.Drawing.Size(160, 21)
    Me.CboCobroMedio.TabIndex = 1013
    '
    'TxtCobroCuenta
    '
    Me.TxtCobroCuenta.BackColor = System.Drawing.Color.White
    Me.TxtCobroCuenta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCobroCuenta.Location = New System.Drawing.Point(178, 79)
    Me.TxtCobroCuenta.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.TxtCobroCuenta.Name = "TxtCobroCuenta"
    Me.TxtCobroCuenta.P_AllowDuplicates = True
    Me.TxtCobroCuenta.P_AllowedChars = Nothing
    Me.TxtCobroCuenta.P_AsocitedChk = False
    Me.TxtCobroCuenta.P_CleanValue = CType(0, Short)
    Me.TxtCobroCuenta.P_CurrentValue = Nothing
    Me.TxtCobroCuenta.P_DBField = "ice_accoun"
    Me.TxtCobroCuenta.P_DBFieldType = 0
    Me.TxtCobroCuenta.P_DBId = 0
    Me.TxtCobroCuenta.P_DbTable = Nothing
    Me.TxtCobroCuenta.P_Decimals = CType(2, Short)
    Me.TxtCobroCuenta.P_DefaultValue = Nothing
    Me.TxtCobroCuenta.P_Enabled = True
    Me.TxtCobroCuenta.P_Format = CType(1, Short)
    Me.TxtCobroCuenta.P_IgnoreUpdates = False
    Me.TxtCobroCuenta.P_IgnoreValidation = False
    Me.TxtCobroCuenta.P_InitialValue = Nothing
    Me.TxtCobroCuenta.P_LanguageId = 0
    Me.TxtCobroCuenta.P_MaxLength = 34
    Me.TxtCobroCuenta.P_NoSaveIfEmpty = False
    Me.TxtCobroCuenta.P_NoSaveIfEmptyCaption = "Cuenta"
    Me.TxtCobroCuenta.P_NotifyErrors = True
    Me.TxtCobroCuenta.P_Readonly = False
    Me.TxtCobroCuenta.P_SecurityId = 0
    Me.TxtCobroCuenta.P_SetCaption = True
    Me.TxtCobroCuenta.P_StaticBackColor = System.Drawing.Color.Empty
    Me.TxtCobroCuenta.P_StaticForeColor = System.Drawing.Color.Empty
    Me.TxtCobroCuenta.P_ValidOk = False
    Me.TxtCobroCuenta.Size = New System.Drawing.Size(261, 20)
    Me.TxtCobroCuenta.TabIndex = 1015
    '
    'LblCobroCuenta
    '
    Me.LblCobroCuenta.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblCobroCuenta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCobroCuenta.Location = New System.Drawing.Point(178, 60)
    Me.LblCobroCuenta.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.LblCobroCuenta.Name = "LblCobroCuenta"
    Me.LblCobroCuenta.P_AsocitedChk = False
    Me.LblCobroCuenta.P_CurrentValue = Nothing
    Me.LblCobroCuenta.P_DBField = Nothing
    Me.LblCobroCuenta.P_DBFieldType = 0
    Me.LblCobroCuenta.P_DBId = 0
    Me.LblCobroCuenta.P_DbTable = Nothing
    Me.LblCobroCuenta.P_DefaultValue = Nothing
    Me.LblCobroCuenta.P_Enabled = True
    Me.LblCobroCuenta.P_IgnoreUpdates = False
    Me.LblCobroCuenta.P_IgnoreValidation = False
    Me.LblCobroCuenta.P_InitialValue = Nothing
    Me.LblCobroCuenta.P_LanguageId = 0
    Me.LblCobroCuenta.P_MaxLength = 0
    Me.LblCobroCuenta.P_NoSaveIfEmpty = False
    Me.LblCobroCuenta.P_NoSaveIfEmptyCaption = Nothing
    Me.LblCobroCuenta.P_NotifyErrors = True
    Me.LblCobroCuenta.P_SecurityId = 0
    Me.LblCobroCuenta.P_SetCaption = False
    Me.LblCobroCuenta.P_StaticBackColor = System.Drawing.Color.Empty
    Me.LblCobroCuenta.P_StaticForeColor = System.Drawing.Color.Empty
    Me.LblCobroCuenta.P_Text = "Cuenta cobro"
    Me.LblCobroCuenta.P_Transparent = False
    Me.LblCobroCuenta.P_ValidOk = False
    Me.LblCobroCuenta.Size = New System.Drawing.Size(91, 16)
    Me.LblCobroCuenta.TabIndex = 999
    Me.LblCobroCuenta.TabStop = False
    '
    'LblCobroNumero
    '
    Me.LblCobroNumero.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.LblCobroNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCobroNumero.Location = New System.Drawing.Point(556, 13)
    Me.LblCobroNumero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.LblCobroNumero.Name = "LblCobroNumero"
    Me.LblCobroNumero.P_AsocitedChk = False
    Me.LblCobroNumero.P_CurrentValue = Nothing
    Me.LblCobroNumero.P_DBField = Nothing
    Me.LblCobroNumero.P_DBFieldType = 0
    Me.LblCobroNumero.P_DBId = 0
    Me.LblCobroNumero.P_DbTable = Nothing
    Me.LblCobroNumero.P_DefaultValue = Nothing
    Me.LblCobroNumero.P_Enabled = True
    Me.LblCobroNumero.P_IgnoreUpdates = False
    Me.LblCobroNumero.P_IgnoreValidation = False
    Me.LblCobroNumero.P_InitialValue = Nothing
    Me.LblCobroNumero.P_LanguageId = 0
    Me.LblCobroNumero.P_MaxLength = 0
    Me.LblCobroNumero.P_NoSaveIfEmpty = False
    Me.LblCobroNumero.P_NoSaveIfEmptyCaption = Nothing
    Me.LblCobroNumero.P_NotifyErrors = True
    Me.LblCobroNumero.P_SecurityId = 0
    Me.LblCobroNumero.P_SetCaption = False
    Me.LblCobroNumero.P_StaticBackColor = System.Drawing.Color.Empty
    Me.LblCobroNumero.P_StaticForeColor = System.Drawing.Color.Empty
    Me.LblCobroNumero.P_Text = "Número cobro"
    Me.LblCobroNumero.P_Transparent = False
    Me.LblCobroNumero.P_ValidOk = False
    Me.LblCobroNumero.Size = New System.Drawing.Size(91, 16)
    Me.LblCobroNumero.TabIndex = 999
    Me.LblCobroNumero.TabStop = False
    '
    'TxtCobroNumero
    '
    Me.TxtCobroNumero.BackColor = System.Drawing.Color.White
    Me.TxtCobroNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCobroNumero.Location = New System.Drawing.Point(556, 32)
    Me.TxtCobroNumero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.TxtCobroNumero.Name = "TxtCobroNumero"
    Me.TxtCobroNumero.P_AllowDuplicates = True
    Me.TxtCobroNumero.P_AllowedChars = Nothing
    Me.TxtCobroNumero.P_AsocitedChk = False
    Me.TxtCobroNumero.P_CleanValue = CType(0, Short)
    Me.TxtCobroNumero.P_CurrentValue = Nothing
    Me.TxtCobroNumero.P_DBField = "ice_eminum"
    Me.TxtCobroNumero.P_DBFieldType = 0
    Me.TxtCobroNumero.P_DBId = 0
    Me.TxtCobroNumero.P_DbTable = Nothing
    Me.TxtCobroNumero.P_Decimals = CType(2, Short)
    Me.TxtCobroNumero.P_DefaultValue = Nothing
    Me.TxtCobroNumero.P_Enabled = True
    Me.TxtCobroNumero.P_Format = CType(1, Short)
    Me.TxtCobroNumero.P_IgnoreUpdates = False
    Me.TxtCobroNumero.P_IgnoreValidation = False
    Me.TxtCobroNumero.P_InitialValue = Nothing
    Me.TxtCobroNumero.P_LanguageId = 0
    Me.TxtCobroNumero.P_MaxLength = 34
    Me.TxtCobroNumero.P_NoSaveIfEmpty = True
    Me.TxtCobroNumero.P_NoSaveIfEmptyCaption = "Número de cobro"
    Me.TxtCobroNumero.P_NotifyErrors = True
    Me.TxtCobroNumero.P_Readonly = False
    Me.TxtCobroNumero.P_SecurityId = 0
    Me.TxtCobroNumero.P_SetCaption = True
    Me.TxtCobroNumero.P_StaticBackColor = System.Drawing.Color.Empty
    Me.TxtCobroNumero.P_StaticForeColor = System.Drawing.Color.Empty
    Me.TxtCobroNumero.P_ValidOk = False
    Me.TxtCobroNumero.Size = New System.Drawing.Size(261, 20)
    Me.TxtCobroNumero.TabIndex = 1015
    '
    'Inv_CobroEmitidaEdi
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(1001, 389)
    Me.Controls.Add(Me.TxtCobroNumero)
    Me.Controls.Add(Me.LblCobroNumero)
    Me.Controls.Add(Me.TxtCobroCuenta)
    Me.Controls.Add(Me.LblCobroCuenta)
    Me.Controls.Add(Me.LblCobroMedio)
    Me.Controls.Add(Me.CboCobroMedio)
    Me.Controls.Add(Me.CmdFacturaOpen)
    Me.Controls.Add(Me.TxtCobroFacturaNumero)
    Me.Controls.Add(Me.LblCobroFacturaNumero)
    Me.Controls.Add(Me.TxtCobroFechaOperacion)
    Me.Controls.Add(Me.LblCobroFechaOperacion)
    Me.Controls.Add(Me.TxtCobroImporte)
    Me.Controls.Add(Me.LblCobroImporte)
    Me.Controls.Add(Me.ChkPendienteEnviar)
    Me.Controls.Add(Me.ChkConErrores)
    Me.Controls.Add(Me.LblIncidencias)
    Me.Controls.Add(Me.TxtIncidencias)
    Me.Controls.Add(Me.LblPartesComunicacion)
    Me.Controls.Add(Me.GrdComm)
    Me.Name = "Inv_CobroEmitidaEdi"
    Me.P_DbTable = "Inv_CobroEmitida"
    UsrCfg1.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
    UsrCfg1.P_ColorBCDis = System.Drawing.Color.White
    UsrCfg1.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    UsrCfg1.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    UsrCfg1.P_ColorBCMan = System.Drawing.Color.White
    UsrCfg1.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
    UsrCfg1.P_ColorBCTxt = System.Drawing.Color.White
    UsrCfg1.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
    UsrCfg1.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
    UsrCfg1.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
    UsrCfg1.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
    UsrCfg1.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
    UsrCfg1.P_Data = Nothing
    UsrCfg1.P_FlatComboBox = False
    UsrCfg1.P_FlatComboBoxBackColor = System.Drawing.Color.White
    UsrCfg1.P_UsrFullName = Nothing
    UsrCfg1.P_UsrId = 0
    UsrCfg1.P_UsrName = Nothing
    Me.P_UsrCgf = UsrCfg1
    Me.Text = "Cobro factura emitida"
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents ChkPendienteEnviar As TormeLio.ET_C_CheckBox
  Friend WithEvents ChkConErrores As TormeLio.ET_C_CheckBox
  Friend WithEvents LblIncidencias As TormeLio.ET_C_Label
  Friend WithEvents TxtIncidencias As TormeLio.ET_C_EditBox
  Friend WithEvents LblPartesComunicacion As TormeLio.ET_C_Label
  Friend WithEvents GrdComm As TormeLio.ET_C_GridCmd
  Friend WithEvents TxtCobroFechaOperacion As TormeLio.ET_C_Date
  Friend WithEvents LblCobroFechaOperacion As TormeLio.ET_C_Label
  Friend WithEvents TxtCobroImporte As TormeLio.ET_C_TextBox
  Friend WithEvents LblCobroImporte As TormeLio.ET_C_Label
  Friend WithEvents TxtCobroFacturaNumero As TormeLio.ET_C_TextBox
  Friend WithEvents LblCobroFacturaNumero As TormeLio.ET_C_Label
  Friend WithEvents CmdFacturaOpen As TormeLio.ET_C_Button
  Friend WithEvents LblCobroMedio As TormeLio.ET_C_Label
  Friend WithEvents CboCobroMedio As TormeLio.ET_C_CboDb
  Friend WithEvents TxtCobroCuenta As TormeLio.ET_C_TextBox
  Friend WithEvents LblCobroCuenta As TormeLio.ET_C_Label
  Friend WithEvents LblCobroNumero As TormeLio.ET_C_Label
  Friend WithEvents TxtCobroNumero As TormeLio.ET_C_TextBox
End Class
