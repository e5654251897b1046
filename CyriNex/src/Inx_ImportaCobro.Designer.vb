<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inx_ImportaCobro
    Inherits QuaneDex.ET_F_BaseClass

    'Descartar reemplazos de Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inx_ImportaCobro))
        Dim ET_UsrCfg2 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.TxtCobroNumero = New TormeLio.ET_C_TextBox()
        Me.LblCobroNumero = New TormeLio.ET_C_Label()
        Me.TxtCobroCuenta = New TormeLio.ET_C_TextBox()
        Me.LblCobroCuenta = New TormeLio.ET_C_Label()
        Me.LblCobroMedio = New TormeLio.ET_C_Label()
        Me.CboCobroMedio = New TormeLio.ET_C_CboDb()
        Me.TxtCobroFechaOperacion = New TormeLio.ET_C_Date()
        Me.LblCobroFechaOperacion = New TormeLio.ET_C_Label()
        Me.TxtCobroImporte = New TormeLio.ET_C_TextBox()
        Me.LblCobroImporte = New TormeLio.ET_C_Label()
        Me.TxtFacturaEmisorNombre = New TormeLio.ET_C_TextBox()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.TxtEmisorNif = New TormeLio.ET_C_TextBox()
        Me.LblEmisorTipoDocumentoEx = New TormeLio.ET_C_Label()
        Me.CboEmisorTipoDocumentoEx = New TormeLio.ET_C_CboDb()
        Me.LblEmisorPais = New TormeLio.ET_C_Label()
        Me.TxtEmisorPais = New TormeLio.ET_C_DBTextBoxExtended()
        Me.LblEmisorNif = New TormeLio.ET_C_Label()
        Me.TxtFacturaNumero = New TormeLio.ET_C_TextBox()
        Me.TxtFacturaFecha = New TormeLio.ET_C_Date()
        Me.LblFacturaFecha = New TormeLio.ET_C_Label()
        Me.LblFacturaNumero = New TormeLio.ET_C_Label()
        Me.LblIncidencias = New TormeLio.ET_C_Label()
        Me.TxtIncidencias = New TormeLio.ET_C_EditBox()
        Me.CmdCerrar = New TormeLio.ET_C_Button()
        Me.SuspendLayout()
        '
        'TxtCobroNumero
        '
        Me.TxtCobroNumero.BackColor = System.Drawing.Color.White
        Me.TxtCobroNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCobroNumero.Location = New System.Drawing.Point(256, 127)
        Me.TxtCobroNumero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCobroNumero.Name = "TxtCobroNumero"
        Me.TxtCobroNumero.P_AllowDuplicates = True
        Me.TxtCobroNumero.P_AllowedChars = Nothing
        Me.TxtCobroNumero.P_AsocitedChk = False
        Me.TxtCobroNumero.P_CleanValue = CType(0, Short)
        Me.TxtCobroNumero.P_CurrentValue = Nothing
        Me.TxtCobroNumero.P_DBField = ""
        Me.TxtCobroNumero.P_DBFieldType = CType(0, Short)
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
        Me.TxtCobroNumero.P_Readonly = True
        Me.TxtCobroNumero.P_SecurityId = 0
        Me.TxtCobroNumero.P_SetCaption = True
        Me.TxtCobroNumero.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtCobroNumero.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtCobroNumero.P_ValidOk = False
        Me.TxtCobroNumero.Size = New System.Drawing.Size(261, 20)
        Me.TxtCobroNumero.TabIndex = 8
        '
        'LblCobroNumero
        '
        Me.LblCobroNumero.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblCobroNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCobroNumero.Location = New System.Drawing.Point(256, 108)
        Me.LblCobroNumero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCobroNumero.Name = "LblCobroNumero"
        Me.LblCobroNumero.P_AsocitedChk = False
        Me.LblCobroNumero.P_CurrentValue = Nothing
        Me.LblCobroNumero.P_DBField = Nothing
        Me.LblCobroNumero.P_DBFieldType = CType(0, Short)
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
        'TxtCobroCuenta
        '
        Me.TxtCobroCuenta.BackColor = System.Drawing.Color.White
        Me.TxtCobroCuenta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCobroCuenta.Location = New System.Drawing.Point(256, 173)
        Me.TxtCobroCuenta.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCobroCuenta.Name = "TxtCobroCuenta"
        Me.TxtCobroCuenta.P_AllowDuplicates = True
        Me.TxtCobroCuenta.P_AllowedChars = Nothing
        Me.TxtCobroCuenta.P_AsocitedChk = False
        Me.TxtCobroCuenta.P_CleanValue = CType(0, Short)
        Me.TxtCobroCuenta.P_CurrentValue = Nothing
        Me.TxtCobroCuenta.P_DBField = ""
        Me.TxtCobroCuenta.P_DBFieldType = CType(0, Short)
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
        Me.TxtCobroCuenta.P_Readonly = True
        Me.TxtCobroCuenta.P_SecurityId = 0
        Me.TxtCobroCuenta.P_SetCaption = False
        Me.TxtCobroCuenta.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtCobroCuenta.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtCobroCuenta.P_ValidOk = False
        Me.TxtCobroCuenta.Size = New System.Drawing.Size(261, 20)
        Me.TxtCobroCuenta.TabIndex = 10
        '
        'LblCobroCuenta
        '
        Me.LblCobroCuenta.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblCobroCuenta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCobroCuenta.Location = New System.Drawing.Point(256, 154)
        Me.LblCobroCuenta.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCobroCuenta.Name = "LblCobroCuenta"
        Me.LblCobroCuenta.P_AsocitedChk = False
        Me.LblCobroCuenta.P_CurrentValue = Nothing
        Me.LblCobroCuenta.P_DBField = Nothing
        Me.LblCobroCuenta.P_DBFieldType = CType(0, Short)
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
        'LblCobroMedio
        '
        Me.LblCobroMedio.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblCobroMedio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCobroMedio.Location = New System.Drawing.Point(12, 155)
        Me.LblCobroMedio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCobroMedio.Name = "LblCobroMedio"
        Me.LblCobroMedio.P_AsocitedChk = False
        Me.LblCobroMedio.P_CurrentValue = Nothing
        Me.LblCobroMedio.P_DBField = Nothing
        Me.LblCobroMedio.P_DBFieldType = CType(0, Short)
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
        Me.CboCobroMedio.Location = New System.Drawing.Point(12, 173)
        Me.CboCobroMedio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CboCobroMedio.Name = "CboCobroMedio"
        Me.CboCobroMedio.P_AddEmptyValue = False
        Me.CboCobroMedio.P_AsocitedChk = False
        Me.CboCobroMedio.P_CurrentText = Nothing
        Me.CboCobroMedio.P_CurrentValue = Nothing
        Me.CboCobroMedio.P_DBComboTable = Nothing
        Me.CboCobroMedio.P_DBField = ""
        Me.CboCobroMedio.P_DBFieldType = CType(0, Short)
        Me.CboCobroMedio.P_DBId = 0
        Me.CboCobroMedio.P_DbTable = Nothing
        Me.CboCobroMedio.P_DefaultValue = Nothing
        Me.CboCobroMedio.P_Enabled = False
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
        Me.CboCobroMedio.Size = New System.Drawing.Size(238, 21)
        Me.CboCobroMedio.TabIndex = 9
        '
        'TxtCobroFechaOperacion
        '
        Me.TxtCobroFechaOperacion.BackColor = System.Drawing.Color.White
        Me.TxtCobroFechaOperacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCobroFechaOperacion.Location = New System.Drawing.Point(12, 127)
        Me.TxtCobroFechaOperacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCobroFechaOperacion.Name = "TxtCobroFechaOperacion"
        Me.TxtCobroFechaOperacion.P_AllowFutureDates = True
        Me.TxtCobroFechaOperacion.P_AllowPastDates = True
        Me.TxtCobroFechaOperacion.P_AsocitedChk = False
        Me.TxtCobroFechaOperacion.P_CurrentValue = New Date(CType(0, Long))
        Me.TxtCobroFechaOperacion.P_DayRangeBackward = 0
        Me.TxtCobroFechaOperacion.P_DayRangeForward = 0
        Me.TxtCobroFechaOperacion.P_DBField = ""
        Me.TxtCobroFechaOperacion.P_DBFieldType = CType(0, Short)
        Me.TxtCobroFechaOperacion.P_DBId = 0
        Me.TxtCobroFechaOperacion.P_DbTable = Nothing
        Me.TxtCobroFechaOperacion.P_DefaultValue = New Date(CType(0, Long))
        Me.TxtCobroFechaOperacion.P_Enabled = False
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
        Me.TxtCobroFechaOperacion.TabIndex = 6
        '
        'LblCobroFechaOperacion
        '
        Me.LblCobroFechaOperacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblCobroFechaOperacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCobroFechaOperacion.Location = New System.Drawing.Point(12, 108)
        Me.LblCobroFechaOperacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCobroFechaOperacion.Name = "LblCobroFechaOperacion"
        Me.LblCobroFechaOperacion.P_AsocitedChk = False
        Me.LblCobroFechaOperacion.P_CurrentValue = Nothing
        Me.LblCobroFechaOperacion.P_DBField = Nothing
        Me.LblCobroFechaOperacion.P_DBFieldType = CType(0, Short)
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
        Me.LblCobroFechaOperacion.Size = New System.Drawing.Size(88, 16)
        Me.LblCobroFechaOperacion.TabIndex = 999
        Me.LblCobroFechaOperacion.TabStop = False
        '
        'TxtCobroImporte
        '
        Me.TxtCobroImporte.BackColor = System.Drawing.Color.White
        Me.TxtCobroImporte.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCobroImporte.Location = New System.Drawing.Point(103, 127)
        Me.TxtCobroImporte.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCobroImporte.Name = "TxtCobroImporte"
        Me.TxtCobroImporte.P_AllowDuplicates = True
        Me.TxtCobroImporte.P_AllowedChars = Nothing
        Me.TxtCobroImporte.P_AsocitedChk = False
        Me.TxtCobroImporte.P_CleanValue = CType(0, Short)
        Me.TxtCobroImporte.P_CurrentValue = Nothing
        Me.TxtCobroImporte.P_DBField = ""
        Me.TxtCobroImporte.P_DBFieldType = CType(0, Short)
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
        Me.TxtCobroImporte.P_Readonly = True
        Me.TxtCobroImporte.P_SecurityId = 0
        Me.TxtCobroImporte.P_SetCaption = False
        Me.TxtCobroImporte.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtCobroImporte.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtCobroImporte.P_ValidOk = False
        Me.TxtCobroImporte.Size = New System.Drawing.Size(147, 20)
        Me.TxtCobroImporte.TabIndex = 7
        '
        'LblCobroImporte
        '
        Me.LblCobroImporte.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblCobroImporte.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCobroImporte.Location = New System.Drawing.Point(103, 108)
        Me.LblCobroImporte.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCobroImporte.Name = "LblCobroImporte"
        Me.LblCobroImporte.P_AsocitedChk = False
        Me.LblCobroImporte.P_CurrentValue = Nothing
        Me.LblCobroImporte.P_DBField = Nothing
        Me.LblCobroImporte.P_DBFieldType = CType(0, Short)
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
        'TxtFacturaEmisorNombre
        '
        Me.TxtFacturaEmisorNombre.BackColor = System.Drawing.Color.White
        Me.TxtFacturaEmisorNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFacturaEmisorNombre.Location = New System.Drawing.Point(492, 80)
        Me.TxtFacturaEmisorNombre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtFacturaEmisorNombre.Name = "TxtFacturaEmisorNombre"
        Me.TxtFacturaEmisorNombre.P_AllowDuplicates = True
        Me.TxtFacturaEmisorNombre.P_AllowedChars = Nothing
        Me.TxtFacturaEmisorNombre.P_AsocitedChk = False
        Me.TxtFacturaEmisorNombre.P_CleanValue = CType(0, Short)
        Me.TxtFacturaEmisorNombre.P_CurrentValue = Nothing
        Me.TxtFacturaEmisorNombre.P_DBField = ""
        Me.TxtFacturaEmisorNombre.P_DBFieldType = CType(0, Short)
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
        Me.TxtFacturaEmisorNombre.P_Readonly = True
        Me.TxtFacturaEmisorNombre.P_SecurityId = 0
        Me.TxtFacturaEmisorNombre.P_SetCaption = False
        Me.TxtFacturaEmisorNombre.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFacturaEmisorNombre.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFacturaEmisorNombre.P_ValidOk = False
        Me.TxtFacturaEmisorNombre.Size = New System.Drawing.Size(396, 20)
        Me.TxtFacturaEmisorNombre.TabIndex = 5
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.Location = New System.Drawing.Point(492, 61)
        Me.ET_C_Label1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ET_C_Label1.Name = "ET_C_Label1"
        Me.ET_C_Label1.P_AsocitedChk = False
        Me.ET_C_Label1.P_CurrentValue = Nothing
        Me.ET_C_Label1.P_DBField = Nothing
        Me.ET_C_Label1.P_DBFieldType = CType(0, Short)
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
        Me.TxtEmisorNif.P_DBField = ""
        Me.TxtEmisorNif.P_DBFieldType = CType(0, Short)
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
        Me.TxtEmisorNif.P_Readonly = True
        Me.TxtEmisorNif.P_SecurityId = 0
        Me.TxtEmisorNif.P_SetCaption = False
        Me.TxtEmisorNif.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtEmisorNif.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtEmisorNif.P_ValidOk = False
        Me.TxtEmisorNif.Size = New System.Drawing.Size(111, 20)
        Me.TxtEmisorNif.TabIndex = 4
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
        Me.LblEmisorTipoDocumentoEx.P_DBFieldType = CType(0, Short)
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
        Me.CboEmisorTipoDocumentoEx.P_DBField = ""
        Me.CboEmisorTipoDocumentoEx.P_DBFieldType = CType(0, Short)
        Me.CboEmisorTipoDocumentoEx.P_DBId = 0
        Me.CboEmisorTipoDocumentoEx.P_DbTable = Nothing
        Me.CboEmisorTipoDocumentoEx.P_DefaultValue = Nothing
        Me.CboEmisorTipoDocumentoEx.P_Enabled = False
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
        Me.CboEmisorTipoDocumentoEx.TabIndex = 3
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
        Me.LblEmisorPais.P_DBFieldType = CType(0, Short)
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
        Me.TxtEmisorPais.P_DBField = ""
        Me.TxtEmisorPais.P_DBFieldType = CType(0, Short)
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
        Me.TxtEmisorPais.P_Readonly = True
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
        Me.TxtEmisorPais.TabIndex = 2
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
        Me.LblEmisorNif.P_DBFieldType = CType(0, Short)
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
        Me.TxtFacturaNumero.P_DBField = ""
        Me.TxtFacturaNumero.P_DBFieldType = CType(0, Short)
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
        Me.TxtFacturaNumero.P_Readonly = True
        Me.TxtFacturaNumero.P_SecurityId = 0
        Me.TxtFacturaNumero.P_SetCaption = False
        Me.TxtFacturaNumero.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFacturaNumero.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFacturaNumero.P_ValidOk = False
        Me.TxtFacturaNumero.Size = New System.Drawing.Size(287, 20)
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
        Me.TxtFacturaFecha.P_DBField = ""
        Me.TxtFacturaFecha.P_DBFieldType = CType(0, Short)
        Me.TxtFacturaFecha.P_DBId = 0
        Me.TxtFacturaFecha.P_DbTable = Nothing
        Me.TxtFacturaFecha.P_DefaultValue = New Date(CType(0, Long))
        Me.TxtFacturaFecha.P_Enabled = False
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
        Me.LblFacturaFecha.P_DBFieldType = CType(0, Short)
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
        Me.LblFacturaNumero.P_DBFieldType = CType(0, Short)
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
        Me.LblFacturaNumero.P_Text = "Número de factura"
        Me.LblFacturaNumero.P_Transparent = False
        Me.LblFacturaNumero.P_ValidOk = False
        Me.LblFacturaNumero.Size = New System.Drawing.Size(133, 16)
        Me.LblFacturaNumero.TabIndex = 999
        Me.LblFacturaNumero.TabStop = False
        '
        'LblIncidencias
        '
        Me.LblIncidencias.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblIncidencias.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIncidencias.Location = New System.Drawing.Point(12, 202)
        Me.LblIncidencias.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblIncidencias.Name = "LblIncidencias"
        Me.LblIncidencias.P_AsocitedChk = False
        Me.LblIncidencias.P_CurrentValue = Nothing
        Me.LblIncidencias.P_DBField = Nothing
        Me.LblIncidencias.P_DBFieldType = CType(0, Short)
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
        Me.TxtIncidencias.Location = New System.Drawing.Point(12, 221)
        Me.TxtIncidencias.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtIncidencias.Name = "TxtIncidencias"
        Me.TxtIncidencias.P_AsocitedChk = False
        Me.TxtIncidencias.P_CurrentValue = Nothing
        Me.TxtIncidencias.P_DBField = Nothing
        Me.TxtIncidencias.P_DBFieldType = CType(0, Short)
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
        Me.TxtIncidencias.Size = New System.Drawing.Size(876, 82)
        Me.TxtIncidencias.TabIndex = 11
        '
        'CmdCerrar
        '
        Me.CmdCerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdCerrar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCerrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdCerrar.Location = New System.Drawing.Point(378, 310)
        Me.CmdCerrar.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdCerrar.Name = "CmdCerrar"
        Me.CmdCerrar.P_Cancel = True
        Me.CmdCerrar.P_Enabled = True
        Me.CmdCerrar.P_Image = Nothing
        Me.CmdCerrar.P_ImageIndex = 0
        Me.CmdCerrar.P_ImageNative = Nothing
        Me.CmdCerrar.P_TabStop = False
        Me.CmdCerrar.P_Text = "Cerrar"
        Me.CmdCerrar.Size = New System.Drawing.Size(139, 22)
        Me.CmdCerrar.TabIndex = 1042
        Me.CmdCerrar.TabStop = False
        '
        'Inx_ImportaCobro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 343)
        Me.Controls.Add(Me.CmdCerrar)
        Me.Controls.Add(Me.LblIncidencias)
        Me.Controls.Add(Me.TxtIncidencias)
        Me.Controls.Add(Me.TxtFacturaEmisorNombre)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Controls.Add(Me.TxtEmisorNif)
        Me.Controls.Add(Me.LblEmisorTipoDocumentoEx)
        Me.Controls.Add(Me.CboEmisorTipoDocumentoEx)
        Me.Controls.Add(Me.LblEmisorPais)
        Me.Controls.Add(Me.TxtEmisorPais)
        Me.Controls.Add(Me.LblEmisorNif)
        Me.Controls.Add(Me.TxtFacturaNumero)
        Me.Controls.Add(Me.TxtFacturaFecha)
        Me.Controls.Add(Me.LblFacturaFecha)
        Me.Controls.Add(Me.LblFacturaNumero)
        Me.Controls.Add(Me.TxtCobroNumero)
        Me.Controls.Add(Me.LblCobroNumero)
        Me.Controls.Add(Me.TxtCobroCuenta)
        Me.Controls.Add(Me.LblCobroCuenta)
        Me.Controls.Add(Me.LblCobroMedio)
        Me.Controls.Add(Me.CboCobroMedio)
        Me.Controls.Add(Me.TxtCobroFechaOperacion)
        Me.Controls.Add(Me.LblCobroFechaOperacion)
        Me.Controls.Add(Me.TxtCobroImporte)
        Me.Controls.Add(Me.LblCobroImporte)
        Me.Name = "Inx_ImportaCobro"
        ET_UsrCfg2.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg2.P_ColorBCDis = System.Drawing.Color.White
        ET_UsrCfg2.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg2.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg2.P_ColorBCMan = System.Drawing.Color.White
        ET_UsrCfg2.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg2.P_ColorBCTxt = System.Drawing.Color.White
        ET_UsrCfg2.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg2.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        ET_UsrCfg2.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg2.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg2.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg2.P_Data = Nothing
        ET_UsrCfg2.P_FlatComboBox = False
        ET_UsrCfg2.P_FlatComboBoxBackColor = System.Drawing.Color.White
        ET_UsrCfg2.P_UsrFullName = Nothing
        ET_UsrCfg2.P_UsrId = 0
        ET_UsrCfg2.P_UsrName = Nothing
        Me.P_UsrCgf = ET_UsrCfg2
        Me.Text = "Importa cobro"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TxtCobroNumero As TormeLio.ET_C_TextBox
    Friend WithEvents LblCobroNumero As TormeLio.ET_C_Label
    Friend WithEvents TxtCobroCuenta As TormeLio.ET_C_TextBox
    Friend WithEvents LblCobroCuenta As TormeLio.ET_C_Label
    Friend WithEvents LblCobroMedio As TormeLio.ET_C_Label
    Friend WithEvents CboCobroMedio As TormeLio.ET_C_CboDb
    Friend WithEvents TxtCobroFechaOperacion As TormeLio.ET_C_Date
    Friend WithEvents LblCobroFechaOperacion As TormeLio.ET_C_Label
    Friend WithEvents TxtCobroImporte As TormeLio.ET_C_TextBox
    Friend WithEvents LblCobroImporte As TormeLio.ET_C_Label
    Friend WithEvents TxtFacturaEmisorNombre As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents TxtEmisorNif As TormeLio.ET_C_TextBox
    Friend WithEvents LblEmisorTipoDocumentoEx As TormeLio.ET_C_Label
    Friend WithEvents CboEmisorTipoDocumentoEx As TormeLio.ET_C_CboDb
    Friend WithEvents LblEmisorPais As TormeLio.ET_C_Label
    Friend WithEvents TxtEmisorPais As TormeLio.ET_C_DBTextBoxExtended
    Friend WithEvents LblEmisorNif As TormeLio.ET_C_Label
    Friend WithEvents TxtFacturaNumero As TormeLio.ET_C_TextBox
    Friend WithEvents TxtFacturaFecha As TormeLio.ET_C_Date
    Friend WithEvents LblFacturaFecha As TormeLio.ET_C_Label
    Friend WithEvents LblFacturaNumero As TormeLio.ET_C_Label
    Friend WithEvents LblIncidencias As TormeLio.ET_C_Label
    Friend WithEvents TxtIncidencias As TormeLio.ET_C_EditBox
    Friend WithEvents CmdCerrar As TormeLio.ET_C_Button
End Class
