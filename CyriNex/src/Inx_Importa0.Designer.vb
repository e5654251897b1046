<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Inx_Importa0
    Inherits QuaneDex.ET_F_BaseClass

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inx_Importa0))
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.RdoInterfaz = New TormeLio.ET_C_Rdo()
        Me.ChkVelvovexPagos = New TormeLio.ET_C_CheckBox()
        Me.ChkVelvovexCobros = New TormeLio.ET_C_CheckBox()
        Me.CmdCsvHelp = New TormeLio.ET_C_Button()
        Me.CmdCsvSelectFile = New TormeLio.ET_C_Button()
        Me.TxtCsvSelectedFile = New TormeLio.ET_C_TextBox()
        Me.ChkVelvovexRecibidas = New TormeLio.ET_C_CheckBox()
        Me.ChkVelvovexEmitidas = New TormeLio.ET_C_CheckBox()
        Me.CmdAeatSelectFile = New TormeLio.ET_C_Button()
        Me.TxtAeatSelectedFile = New TormeLio.ET_C_TextBox()
        Me.CmdVelvovexStringConn = New TormeLio.ET_C_Button()
        Me.CmdContinuar = New TormeLio.ET_C_Button()
        Me.CmdCancel = New TormeLio.ET_C_Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.StatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.RdoInterfaz.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RdoInterfaz
        '
        Me.RdoInterfaz.Controls.Add(Me.ChkVelvovexPagos)
        Me.RdoInterfaz.Controls.Add(Me.ChkVelvovexCobros)
        Me.RdoInterfaz.Controls.Add(Me.CmdCsvHelp)
        Me.RdoInterfaz.Controls.Add(Me.CmdCsvSelectFile)
        Me.RdoInterfaz.Controls.Add(Me.TxtCsvSelectedFile)
        Me.RdoInterfaz.Controls.Add(Me.ChkVelvovexRecibidas)
        Me.RdoInterfaz.Controls.Add(Me.ChkVelvovexEmitidas)
        Me.RdoInterfaz.Controls.Add(Me.CmdAeatSelectFile)
        Me.RdoInterfaz.Controls.Add(Me.TxtAeatSelectedFile)
        Me.RdoInterfaz.Controls.Add(Me.CmdVelvovexStringConn)
        Me.RdoInterfaz.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.RdoInterfaz.Location = New System.Drawing.Point(9, 10)
        Me.RdoInterfaz.Name = "RdoInterfaz"
        Me.RdoInterfaz.P_Enabled = False
        Me.RdoInterfaz.P_NoSaveIfEmptyCaption = Nothing
        Me.RdoInterfaz.P_Text = New String() {"Velvovex . . . . . . . . . . . . . . . . . . . . . ", "Xml AEAT alta/modif facturas  . . . . . .", "Fichero texto plano (Csv con tabulador)"}
        Me.RdoInterfaz.Padding = New System.Windows.Forms.Padding(2)
        Me.RdoInterfaz.Size = New System.Drawing.Size(830, 102)
        Me.RdoInterfaz.TabIndex = 0
        Me.RdoInterfaz.TabStop = False
        Me.RdoInterfaz.Text = "Origen de datos externo"
        '
        'ChkVelvovexPagos
        '
        Me.ChkVelvovexPagos.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkVelvovexPagos.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkVelvovexPagos.Location = New System.Drawing.Point(591, 19)
        Me.ChkVelvovexPagos.Name = "ChkVelvovexPagos"
        Me.ChkVelvovexPagos.P_AsocitedChk = False
        Me.ChkVelvovexPagos.P_CurrentValue = CType(0, Short)
        Me.ChkVelvovexPagos.P_DBField = Nothing
        Me.ChkVelvovexPagos.P_DBFieldType = 0
        Me.ChkVelvovexPagos.P_DBId = 0
        Me.ChkVelvovexPagos.P_DbTable = Nothing
        Me.ChkVelvovexPagos.P_DefaultValue = CType(1, Short)
        Me.ChkVelvovexPagos.P_Enabled = True
        Me.ChkVelvovexPagos.P_IgnoreUpdates = False
        Me.ChkVelvovexPagos.P_IgnoreValidation = False
        Me.ChkVelvovexPagos.P_InitialValue = CType(0, Short)
        Me.ChkVelvovexPagos.P_LanguageId = 0
        Me.ChkVelvovexPagos.P_MaxLength = 0
        Me.ChkVelvovexPagos.P_NoSaveIfEmpty = False
        Me.ChkVelvovexPagos.P_NoSaveIfEmptyCaption = Nothing
        Me.ChkVelvovexPagos.P_NotifyErrors = True
        Me.ChkVelvovexPagos.P_SecurityId = 0
        Me.ChkVelvovexPagos.P_SetCaption = False
        Me.ChkVelvovexPagos.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ChkVelvovexPagos.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ChkVelvovexPagos.P_Text = "Pagos"
        Me.ChkVelvovexPagos.P_Transparent = False
        Me.ChkVelvovexPagos.P_ValidOk = False
        Me.ChkVelvovexPagos.Size = New System.Drawing.Size(62, 20)
        Me.ChkVelvovexPagos.TabIndex = 26
        '
        'ChkVelvovexCobros
        '
        Me.ChkVelvovexCobros.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkVelvovexCobros.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkVelvovexCobros.Location = New System.Drawing.Point(517, 19)
        Me.ChkVelvovexCobros.Name = "ChkVelvovexCobros"
        Me.ChkVelvovexCobros.P_AsocitedChk = False
        Me.ChkVelvovexCobros.P_CurrentValue = CType(0, Short)
        Me.ChkVelvovexCobros.P_DBField = Nothing
        Me.ChkVelvovexCobros.P_DBFieldType = 0
        Me.ChkVelvovexCobros.P_DBId = 0
        Me.ChkVelvovexCobros.P_DbTable = Nothing
        Me.ChkVelvovexCobros.P_DefaultValue = CType(1, Short)
        Me.ChkVelvovexCobros.P_Enabled = True
        Me.ChkVelvovexCobros.P_IgnoreUpdates = False
        Me.ChkVelvovexCobros.P_IgnoreValidation = False
        Me.ChkVelvovexCobros.P_InitialValue = CType(0, Short)
        Me.ChkVelvovexCobros.P_LanguageId = 0
        Me.ChkVelvovexCobros.P_MaxLength = 0
        Me.ChkVelvovexCobros.P_NoSaveIfEmpty = False
        Me.ChkVelvovexCobros.P_NoSaveIfEmptyCaption = Nothing
        Me.ChkVelvovexCobros.P_NotifyErrors = True
        Me.ChkVelvovexCobros.P_SecurityId = 0
        Me.ChkVelvovexCobros.P_SetCaption = False
        Me.ChkVelvovexCobros.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ChkVelvovexCobros.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ChkVelvovexCobros.P_Text = "Cobros"
        Me.ChkVelvovexCobros.P_Transparent = False
        Me.ChkVelvovexCobros.P_ValidOk = False
        Me.ChkVelvovexCobros.Size = New System.Drawing.Size(67, 20)
        Me.ChkVelvovexCobros.TabIndex = 25
        '
        'CmdCsvHelp
        '
        Me.CmdCsvHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdCsvHelp.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCsvHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdCsvHelp.Location = New System.Drawing.Point(257, 65)
        Me.CmdCsvHelp.Name = "CmdCsvHelp"
        Me.CmdCsvHelp.P_Cancel = False
        Me.CmdCsvHelp.P_Enabled = True
        Me.CmdCsvHelp.P_Image = Nothing
        Me.CmdCsvHelp.P_ImageIndex = 0
        Me.CmdCsvHelp.P_ImageNative = CType(resources.GetObject("CmdCsvHelp.P_ImageNative"), System.Drawing.Image)
        Me.CmdCsvHelp.P_TabStop = False
        Me.CmdCsvHelp.P_Text = ""
        Me.CmdCsvHelp.Size = New System.Drawing.Size(28, 22)
        Me.CmdCsvHelp.TabIndex = 21
        Me.CmdCsvHelp.TabStop = False
        '
        'CmdCsvSelectFile
        '
        Me.CmdCsvSelectFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdCsvSelectFile.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCsvSelectFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdCsvSelectFile.Location = New System.Drawing.Point(794, 65)
        Me.CmdCsvSelectFile.Name = "CmdCsvSelectFile"
        Me.CmdCsvSelectFile.P_Cancel = False
        Me.CmdCsvSelectFile.P_Enabled = True
        Me.CmdCsvSelectFile.P_Image = Nothing
        Me.CmdCsvSelectFile.P_ImageIndex = 0
        Me.CmdCsvSelectFile.P_ImageNative = Nothing
        Me.CmdCsvSelectFile.P_TabStop = False
        Me.CmdCsvSelectFile.P_Text = "..."
        Me.CmdCsvSelectFile.Size = New System.Drawing.Size(28, 22)
        Me.CmdCsvSelectFile.TabIndex = 17
        Me.CmdCsvSelectFile.TabStop = False
        '
        'TxtCsvSelectedFile
        '
        Me.TxtCsvSelectedFile.BackColor = System.Drawing.Color.White
        Me.TxtCsvSelectedFile.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCsvSelectedFile.Location = New System.Drawing.Point(291, 68)
        Me.TxtCsvSelectedFile.Name = "TxtCsvSelectedFile"
        Me.TxtCsvSelectedFile.P_AllowDuplicates = True
        Me.TxtCsvSelectedFile.P_AllowedChars = Nothing
        Me.TxtCsvSelectedFile.P_AsocitedChk = False
        Me.TxtCsvSelectedFile.P_CleanValue = CType(0, Short)
        Me.TxtCsvSelectedFile.P_CurrentValue = Nothing
        Me.TxtCsvSelectedFile.P_DBField = Nothing
        Me.TxtCsvSelectedFile.P_DBFieldType = 0
        Me.TxtCsvSelectedFile.P_DBId = 0
        Me.TxtCsvSelectedFile.P_DbTable = Nothing
        Me.TxtCsvSelectedFile.P_Decimals = CType(2, Short)
        Me.TxtCsvSelectedFile.P_DefaultValue = Nothing
        Me.TxtCsvSelectedFile.P_Enabled = True
        Me.TxtCsvSelectedFile.P_Format = CType(0, Short)
        Me.TxtCsvSelectedFile.P_IgnoreUpdates = False
        Me.TxtCsvSelectedFile.P_IgnoreValidation = False
        Me.TxtCsvSelectedFile.P_InitialValue = Nothing
        Me.TxtCsvSelectedFile.P_LanguageId = 0
        Me.TxtCsvSelectedFile.P_MaxLength = 0
        Me.TxtCsvSelectedFile.P_NoSaveIfEmpty = False
        Me.TxtCsvSelectedFile.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtCsvSelectedFile.P_NotifyErrors = True
        Me.TxtCsvSelectedFile.P_Readonly = False
        Me.TxtCsvSelectedFile.P_SecurityId = 0
        Me.TxtCsvSelectedFile.P_SetCaption = False
        Me.TxtCsvSelectedFile.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtCsvSelectedFile.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtCsvSelectedFile.P_ValidOk = False
        Me.TxtCsvSelectedFile.Size = New System.Drawing.Size(497, 20)
        Me.TxtCsvSelectedFile.TabIndex = 16
        '
        'ChkVelvovexRecibidas
        '
        Me.ChkVelvovexRecibidas.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkVelvovexRecibidas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkVelvovexRecibidas.Location = New System.Drawing.Point(391, 19)
        Me.ChkVelvovexRecibidas.Name = "ChkVelvovexRecibidas"
        Me.ChkVelvovexRecibidas.P_AsocitedChk = False
        Me.ChkVelvovexRecibidas.P_CurrentValue = CType(0, Short)
        Me.ChkVelvovexRecibidas.P_DBField = Nothing
        Me.ChkVelvovexRecibidas.P_DBFieldType = 0
        Me.ChkVelvovexRecibidas.P_DBId = 0
        Me.ChkVelvovexRecibidas.P_DbTable = Nothing
        Me.ChkVelvovexRecibidas.P_DefaultValue = CType(1, Short)
        Me.ChkVelvovexRecibidas.P_Enabled = True
        Me.ChkVelvovexRecibidas.P_IgnoreUpdates = False
        Me.ChkVelvovexRecibidas.P_IgnoreValidation = False
        Me.ChkVelvovexRecibidas.P_InitialValue = CType(0, Short)
        Me.ChkVelvovexRecibidas.P_LanguageId = 0
        Me.ChkVelvovexRecibidas.P_MaxLength = 0
        Me.ChkVelvovexRecibidas.P_NoSaveIfEmpty = False
        Me.ChkVelvovexRecibidas.P_NoSaveIfEmptyCaption = Nothing
        Me.ChkVelvovexRecibidas.P_NotifyErrors = True
        Me.ChkVelvovexRecibidas.P_SecurityId = 0
        Me.ChkVelvovexRecibidas.P_SetCaption = False
        Me.ChkVelvovexRecibidas.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ChkVelvovexRecibidas.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ChkVelvovexRecibidas.P_Text = "Facturas recibidas"
        Me.ChkVelvovexRecibidas.P_Transparent = False
        Me.ChkVelvovexRecibidas.P_ValidOk = False
        Me.ChkVelvovexRecibidas.Size = New System.Drawing.Size(128, 20)
        Me.ChkVelvovexRecibidas.TabIndex = 12
        '
        'ChkVelvovexEmitidas
        '
        Me.ChkVelvovexEmitidas.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkVelvovexEmitidas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkVelvovexEmitidas.Location = New System.Drawing.Point(261, 19)
        Me.ChkVelvovexEmitidas.Name = "ChkVelvovexEmitidas"
        Me.ChkVelvovexEmitidas.P_AsocitedChk = False
        Me.ChkVelvovexEmitidas.P_CurrentValue = CType(0, Short)
        Me.ChkVelvovexEmitidas.P_DBField = Nothing
        Me.ChkVelvovexEmitidas.P_DBFieldType = 0
        Me.ChkVelvovexEmitidas.P_DBId = 0
        Me.ChkVelvovexEmitidas.P_DbTable = Nothing
        Me.ChkVelvovexEmitidas.P_DefaultValue = CType(1, Short)
        Me.ChkVelvovexEmitidas.P_Enabled = True
        Me.ChkVelvovexEmitidas.P_IgnoreUpdates = False
        Me.ChkVelvovexEmitidas.P_IgnoreValidation = False
        Me.ChkVelvovexEmitidas.P_InitialValue = CType(0, Short)
        Me.ChkVelvovexEmitidas.P_LanguageId = 0
        Me.ChkVelvovexEmitidas.P_MaxLength = 0
        Me.ChkVelvovexEmitidas.P_NoSaveIfEmpty = False
        Me.ChkVelvovexEmitidas.P_NoSaveIfEmptyCaption = Nothing
        Me.ChkVelvovexEmitidas.P_NotifyErrors = True
        Me.ChkVelvovexEmitidas.P_SecurityId = 0
        Me.ChkVelvovexEmitidas.P_SetCaption = False
        Me.ChkVelvovexEmitidas.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ChkVelvovexEmitidas.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ChkVelvovexEmitidas.P_Text = "Facturas emitidas"
        Me.ChkVelvovexEmitidas.P_Transparent = False
        Me.ChkVelvovexEmitidas.P_ValidOk = False
        Me.ChkVelvovexEmitidas.Size = New System.Drawing.Size(125, 20)
        Me.ChkVelvovexEmitidas.TabIndex = 11
        '
        'CmdAeatSelectFile
        '
        Me.CmdAeatSelectFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdAeatSelectFile.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAeatSelectFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdAeatSelectFile.Location = New System.Drawing.Point(794, 41)
        Me.CmdAeatSelectFile.Name = "CmdAeatSelectFile"
        Me.CmdAeatSelectFile.P_Cancel = False
        Me.CmdAeatSelectFile.P_Enabled = True
        Me.CmdAeatSelectFile.P_Image = Nothing
        Me.CmdAeatSelectFile.P_ImageIndex = 0
        Me.CmdAeatSelectFile.P_ImageNative = Nothing
        Me.CmdAeatSelectFile.P_TabStop = False
        Me.CmdAeatSelectFile.P_Text = "..."
        Me.CmdAeatSelectFile.Size = New System.Drawing.Size(28, 22)
        Me.CmdAeatSelectFile.TabIndex = 8
        Me.CmdAeatSelectFile.TabStop = False
        '
        'TxtAeatSelectedFile
        '
        Me.TxtAeatSelectedFile.BackColor = System.Drawing.Color.White
        Me.TxtAeatSelectedFile.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAeatSelectedFile.Location = New System.Drawing.Point(257, 43)
        Me.TxtAeatSelectedFile.Name = "TxtAeatSelectedFile"
        Me.TxtAeatSelectedFile.P_AllowDuplicates = True
        Me.TxtAeatSelectedFile.P_AllowedChars = Nothing
        Me.TxtAeatSelectedFile.P_AsocitedChk = False
        Me.TxtAeatSelectedFile.P_CleanValue = CType(0, Short)
        Me.TxtAeatSelectedFile.P_CurrentValue = Nothing
        Me.TxtAeatSelectedFile.P_DBField = Nothing
        Me.TxtAeatSelectedFile.P_DBFieldType = 0
        Me.TxtAeatSelectedFile.P_DBId = 0
        Me.TxtAeatSelectedFile.P_DbTable = Nothing
        Me.TxtAeatSelectedFile.P_Decimals = CType(2, Short)
        Me.TxtAeatSelectedFile.P_DefaultValue = Nothing
        Me.TxtAeatSelectedFile.P_Enabled = True
        Me.TxtAeatSelectedFile.P_Format = CType(0, Short)
        Me.TxtAeatSelectedFile.P_IgnoreUpdates = False
        Me.TxtAeatSelectedFile.P_IgnoreValidation = False
        Me.TxtAeatSelectedFile.P_InitialValue = Nothing
        Me.TxtAeatSelectedFile.P_LanguageId = 0
        Me.TxtAeatSelectedFile.P_MaxLength = 0
        Me.TxtAeatSelectedFile.P_NoSaveIfEmpty = False
        Me.TxtAeatSelectedFile.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtAeatSelectedFile.P_NotifyErrors = True
        Me.TxtAeatSelectedFile.P_Readonly = False
        Me.TxtAeatSelectedFile.P_SecurityId = 0
        Me.TxtAeatSelectedFile.P_SetCaption = False
        Me.TxtAeatSelectedFile.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtAeatSelectedFile.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtAeatSelectedFile.P_ValidOk = False
        Me.TxtAeatSelectedFile.Size = New System.Drawing.Size(531, 20)
        Me.TxtAeatSelectedFile.TabIndex = 7
        '
        'CmdVelvovexStringConn
        '
        Me.CmdVelvovexStringConn.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdVelvovexStringConn.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdVelvovexStringConn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdVelvovexStringConn.Location = New System.Drawing.Point(681, 15)
        Me.CmdVelvovexStringConn.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdVelvovexStringConn.Name = "CmdVelvovexStringConn"
        Me.CmdVelvovexStringConn.P_Cancel = False
        Me.CmdVelvovexStringConn.P_Enabled = True
        Me.CmdVelvovexStringConn.P_Image = Nothing
        Me.CmdVelvovexStringConn.P_ImageIndex = 0
        Me.CmdVelvovexStringConn.P_ImageNative = Nothing
        Me.CmdVelvovexStringConn.P_TabStop = False
        Me.CmdVelvovexStringConn.P_Text = "Validar conexión"
        Me.CmdVelvovexStringConn.Size = New System.Drawing.Size(141, 21)
        Me.CmdVelvovexStringConn.TabIndex = 4
        Me.CmdVelvovexStringConn.TabStop = False
        '
        'CmdContinuar
        '
        Me.CmdContinuar.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdContinuar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdContinuar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdContinuar.Location = New System.Drawing.Point(178, 128)
        Me.CmdContinuar.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdContinuar.Name = "CmdContinuar"
        Me.CmdContinuar.P_Cancel = False
        Me.CmdContinuar.P_Enabled = True
        Me.CmdContinuar.P_Image = Nothing
        Me.CmdContinuar.P_ImageIndex = 0
        Me.CmdContinuar.P_ImageNative = Nothing
        Me.CmdContinuar.P_TabStop = False
        Me.CmdContinuar.P_Text = "Continuar"
        Me.CmdContinuar.Size = New System.Drawing.Size(170, 29)
        Me.CmdContinuar.TabIndex = 1
        Me.CmdContinuar.TabStop = False
        '
        'CmdCancel
        '
        Me.CmdCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdCancel.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdCancel.Location = New System.Drawing.Point(504, 128)
        Me.CmdCancel.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.P_Cancel = True
        Me.CmdCancel.P_Enabled = True
        Me.CmdCancel.P_Image = Nothing
        Me.CmdCancel.P_ImageIndex = 0
        Me.CmdCancel.P_ImageNative = Nothing
        Me.CmdCancel.P_TabStop = False
        Me.CmdCancel.P_Text = "Cancelar"
        Me.CmdCancel.Size = New System.Drawing.Size(170, 29)
        Me.CmdCancel.TabIndex = 2
        Me.CmdCancel.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgressBar1, Me.StatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 172)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 10, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(851, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(150, 16)
        '
        'StatusLabel1
        '
        Me.StatusLabel1.Name = "StatusLabel1"
        Me.StatusLabel1.Size = New System.Drawing.Size(121, 17)
        Me.StatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'Inx_Importa0
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(851, 194)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdContinuar)
        Me.Controls.Add(Me.RdoInterfaz)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Inx_Importa0"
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
        Me.Text = "Importar datos externos"
        Me.RdoInterfaz.ResumeLayout(False)
        Me.RdoInterfaz.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RdoInterfaz As TormeLio.ET_C_Rdo
    Friend WithEvents CmdContinuar As TormeLio.ET_C_Button
    Friend WithEvents CmdCancel As TormeLio.ET_C_Button
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ProgressBar1 As ToolStripProgressBar
    Friend WithEvents StatusLabel1 As ToolStripStatusLabel
    Friend WithEvents CmdVelvovexStringConn As TormeLio.ET_C_Button
    Friend WithEvents CmdAeatSelectFile As TormeLio.ET_C_Button
    Friend WithEvents TxtAeatSelectedFile As TormeLio.ET_C_TextBox
    Friend WithEvents ChkVelvovexRecibidas As TormeLio.ET_C_CheckBox
    Friend WithEvents ChkVelvovexEmitidas As TormeLio.ET_C_CheckBox
    Friend WithEvents CmdCsvSelectFile As TormeLio.ET_C_Button
    Friend WithEvents TxtCsvSelectedFile As TormeLio.ET_C_TextBox
    Friend WithEvents CmdCsvHelp As TormeLio.ET_C_Button
    Friend WithEvents ChkVelvovexPagos As TormeLio.ET_C_CheckBox
    Friend WithEvents ChkVelvovexCobros As TormeLio.ET_C_CheckBox
End Class
