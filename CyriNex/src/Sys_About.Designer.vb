<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sys_About
    Inherits QuaneDex.ET_F_BaseClass

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim UsrConfig_1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.ET_C_Label2 = New TormeLio.ET_C_Label()
        Me.lblVersion = New TormeLio.ET_C_Label()
        Me.ET_C_Label4 = New TormeLio.ET_C_Label()
        Me.SuspendLayout()
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.Location = New System.Drawing.Point(68, 88)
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
        Me.ET_C_Label1.P_Text = "Aplicación desarrollada por SyvoVan S.L."
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(269, 16)
        Me.ET_C_Label1.TabIndex = 999
        Me.ET_C_Label1.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(68, 129)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(91, 13)
        Me.LinkLabel1.TabIndex = 1000
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.syvovan.example"
        '
        'ET_C_Label2
        '
        Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label2.Location = New System.Drawing.Point(40, 16)
        Me.ET_C_Label2.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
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
        Me.ET_C_Label2.P_Text = "CyriNex"
        Me.ET_C_Label2.P_Transparent = False
        Me.ET_C_Label2.P_ValidOk = False
        Me.ET_C_Label2.Size = New System.Drawing.Size(272, 36)
        Me.ET_C_Label2.TabIndex = 999
        Me.ET_C_Label2.TabStop = False
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblVersion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(68, 154)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.P_AsocitedChk = False
        Me.lblVersion.P_CurrentValue = Nothing
        Me.lblVersion.P_DBField = Nothing
        Me.lblVersion.P_DBFieldType = 0
        Me.lblVersion.P_DBId = 0
        Me.lblVersion.P_DbTable = Nothing
        Me.lblVersion.P_DefaultValue = Nothing
        Me.lblVersion.P_Enabled = True
        Me.lblVersion.P_IgnoreUpdates = False
        Me.lblVersion.P_IgnoreValidation = False
        Me.lblVersion.P_InitialValue = Nothing
        Me.lblVersion.P_LanguageId = 0
        Me.lblVersion.P_MaxLength = 0
        Me.lblVersion.P_NoSaveIfEmpty = False
        Me.lblVersion.P_NoSaveIfEmptyCaption = Nothing
        Me.lblVersion.P_NotifyErrors = True
        Me.lblVersion.P_SecurityId = 0
        Me.lblVersion.P_SetCaption = False
        Me.lblVersion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.lblVersion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.lblVersion.P_Text = "Versión: ###"
        Me.lblVersion.P_Transparent = False
        Me.lblVersion.P_ValidOk = False
        Me.lblVersion.Size = New System.Drawing.Size(244, 16)
        Me.lblVersion.TabIndex = 999
        Me.lblVersion.TabStop = False
        '
        'ET_C_Label4
        '
        Me.ET_C_Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label4.Location = New System.Drawing.Point(68, 110)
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
        Me.ET_C_Label4.P_Text = "Copyright (c) SyvoVan S.L. 2016 - 2021"
        Me.ET_C_Label4.P_Transparent = False
        Me.ET_C_Label4.P_ValidOk = False
        Me.ET_C_Label4.Size = New System.Drawing.Size(269, 16)
        Me.ET_C_Label4.TabIndex = 999
        Me.ET_C_Label4.TabStop = False
        '
        'Sys_About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(549, 222)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.ET_C_Label2)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.ET_C_Label4)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Name = "Sys_About"
        UsrConfig_1.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        UsrConfig_1.P_ColorBCDis = System.Drawing.Color.White
        UsrConfig_1.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        UsrConfig_1.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        UsrConfig_1.P_ColorBCMan = System.Drawing.Color.White
        UsrConfig_1.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        UsrConfig_1.P_ColorBCTxt = System.Drawing.Color.White
        UsrConfig_1.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        UsrConfig_1.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        UsrConfig_1.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        UsrConfig_1.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        UsrConfig_1.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        UsrConfig_1.P_Data = Nothing
        UsrConfig_1.P_FlatComboBox = False
        UsrConfig_1.P_FlatComboBoxBackColor = System.Drawing.Color.White
        UsrConfig_1.P_UsrFullName = Nothing
        UsrConfig_1.P_UsrId = 0
        UsrConfig_1.P_UsrName = Nothing
        Me.P_UsrCgf = UsrConfig_1
        Me.Text = "Ayuda - Acerca de"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents ET_C_Label2 As TormeLio.ET_C_Label
    Friend WithEvents lblVersion As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label4 As TormeLio.ET_C_Label
End Class
