<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inv_EmitidaRecEdi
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
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.TxtRectificativaNumero = New TormeLio.ET_C_TextBox()
        Me.LblRectificativaNumero = New TormeLio.ET_C_Label()
        Me.TxtRectificativaFecha = New TormeLio.ET_C_Date()
        Me.LblRectificativaFecha = New TormeLio.ET_C_Label()
        Me.SuspendLayout()
        '
        'TxtRectificativaNumero
        '
        Me.TxtRectificativaNumero.BackColor = System.Drawing.Color.White
        Me.TxtRectificativaNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRectificativaNumero.Location = New System.Drawing.Point(12, 84)
        Me.TxtRectificativaNumero.Name = "TxtRectificativaNumero"
        Me.TxtRectificativaNumero.P_AllowDuplicates = True
        Me.TxtRectificativaNumero.P_AllowedChars = Nothing
        Me.TxtRectificativaNumero.P_AsocitedChk = False
        Me.TxtRectificativaNumero.P_CleanValue = CType(0, Short)
        Me.TxtRectificativaNumero.P_CurrentValue = Nothing
        Me.TxtRectificativaNumero.P_DBField = "irt_recnum"
        Me.TxtRectificativaNumero.P_DBFieldType = 0
        Me.TxtRectificativaNumero.P_DBId = 0
        Me.TxtRectificativaNumero.P_DbTable = Nothing
        Me.TxtRectificativaNumero.P_Decimals = CType(0, Short)
        Me.TxtRectificativaNumero.P_DefaultValue = ""
        Me.TxtRectificativaNumero.P_Enabled = True
        Me.TxtRectificativaNumero.P_Format = CType(0, Short)
        Me.TxtRectificativaNumero.P_IgnoreUpdates = False
        Me.TxtRectificativaNumero.P_IgnoreValidation = False
        Me.TxtRectificativaNumero.P_InitialValue = Nothing
        Me.TxtRectificativaNumero.P_LanguageId = 0
        Me.TxtRectificativaNumero.P_MaxLength = 60
        Me.TxtRectificativaNumero.P_NoSaveIfEmpty = False
        Me.TxtRectificativaNumero.P_NoSaveIfEmptyCaption = "Número"
        Me.TxtRectificativaNumero.P_NotifyErrors = True
        Me.TxtRectificativaNumero.P_Readonly = False
        Me.TxtRectificativaNumero.P_SecurityId = 0
        Me.TxtRectificativaNumero.P_SetCaption = False
        Me.TxtRectificativaNumero.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtRectificativaNumero.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtRectificativaNumero.P_ValidOk = False
        Me.TxtRectificativaNumero.Size = New System.Drawing.Size(380, 20)
        Me.TxtRectificativaNumero.TabIndex = 1
        '
        'LblRectificativaNumero
        '
        Me.LblRectificativaNumero.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblRectificativaNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRectificativaNumero.Location = New System.Drawing.Point(12, 62)
        Me.LblRectificativaNumero.Name = "LblRectificativaNumero"
        Me.LblRectificativaNumero.P_AsocitedChk = False
        Me.LblRectificativaNumero.P_CurrentValue = Nothing
        Me.LblRectificativaNumero.P_DBField = Nothing
        Me.LblRectificativaNumero.P_DBFieldType = 0
        Me.LblRectificativaNumero.P_DBId = 0
        Me.LblRectificativaNumero.P_DbTable = Nothing
        Me.LblRectificativaNumero.P_DefaultValue = Nothing
        Me.LblRectificativaNumero.P_Enabled = True
        Me.LblRectificativaNumero.P_IgnoreUpdates = False
        Me.LblRectificativaNumero.P_IgnoreValidation = False
        Me.LblRectificativaNumero.P_InitialValue = Nothing
        Me.LblRectificativaNumero.P_LanguageId = 0
        Me.LblRectificativaNumero.P_MaxLength = 0
        Me.LblRectificativaNumero.P_NoSaveIfEmpty = False
        Me.LblRectificativaNumero.P_NoSaveIfEmptyCaption = Nothing
        Me.LblRectificativaNumero.P_NotifyErrors = True
        Me.LblRectificativaNumero.P_SecurityId = 0
        Me.LblRectificativaNumero.P_SetCaption = False
        Me.LblRectificativaNumero.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblRectificativaNumero.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblRectificativaNumero.P_Text = "Número"
        Me.LblRectificativaNumero.P_Transparent = False
        Me.LblRectificativaNumero.P_ValidOk = False
        Me.LblRectificativaNumero.Size = New System.Drawing.Size(71, 16)
        Me.LblRectificativaNumero.TabIndex = 11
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
        Me.TxtRectificativaFecha.P_DBField = "irt_recdat"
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
        Me.TxtRectificativaFecha.TabIndex = 0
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
        Me.LblRectificativaFecha.TabIndex = 13
        '
        'Inv_EmitidaRecEdi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(407, 126)
        Me.Controls.Add(Me.TxtRectificativaNumero)
        Me.Controls.Add(Me.LblRectificativaNumero)
        Me.Controls.Add(Me.TxtRectificativaFecha)
        Me.Controls.Add(Me.LblRectificativaFecha)
        Me.Name = "Inv_EmitidaRecEdi"
        Me.P_DbTable = "Inv_EmitidaRecNum"
        Me.P_IsTopLevelForm = False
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
        Me.Text = "Factura rectificativa"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TxtRectificativaNumero As TormeLio.ET_C_TextBox
    Friend WithEvents LblRectificativaNumero As TormeLio.ET_C_Label
    Friend WithEvents TxtRectificativaFecha As TormeLio.ET_C_Date
    Friend WithEvents LblRectificativaFecha As TormeLio.ET_C_Label
End Class
