<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inv_RecibidaAgrEdi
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
        Dim ET_UsrCfg3 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg
        Me.TxtNumero = New TormeLio.ET_C_TextBox
        Me.LblNumero = New TormeLio.ET_C_Label
        Me.TxtRectificativaFecha = New TormeLio.ET_C_Date
        Me.LblRectificativaFecha = New TormeLio.ET_C_Label
        Me.SuspendLayout()
        '
        'TxtNumero
        '
        Me.TxtNumero.BackColor = System.Drawing.Color.White
        Me.TxtNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumero.Location = New System.Drawing.Point(12, 84)
        Me.TxtNumero.Name = "TxtNumero"
        Me.TxtNumero.P_AllowDuplicates = True
        Me.TxtNumero.P_AllowedChars = Nothing
        Me.TxtNumero.P_AsocitedChk = False
        Me.TxtNumero.P_CleanValue = CType(0, Short)
        Me.TxtNumero.P_CurrentValue = Nothing
        Me.TxtNumero.P_DBField = "irg_recnum"
        Me.TxtNumero.P_DBFieldType = 0
        Me.TxtNumero.P_DBId = 0
        Me.TxtNumero.P_DbTable = Nothing
        Me.TxtNumero.P_Decimals = CType(0, Short)
        Me.TxtNumero.P_DefaultValue = ""
        Me.TxtNumero.P_Enabled = True
        Me.TxtNumero.P_Format = CType(0, Short)
        Me.TxtNumero.P_IgnoreUpdates = False
        Me.TxtNumero.P_IgnoreValidation = False
        Me.TxtNumero.P_InitialValue = Nothing
        Me.TxtNumero.P_LanguageId = 0
        Me.TxtNumero.P_MaxLength = 60
        Me.TxtNumero.P_NoSaveIfEmpty = True
        Me.TxtNumero.P_NoSaveIfEmptyCaption = "Número"
        Me.TxtNumero.P_NotifyErrors = True
        Me.TxtNumero.P_Readonly = False
        Me.TxtNumero.P_SecurityId = 0
        Me.TxtNumero.P_SetCaption = False
        Me.TxtNumero.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtNumero.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtNumero.P_ValidOk = False
        Me.TxtNumero.Size = New System.Drawing.Size(380, 20)
        Me.TxtNumero.TabIndex = 19
        '
        'LblNumero
        '
        Me.LblNumero.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumero.Location = New System.Drawing.Point(12, 62)
        Me.LblNumero.Name = "LblNumero"
        Me.LblNumero.P_AsocitedChk = False
        Me.LblNumero.P_CurrentValue = Nothing
        Me.LblNumero.P_DBField = Nothing
        Me.LblNumero.P_DBFieldType = 0
        Me.LblNumero.P_DBId = 0
        Me.LblNumero.P_DbTable = Nothing
        Me.LblNumero.P_DefaultValue = Nothing
        Me.LblNumero.P_Enabled = True
        Me.LblNumero.P_IgnoreUpdates = False
        Me.LblNumero.P_IgnoreValidation = False
        Me.LblNumero.P_InitialValue = Nothing
        Me.LblNumero.P_LanguageId = 0
        Me.LblNumero.P_MaxLength = 0
        Me.LblNumero.P_NoSaveIfEmpty = False
        Me.LblNumero.P_NoSaveIfEmptyCaption = Nothing
        Me.LblNumero.P_NotifyErrors = True
        Me.LblNumero.P_SecurityId = 0
        Me.LblNumero.P_SetCaption = False
        Me.LblNumero.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblNumero.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblNumero.P_Text = "Número"
        Me.LblNumero.P_Transparent = False
        Me.LblNumero.P_ValidOk = False
        Me.LblNumero.Size = New System.Drawing.Size(71, 16)
        Me.LblNumero.TabIndex = 20
        '
        'TxtRectificativaFecha
        '
        Me.TxtRectificativaFecha.BackColor = System.Drawing.Color.White
        Me.TxtRectificativaFecha.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRectificativaFecha.Location = New System.Drawing.Point(12, 34)
        Me.TxtRectificativaFecha.Name = "TxtRectificativaFecha"
        Me.TxtRectificativaFecha.P_AllowFutureDates = True
        Me.TxtRectificativaFecha.P_AllowPastDates = True
        Me.TxtRectificativaFecha.P_AsocitedChk = False
        Me.TxtRectificativaFecha.P_CurrentValue = New Date(CType(0, Long))
        Me.TxtRectificativaFecha.P_DayRangeBackward = 0
        Me.TxtRectificativaFecha.P_DayRangeForward = 0
        Me.TxtRectificativaFecha.P_DBField = "irg_recdat"
        Me.TxtRectificativaFecha.P_DBFieldType = 0
        Me.TxtRectificativaFecha.P_DBId = 0
        Me.TxtRectificativaFecha.P_DbTable = Nothing
        Me.TxtRectificativaFecha.P_DefaultValue = New Date(CType(0, Long))
        Me.TxtRectificativaFecha.P_Enabled = True
        Me.TxtRectificativaFecha.P_FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.TxtRectificativaFecha.P_IgnoreUpdates = False
        Me.TxtRectificativaFecha.P_IgnoreValidation = False
        Me.TxtRectificativaFecha.P_InitialValue = Nothing
        Me.TxtRectificativaFecha.P_LanguageId = 0
        Me.TxtRectificativaFecha.P_MaxLength = 0
        Me.TxtRectificativaFecha.P_NoSaveIfEmpty = True
        Me.TxtRectificativaFecha.P_NoSaveIfEmptyCaption = "Fecha"
        Me.TxtRectificativaFecha.P_NotifyErrors = True
        Me.TxtRectificativaFecha.P_SecurityId = 0
        Me.TxtRectificativaFecha.P_SetCaption = False
        Me.TxtRectificativaFecha.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtRectificativaFecha.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtRectificativaFecha.P_StrictDayRange = False
        Me.TxtRectificativaFecha.P_ValidOk = False
        Me.TxtRectificativaFecha.Size = New System.Drawing.Size(85, 20)
        Me.TxtRectificativaFecha.TabIndex = 18
        '
        'LblRectificativaFecha
        '
        Me.LblRectificativaFecha.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblRectificativaFecha.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRectificativaFecha.Location = New System.Drawing.Point(12, 12)
        Me.LblRectificativaFecha.Name = "LblRectificativaFecha"
        Me.LblRectificativaFecha.P_AsocitedChk = False
        Me.LblRectificativaFecha.P_CurrentValue = Nothing
        Me.LblRectificativaFecha.P_DBField = Nothing
        Me.LblRectificativaFecha.P_DBFieldType = 0
        Me.LblRectificativaFecha.P_DBId = 0
        Me.LblRectificativaFecha.P_DbTable = Nothing
        Me.LblRectificativaFecha.P_DefaultValue = Nothing
        Me.LblRectificativaFecha.P_Enabled = True
        Me.LblRectificativaFecha.P_IgnoreUpdates = False
        Me.LblRectificativaFecha.P_IgnoreValidation = False
        Me.LblRectificativaFecha.P_InitialValue = Nothing
        Me.LblRectificativaFecha.P_LanguageId = 0
        Me.LblRectificativaFecha.P_MaxLength = 0
        Me.LblRectificativaFecha.P_NoSaveIfEmpty = False
        Me.LblRectificativaFecha.P_NoSaveIfEmptyCaption = Nothing
        Me.LblRectificativaFecha.P_NotifyErrors = True
        Me.LblRectificativaFecha.P_SecurityId = 0
        Me.LblRectificativaFecha.P_SetCaption = False
        Me.LblRectificativaFecha.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblRectificativaFecha.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblRectificativaFecha.P_Text = "Fecha"
        Me.LblRectificativaFecha.P_Transparent = False
        Me.LblRectificativaFecha.P_ValidOk = False
        Me.LblRectificativaFecha.Size = New System.Drawing.Size(71, 16)
        Me.LblRectificativaFecha.TabIndex = 21
        '
        'Inv_RecibidaAgrEdi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(418, 133)
        Me.Controls.Add(Me.TxtNumero)
        Me.Controls.Add(Me.LblNumero)
        Me.Controls.Add(Me.TxtRectificativaFecha)
        Me.Controls.Add(Me.LblRectificativaFecha)
        Me.Name = "Inv_RecibidaAgrEdi"
        Me.P_DbTable = "Inv_RecibidaAgr"
        Me.P_IsTopLevelForm = False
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
        ET_UsrCfg3.P_UsrId = CType(0, Short)
        ET_UsrCfg3.P_UsrName = Nothing
        Me.P_UsrCgf = ET_UsrCfg3
        Me.Text = "Factura agrupada"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtNumero As TormeLio.ET_C_TextBox
    Friend WithEvents LblNumero As TormeLio.ET_C_Label
    Friend WithEvents TxtRectificativaFecha As TormeLio.ET_C_Date
    Friend WithEvents LblRectificativaFecha As TormeLio.ET_C_Label
End Class
