Imports TormeLio
Imports ET_SysCfg

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inv_EmitidaInmEdi
    Inherits QuaneDex.ET_F_Edit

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
        Dim ET_UserCgf1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.LblInmuebleSituacion = New TormeLio.ET_C_Label()
        Me.CboInmueblesSituacion = New TormeLio.ET_C_CboDb()
        Me.TxtInmueblresReferencia = New TormeLio.ET_C_TextBox()
        Me.ET_C_Label20 = New TormeLio.ET_C_Label()
        Me.SuspendLayout()
        '
        'LblInmuebleSituacion
        '
        Me.LblInmuebleSituacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblInmuebleSituacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInmuebleSituacion.Location = New System.Drawing.Point(12, 12)
        Me.LblInmuebleSituacion.Name = "LblInmuebleSituacion"
        Me.LblInmuebleSituacion.P_AsocitedChk = False
        Me.LblInmuebleSituacion.P_CurrentValue = Nothing
        Me.LblInmuebleSituacion.P_DBField = Nothing
        Me.LblInmuebleSituacion.P_DBFieldType = 0
        Me.LblInmuebleSituacion.P_DBId = 0
        Me.LblInmuebleSituacion.P_DbTable = Nothing
        Me.LblInmuebleSituacion.P_DefaultValue = Nothing
        Me.LblInmuebleSituacion.P_Enabled = True
        Me.LblInmuebleSituacion.P_IgnoreUpdates = False
        Me.LblInmuebleSituacion.P_IgnoreValidation = False
        Me.LblInmuebleSituacion.P_InitialValue = Nothing
        Me.LblInmuebleSituacion.P_LanguageId = 0
        Me.LblInmuebleSituacion.P_MaxLength = 0
        Me.LblInmuebleSituacion.P_NoSaveIfEmpty = False
        Me.LblInmuebleSituacion.P_NoSaveIfEmptyCaption = Nothing
        Me.LblInmuebleSituacion.P_NotifyErrors = True
        Me.LblInmuebleSituacion.P_SecurityId = 0
        Me.LblInmuebleSituacion.P_SetCaption = False
        Me.LblInmuebleSituacion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblInmuebleSituacion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblInmuebleSituacion.P_Text = "Situacion"
        Me.LblInmuebleSituacion.P_Transparent = False
        Me.LblInmuebleSituacion.P_ValidOk = False
        Me.LblInmuebleSituacion.Size = New System.Drawing.Size(71, 16)
        Me.LblInmuebleSituacion.TabIndex = 46
        '
        'CboInmueblesSituacion
        '
        Me.CboInmueblesSituacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboInmueblesSituacion.BackColor = System.Drawing.Color.White
        Me.CboInmueblesSituacion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboInmueblesSituacion.Location = New System.Drawing.Point(12, 31)
        Me.CboInmueblesSituacion.Name = "CboInmueblesSituacion"
        Me.CboInmueblesSituacion.P_AddEmptyValue = False
        Me.CboInmueblesSituacion.P_AsocitedChk = False
        Me.CboInmueblesSituacion.P_CurrentText = Nothing
        Me.CboInmueblesSituacion.P_CurrentValue = Nothing
        Me.CboInmueblesSituacion.P_DBComboTable = Nothing
        Me.CboInmueblesSituacion.P_DBField = "ifi_sti_id"
        Me.CboInmueblesSituacion.P_DBFieldType = 0
        Me.CboInmueblesSituacion.P_DBId = 0
        Me.CboInmueblesSituacion.P_DbTable = Nothing
        Me.CboInmueblesSituacion.P_DefaultValue = Nothing
        Me.CboInmueblesSituacion.P_Enabled = True
        Me.CboInmueblesSituacion.P_IgnoreUpdates = False
        Me.CboInmueblesSituacion.P_IgnoreValidation = False
        Me.CboInmueblesSituacion.P_InitialValue = Nothing
        Me.CboInmueblesSituacion.P_LanguageId = 0
        Me.CboInmueblesSituacion.P_ManualReset = True
        Me.CboInmueblesSituacion.P_MaxLength = 0
        Me.CboInmueblesSituacion.P_NoSaveIfEmpty = True
        Me.CboInmueblesSituacion.P_NoSaveIfEmptyCaption = "Situación"
        Me.CboInmueblesSituacion.P_NotifyErrors = True
        Me.CboInmueblesSituacion.P_SecurityId = 0
        Me.CboInmueblesSituacion.P_SetCaption = False
        Me.CboInmueblesSituacion.P_SourceOkToAdd = False
        Me.CboInmueblesSituacion.P_SourceSQL = ""
        Me.CboInmueblesSituacion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboInmueblesSituacion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboInmueblesSituacion.P_ValidOk = False
        Me.CboInmueblesSituacion.Size = New System.Drawing.Size(343, 21)
        Me.CboInmueblesSituacion.TabIndex = 0
        '
        'TxtInmueblresReferencia
        '
        Me.TxtInmueblresReferencia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtInmueblresReferencia.BackColor = System.Drawing.Color.White
        Me.TxtInmueblresReferencia.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInmueblresReferencia.Location = New System.Drawing.Point(12, 78)
        Me.TxtInmueblresReferencia.Name = "TxtInmueblresReferencia"
        Me.TxtInmueblresReferencia.P_AllowDuplicates = True
        Me.TxtInmueblresReferencia.P_AllowedChars = Nothing
        Me.TxtInmueblresReferencia.P_AsocitedChk = False
        Me.TxtInmueblresReferencia.P_CleanValue = CType(0, Short)
        Me.TxtInmueblresReferencia.P_CurrentValue = Nothing
        Me.TxtInmueblresReferencia.P_DBField = "ifi_inmref"
        Me.TxtInmueblresReferencia.P_DBFieldType = 0
        Me.TxtInmueblresReferencia.P_DBId = 0
        Me.TxtInmueblresReferencia.P_DbTable = Nothing
        Me.TxtInmueblresReferencia.P_Decimals = CType(0, Short)
        Me.TxtInmueblresReferencia.P_DefaultValue = ""
        Me.TxtInmueblresReferencia.P_Enabled = True
        Me.TxtInmueblresReferencia.P_Format = CType(0, Short)
        Me.TxtInmueblresReferencia.P_IgnoreUpdates = False
        Me.TxtInmueblresReferencia.P_IgnoreValidation = False
        Me.TxtInmueblresReferencia.P_InitialValue = Nothing
        Me.TxtInmueblresReferencia.P_LanguageId = 0
        Me.TxtInmueblresReferencia.P_MaxLength = 25
        Me.TxtInmueblresReferencia.P_NoSaveIfEmpty = True
        Me.TxtInmueblresReferencia.P_NoSaveIfEmptyCaption = "Referencia"
        Me.TxtInmueblresReferencia.P_NotifyErrors = True
        Me.TxtInmueblresReferencia.P_Readonly = False
        Me.TxtInmueblresReferencia.P_SecurityId = 0
        Me.TxtInmueblresReferencia.P_SetCaption = False
        Me.TxtInmueblresReferencia.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtInmueblresReferencia.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtInmueblresReferencia.P_ValidOk = False
        Me.TxtInmueblresReferencia.Size = New System.Drawing.Size(343, 21)
        Me.TxtInmueblresReferencia.TabIndex = 1
        '
        'ET_C_Label20
        '
        Me.ET_C_Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label20.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label20.Location = New System.Drawing.Point(12, 59)
        Me.ET_C_Label20.Name = "ET_C_Label20"
        Me.ET_C_Label20.P_AsocitedChk = False
        Me.ET_C_Label20.P_CurrentValue = Nothing
        Me.ET_C_Label20.P_DBField = Nothing
        Me.ET_C_Label20.P_DBFieldType = 0
        Me.ET_C_Label20.P_DBId = 0
        Me.ET_C_Label20.P_DbTable = Nothing
        Me.ET_C_Label20.P_DefaultValue = Nothing
        Me.ET_C_Label20.P_Enabled = True
        Me.ET_C_Label20.P_IgnoreUpdates = False
        Me.ET_C_Label20.P_IgnoreValidation = False
        Me.ET_C_Label20.P_InitialValue = Nothing
        Me.ET_C_Label20.P_LanguageId = 0
        Me.ET_C_Label20.P_MaxLength = 0
        Me.ET_C_Label20.P_NoSaveIfEmpty = False
        Me.ET_C_Label20.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label20.P_NotifyErrors = True
        Me.ET_C_Label20.P_SecurityId = 0
        Me.ET_C_Label20.P_SetCaption = False
        Me.ET_C_Label20.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label20.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label20.P_Text = "Referencia catastral"
        Me.ET_C_Label20.P_Transparent = False
        Me.ET_C_Label20.P_ValidOk = False
        Me.ET_C_Label20.Size = New System.Drawing.Size(130, 16)
        Me.ET_C_Label20.TabIndex = 45
        '
        'Inv_EmitidaInmEdi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(367, 122)
        Me.Controls.Add(Me.LblInmuebleSituacion)
        Me.Controls.Add(Me.CboInmueblesSituacion)
        Me.Controls.Add(Me.TxtInmueblresReferencia)
        Me.Controls.Add(Me.ET_C_Label20)
        Me.Name = "Inv_EmitidaInmEdi"
        Me.P_DbTable = "Inv_EmitidaInm"
        Me.P_IsTopLevelForm = False
        ET_UserCgf1.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UserCgf1.P_ColorBCDis = System.Drawing.Color.White
        ET_UserCgf1.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UserCgf1.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UserCgf1.P_ColorBCMan = System.Drawing.Color.White
        ET_UserCgf1.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UserCgf1.P_ColorBCTxt = System.Drawing.Color.White
        ET_UserCgf1.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UserCgf1.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        ET_UserCgf1.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UserCgf1.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UserCgf1.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UserCgf1.P_Data = Nothing
        ET_UserCgf1.P_FlatComboBox = False
        ET_UserCgf1.P_FlatComboBoxBackColor = System.Drawing.Color.White
        ET_UserCgf1.P_UsrFullName = Nothing
        ET_UserCgf1.P_UsrId = 0
        ET_UserCgf1.P_UsrName = Nothing
        Me.P_UsrCgf = ET_UserCgf1
        Me.Text = "Inmueble"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblInmuebleSituacion As TormeLio.ET_C_Label
    Friend WithEvents CboInmueblesSituacion As TormeLio.ET_C_CboDb
    Friend WithEvents TxtInmueblresReferencia As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label20 As TormeLio.ET_C_Label
End Class
