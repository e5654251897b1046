<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inx_ImportaPago
    Inherits QuaneDex.ET_F_BaseClass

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inx_ImportaPago))
        Dim ET_UsrCfg4 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.TxtPagoNumero = New TormeLio.ET_C_TextBox()
        Me.LblPagoNumero = New TormeLio.ET_C_Label()
        Me.TxtPagoFechaOperacion = New TormeLio.ET_C_Date()
        Me.LblPagoFechaOperacion = New TormeLio.ET_C_Label()
        Me.TxtPagoImporte = New TormeLio.ET_C_TextBox()
        Me.LblPagoImporte = New TormeLio.ET_C_Label()
        Me.TxtPagoCuenta = New TormeLio.ET_C_TextBox()
        Me.LblPagoCuenta = New TormeLio.ET_C_Label()
        Me.LblPagoMedio = New TormeLio.ET_C_Label()
        Me.CboPagoMedio = New TormeLio.ET_C_CboDb()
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
        'TxtPagoNumero
        '
        Me.TxtPagoNumero.BackColor = System.Drawing.Color.White
        Me.TxtPagoNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPagoNumero.Location = New System.Drawing.Point(256, 125)
        Me.TxtPagoNumero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtPagoNumero.Name = "TxtPagoNumero"
        Me.TxtPagoNumero.P_AllowDuplicates = True
        Me.TxtPagoNumero.P_AllowedChars = Nothing
        Me.TxtPagoNumero.P_AsocitedChk = False
        Me.TxtPagoNumero.P_CleanValue = CType(0, Short)
        Me.TxtPagoNumero.P_CurrentValue = Nothing
        Me.TxtPagoNumero.P_DBField = ""
        Me.TxtPagoNumero.P_DBFieldType = 0
        Me.TxtPagoNumero.P_DBId = 0
        Me.TxtPagoNumero.P_DbTable = Nothing
        Me.TxtPagoNumero.P_Decimals = CType(2, Short)
        Me.TxtPagoNumero.P_DefaultValue = Nothing
        Me.TxtPagoNumero.P_Enabled = True
        Me.TxtPagoNumero.P_Format = CType(1, Short)
        Me.TxtPagoNumero.P_IgnoreUpdates = False
        Me.TxtPagoNumero.P_IgnoreValidation = False
        Me.TxtPagoNumero.P_InitialValue = Nothing
        Me.TxtPagoNumero.P_LanguageId = 0
        Me.TxtPagoNumero.P_MaxLength = 34
        Me.TxtPagoNumero.P_NoSaveIfEmpty = False
        Me.TxtPagoNumero.P_NoSaveIfEmptyCaption = "Cuenta"
        Me.TxtPagoNumero.P_NotifyErrors = True
        Me.TxtPagoNumero.P_Readonly = True
        Me.TxtPagoNumero.P_SecurityId = 0
        Me.TxtPagoNumero.P_SetCaption = True
        Me.TxtPagoNumero.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtPagoNumero.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtPagoNumero.P_ValidOk = False
        Me.TxtPagoNumero.Size = New System.Drawing.Size(261, 20)
        Me.TxtPagoNumero.TabIndex = 8
        '
        'LblPagoNumero
        '
        Me.LblPagoNumero.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblPagoNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPagoNumero.Location = New System.Drawing.Point(256, 108)
        Me.LblPagoNumero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblPagoNumero.Name = "LblPagoNumero"
        Me.LblPagoNumero.P_AsocitedChk = False
        Me.LblPagoNumero.P_CurrentValue = Nothing
        Me.LblPagoNumero.P_DBField = Nothing
        Me.LblPagoNumero.P_DBFieldType = 0
        Me.LblPagoNumero.P_DBId = 0
        Me.LblPagoNumero.P_DbTable = Nothing
        Me.LblPagoNumero.P_DefaultValue = Nothing
        Me.LblPagoNumero.P_Enabled = True
        Me.LblPagoNumero.P_IgnoreUpdates = False
        Me.LblPagoNumero.P_IgnoreValidation = False
        Me.LblPagoNumero.P_InitialValue = Nothing
        Me.LblPagoNumero.P_LanguageId = 0
        Me.LblPagoNumero.P_MaxLength = 0
        Me.LblPagoNumero.P_NoSaveIfEmpty = False
        Me.LblPagoNumero.P_NoSaveIfEmptyCaption = Nothing
        Me.LblPagoNumero.P_NotifyErrors = True
        Me.LblPagoNumero.P_SecurityId = 0
        Me.LblPagoNumero.P_SetCaption = False
        Me.LblPagoNumero.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblPagoNumero.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblPagoNumero.P_Text = "Número de pago"
        Me.LblPagoNumero.P_Transparent = False
        Me.LblPagoNumero.P_ValidOk = False
        Me.LblPagoNumero.Size = New System.Drawing.Size(113, 16)
        Me.LblPagoNumero.TabIndex = 999
        Me.LblPagoNumero.TabStop = False
        '
        'TxtPagoFechaOperacion
        '
        Me.TxtPagoFechaOperacion.BackColor = System.Drawing.Color.White
        Me.TxtPagoFechaOperacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPagoFechaOperacion.Location = New System.Drawing.Point(12, 125)
        Me.TxtPagoFechaOperacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtPagoFechaOperacion.Name = "TxtPagoFechaOperacion"
        Me.TxtPagoFechaOperacion.P_AllowFutureDates = True
        Me.TxtPagoFechaOperacion.P_AllowPastDates = True
        Me.TxtPagoFechaOperacion.P_AsocitedChk = False
        Me.TxtPagoFechaOperacion.P_CurrentValue = New Date(CType(0, Long))
        Me.TxtPagoFechaOperacion.P_DayRangeBackward = 0
        Me.TxtPagoFechaOperacion.P_DayRangeForward = 0
        Me.TxtPagoFechaOperacion.P_DBField = ""
        Me.TxtPagoFechaOperacion.P_DBFieldType = 0
        Me.TxtPagoFechaOperacion.P_DBId = 0
        Me.TxtPagoFechaOperacion.P_DbTable = Nothing
        Me.TxtPagoFechaOperacion.P_DefaultValue = New Date(CType(0, Long))
        Me.TxtPagoFechaOperacion.P_Enabled = False
        Me.TxtPagoFechaOperacion.P_FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDate
        Me.TxtPagoFechaOperacion.P_IgnoreUpdates = False
        Me.TxtPagoFechaOperacion.P_IgnoreValidation = False
        Me.TxtPagoFechaOperacion.P_InitialValue = Nothing
        Me.TxtPagoFechaOperacion.P_LanguageId = 0
        Me.TxtPagoFechaOperacion.P_MaxLength = 0
        Me.TxtPagoFechaOperacion.P_NoSaveIfEmpty = True
        Me.TxtPagoFechaOperacion.P_NoSaveIfEmptyCaption = "Fecha factura operación"
        Me.TxtPagoFechaOperacion.P_NotifyErrors = True
        Me.TxtPagoFechaOperacion.P_SecurityId = 0
        Me.TxtPagoFechaOperacion.P_SetCaption = False
        Me.TxtPagoFechaOperacion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtPagoFechaOperacion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtPagoFechaOperacion.P_StrictDayRange = False
        Me.TxtPagoFechaOperacion.P_ValidOk = False
        Me.TxtPagoFechaOperacion.Size = New System.Drawing.Size(85, 20)
        Me.TxtPagoFechaOperacion.TabIndex = 6
        '
        'LblPagoFechaOperacion
        '
        Me.LblPagoFechaOperacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblPagoFechaOperacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPagoFechaOperacion.Location = New System.Drawing.Point(12, 108)
        Me.LblPagoFechaOperacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblPagoFechaOperacion.Name = "LblPagoFechaOperacion"
        Me.LblPagoFechaOperacion.P_AsocitedChk = False
        Me.LblPagoFechaOperacion.P_CurrentValue = Nothing
        Me.LblPagoFechaOperacion.P_DBField = Nothing
        Me.LblPagoFechaOperacion.P_DBFieldType = 0
        Me.LblPagoFechaOperacion.P_DBId = 0
        Me.LblPagoFechaOperacion.P_DbTable = Nothing
        Me.LblPagoFechaOperacion.P_DefaultValue = Nothing
        Me.LblPagoFechaOperacion.P_Enabled = True
        Me.LblPagoFechaOperacion.P_IgnoreUpdates = False
        Me.LblPagoFechaOperacion.P_IgnoreValidation = False
        Me.LblPagoFechaOperacion.P_InitialValue = Nothing
        Me.LblPagoFechaOperacion.P_LanguageId = 0
        Me.LblPagoFechaOperacion.P_MaxLength = 0
        Me.LblPagoFechaOperacion.P_NoSaveIfEmpty = False
        Me.LblPagoFechaOperacion.P_NoSaveIfEmptyCaption = Nothing
        Me.LblPagoFechaOperacion.P_NotifyErrors = True
        Me.LblPagoFechaOperacion.P_SecurityId = 0
        Me.LblPagoFechaOperacion.P_SetCaption = False
        Me.LblPagoFechaOperacion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblPagoFechaOperacion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblPagoFechaOperacion.P_Text = "Fª operación"
        Me.LblPagoFechaOperacion.P_Transparent = False
        Me.LblPagoFechaOperacion.P_ValidOk = False
        Me.LblPagoFechaOperacion.Size = New System.Drawing.Size(86, 16)
        Me.LblPagoFechaOperacion.TabIndex = 999
        Me.LblPagoFechaOperacion.TabStop = False
        '
        'TxtPagoImporte
        '
        Me.TxtPagoImporte.BackColor = System.Drawing.Color.White
        Me.TxtPagoImporte.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPagoImporte.Location = New System.Drawing.Point(105, 125)
        Me.TxtPagoImporte.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtPagoImporte.Name = "TxtPagoImporte"
        Me.TxtPagoImporte.P_AllowDuplicates = True
        Me.TxtPagoImporte.P_AllowedChars = Nothing
        Me.TxtPagoImporte.P_AsocitedChk = False
        Me.TxtPagoImporte.P_CleanValue = CType(0, Short)
        Me.TxtPagoImporte.P_CurrentValue = Nothing
        Me.TxtPagoImporte.P_DBField = ""
        Me.TxtPagoImporte.P_DBFieldType = 0
        Me.TxtPagoImporte.P_DBId = 0
        Me.TxtPagoImporte.P_DbTable = Nothing
        Me.TxtPagoImporte.P_Decimals = CType(2, Short)
        Me.TxtPagoImporte.P_DefaultValue = Nothing
        Me.TxtPagoImporte.P_Enabled = True
        Me.TxtPagoImporte.P_Format = CType(5, Short)
        Me.TxtPagoImporte.P_IgnoreUpdates = False
        Me.TxtPagoImporte.P_IgnoreValidation = False
        Me.TxtPagoImporte.P_InitialValue = Nothing
        Me.TxtPagoImporte.P_LanguageId = 0
        Me.TxtPagoImporte.P_MaxLength = 0
        Me.TxtPagoImporte.P_NoSaveIfEmpty = False
        Me.TxtPagoImporte.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtPagoImporte.P_NotifyErrors = True
        Me.TxtPagoImporte.P_Readonly = True
        Me.TxtPagoImporte.P_SecurityId = 0
        Me.TxtPagoImporte.P_SetCaption = False
        Me.TxtPagoImporte.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtPagoImporte.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtPagoImporte.P_ValidOk = False
        Me.TxtPagoImporte.Size = New System.Drawing.Size(145, 20)
        Me.TxtPagoImporte.TabIndex = 7
        '
        'LblPagoImporte
        '
        Me.LblPagoImporte.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblPagoImporte.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPagoImporte.Location = New System.Drawing.Point(105, 108)
        Me.LblPagoImporte.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblPagoImporte.Name = "LblPagoImporte"
        Me.LblPagoImporte.P_AsocitedChk = False
        Me.LblPagoImporte.P_CurrentValue = Nothing
        Me.LblPagoImporte.P_DBField = Nothing
        Me.LblPagoImporte.P_DBFieldType = 0
        Me.LblPagoImporte.P_DBId = 0
        Me.LblPagoImporte.P_DbTable = Nothing
        Me.LblPagoImporte.P_DefaultValue = Nothing
        Me.LblPagoImporte.P_Enabled = True
        Me.LblPagoImporte.P_IgnoreUpdates = False
        Me.LblPagoImporte.P_IgnoreValidation = False
        Me.LblPagoImporte.P_InitialValue = Nothing
        Me.LblPagoImporte.P_LanguageId = 0
        Me.LblPagoImporte.P_MaxLength = 0
        Me.LblPagoImporte.P_NoSaveIfEmpty = False
        Me.LblPagoImporte.P_NoSaveIfEmptyCaption = Nothing
        Me.LblPagoImporte.P_NotifyErrors = True
        Me.LblPagoImporte.P_SecurityId = 0
        Me.LblPagoImporte.P_SetCaption = False
        Me.LblPagoImporte.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblPagoImporte.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblPagoImporte.P_Text = "Importe"
        Me.LblPagoImporte.P_Transparent = False
        Me.LblPagoImporte.P_ValidOk = False
        Me.LblPagoImporte.Size = New System.Drawing.Size(57, 16)
        Me.LblPagoImporte.TabIndex = 999
        Me.LblPagoImporte.TabStop = False
        '
        'TxtPagoCuenta
        '
        Me.TxtPagoCuenta.BackColor = System.Drawing.Color.White
        Me.TxtPagoCuenta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPagoCuenta.Location = New System.Drawing.Point(256, 171)
        Me.TxtPagoCuenta.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtPagoCuenta.Name = "TxtPagoCuenta"
        Me.TxtPagoCuenta.P_AllowDuplicates = True
        Me.TxtPagoCuenta.P_AllowedChars = Nothing
        Me.TxtPagoCuenta.P_AsocitedChk = False
        Me.TxtPagoCuenta.P_CleanValue = CType(0, Short)
        Me.TxtPagoCuenta.P_CurrentValue = Nothing
        Me.TxtPagoCuenta.P_DBField = ""
        Me.TxtPagoCuenta.P_DBFieldType = 0
        Me.TxtPagoCuenta.P_DBId = 0
        Me.TxtPagoCuenta.P_DbTable = Nothing
        Me.TxtPagoCuenta.P_Decimals = CType(2, Short)
        Me.TxtPagoCuenta.P_DefaultValue = Nothing
        Me.TxtPagoCuenta.P_Enabled = True
        Me.TxtPagoCuenta.P_Format = CType(1, Short)
        Me.TxtPagoCuenta.P_IgnoreUpdates = False
        Me.TxtPagoCuenta.P_IgnoreValidation = False
        Me.TxtPagoCuenta.P_InitialValue = Nothing
        Me.TxtPagoCuenta.P_LanguageId = 0
        Me.TxtPagoCuenta.P_MaxLength = 34
        Me.TxtPagoCuenta.P_NoSaveIfEmpty = False
        Me.TxtPagoCuenta.P_NoSaveIfEmptyCaption = "Cuenta"
        Me.TxtPagoCuenta.P_NotifyErrors = True
        Me.TxtPagoCuenta.P_Readonly = True
        Me.TxtPagoCuenta.P_SecurityId = 0
        Me.TxtPagoCuenta.P_SetCaption = False
        Me.TxtPagoCuenta.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtPagoCuenta.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtPagoCuenta.P_ValidOk = False
        Me.TxtPagoCuenta.Size = New System.Drawing.Size(261, 20)
        Me.TxtPagoCuenta.TabIndex = 10
        '
        'LblPagoCuenta
        '
        Me.LblPagoCuenta.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblPagoCuenta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPagoCuenta.Location = New System.Drawing.Point(256, 153)
        Me.LblPagoCuenta.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblPagoCuenta.Name = "LblPagoCuenta"
        Me.LblPagoCuenta.P_AsocitedChk = False
        Me.LblPagoCuenta.P_CurrentValue = Nothing
        Me.LblPagoCuenta.P_DBField = Nothing
        Me.LblPagoCuenta.P_DBFieldType = 0
        Me.LblPagoCuenta.P_DBId = 0
        Me.LblPagoCuenta.P_DbTable = Nothing
        Me.LblPagoCuenta.P_DefaultValue = Nothing
        Me.LblPagoCuenta.P_Enabled = True
        Me.LblPagoCuenta.P_IgnoreUpdates = False
        Me.LblPagoCuenta.P_IgnoreValidation = False
        Me.LblPagoCuenta.P_InitialValue = Nothing
        Me.LblPagoCuenta.P_LanguageId = 0
        Me.LblPagoCuenta.P_MaxLength = 0
        Me.LblPagoCuenta.P_NoSaveIfEmpty = False
        Me.LblPagoCuenta.P_NoSaveIfEmptyCaption = Nothing
        Me.LblPagoCuenta.P_NotifyErrors = True
        Me.LblPagoCuenta.P_SecurityId = 0
        Me.LblPagoCuenta.P_SetCaption = False
        Me.LblPagoCuenta.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblPagoCuenta.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblPagoCuenta.P_Text = "Número de cuenta de pago"
        Me.LblPagoCuenta.P_Transparent = False
        Me.LblPagoCuenta.P_ValidOk = False
        Me.LblPagoCuenta.Size = New System.Drawing.Size(166, 16)
        Me.LblPagoCuenta.TabIndex = 999
        Me.LblPagoCuenta.TabStop = False
        '
        'LblPagoMedio
        '
        Me.LblPagoMedio.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblPagoMedio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPagoMedio.Location = New System.Drawing.Point(12, 153)
        Me.LblPagoMedio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblPagoMedio.Name = "LblPagoMedio"
        Me.LblPagoMedio.P_AsocitedChk = False
        Me.LblPagoMedio.P_CurrentValue = Nothing
        Me.LblPagoMedio.P_DBField = Nothing
        Me.LblPagoMedio.P_DBFieldType = 0
        Me.LblPagoMedio.P_DBId = 0
        Me.LblPagoMedio.P_DbTable = Nothing
        Me.LblPagoMedio.P_DefaultValue = Nothing
        Me.LblPagoMedio.P_Enabled = True
        Me.LblPagoMedio.P_IgnoreUpdates = False
        Me.LblPagoMedio.P_IgnoreValidation = False
        Me.LblPagoMedio.P_InitialValue = Nothing
        Me.LblPagoMedio.P_LanguageId = 0
        Me.LblPagoMedio.P_MaxLength = 0
        Me.LblPagoMedio.P_NoSaveIfEmpty = False
        Me.LblPagoMedio.P_NoSaveIfEmptyCaption = Nothing
        Me.LblPagoMedio.P_NotifyErrors = True
        Me.LblPagoMedio.P_SecurityId = 0
        Me.LblPagoMedio.P_SetCaption = False
        Me.LblPagoMedio.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblPagoMedio.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblPagoMedio.P_Text = "Medio de pago"
        Me.LblPagoMedio.P_Transparent = False
        Me.LblPagoMedio.P_ValidOk = False
        Me.LblPagoMedio.Size = New System.Drawing.Size(97, 16)
        Me.LblPagoMedio.TabIndex = 999
        Me.LblPagoMedio.TabStop = False
        '
        'CboPagoMedio
        '
        Me.CboPagoMedio.BackColor = System.Drawing.Color.White
        Me.CboPagoMedio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboPagoMedio.Location = New System.Drawing.Point(12, 170)
        Me.CboPagoMedio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CboPagoMedio.Name = "CboPagoMedio"
        Me.CboPagoMedio.P_AddEmptyValue = False
        Me.CboPagoMedio.P_AsocitedChk = False
        Me.CboPagoMedio.P_CurrentText = Nothing
        Me.CboPagoMedio.P_CurrentValue = Nothing
        Me.CboPagoMedio.P_DBComboTable = Nothing
        Me.CboPagoMedio.P_DBField = ""
        Me.CboPagoMedio.P_DBFieldType = 0
        Me.CboPagoMedio.P_DBId = 0
        Me.CboPagoMedio.P_DbTable = Nothing
        Me.CboPagoMedio.P_DefaultValue = Nothing
        Me.CboPagoMedio.P_Enabled = False
        Me.CboPagoMedio.P_IgnoreUpdates = False
        Me.CboPagoMedio.P_IgnoreValidation = False
        Me.CboPagoMedio.P_InitialValue = Nothing
        Me.CboPagoMedio.P_LanguageId = 0
        Me.CboPagoMedio.P_ManualReset = True
        Me.CboPagoMedio.P_MaxLength = 0
        Me.CboPagoMedio.P_NoSaveIfEmpty = True
        Me.CboPagoMedio.P_NoSaveIfEmptyCaption = "Medio de cobro"
        Me.CboPagoMedio.P_NotifyErrors = True
        Me.CboPagoMedio.P_SecurityId = 0
        Me.CboPagoMedio.P_SetCaption = False
        Me.CboPagoMedio.P_SourceOkToAdd = False
        Me.CboPagoMedio.P_SourceSQL = ""
        Me.CboPagoMedio.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboPagoMedio.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboPagoMedio.P_ValidOk = False
        Me.CboPagoMedio.Size = New System.Drawing.Size(238, 21)
        Me.CboPagoMedio.TabIndex = 9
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
        Me.CboEmisorTipoDocumentoEx.P_DBField = ""
        Me.CboEmisorTipoDocumentoEx.P_DBFieldType = 0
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
        Me.TxtEmisorPais.P_DBField = ""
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
        Me.TxtFacturaNumero.P_DBField = ""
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
        Me.TxtFacturaFecha.P_DBFieldType = 0
        Me.TxtFacturaFecha.P_DBId = 0
        Me.TxtFacturaFecha.P_DbTable = Nothing
        Me.TxtFacturaFecha.P_DefaultValue = New Date(CType(0, Long))
        Me.TxtFacturaFecha.P_Enabled = False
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
        Me.LblIncidencias.Location = New System.Drawing.Point(12, 199)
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
        Me.TxtIncidencias.Location = New System.Drawing.Point(12, 218)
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
        Me.TxtIncidencias.Size = New System.Drawing.Size(876, 82)
        Me.TxtIncidencias.TabIndex = 1022
        '
        'CmdCerrar
        '
        Me.CmdCerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdCerrar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCerrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdCerrar.Location = New System.Drawing.Point(375, 313)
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
        Me.CmdCerrar.TabIndex = 1024
        Me.CmdCerrar.TabStop = False
        '
        'Inx_ImportaPago
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(901, 346)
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
        Me.Controls.Add(Me.TxtPagoCuenta)
        Me.Controls.Add(Me.LblPagoCuenta)
        Me.Controls.Add(Me.LblPagoMedio)
        Me.Controls.Add(Me.CboPagoMedio)
        Me.Controls.Add(Me.TxtPagoNumero)
        Me.Controls.Add(Me.LblPagoNumero)
        Me.Controls.Add(Me.TxtPagoFechaOperacion)
        Me.Controls.Add(Me.LblPagoFechaOperacion)
        Me.Controls.Add(Me.TxtPagoImporte)
        Me.Controls.Add(Me.LblPagoImporte)
        Me.Name = "Inx_ImportaPago"
        ET_UsrCfg4.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg4.P_ColorBCDis = System.Drawing.Color.White
        ET_UsrCfg4.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg4.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg4.P_ColorBCMan = System.Drawing.Color.White
        ET_UsrCfg4.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg4.P_ColorBCTxt = System.Drawing.Color.White
        ET_UsrCfg4.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg4.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        ET_UsrCfg4.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg4.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg4.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg4.P_Data = Nothing
        ET_UsrCfg4.P_FlatComboBox = False
        ET_UsrCfg4.P_FlatComboBoxBackColor = System.Drawing.Color.White
        ET_UsrCfg4.P_UsrFullName = Nothing
        ET_UsrCfg4.P_UsrId = 0
        ET_UsrCfg4.P_UsrName = Nothing
        Me.P_UsrCgf = ET_UsrCfg4
        Me.Text = "Importar pago"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TxtPagoNumero As TormeLio.ET_C_TextBox
    Friend WithEvents LblPagoNumero As TormeLio.ET_C_Label
    Friend WithEvents TxtPagoFechaOperacion As TormeLio.ET_C_Date
    Friend WithEvents LblPagoFechaOperacion As TormeLio.ET_C_Label
    Friend WithEvents TxtPagoImporte As TormeLio.ET_C_TextBox
    Friend WithEvents LblPagoImporte As TormeLio.ET_C_Label
    Friend WithEvents TxtPagoCuenta As TormeLio.ET_C_TextBox
    Friend WithEvents LblPagoCuenta As TormeLio.ET_C_Label
    Friend WithEvents LblPagoMedio As TormeLio.ET_C_Label
    Friend WithEvents CboPagoMedio As TormeLio.ET_C_CboDb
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
