<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inv_EmitidaAgrEdi
    Inherits QuaneDex.ET_F_Edit

    'Descargar el formulario reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inv_EmitidaAgrEdi))
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.TxtFactura = New TormeLio.ET_C_DBTextBox()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.ET_C_Button1 = New TormeLio.ET_C_Button()
        Me.SuspendLayout()
        '
        'TxtFactura
        '
        Me.TxtFactura.BackColor = System.Drawing.Color.White
        Me.TxtFactura.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFactura.Location = New System.Drawing.Point(84, 12)
        Me.TxtFactura.Name = "TxtFactura"
        Me.TxtFactura.P_AsocitedChk = False
        Me.TxtFactura.P_CleanValue = 0
        Me.TxtFactura.P_CurrentText = Nothing
        Me.TxtFactura.P_CurrentValue = Nothing
        Me.TxtFactura.P_DBField = "ifg_ife_as"
        Me.TxtFactura.P_DBFieldType = 0
        Me.TxtFactura.P_DBId = 0
        Me.TxtFactura.P_DbTable = Nothing
        Me.TxtFactura.P_Decimals = CType(0, Short)
        Me.TxtFactura.P_DefaultValue = 0
        Me.TxtFactura.P_EditForm = Nothing
        Me.TxtFactura.P_EditFormAssembly = Nothing
        Me.TxtFactura.P_Enabled = True
        Me.TxtFactura.P_Format = CType(0, Short)
        Me.TxtFactura.P_GrdColumnWidths = New Integer() {100, 90, 100}
        Me.TxtFactura.P_IgnoreUpdates = False
        Me.TxtFactura.P_IgnoreValidation = False
        Me.TxtFactura.P_InitialValue = Nothing
        Me.TxtFactura.P_LanguageId = 0
        Me.TxtFactura.P_MaxLength = 0
        Me.TxtFactura.P_MultiSelect = False
        Me.TxtFactura.P_NewForm = Nothing
        Me.TxtFactura.P_NoSaveIfEmpty = True
        Me.TxtFactura.P_NoSaveIfEmptyCaption = "Factura "
        Me.TxtFactura.P_NotifyErrors = True
        Me.TxtFactura.P_Readonly = False
        Me.TxtFactura.P_SecurityId = 0
        Me.TxtFactura.P_SetCaption = False
        Me.TxtFactura.P_SourceExactSearch = False
        Me.TxtFactura.P_SourceFieldHeaders = New String() {"Nº Factura", "Fecha Ope", "Importe"}
        Me.TxtFactura.P_SourceFieldID = "ife_id"
        Me.TxtFactura.P_SourceFields = New String() {"ife_eminum", "ife_facdat", "ife_factot"}
        Me.TxtFactura.P_SourceFilter = "VER SETUP"
        Me.TxtFactura.P_SourceFilterActive = Nothing
        Me.TxtFactura.P_SourceOkToAdd = False
        Me.TxtFactura.P_SourceTable = "Inv_Emitida"
        Me.TxtFactura.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFactura.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFactura.P_TmpTable = Nothing
        Me.TxtFactura.P_ValidOk = False
        Me.TxtFactura.Size = New System.Drawing.Size(461, 20)
        Me.TxtFactura.TabIndex = 0
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.Location = New System.Drawing.Point(12, 12)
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
        Me.ET_C_Label1.P_Text = "Factura"
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(66, 16)
        Me.ET_C_Label1.TabIndex = 999
        Me.ET_C_Label1.TabStop = False
        '
        'ET_C_Button1
        '
        Me.ET_C_Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Button1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Button1.Location = New System.Drawing.Point(233, 53)
        Me.ET_C_Button1.Name = "ET_C_Button1"
        Me.ET_C_Button1.P_Cancel = False
        Me.ET_C_Button1.P_Enabled = True
        Me.ET_C_Button1.P_Image = Nothing
        Me.ET_C_Button1.P_ImageIndex = 0
        Me.ET_C_Button1.P_ImageNative = Nothing
        Me.ET_C_Button1.P_TabStop = True
        Me.ET_C_Button1.P_Text = Nothing
        Me.ET_C_Button1.Size = New System.Drawing.Size(29, 22)
        Me.ET_C_Button1.TabIndex = 1000
        '
        'Inv_EmitidaAgrEdi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(568, 47)
        Me.Controls.Add(Me.ET_C_Button1)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Controls.Add(Me.TxtFactura)
        Me.Name = "Inv_EmitidaAgrEdi"
        Me.P_DbTable = "Inv_EmitidaAgr"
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
        Me.Text = "Factura Simplificada Asociada"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtFactura As TormeLio.ET_C_DBTextBox
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Button1 As TormeLio.ET_C_Button
End Class
