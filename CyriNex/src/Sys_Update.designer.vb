<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sys_Update
    Inherits QuaneDex.ET_F_BaseClass

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'Descargar sustituciones de formulario del método Dispose para limpiar la lista de componentes.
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
    'Se puede modificar con el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ET_UsrCfg3 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.CmdAccept = New TormeLio.ET_C_Button()
        Me.CmdClose = New TormeLio.ET_C_Button()
        Me.LblInstala = New TormeLio.ET_C_Label()
        Me.LblMessage = New TormeLio.ET_C_Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.CmdFolder = New TormeLio.ET_C_Button()
        Me.TxtInstala = New TormeLio.ET_C_TextBox()
        Me.LblVersionActual = New TormeLio.ET_C_Label()
        Me.LblVersionDisponible = New TormeLio.ET_C_Label()
        Me.ET_C_TextBox1 = New TormeLio.ET_C_TextBox()
        Me.SuspendLayout()
        '
        'CmdAccept
        '
        Me.CmdAccept.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdAccept.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAccept.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdAccept.Location = New System.Drawing.Point(107, 181)
        Me.CmdAccept.Name = "CmdAccept"
        Me.CmdAccept.P_Cancel = False
        Me.CmdAccept.P_Enabled = False
        Me.CmdAccept.P_Image = Nothing
        Me.CmdAccept.P_ImageIndex = 0
        Me.CmdAccept.P_ImageNative = Nothing
        Me.CmdAccept.P_TabStop = False
        Me.CmdAccept.P_Text = "Actualizar"
        Me.CmdAccept.Size = New System.Drawing.Size(185, 22)
        Me.CmdAccept.TabIndex = 0
        Me.CmdAccept.TabStop = False
        '
        'CmdClose
        '
        Me.CmdClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdClose.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdClose.Location = New System.Drawing.Point(474, 181)
        Me.CmdClose.Name = "CmdClose"
        Me.CmdClose.P_Cancel = True
        Me.CmdClose.P_Enabled = True
        Me.CmdClose.P_Image = Nothing
        Me.CmdClose.P_ImageIndex = 0
        Me.CmdClose.P_ImageNative = Nothing
        Me.CmdClose.P_TabStop = False
        Me.CmdClose.P_Text = "Cerrar"
        Me.CmdClose.Size = New System.Drawing.Size(185, 22)
        Me.CmdClose.TabIndex = 1
        Me.CmdClose.TabStop = False
        '
        'LblInstala
        '
        Me.LblInstala.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblInstala.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInstala.Location = New System.Drawing.Point(12, 12)
        Me.LblInstala.Name = "LblInstala"
        Me.LblInstala.P_AsocitedChk = False
        Me.LblInstala.P_CurrentValue = Nothing
        Me.LblInstala.P_DBField = Nothing
        Me.LblInstala.P_DBFieldType = Nothing
        Me.LblInstala.P_DBId = 0
        Me.LblInstala.P_DbTable = Nothing
        Me.LblInstala.P_DefaultValue = Nothing
        Me.LblInstala.P_Enabled = True
        Me.LblInstala.P_IgnoreUpdates = False
        Me.LblInstala.P_IgnoreValidation = False
        Me.LblInstala.P_InitialValue = Nothing
        Me.LblInstala.P_LanguageId = 0
        Me.LblInstala.P_MaxLength = 0
        Me.LblInstala.P_NoSaveIfEmpty = False
        Me.LblInstala.P_NoSaveIfEmptyCaption = Nothing
        Me.LblInstala.P_NotifyErrors = True
        Me.LblInstala.P_SecurityId = 0
        Me.LblInstala.P_SetCaption = False
        Me.LblInstala.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblInstala.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblInstala.P_Text = "Carpeta de instalacion"
        Me.LblInstala.P_Transparent = False
        Me.LblInstala.P_ValidOk = False
        Me.LblInstala.Size = New System.Drawing.Size(144, 16)
        Me.LblInstala.TabIndex = 999
        Me.LblInstala.TabStop = False
        '
        'LblMessage
        '
        Me.LblMessage.AutoSize = True
        Me.LblMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblMessage.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMessage.Location = New System.Drawing.Point(12, 60)
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.P_AsocitedChk = False
        Me.LblMessage.P_CurrentValue = Nothing
        Me.LblMessage.P_DBField = Nothing
        Me.LblMessage.P_DBFieldType = Nothing
        Me.LblMessage.P_DBId = 0
        Me.LblMessage.P_DbTable = Nothing
        Me.LblMessage.P_DefaultValue = Nothing
        Me.LblMessage.P_Enabled = True
        Me.LblMessage.P_IgnoreUpdates = False
        Me.LblMessage.P_IgnoreValidation = False
        Me.LblMessage.P_InitialValue = Nothing
        Me.LblMessage.P_LanguageId = 0
        Me.LblMessage.P_MaxLength = 0
        Me.LblMessage.P_NoSaveIfEmpty = False
        Me.LblMessage.P_NoSaveIfEmptyCaption = Nothing
        Me.LblMessage.P_NotifyErrors = True
        Me.LblMessage.P_SecurityId = 0
        Me.LblMessage.P_SetCaption = False
        Me.LblMessage.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblMessage.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblMessage.P_Text = "Descargando..."
        Me.LblMessage.P_Transparent = False
        Me.LblMessage.P_ValidOk = False
        Me.LblMessage.Size = New System.Drawing.Size(144, 16)
        Me.LblMessage.TabIndex = 999
        Me.LblMessage.TabStop = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 82)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(760, 23)
        Me.ProgressBar1.TabIndex = 1001
        '
        'CmdFolder
        '
        Me.CmdFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdFolder.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdFolder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdFolder.Location = New System.Drawing.Point(748, 32)
        Me.CmdFolder.Name = "CmdFolder"
        Me.CmdFolder.P_Cancel = False
        Me.CmdFolder.P_Enabled = True
        Me.CmdFolder.P_Image = Nothing
        Me.CmdFolder.P_ImageIndex = 0
        Me.CmdFolder.P_ImageNative = Nothing
        Me.CmdFolder.P_TabStop = False
        Me.CmdFolder.P_Text = "..."
        Me.CmdFolder.Size = New System.Drawing.Size(32, 22)
        Me.CmdFolder.TabIndex = 0
        Me.CmdFolder.TabStop = False
        '
        'TxtInstala
        '
        Me.TxtInstala.BackColor = System.Drawing.Color.White
        Me.TxtInstala.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInstala.Location = New System.Drawing.Point(12, 32)
        Me.TxtInstala.Name = "TxtInstala"
        Me.TxtInstala.P_AllowDuplicates = True
        Me.TxtInstala.P_AllowedChars = Nothing
        Me.TxtInstala.P_AsocitedChk = False
        Me.TxtInstala.P_CleanValue = CType(0, Short)
        Me.TxtInstala.P_CurrentValue = Nothing
        Me.TxtInstala.P_DBField = Nothing
        Me.TxtInstala.P_DBFieldType = Nothing
        Me.TxtInstala.P_DBId = 0
        Me.TxtInstala.P_DbTable = Nothing
        Me.TxtInstala.P_Decimals = CType(2, Short)
        Me.TxtInstala.P_DefaultValue = Nothing
        Me.TxtInstala.P_Enabled = True
        Me.TxtInstala.P_Format = CType(0, Short)
        Me.TxtInstala.P_IgnoreUpdates = False
        Me.TxtInstala.P_IgnoreValidation = False
        Me.TxtInstala.P_InitialValue = Nothing
        Me.TxtInstala.P_LanguageId = 0
        Me.TxtInstala.P_MaxLength = 0
        Me.TxtInstala.P_NoSaveIfEmpty = False
        Me.TxtInstala.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtInstala.P_NotifyErrors = True
        Me.TxtInstala.P_Readonly = False
        Me.TxtInstala.P_SecurityId = 0
        Me.TxtInstala.P_SetCaption = False
        Me.TxtInstala.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtInstala.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtInstala.P_ValidOk = False
        Me.TxtInstala.Size = New System.Drawing.Size(730, 20)
        Me.TxtInstala.TabIndex = 1002
        '
        'LblVersionActual
        '
        Me.LblVersionActual.AutoSize = True
        Me.LblVersionActual.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblVersionActual.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVersionActual.Location = New System.Drawing.Point(12, 125)
        Me.LblVersionActual.Name = "LblVersionActual"
        Me.LblVersionActual.P_AsocitedChk = False
        Me.LblVersionActual.P_CurrentValue = Nothing
        Me.LblVersionActual.P_DBField = Nothing
        Me.LblVersionActual.P_DBFieldType = Nothing
        Me.LblVersionActual.P_DBId = 0
        Me.LblVersionActual.P_DbTable = Nothing
        Me.LblVersionActual.P_DefaultValue = Nothing
        Me.LblVersionActual.P_Enabled = True
        Me.LblVersionActual.P_IgnoreUpdates = False
        Me.LblVersionActual.P_IgnoreValidation = False
        Me.LblVersionActual.P_InitialValue = Nothing
        Me.LblVersionActual.P_LanguageId = 0
        Me.LblVersionActual.P_MaxLength = 0
        Me.LblVersionActual.P_NoSaveIfEmpty = False
        Me.LblVersionActual.P_NoSaveIfEmptyCaption = Nothing
        Me.LblVersionActual.P_NotifyErrors = True
        Me.LblVersionActual.P_SecurityId = 0
        Me.LblVersionActual.P_SetCaption = False
        Me.LblVersionActual.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblVersionActual.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblVersionActual.P_Text = "Versión actual:"
        Me.LblVersionActual.P_Transparent = False
        Me.LblVersionActual.P_ValidOk = False
        Me.LblVersionActual.Size = New System.Drawing.Size(144, 16)
        Me.LblVersionActual.TabIndex = 999
        Me.LblVersionActual.TabStop = False
        '
        'LblVersionDisponible
        '
        Me.LblVersionDisponible.AutoSize = True
        Me.LblVersionDisponible.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblVersionDisponible.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVersionDisponible.Location = New System.Drawing.Point(12, 147)
        Me.LblVersionDisponible.Name = "LblVersionDisponible"
        Me.LblVersionDisponible.P_AsocitedChk = False
        Me.LblVersionDisponible.P_CurrentValue = Nothing
        Me.LblVersionDisponible.P_DBField = Nothing
        Me.LblVersionDisponible.P_DBFieldType = Nothing
        Me.LblVersionDisponible.P_DBId = 0
        Me.LblVersionDisponible.P_DbTable = Nothing
        Me.LblVersionDisponible.P_DefaultValue = Nothing
        Me.LblVersionDisponible.P_Enabled = True
        Me.LblVersionDisponible.P_IgnoreUpdates = False
        Me.LblVersionDisponible.P_IgnoreValidation = False
        Me.LblVersionDisponible.P_InitialValue = Nothing
        Me.LblVersionDisponible.P_LanguageId = 0
        Me.LblVersionDisponible.P_MaxLength = 0
        Me.LblVersionDisponible.P_NoSaveIfEmpty = False
        Me.LblVersionDisponible.P_NoSaveIfEmptyCaption = Nothing
        Me.LblVersionDisponible.P_NotifyErrors = True
        Me.LblVersionDisponible.P_SecurityId = 0
        Me.LblVersionDisponible.P_SetCaption = False
        Me.LblVersionDisponible.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblVersionDisponible.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblVersionDisponible.P_Text = "Versión disponible:"
        Me.LblVersionDisponible.P_Transparent = False
        Me.LblVersionDisponible.P_ValidOk = False
        Me.LblVersionDisponible.Size = New System.Drawing.Size(144, 16)
        Me.LblVersionDisponible.TabIndex = 999
        Me.LblVersionDisponible.TabStop = False
        '
        'ET_C_TextBox1
        '
        Me.ET_C_TextBox1.BackColor = System.Drawing.Color.White
        Me.ET_C_TextBox1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_TextBox1.Location = New System.Drawing.Point(613, 32)
        Me.ET_C_TextBox1.Name = "ET_C_TextBox1"
        Me.ET_C_TextBox1.P_AllowDuplicates = True
        Me.ET_C_TextBox1.P_AllowedChars = Nothing
        Me.ET_C_TextBox1.P_AsocitedChk = False
        Me.ET_C_TextBox1.P_CleanValue = CType(0, Short)
        Me.ET_C_TextBox1.P_CurrentValue = Nothing
        Me.ET_C_TextBox1.P_DBField = Nothing
        Me.ET_C_TextBox1.P_DBFieldType = Nothing
        Me.ET_C_TextBox1.P_DBId = 0
        Me.ET_C_TextBox1.P_DbTable = Nothing
        Me.ET_C_TextBox1.P_Decimals = CType(2, Short)
        Me.ET_C_TextBox1.P_DefaultValue = Nothing
        Me.ET_C_TextBox1.P_Enabled = True
        Me.ET_C_TextBox1.P_Format = CType(0, Short)
        Me.ET_C_TextBox1.P_IgnoreUpdates = False
        Me.ET_C_TextBox1.P_IgnoreValidation = False
        Me.ET_C_TextBox1.P_InitialValue = Nothing
        Me.ET_C_TextBox1.P_LanguageId = 0
        Me.ET_C_TextBox1.P_MaxLength = 0
        Me.ET_C_TextBox1.P_NoSaveIfEmpty = False
        Me.ET_C_TextBox1.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_TextBox1.P_NotifyErrors = True
        Me.ET_C_TextBox1.P_Readonly = False
        Me.ET_C_TextBox1.P_SecurityId = 0
        Me.ET_C_TextBox1.P_SetCaption = False
        Me.ET_C_TextBox1.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_TextBox1.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_TextBox1.P_ValidOk = False
        Me.ET_C_TextBox1.Size = New System.Drawing.Size(129, 20)
        Me.ET_C_TextBox1.TabIndex = 1003
        '
        'Sys_Update
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 215)
        Me.Controls.Add(Me.LblVersionDisponible)
        Me.Controls.Add(Me.LblVersionActual)
        Me.Controls.Add(Me.TxtInstala)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.LblMessage)
        Me.Controls.Add(Me.LblInstala)
        Me.Controls.Add(Me.CmdClose)
        Me.Controls.Add(Me.CmdFolder)
        Me.Controls.Add(Me.CmdAccept)
        Me.Controls.Add(Me.ET_C_TextBox1)
        Me.Name = "Sys_Update"
        ET_UsrCfg3.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg3.P_ColorBCDis = System.Drawing.Color.White
        ET_UsrCfg3.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg3.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg3.P_ColorBCMan = System.Drawing.Color.White
        ET_UsrCfg3.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg3.P_ColorBCTxt = System.Drawing.Color.White
        ET_UsrCfg3.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg3.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        ET_UsrCfg3.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg3.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg3.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg3.P_Data = Nothing
        ET_UsrCfg3.P_FlatComboBox = False
        ET_UsrCfg3.P_FlatComboBoxBackColor = System.Drawing.Color.White
        ET_UsrCfg3.P_UsrFullName = Nothing
        ET_UsrCfg3.P_UsrId = 0
        ET_UsrCfg3.P_UsrName = Nothing
        Me.P_UsrCgf = ET_UsrCfg3
        Me.Text = "Actualización"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdAccept As TormeLio.ET_C_Button
    Friend WithEvents CmdClose As TormeLio.ET_C_Button
    Friend WithEvents LblInstala As TormeLio.ET_C_Label
    Friend WithEvents LblMessage As TormeLio.ET_C_Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents CmdFolder As TormeLio.ET_C_Button
    Friend WithEvents TxtInstala As TormeLio.ET_C_TextBox
    Friend WithEvents LblVersionActual As TormeLio.ET_C_Label
    Friend WithEvents LblVersionDisponible As TormeLio.ET_C_Label
    Friend WithEvents ET_C_TextBox1 As TormeLio.ET_C_TextBox
End Class
