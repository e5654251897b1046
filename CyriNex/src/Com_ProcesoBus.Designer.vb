<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Com_ProcesoBus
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Com_ProcesoBus))
    Dim resources1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
    Me.TipoEnvio = New TormeLio.ET_C_CboTab()
    Me.chk_TipoEnvio = New TormeLio.ET_C_CheckBox()
    Me.FechaProcesoHasta = New TormeLio.ET_C_Date()
    Me.chk_FechaProcesoHasta = New TormeLio.ET_C_CheckBox()
    Me.FechaProcesoDesde = New TormeLio.ET_C_Date()
    Me.chk_FechaProcesoDesde = New TormeLio.ET_C_CheckBox()
    Me.NumeroCsv = New TormeLio.ET_C_TextBox()
    Me.chk_NumeroCsv = New TormeLio.ET_C_CheckBox()
    Me.SuspendLayout()
    '
    'bt_Search
    '
    Me.bt_Search.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.bt_Search.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
    Me.bt_Search.TabIndex = 99
    Me.bt_Search.UseVisualStyleBackColor = False
    '
    'bt_Cancel
    '
    Me.bt_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.bt_Cancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
    Me.bt_Cancel.TabIndex = 100
    Me.bt_Cancel.UseVisualStyleBackColor = False
    '
    'TipoEnvio
    '
    Me.TipoEnvio.BackColor = System.Drawing.Color.White
    Me.TipoEnvio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TipoEnvio.Location = New System.Drawing.Point(128, 11)
    Me.TipoEnvio.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
    Me.TipoEnvio.Name = "TipoEnvio"
    Me.TipoEnvio.P_AsocitedChk = False
    Me.TipoEnvio.P_CurrentText = Nothing
    Me.TipoEnvio.P_CurrentValue = Nothing
    Me.TipoEnvio.P_DBComboTable = Nothing
    Me.TipoEnvio.P_DBField = ""
    Me.TipoEnvio.P_DBFieldType = 0
    Me.TipoEnvio.P_DBId = 0
    Me.TipoEnvio.P_DbTable = Nothing
    Me.TipoEnvio.P_DefaultValue = Nothing
    Me.TipoEnvio.P_Enabled = True
    Me.TipoEnvio.P_FrmResultId = 0
    Me.TipoEnvio.P_IgnoreUpdates = False
    Me.TipoEnvio.P_IgnoreValidation = False
    Me.TipoEnvio.P_InitialValue = Nothing
    Me.TipoEnvio.P_LanguageId = 0
    Me.TipoEnvio.P_MaxLength = 0
    Me.TipoEnvio.P_NoSaveIfEmpty = False
    Me.TipoEnvio.P_NoSaveIfEmptyCaption = Nothing
    Me.TipoEnvio.P_NotifyErrors = True
    Me.TipoEnvio.P_SecurityId = 0
    Me.TipoEnvio.P_SetCaption = False
    Me.TipoEnvio.P_SourceFilter = Nothing
    Me.TipoEnvio.P_SourceTab = 2001
    Me.TipoEnvio.P_StaticBackColor = System.Drawing.Color.Empty
    Me.TipoEnvio.P_StaticForeColor = System.Drawing.Color.Empty
    Me.TipoEnvio.P_TmpTable = Nothing
    Me.TipoEnvio.P_ValidOk = False
    Me.TipoEnvio.Size = New System.Drawing.Size(405, 21)
    Me.TipoEnvio.TabIndex = 0
    '
    'chk_TipoEnvio
    '
    Me.chk_TipoEnvio.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.chk_TipoEnvio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chk_TipoEnvio.Location = New System.Drawing.Point(10, 11)
    Me.chk_TipoEnvio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.chk_TipoEnvio.Name = "chk_TipoEnvio"
    Me.chk_TipoEnvio.P_AsocitedChk = False
    Me.chk_TipoEnvio.P_CurrentValue = CType(0, Short)
    Me.chk_TipoEnvio.P_DBField = Nothing
    Me.chk_TipoEnvio.P_DBFieldType = 0
    Me.chk_TipoEnvio.P_DBId = 0
    Me.chk_TipoEnvio.P_DbTable = Nothing
    Me.chk_TipoEnvio.P_DefaultValue = CType(0, Short)
    Me.chk_TipoEnvio.P_Enabled = False
    Me.chk_TipoEnvio.P_IgnoreUpdates = False
    Me.chk_TipoEnvio.P_IgnoreValidation = False
    Me.chk_TipoEnvio.P_InitialValue = CType(0, Short)
    Me.chk_TipoEnvio.P_LanguageId = 0
    Me.chk_TipoEnvio.P_MaxLength = 0
    Me.chk_TipoEnvio.P_NoSaveIfEmpty = False
    Me.chk_TipoEnvio.P_NoSaveIfEmptyCaption = Nothing
    Me.chk_TipoEnvio.P_NotifyErrors = True
    Me.chk_TipoEnvio.P_SecurityId = 0
    Me.chk_TipoEnvio.P_SetCaption = False
    Me.chk_TipoEnvio.P_StaticBackColor = System.Drawing.Color.Empty
    Me.chk_TipoEnvio.P_StaticForeColor = System.Drawing.Color.Empty
    Me.chk_TipoEnvio.P_Text = "Tipo factura"
    Me.chk_TipoEnvio.P_Transparent = False
    Me.chk_TipoEnvio.P_ValidOk = False
    Me.chk_TipoEnvio.Size = New System.Drawing.Size(88, 20)
    Me.chk_TipoEnvio.TabIndex = 11
    Me.chk_TipoEnvio.TabStop = False
    '
    'FechaProcesoHasta
    '
    Me.FechaProcesoHasta.BackColor = System.Drawing.Color.White
    Me.FechaProcesoHasta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FechaProcesoHasta.Location = New System.Drawing.Point(448, 40)
    Me.FechaProcesoHasta.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.FechaProcesoHasta.Name = "FechaProcesoHasta"
    Me.FechaProcesoHasta.P_AllowFutureDates = True
    Me.FechaProcesoHasta.P_AllowPastDates = True
    Me.FechaProcesoHasta.P_AsocitedChk = False
    Me.FechaProcesoHasta.P_CurrentValue = New Date(0L)
    Me.FechaProcesoHasta.P_DayRangeBackward = 0
    Me.FechaProcesoHasta.P_DayRangeForward = 0
    Me.FechaProcesoHasta.P_DBField = Nothing
    Me.FechaProcesoHasta.P_DBFieldType = 0
    Me.FechaProcesoHasta.P_DBId = 0
    Me.FechaProcesoHasta.P_DbTable = Nothing
    Me.FechaProcesoHasta.P_DefaultValue = New Date(0L)
    Me.FechaProcesoHasta.P_Enabled = True
    Me.FechaProcesoHasta.P_FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
    Me.FechaProcesoHasta.P_IgnoreUpdates = False
    Me.FechaProcesoHasta.P_IgnoreValidation = False
    Me.FechaProcesoHasta.P_InitialValue = Nothing
    Me.FechaProcesoHasta.P_LanguageId = 0
    Me.FechaProcesoHasta.P_MaxLength = 0
    Me.FechaProcesoHasta.P_NoSaveIfEmpty = False
    Me.FechaProcesoHasta.P_NoSaveIfEmptyCaption = Nothing
    Me.FechaProcesoHasta.P_NotifyErrors = True
    Me.FechaProcesoHasta.P_SecurityId = 0
    Me.FechaProcesoHasta.P_SetCaption = False
    Me.FechaProcesoHasta.P_StaticBackColor = System.Drawing.Color.Empty
    Me.FechaProcesoHasta.P_StaticForeColor = System.Drawing.Color.Empty
    Me.FechaProcesoHasta.P_StrictDayRange = False
    Me.FechaProcesoHasta.P_ValidOk = False
    Me.FechaProcesoHasta.Size = New System.Drawing.Size(85, 20)
    Me.FechaProcesoHasta.TabIndex = 4
    '
    'chk_FechaProcesoHasta
    '
    Me.chk_FechaProcesoHasta.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.chk_FechaProcesoHasta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chk_FechaProcesoHasta.Location = New System.Drawing.Point(321, 40)
    Me.chk_FechaProcesoHasta.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.chk_FechaProcesoHasta.Name = "chk_FechaProcesoHasta"
    Me.chk_FechaProcesoHasta.P_AsocitedChk = False
    Me.chk_FechaProcesoHasta.P_CurrentValue = CType(0, Short)
    Me.chk_FechaProcesoHasta.P_DBField = Nothing
    Me.chk_FechaProcesoHasta.P_DBFieldType = 0
    Me.chk_FechaProcesoHasta.P_DBId = 0
    Me.chk_FechaProcesoHasta.P_DbTable = Nothing
    Me.chk_FechaProcesoHasta.P_DefaultValue = CType(0, Short)
    Me.chk_FechaProcesoHasta.P_Enabled = False
    Me.chk_FechaProcesoHasta.P_IgnoreUpdates = False
    Me.chk_FechaProcesoHasta.P_IgnoreValidation = False
    Me.chk_FechaProcesoHasta.P_InitialValue = CType(0, Short)
    Me.chk_FechaProcesoHasta.P_LanguageId = 0
    Me.chk_FechaProcesoHasta.P_MaxLength = 0
    Me.chk_FechaProcesoHasta.P_NoSaveIfEmpty = False
    Me.chk_FechaProcesoHasta.P_NoSaveIfEmptyCaption = Nothing
    Me.chk_FechaProcesoHasta.P_NotifyErrors = True
    Me.chk_FechaProcesoHasta.P_SecurityId = 0
    Me.chk_FechaProcesoHasta.P_SetCaption = False
    Me.chk_FechaProcesoHasta.P_StaticBackColor = System.Drawing.Color.Empty
    Me.chk_FechaProcesoHasta.P_StaticForeColor = System.Drawing.Color.Empty
    Me.chk_FechaProcesoHasta.P_Text = "Fª proceso hasta"
    Me.chk_FechaProcesoHasta.P_Transparent = False
    Me.chk_FechaProcesoHasta.P_ValidOk = False
    Me.chk_FechaProcesoHasta.Size = New System.Drawing.Size(124, 20)
    Me.chk_FechaProcesoHasta.TabIndex = 3
    Me.chk_FechaProcesoHasta.TabStop = False
    '
    'FechaProcesoDesde
    '
    Me.FechaProcesoDesde.BackColor = System.Drawing.Color.White
    Me.FechaProcesoDesde.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FechaProcesoDesde.Location = New System.Drawing.Point(128, 40)
    Me.FechaProcesoDesde.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.FechaProcesoDesde.Name = "FechaProcesoDesde"
    Me.FechaProcesoDesde.P_AllowFutureDates = True
    Me.FechaProcesoDesde.P_AllowPastDates = True
    Me.FechaProcesoDesde.P_AsocitedChk = False
    Me.FechaProcesoDesde.P_CurrentValue = New Date(0L)
    Me.FechaProcesoDesde.P_DayRangeBackward = 0
    Me.FechaProcesoDesde.P_DayRangeForward = 0
    Me.FechaProcesoDesde.P_DBField = Nothing
    Me.FechaProcesoDesde.P_DBFieldType = 0
    Me.FechaProcesoDesde.P_DBId = 0
    Me.FechaProcesoDesde.P_DbTable = Nothing
    Me.FechaProcesoDesde.P_DefaultValue = New Date(0L)
    Me.FechaProcesoDesde.P_Enabled = True
    Me.FechaProcesoDesde.P_FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
    Me.FechaProcesoDesde.P_IgnoreUpdates = False
    Me.FechaProcesoDesde.P_IgnoreValidation = False
    Me.FechaProcesoDesde.P_InitialValue = Nothing
    Me.FechaProcesoDesde.P_LanguageId = 0
    Me.FechaProcesoDesde.P_MaxLength = 0
    Me.FechaProcesoDesde.P_NoSaveIfEmpty = False
    Me.FechaProcesoDesde.P_NoSaveIfEmptyCaption = Nothing
    Me.FechaProcesoDesde.P_NotifyErrors = True
    Me.FechaProcesoDesde.P_SecurityId = 0
    Me.FechaProcesoDesde.P_SetCaption = False
    Me.FechaProcesoDesde.P_StaticBackColor = System.Drawing.Color.Empty
    Me.FechaProcesoDesde.P_StaticForeColor = System.Drawing.Color.Empty
    Me.FechaProcesoDesde.P_StrictDayRange = False
    Me.FechaProcesoDesde.P_ValidOk = False
    Me.FechaProcesoDesde.Size = New System.Drawing.Size(85, 20)
    Me.FechaProcesoDesde.TabIndex = 2
    '
    'chk_FechaProcesoDesde
    '
    Me.chk_FechaProcesoDesde.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.chk_FechaProcesoDesde.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chk_FechaProcesoDesde.Location = New System.Drawing.Point(10, 40)
    Me.chk_FechaProcesoDesde.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.chk_FechaProcesoDesde.Name = "chk_FechaProcesoDesde"
    Me.chk_FechaProcesoDesde.P_AsocitedChk = False
    Me.chk_FechaProcesoDesde.P_CurrentValue = CType(0, Short)
    Me.chk_FechaProcesoDesde.P_DBField = Nothing
    Me.chk_FechaProcesoDesde.P_DBFieldType = 0
    Me.chk_FechaProcesoDesde.P_DBId = 0
    Me.chk_FechaProcesoDesde.P_DbTable = Nothing
    Me.chk_FechaProcesoDesde.P_DefaultValue = CType(0, Short)
    Me.chk_FechaProcesoDesde.P_Enabled = False
    Me.chk_FechaProcesoDesde.P_IgnoreUpdates = False
    Me.chk_FechaProcesoDesde.P_IgnoreValidation = False
    Me.chk_FechaProcesoDesde.P_InitialValue = CType(0, Short)
    Me.chk_FechaProcesoDesde.P_LanguageId = 0
    Me.chk_FechaProcesoDesde.P_MaxLength = 0
    Me.chk_FechaProcesoDesde.P_NoSaveIfEmpty = False
    Me.chk_FechaProcesoDesde.P_NoSaveIfEmptyCaption = Nothing
    Me.chk_FechaProcesoDesde.P_NotifyErrors = True
    Me.chk_FechaProcesoDesde.P_SecurityId = 0
    Me.chk_FechaProcesoDesde.P_SetCaption = False
    Me.chk_FechaProcesoDesde.P_StaticBackColor = System.Drawing.Color.Empty
    Me.chk_FechaProcesoDesde.P_StaticForeColor = System.Drawing.Color.Empty
    Me.chk_FechaProcesoDesde.P_Text = "Fª proceso desde"
    Me.chk_FechaProcesoDesde.P_Transparent = False
    Me.chk_FechaProcesoDesde.P_ValidOk = False
    Me.chk_FechaProcesoDesde.Size = New System.Drawing.Size(124, 20)
    Me.chk_FechaProcesoDesde.TabIndex = 1
    Me.chk_FechaProcesoDesde.TabStop = False
    '
    'NumeroCsv
    '
    Me.NumeroCsv.BackColor = System.Drawing.Color.White
    Me.NumeroCsv.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.NumeroCsv.Location = New System.Drawing.Point(128, 68)
    Me.NumeroCsv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.NumeroCsv.Name = "NumeroCsv"
    Me.NumeroCsv.P_AllowDuplicates = True
    Me.NumeroCsv.P_AllowedChars = Nothing
    Me.NumeroCsv.P_AsocitedChk = False
    Me.NumeroCsv.P_CleanValue = CType(0, Short)
    Me.NumeroCsv.P_CurrentValue = Nothing
    Me.NumeroCsv.P_DBField = Nothing
    Me.NumeroCsv.P_DBFieldType = 0
    Me.NumeroCsv.P_DBId = 0
    Me.NumeroCsv.P_DbTable = Nothing
    Me.NumeroCsv.P_Decimals = CType(2, Short)
    Me.NumeroCsv.P_DefaultValue = Nothing
    Me.NumeroCsv.P_Enabled = True
    Me.NumeroCsv.P_Format = CType(0, Short)
    Me.NumeroCsv.P_IgnoreUpdates = False
    Me.NumeroCsv.P_IgnoreValidation = False
    Me.NumeroCsv.P_InitialValue = Nothing
    Me.NumeroCsv.P_LanguageId = 0
    Me.NumeroCsv.P_MaxLength = 60
    Me.NumeroCsv.P_NoSaveIfEmpty = False
    Me.NumeroCsv.P_NoSaveIfEmptyCaption = Nothing
    Me.NumeroCsv.P_NotifyErrors = True
    Me.NumeroCsv.P_Readonly = False
    Me.NumeroCsv.P_SecurityId = 0
    Me.NumeroCsv.P_SetCaption = False
    Me.NumeroCsv.P_StaticBackColor = System.Drawing.Color.Empty
    Me.NumeroCsv.P_StaticForeColor = System.Drawing.Color.Empty
    Me.NumeroCsv.P_ValidOk = False
    Me.NumeroCsv.Size = New System.Drawing.Size(177, 20)
    Me.NumeroCsv.TabIndex = 6
    '
    'chk_NumeroCsv
    '
    Me.chk_NumeroCsv.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.chk_NumeroCsv.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chk_NumeroCsv.Location = New System.Drawing.Point(10, 68)
    Me.chk_NumeroCsv.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.chk_NumeroCsv.Name = "chk_NumeroCsv"
    Me.chk_NumeroCsv.P_AsocitedChk = False
    Me.chk_NumeroCsv.P_CurrentValue = CType(0, Short)
    Me.chk_NumeroCsv.P_DBField = Nothing
    Me.chk_NumeroCsv.P_DBFieldType = 0
    Me.chk_NumeroCsv.P_DBId = 0
    Me.chk_NumeroCsv.P_DbTable = Nothing
    Me.chk_NumeroCsv.P_DefaultValue = CType(0, Short)
    Me.chk_NumeroCsv.P_Enabled = False
    Me.chk_NumeroCsv.P_IgnoreUpdates = False
    Me.chk_NumeroCsv.P_IgnoreValidation = False
    Me.chk_NumeroCsv.P_InitialValue = CType(0, Short)
    Me.chk_NumeroCsv.P_LanguageId = 0
    Me.chk_NumeroCsv.P_MaxLength = 0
    Me.chk_NumeroCsv.P_NoSaveIfEmpty = False
    Me.chk_NumeroCsv.P_NoSaveIfEmptyCaption = Nothing
    Me.chk_NumeroCsv.P_NotifyErrors = True
    Me.chk_NumeroCsv.P_SecurityId = 0
    Me.chk_NumeroCsv.P_SetCaption = False
    Me.chk_NumeroCsv.P_StaticBackColor = System.Drawing.Color.Empty
    Me.chk_NumeroCsv.P_StaticForeColor = System.Drawing.Color.Empty
    Me.chk_NumeroCsv.P_Text = "Nº CSV"
    Me.chk_NumeroCsv.P_Transparent = False
    Me.chk_NumeroCsv.P_ValidOk = False
    Me.chk_NumeroCsv.Size = New System.Drawing.Size(111, 20)
    Me.chk_NumeroCsv.TabIndex = 5
    Me.chk_NumeroCsv.TabStop = False
    '
    'Com_ProcesoBus
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(542, 386)
    Me.Controls.Add(Me.NumeroCsv)
    Me.Controls.Add(Me.chk_NumeroCsv)
    Me.Controls.Add(Me.FechaProcesoHasta)
    Me.Controls.Add(Me.chk_FechaProcesoHasta)
    Me.Controls.Add(Me.FechaProcesoDesde)
    Me.Controls.Add(Me.chk_FechaProcesoDesde)
    Me.Controls.Add(Me.chk_TipoEnvio)
    Me.Controls.Add(Me.TipoEnvio)
    Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
    Me.Name = "Com_ProcesoBus"
    Me.P_EditForm = "Com_ProcesoEdi"
    Me.P_EnabledDelete = False
    Me.P_EnabledNew = False
    Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
    Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
    Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
    resources1.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
    resources1.P_ColorBCDis = System.Drawing.Color.White
    resources1.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    resources1.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    resources1.P_ColorBCMan = System.Drawing.Color.White
    resources1.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
    resources1.P_ColorBCTxt = System.Drawing.Color.White
    resources1.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
    resources1.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
    resources1.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
    resources1.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
    resources1.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
    resources1.P_Data = Nothing
    resources1.P_FlatComboBox = False
    resources1.P_FlatComboBoxBackColor = System.Drawing.Color.White
    resources1.P_UsrFullName = Nothing
    resources1.P_UsrId = 0
    resources1.P_UsrName = Nothing
    Me.P_UsrCgf = resources1
    Me.Text = "Procesos de comunicación"
    Me.Controls.SetChildIndex(Me.bt_Search, 0)
    Me.Controls.SetChildIndex(Me.bt_Cancel, 0)
    Me.Controls.SetChildIndex(Me.TipoEnvio, 0)
    Me.Controls.SetChildIndex(Me.chk_TipoEnvio, 0)
    Me.Controls.SetChildIndex(Me.chk_FechaProcesoDesde, 0)
    Me.Controls.SetChildIndex(Me.FechaProcesoDesde, 0)
    Me.Controls.SetChildIndex(Me.chk_FechaProcesoHasta, 0)
    Me.Controls.SetChildIndex(Me.FechaProcesoHasta, 0)
    Me.Controls.SetChildIndex(Me.chk_NumeroCsv, 0)
    Me.Controls.SetChildIndex(Me.NumeroCsv, 0)
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents TipoEnvio As TormeLio.ET_C_CboTab
  Friend WithEvents chk_TipoEnvio As TormeLio.ET_C_CheckBox
  Friend WithEvents FechaProcesoHasta As TormeLio.ET_C_Date
  Friend WithEvents chk_FechaProcesoHasta As TormeLio.ET_C_CheckBox
  Friend WithEvents FechaProcesoDesde As TormeLio.ET_C_Date
  Friend WithEvents chk_FechaProcesoDesde As TormeLio.ET_C_CheckBox
  Friend WithEvents NumeroCsv As TormeLio.ET_C_TextBox
  Friend WithEvents chk_NumeroCsv As TormeLio.ET_C_CheckBox
End Class
