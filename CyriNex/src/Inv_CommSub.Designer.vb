<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inv_CommSub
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
        Dim ET_UsrCfg6 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.TxtFecha = New TormeLio.ET_C_Date()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.CboEstadoPendiente = New TormeLio.ET_C_CboTab()
        Me.ET_C_Label2 = New TormeLio.ET_C_Label()
        Me.ET_C_Label3 = New TormeLio.ET_C_Label()
        Me.TxtDetalles = New TormeLio.ET_C_EditBox()
        Me.CmdCabecera = New TormeLio.ET_C_Button()
        Me.ET_C_Label4 = New TormeLio.ET_C_Label()
        Me.TxtFechaEnvio = New TormeLio.ET_C_Date()
        Me.CboEstadoRespuesta = New TormeLio.ET_C_CboTab()
        Me.ET_C_Label5 = New TormeLio.ET_C_Label()
        Me.SuspendLayout()
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.Color.White
        Me.TxtFecha.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFecha.Location = New System.Drawing.Point(12, 32)
        Me.TxtFecha.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.P_AllowFutureDates = True
        Me.TxtFecha.P_AllowPastDates = True
        Me.TxtFecha.P_AsocitedChk = False
        Me.TxtFecha.P_CurrentValue = New Date(CType(0, Long))
        Me.TxtFecha.P_DayRangeBackward = 0
        Me.TxtFecha.P_DayRangeForward = 0
        Me.TxtFecha.P_DBField = "ifm_dat_cr"
        Me.TxtFecha.P_DBFieldType = 0
        Me.TxtFecha.P_DBId = 0
        Me.TxtFecha.P_DbTable = Nothing
        Me.TxtFecha.P_DefaultValue = New Date(CType(0, Long))
        Me.TxtFecha.P_Enabled = False
        Me.TxtFecha.P_FormatType = C1.Win.C1Input.FormatTypeEnum.MaskDateMDY
        Me.TxtFecha.P_IgnoreUpdates = False
        Me.TxtFecha.P_IgnoreValidation = False
        Me.TxtFecha.P_InitialValue = Nothing
        Me.TxtFecha.P_LanguageId = 0
        Me.TxtFecha.P_MaxLength = 0
        Me.TxtFecha.P_NoSaveIfEmpty = False
        Me.TxtFecha.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtFecha.P_NotifyErrors = True
        Me.TxtFecha.P_SecurityId = 0
        Me.TxtFecha.P_SetCaption = False
        Me.TxtFecha.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFecha.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFecha.P_StrictDayRange = False
        Me.TxtFecha.P_ValidOk = False
        Me.TxtFecha.Size = New System.Drawing.Size(140, 20)
        Me.TxtFecha.TabIndex = 0
        Me.TxtFecha.TabStop = False
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.Location = New System.Drawing.Point(12, 11)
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
        Me.ET_C_Label1.P_Text = "Fecha preparación"
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(127, 16)
        Me.ET_C_Label1.TabIndex = 1
        '
        'CboEstadoPendiente
        '
        Me.CboEstadoPendiente.BackColor = System.Drawing.Color.White
        Me.CboEstadoPendiente.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEstadoPendiente.Location = New System.Drawing.Point(158, 32)
        Me.CboEstadoPendiente.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CboEstadoPendiente.Name = "CboEstadoPendiente"
        Me.CboEstadoPendiente.P_AsocitedChk = False
        Me.CboEstadoPendiente.P_CurrentText = Nothing
        Me.CboEstadoPendiente.P_CurrentValue = Nothing
        Me.CboEstadoPendiente.P_DBComboTable = Nothing
        Me.CboEstadoPendiente.P_DBField = "ifm_001001"
        Me.CboEstadoPendiente.P_DBFieldType = 0
        Me.CboEstadoPendiente.P_DBId = 0
        Me.CboEstadoPendiente.P_DbTable = Nothing
        Me.CboEstadoPendiente.P_DefaultValue = Nothing
        Me.CboEstadoPendiente.P_Enabled = False
        Me.CboEstadoPendiente.P_FrmResultId = 0
        Me.CboEstadoPendiente.P_IgnoreUpdates = False
        Me.CboEstadoPendiente.P_IgnoreValidation = False
        Me.CboEstadoPendiente.P_InitialValue = Nothing
        Me.CboEstadoPendiente.P_LanguageId = 0
        Me.CboEstadoPendiente.P_MaxLength = 0
        Me.CboEstadoPendiente.P_NoSaveIfEmpty = False
        Me.CboEstadoPendiente.P_NoSaveIfEmptyCaption = Nothing
        Me.CboEstadoPendiente.P_NotifyErrors = True
        Me.CboEstadoPendiente.P_SecurityId = 0
        Me.CboEstadoPendiente.P_SetCaption = False
        Me.CboEstadoPendiente.P_SourceFilter = Nothing
        Me.CboEstadoPendiente.P_SourceTab = 1001
        Me.CboEstadoPendiente.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboEstadoPendiente.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboEstadoPendiente.P_TmpTable = Nothing
        Me.CboEstadoPendiente.P_ValidOk = False
        Me.CboEstadoPendiente.Size = New System.Drawing.Size(250, 21)
        Me.CboEstadoPendiente.TabIndex = 2
        Me.CboEstadoPendiente.TabStop = False
        '
        'ET_C_Label2
        '
        Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label2.Location = New System.Drawing.Point(158, 11)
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
        Me.ET_C_Label2.P_Text = "Estado comunicación"
        Me.ET_C_Label2.P_Transparent = False
        Me.ET_C_Label2.P_ValidOk = False
        Me.ET_C_Label2.Size = New System.Drawing.Size(127, 16)
        Me.ET_C_Label2.TabIndex = 1
        '
        'ET_C_Label3
        '
        Me.ET_C_Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label3.Location = New System.Drawing.Point(12, 110)
        Me.ET_C_Label3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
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
        Me.ET_C_Label3.P_Text = "Detalles"
        Me.ET_C_Label3.P_Transparent = False
        Me.ET_C_Label3.P_ValidOk = False
        Me.ET_C_Label3.Size = New System.Drawing.Size(127, 14)
        Me.ET_C_Label3.TabIndex = 1
        '
        'TxtDetalles
        '
        Me.TxtDetalles.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDetalles.BackColor = System.Drawing.Color.White
        Me.TxtDetalles.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDetalles.Location = New System.Drawing.Point(12, 132)
        Me.TxtDetalles.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDetalles.Name = "TxtDetalles"
        Me.TxtDetalles.P_AsocitedChk = False
        Me.TxtDetalles.P_CurrentValue = Nothing
        Me.TxtDetalles.P_DBField = "ifm_respon"
        Me.TxtDetalles.P_DBFieldType = 0
        Me.TxtDetalles.P_DBId = 0
        Me.TxtDetalles.P_DbTable = Nothing
        Me.TxtDetalles.P_DefaultValue = Nothing
        Me.TxtDetalles.P_Enabled = True
        Me.TxtDetalles.P_IgnoreUpdates = False
        Me.TxtDetalles.P_IgnoreValidation = False
        Me.TxtDetalles.P_InitialValue = Nothing
        Me.TxtDetalles.P_LanguageId = 0
        Me.TxtDetalles.P_MaxLength = 0
        Me.TxtDetalles.P_NoSaveIfEmpty = False
        Me.TxtDetalles.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtDetalles.P_NotifyErrors = True
        Me.TxtDetalles.P_Readonly = True
        Me.TxtDetalles.P_SecurityId = 0
        Me.TxtDetalles.P_SetCaption = False
        Me.TxtDetalles.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtDetalles.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtDetalles.P_ValidOk = False
        Me.TxtDetalles.Size = New System.Drawing.Size(702, 166)
        Me.TxtDetalles.TabIndex = 3
        '
        'CmdCabecera
        '
        Me.CmdCabecera.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdCabecera.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCabecera.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdCabecera.Location = New System.Drawing.Point(424, 77)
        Me.CmdCabecera.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdCabecera.Name = "CmdCabecera"
        Me.CmdCabecera.P_Cancel = False
        Me.CmdCabecera.P_Enabled = True
        Me.CmdCabecera.P_Image = Nothing
        Me.CmdCabecera.P_ImageIndex = 0
        Me.CmdCabecera.P_ImageNative = Nothing
        Me.CmdCabecera.P_TabStop = False
        Me.CmdCabecera.P_Text = "Ver datos del proceso"
        Me.CmdCabecera.Size = New System.Drawing.Size(142, 25)
        Me.CmdCabecera.TabIndex = 4
        Me.CmdCabecera.TabStop = False
        '
        'ET_C_Label4
        '
        Me.ET_C_Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label4.Location = New System.Drawing.Point(12, 61)
        Me.ET_C_Label4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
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
        Me.ET_C_Label4.P_Text = "Fecha envío"
        Me.ET_C_Label4.P_Transparent = False
        Me.ET_C_Label4.P_ValidOk = False
        Me.ET_C_Label4.Size = New System.Drawing.Size(107, 16)
        Me.ET_C_Label4.TabIndex = 6
        '
        'TxtFechaEnvio
        '
        Me.TxtFechaEnvio.BackColor = System.Drawing.Color.White
        Me.TxtFechaEnvio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFechaEnvio.Location = New System.Drawing.Point(12, 82)
        Me.TxtFechaEnvio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtFechaEnvio.Name = "TxtFechaEnvio"
        Me.TxtFechaEnvio.P_AllowFutureDates = True
        Me.TxtFechaEnvio.P_AllowPastDates = True
        Me.TxtFechaEnvio.P_AsocitedChk = False
        Me.TxtFechaEnvio.P_CurrentValue = New Date(CType(0, Long))
        Me.TxtFechaEnvio.P_DayRangeBackward = 0
        Me.TxtFechaEnvio.P_DayRangeForward = 0
        Me.TxtFechaEnvio.P_DBField = ""
        Me.TxtFechaEnvio.P_DBFieldType = 0
        Me.TxtFechaEnvio.P_DBId = 0
        Me.TxtFechaEnvio.P_DbTable = Nothing
        Me.TxtFechaEnvio.P_DefaultValue = New Date(CType(0, Long))
        Me.TxtFechaEnvio.P_Enabled = False
        Me.TxtFechaEnvio.P_FormatType = C1.Win.C1Input.FormatTypeEnum.MaskDateMDY
        Me.TxtFechaEnvio.P_IgnoreUpdates = True
        Me.TxtFechaEnvio.P_IgnoreValidation = True
        Me.TxtFechaEnvio.P_InitialValue = Nothing
        Me.TxtFechaEnvio.P_LanguageId = 0
        Me.TxtFechaEnvio.P_MaxLength = 0
        Me.TxtFechaEnvio.P_NoSaveIfEmpty = False
        Me.TxtFechaEnvio.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtFechaEnvio.P_NotifyErrors = True
        Me.TxtFechaEnvio.P_SecurityId = 0
        Me.TxtFechaEnvio.P_SetCaption = False
        Me.TxtFechaEnvio.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFechaEnvio.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFechaEnvio.P_StrictDayRange = False
        Me.TxtFechaEnvio.P_ValidOk = False
        Me.TxtFechaEnvio.Size = New System.Drawing.Size(140, 20)
        Me.TxtFechaEnvio.TabIndex = 5
        Me.TxtFechaEnvio.TabStop = False
        '
        'CboEstadoRespuesta
        '
        Me.CboEstadoRespuesta.BackColor = System.Drawing.Color.White
        Me.CboEstadoRespuesta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEstadoRespuesta.Location = New System.Drawing.Point(158, 81)
        Me.CboEstadoRespuesta.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CboEstadoRespuesta.Name = "CboEstadoRespuesta"
        Me.CboEstadoRespuesta.P_AsocitedChk = False
        Me.CboEstadoRespuesta.P_CurrentText = Nothing
        Me.CboEstadoRespuesta.P_CurrentValue = Nothing
        Me.CboEstadoRespuesta.P_DBComboTable = Nothing
        Me.CboEstadoRespuesta.P_DBField = ""
        Me.CboEstadoRespuesta.P_DBFieldType = 0
        Me.CboEstadoRespuesta.P_DBId = 0
        Me.CboEstadoRespuesta.P_DbTable = Nothing
        Me.CboEstadoRespuesta.P_DefaultValue = Nothing
        Me.CboEstadoRespuesta.P_Enabled = False
        Me.CboEstadoRespuesta.P_FrmResultId = 0
        Me.CboEstadoRespuesta.P_IgnoreUpdates = True
        Me.CboEstadoRespuesta.P_IgnoreValidation = False
        Me.CboEstadoRespuesta.P_InitialValue = Nothing
        Me.CboEstadoRespuesta.P_LanguageId = 0
        Me.CboEstadoRespuesta.P_MaxLength = 0
        Me.CboEstadoRespuesta.P_NoSaveIfEmpty = False
        Me.CboEstadoRespuesta.P_NoSaveIfEmptyCaption = Nothing
        Me.CboEstadoRespuesta.P_NotifyErrors = True
        Me.CboEstadoRespuesta.P_SecurityId = 0
        Me.CboEstadoRespuesta.P_SetCaption = False
        Me.CboEstadoRespuesta.P_SourceFilter = Nothing
        Me.CboEstadoRespuesta.P_SourceTab = 1001
        Me.CboEstadoRespuesta.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboEstadoRespuesta.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboEstadoRespuesta.P_TmpTable = Nothing
        Me.CboEstadoRespuesta.P_ValidOk = False
        Me.CboEstadoRespuesta.Size = New System.Drawing.Size(250, 21)
        Me.CboEstadoRespuesta.TabIndex = 8
        Me.CboEstadoRespuesta.TabStop = False
        '
        'ET_C_Label5
        '
        Me.ET_C_Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label5.Location = New System.Drawing.Point(158, 61)
        Me.ET_C_Label5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ET_C_Label5.Name = "ET_C_Label5"
        Me.ET_C_Label5.P_AsocitedChk = False
        Me.ET_C_Label5.P_CurrentValue = Nothing
        Me.ET_C_Label5.P_DBField = Nothing
        Me.ET_C_Label5.P_DBFieldType = 0
        Me.ET_C_Label5.P_DBId = 0
        Me.ET_C_Label5.P_DbTable = Nothing
        Me.ET_C_Label5.P_DefaultValue = Nothing
        Me.ET_C_Label5.P_Enabled = True
        Me.ET_C_Label5.P_IgnoreUpdates = False
        Me.ET_C_Label5.P_IgnoreValidation = False
        Me.ET_C_Label5.P_InitialValue = Nothing
        Me.ET_C_Label5.P_LanguageId = 0
        Me.ET_C_Label5.P_MaxLength = 0
        Me.ET_C_Label5.P_NoSaveIfEmpty = False
        Me.ET_C_Label5.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label5.P_NotifyErrors = True
        Me.ET_C_Label5.P_SecurityId = 0
        Me.ET_C_Label5.P_SetCaption = False
        Me.ET_C_Label5.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label5.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label5.P_Text = "Respuesta AEAT"
        Me.ET_C_Label5.P_Transparent = False
        Me.ET_C_Label5.P_ValidOk = False
        Me.ET_C_Label5.Size = New System.Drawing.Size(182, 16)
        Me.ET_C_Label5.TabIndex = 7
        '
        'Inv_CommSub
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(724, 310)
        Me.Controls.Add(Me.CboEstadoRespuesta)
        Me.Controls.Add(Me.ET_C_Label5)
        Me.Controls.Add(Me.ET_C_Label4)
        Me.Controls.Add(Me.TxtFechaEnvio)
        Me.Controls.Add(Me.CmdCabecera)
        Me.Controls.Add(Me.TxtDetalles)
        Me.Controls.Add(Me.CboEstadoPendiente)
        Me.Controls.Add(Me.ET_C_Label3)
        Me.Controls.Add(Me.ET_C_Label2)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Controls.Add(Me.TxtFecha)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "Inv_CommSub"
        Me.P_DbTable = "Inv_Comm"
        Me.P_IsTopLevelForm = False
        ET_UsrCfg6.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg6.P_ColorBCDis = System.Drawing.Color.White
        ET_UsrCfg6.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg6.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg6.P_ColorBCMan = System.Drawing.Color.White
        ET_UsrCfg6.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg6.P_ColorBCTxt = System.Drawing.Color.White
        ET_UsrCfg6.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg6.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        ET_UsrCfg6.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg6.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg6.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg6.P_Data = Nothing
        ET_UsrCfg6.P_FlatComboBox = False
        ET_UsrCfg6.P_FlatComboBoxBackColor = System.Drawing.Color.White
        ET_UsrCfg6.P_UsrFullName = Nothing
        ET_UsrCfg6.P_UsrId = 0
        ET_UsrCfg6.P_UsrName = Nothing
        Me.P_UsrCgf = ET_UsrCfg6
        Me.Text = "Detalles de la comunicación"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TxtFecha As TormeLio.ET_C_Date
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents CboEstadoPendiente As TormeLio.ET_C_CboTab
    Friend WithEvents ET_C_Label2 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label3 As TormeLio.ET_C_Label
    Friend WithEvents TxtDetalles As TormeLio.ET_C_EditBox
    Friend WithEvents CmdCabecera As TormeLio.ET_C_Button
    Friend WithEvents ET_C_Label4 As TormeLio.ET_C_Label
    Friend WithEvents TxtFechaEnvio As TormeLio.ET_C_Date
    Friend WithEvents CboEstadoRespuesta As TormeLio.ET_C_CboTab
    Friend WithEvents ET_C_Label5 As TormeLio.ET_C_Label
End Class
