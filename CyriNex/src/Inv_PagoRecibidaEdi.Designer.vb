<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inv_PagoRecibidaEdi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inv_PagoRecibidaEdi))
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.TxtPagoCuenta = New TormeLio.ET_C_TextBox()
        Me.LblPagoCuenta = New TormeLio.ET_C_Label()
        Me.LblPagoMedio = New TormeLio.ET_C_Label()
        Me.CboPagoMedio = New TormeLio.ET_C_CboDb()
        Me.CmdFacturaOpen = New TormeLio.ET_C_Button()
        Me.TxtPagoFacturaNumero = New TormeLio.ET_C_TextBox()
        Me.LblPagoFacturaNumero = New TormeLio.ET_C_Label()
        Me.TxtPagoFechaOperacion = New TormeLio.ET_C_Date()
        Me.LblPagoFechaOperacion = New TormeLio.ET_C_Label()
        Me.TxtPagoImporte = New TormeLio.ET_C_TextBox()
        Me.LblPagoImporte = New TormeLio.ET_C_Label()
        Me.ChkPendienteEnviar = New TormeLio.ET_C_CheckBox()
        Me.ChkConErrores = New TormeLio.ET_C_CheckBox()
        Me.LblIncidencias = New TormeLio.ET_C_Label()
        Me.TxtIncidencias = New TormeLio.ET_C_EditBox()
        Me.LblPartesComunicacion = New TormeLio.ET_C_Label()
        Me.GrdComm = New TormeLio.ET_C_GridCmd()
        Me.LblPagoNumero = New TormeLio.ET_C_Label()
        Me.TxtPagoNumero = New TormeLio.ET_C_TextBox()
        Me.SuspendLayout()
        '
        'TxtPagoCuenta
        '
        Me.TxtPagoCuenta.BackColor = System.Drawing.Color.White
        Me.TxtPagoCuenta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPagoCuenta.Location = New System.Drawing.Point(178, 78)
        Me.TxtPagoCuenta.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtPagoCuenta.Name = "TxtPagoCuenta"
        Me.TxtPagoCuenta.P_AllowDuplicates = True
        Me.TxtPagoCuenta.P_AllowedChars = Nothing
        Me.TxtPagoCuenta.P_AsocitedChk = False
        Me.TxtPagoCuenta.P_CleanValue = CType(0, Short)
        Me.TxtPagoCuenta.P_CurrentValue = Nothing
        Me.TxtPagoCuenta.P_DBField = "icr_accoun"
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
        Me.TxtPagoCuenta.P_Readonly = False
        Me.TxtPagoCuenta.P_SecurityId = 0
        Me.TxtPagoCuenta.P_SetCaption = True
        Me.TxtPagoCuenta.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtPagoCuenta.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtPagoCuenta.P_ValidOk = False
        Me.TxtPagoCuenta.Size = New System.Drawing.Size(261, 20)
        Me.TxtPagoCuenta.TabIndex = 5
        '
        'LblPagoCuenta
        '
        Me.LblPagoCuenta.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblPagoCuenta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPagoCuenta.Location = New System.Drawing.Point(178, 60)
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
        Me.LblPagoMedio.Location = New System.Drawing.Point(12, 60)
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
        Me.CboPagoMedio.Location = New System.Drawing.Point(12, 77)
        Me.CboPagoMedio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CboPagoMedio.Name = "CboPagoMedio"
        Me.CboPagoMedio.P_AddEmptyValue = False
        Me.CboPagoMedio.P_AsocitedChk = False
        Me.CboPagoMedio.P_CurrentText = Nothing
        Me.CboPagoMedio.P_CurrentValue = Nothing
        Me.CboPagoMedio.P_DBComboTable = Nothing
        Me.CboPagoMedio.P_DBField = "icr_stm_id"
        Me.CboPagoMedio.P_DBFieldType = 0
        Me.CboPagoMedio.P_DBId = 0
        Me.CboPagoMedio.P_DbTable = Nothing
        Me.CboPagoMedio.P_DefaultValue = Nothing
        Me.CboPagoMedio.P_Enabled = True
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
        Me.CboPagoMedio.Size = New System.Drawing.Size(160, 21)
        Me.CboPagoMedio.TabIndex = 4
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
        Me.CmdFacturaOpen.TabIndex = 1030
        Me.CmdFacturaOpen.TabStop = False
        '
        'TxtPagoFacturaNumero
        '
        Me.TxtPagoFacturaNumero.BackColor = System.Drawing.Color.White
        Me.TxtPagoFacturaNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPagoFacturaNumero.Location = New System.Drawing.Point(12, 32)
        Me.TxtPagoFacturaNumero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtPagoFacturaNumero.Name = "TxtPagoFacturaNumero"
        Me.TxtPagoFacturaNumero.P_AllowDuplicates = True
        Me.TxtPagoFacturaNumero.P_AllowedChars = Nothing
        Me.TxtPagoFacturaNumero.P_AsocitedChk = False
        Me.TxtPagoFacturaNumero.P_CleanValue = CType(0, Short)
        Me.TxtPagoFacturaNumero.P_CurrentValue = Nothing
        Me.TxtPagoFacturaNumero.P_DBField = ""
        Me.TxtPagoFacturaNumero.P_DBFieldType = 0
        Me.TxtPagoFacturaNumero.P_DBId = 0
        Me.TxtPagoFacturaNumero.P_DbTable = Nothing
        Me.TxtPagoFacturaNumero.P_Decimals = CType(2, Short)
        Me.TxtPagoFacturaNumero.P_DefaultValue = Nothing
        Me.TxtPagoFacturaNumero.P_Enabled = True
        Me.TxtPagoFacturaNumero.P_Format = CType(1, Short)
        Me.TxtPagoFacturaNumero.P_IgnoreUpdates = True
        Me.TxtPagoFacturaNumero.P_IgnoreValidation = True
        Me.TxtPagoFacturaNumero.P_InitialValue = Nothing
        Me.TxtPagoFacturaNumero.P_LanguageId = 0
        Me.TxtPagoFacturaNumero.P_MaxLength = 60
        Me.TxtPagoFacturaNumero.P_NoSaveIfEmpty = True
        Me.TxtPagoFacturaNumero.P_NoSaveIfEmptyCaption = "Número de factura"
        Me.TxtPagoFacturaNumero.P_NotifyErrors = True
        Me.TxtPagoFacturaNumero.P_Readonly = True
        Me.TxtPagoFacturaNumero.P_SecurityId = 0
        Me.TxtPagoFacturaNumero.P_SetCaption = True
        Me.TxtPagoFacturaNumero.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtPagoFacturaNumero.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtPagoFacturaNumero.P_ValidOk = False
        Me.TxtPagoFacturaNumero.Size = New System.Drawing.Size(287, 20)
        Me.TxtPagoFacturaNumero.TabIndex = 0
        '
        'LblPagoFacturaNumero
        '
        Me.LblPagoFacturaNumero.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblPagoFacturaNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPagoFacturaNumero.Location = New System.Drawing.Point(12, 15)
        Me.LblPagoFacturaNumero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblPagoFacturaNumero.Name = "LblPagoFacturaNumero"
        Me.LblPagoFacturaNumero.P_AsocitedChk = False
        Me.LblPagoFacturaNumero.P_CurrentValue = Nothing
        Me.LblPagoFacturaNumero.P_DBField = Nothing
        Me.LblPagoFacturaNumero.P_DBFieldType = 0
        Me.LblPagoFacturaNumero.P_DBId = 0
        Me.LblPagoFacturaNumero.P_DbTable = Nothing
        Me.LblPagoFacturaNumero.P_DefaultValue = Nothing
        Me.LblPagoFacturaNumero.P_Enabled = True
        Me.LblPagoFacturaNumero.P_IgnoreUpdates = False
        Me.LblPagoFacturaNumero.P_IgnoreValidation = False
        Me.LblPagoFacturaNumero.P_InitialValue = Nothing
        Me.LblPagoFacturaNumero.P_LanguageId = 0
        Me.LblPagoFacturaNumero.P_MaxLength = 0
        Me.LblPagoFacturaNumero.P_NoSaveIfEmpty = False
        Me.LblPagoFacturaNumero.P_NoSaveIfEmptyCaption = Nothing
        Me.LblPagoFacturaNumero.P_NotifyErrors = True
        Me.LblPagoFacturaNumero.P_SecurityId = 0
        Me.LblPagoFacturaNumero.P_SetCaption = False
        Me.LblPagoFacturaNumero.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblPagoFacturaNumero.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblPagoFacturaNumero.P_Text = "Número factura"
        Me.LblPagoFacturaNumero.P_Transparent = False
        Me.LblPagoFacturaNumero.P_ValidOk = False
        Me.LblPagoFacturaNumero.Size = New System.Drawing.Size(109, 16)
        Me.LblPagoFacturaNumero.TabIndex = 999
        Me.LblPagoFacturaNumero.TabStop = False
        '
        'TxtPagoFechaOperacion
        '
        Me.TxtPagoFechaOperacion.BackColor = System.Drawing.Color.White
        Me.TxtPagoFechaOperacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPagoFechaOperacion.Location = New System.Drawing.Point(338, 32)
        Me.TxtPagoFechaOperacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtPagoFechaOperacion.Name = "TxtPagoFechaOperacion"
        Me.TxtPagoFechaOperacion.P_AllowFutureDates = True
        Me.TxtPagoFechaOperacion.P_AllowPastDates = True
        Me.TxtPagoFechaOperacion.P_AsocitedChk = False
        Me.TxtPagoFechaOperacion.P_CurrentValue = New Date(CType(0, Long))
        Me.TxtPagoFechaOperacion.P_DayRangeBackward = 0
        Me.TxtPagoFechaOperacion.P_DayRangeForward = 0
        Me.TxtPagoFechaOperacion.P_DBField = "icr_datope"
        Me.TxtPagoFechaOperacion.P_DBFieldType = 0
        Me.TxtPagoFechaOperacion.P_DBId = 0
        Me.TxtPagoFechaOperacion.P_DbTable = Nothing
        Me.TxtPagoFechaOperacion.P_DefaultValue = New Date(CType(0, Long))
        Me.TxtPagoFechaOperacion.P_Enabled = True
        Me.TxtPagoFechaOperacion.P_FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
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
        Me.TxtPagoFechaOperacion.TabIndex = 1
        '
        'LblPagoFechaOperacion
        '
        Me.LblPagoFechaOperacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblPagoFechaOperacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPagoFechaOperacion.Location = New System.Drawing.Point(334, 15)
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
        Me.LblPagoFechaOperacion.Size = New System.Drawing.Size(96, 16)
        Me.LblPagoFechaOperacion.TabIndex = 999
        Me.LblPagoFechaOperacion.TabStop = False
        '
        'TxtPagoImporte
        '
        Me.TxtPagoImporte.BackColor = System.Drawing.Color.White
        Me.TxtPagoImporte.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPagoImporte.Location = New System.Drawing.Point(431, 32)
        Me.TxtPagoImporte.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtPagoImporte.Name = "TxtPagoImporte"
        Me.TxtPagoImporte.P_AllowDuplicates = True
        Me.TxtPagoImporte.P_AllowedChars = Nothing
        Me.TxtPagoImporte.P_AsocitedChk = False
        Me.TxtPagoImporte.P_CleanValue = CType(0, Short)
        Me.TxtPagoImporte.P_CurrentValue = Nothing
        Me.TxtPagoImporte.P_DBField = "icr_total"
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
        Me.TxtPagoImporte.P_Readonly = False
        Me.TxtPagoImporte.P_SecurityId = 0
        Me.TxtPagoImporte.P_SetCaption = False
        Me.TxtPagoImporte.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtPagoImporte.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtPagoImporte.P_ValidOk = False
        Me.TxtPagoImporte.Size = New System.Drawing.Size(121, 20)
        Me.TxtPagoImporte.TabIndex = 2
        '
        'LblPagoImporte
        '
        Me.LblPagoImporte.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblPagoImporte.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPagoImporte.Location = New System.Drawing.Point(431, 15)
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
        'ChkPendienteEnviar
        '
        Me.ChkPendienteEnviar.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkPendienteEnviar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPendienteEnviar.Location = New System.Drawing.Point(784, 276)
        Me.ChkPendienteEnviar.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkPendienteEnviar.Name = "ChkPendienteEnviar"
        Me.ChkPendienteEnviar.P_AsocitedChk = False
        Me.ChkPendienteEnviar.P_CurrentValue = CType(0, Short)
        Me.ChkPendienteEnviar.P_DBField = "icr_pencom"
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
        Me.ChkPendienteEnviar.TabIndex = 1026
        Me.ChkPendienteEnviar.TabStop = False
        '
        'ChkConErrores
        '
        Me.ChkConErrores.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkConErrores.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkConErrores.Location = New System.Drawing.Point(477, 276)
        Me.ChkConErrores.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkConErrores.Name = "ChkConErrores"
        Me.ChkConErrores.P_AsocitedChk = False
        Me.ChkConErrores.P_CurrentValue = CType(0, Short)
        Me.ChkConErrores.P_DBField = "icr_errfor"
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
        Me.ChkConErrores.TabIndex = 1025
        Me.ChkConErrores.TabStop = False
        '
        'LblIncidencias
        '
        Me.LblIncidencias.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblIncidencias.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIncidencias.Location = New System.Drawing.Point(12, 280)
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
        Me.TxtIncidencias.Location = New System.Drawing.Point(12, 299)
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
        Me.TxtIncidencias.TabIndex = 1024
        '
        'LblPartesComunicacion
        '
        Me.LblPartesComunicacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblPartesComunicacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPartesComunicacion.Location = New System.Drawing.Point(12, 116)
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
        Me.GrdComm.Location = New System.Drawing.Point(12, 136)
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
        Me.GrdComm.TabIndex = 6
        '
        'LblPagoNumero
        '
        Me.LblPagoNumero.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblPagoNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPagoNumero.Location = New System.Drawing.Point(558, 15)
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
        'TxtPagoNumero
        '
        Me.TxtPagoNumero.BackColor = System.Drawing.Color.White
        Me.TxtPagoNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPagoNumero.Location = New System.Drawing.Point(558, 32)
        Me.TxtPagoNumero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtPagoNumero.Name = "TxtPagoNumero"
        Me.TxtPagoNumero.P_AllowDuplicates = True
        Me.TxtPagoNumero.P_AllowedChars = Nothing
        Me.TxtPagoNumero.P_AsocitedChk = False
        Me.TxtPagoNumero.P_CleanValue = CType(0, Short)
        Me.TxtPagoNumero.P_CurrentValue = Nothing
        Me.TxtPagoNumero.P_DBField = "icr_eminum"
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
        Me.TxtPagoNumero.P_Readonly = False
        Me.TxtPagoNumero.P_SecurityId = 0
        Me.TxtPagoNumero.P_SetCaption = True
        Me.TxtPagoNumero.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtPagoNumero.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtPagoNumero.P_ValidOk = False
        Me.TxtPagoNumero.Size = New System.Drawing.Size(261, 20)
        Me.TxtPagoNumero.TabIndex = 3
        '
        'Inv_PagoRecibidaEdi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(999, 394)
        Me.Controls.Add(Me.TxtPagoNumero)
        Me.Controls.Add(Me.LblPagoNumero)
        Me.Controls.Add(Me.TxtPagoCuenta)
        Me.Controls.Add(Me.LblPagoCuenta)
        Me.Controls.Add(Me.LblPagoMedio)
        Me.Controls.Add(Me.CboPagoMedio)
        Me.Controls.Add(Me.CmdFacturaOpen)
        Me.Controls.Add(Me.TxtPagoFacturaNumero)
        Me.Controls.Add(Me.LblPagoFacturaNumero)
        Me.Controls.Add(Me.TxtPagoFechaOperacion)
        Me.Controls.Add(Me.LblPagoFechaOperacion)
        Me.Controls.Add(Me.TxtPagoImporte)
        Me.Controls.Add(Me.LblPagoImporte)
        Me.Controls.Add(Me.ChkPendienteEnviar)
        Me.Controls.Add(Me.ChkConErrores)
        Me.Controls.Add(Me.LblIncidencias)
        Me.Controls.Add(Me.TxtIncidencias)
        Me.Controls.Add(Me.LblPartesComunicacion)
        Me.Controls.Add(Me.GrdComm)
        Me.Name = "Inv_PagoRecibidaEdi"
        Me.P_DbTable = "Inv_PagoRecibida"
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
        Me.Text = "Pago factura recibida"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtPagoCuenta As TormeLio.ET_C_TextBox
    Friend WithEvents LblPagoCuenta As TormeLio.ET_C_Label
    Friend WithEvents LblPagoMedio As TormeLio.ET_C_Label
    Friend WithEvents CboPagoMedio As TormeLio.ET_C_CboDb
    Friend WithEvents CmdFacturaOpen As TormeLio.ET_C_Button
    Friend WithEvents TxtPagoFacturaNumero As TormeLio.ET_C_TextBox
    Friend WithEvents LblPagoFacturaNumero As TormeLio.ET_C_Label
    Friend WithEvents TxtPagoFechaOperacion As TormeLio.ET_C_Date
    Friend WithEvents LblPagoFechaOperacion As TormeLio.ET_C_Label
    Friend WithEvents TxtPagoImporte As TormeLio.ET_C_TextBox
    Friend WithEvents LblPagoImporte As TormeLio.ET_C_Label
    Friend WithEvents ChkPendienteEnviar As TormeLio.ET_C_CheckBox
    Friend WithEvents ChkConErrores As TormeLio.ET_C_CheckBox
    Friend WithEvents LblIncidencias As TormeLio.ET_C_Label
    Friend WithEvents TxtIncidencias As TormeLio.ET_C_EditBox
    Friend WithEvents LblPartesComunicacion As TormeLio.ET_C_Label
    Friend WithEvents GrdComm As TormeLio.ET_C_GridCmd
    Friend WithEvents LblPagoNumero As TormeLio.ET_C_Label
    Friend WithEvents TxtPagoNumero As TormeLio.ET_C_TextBox
End Class
