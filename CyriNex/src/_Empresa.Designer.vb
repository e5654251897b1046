<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _Empresa
    Inherits QuaneDex.ET_F_BaseClass

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_Empresa))
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.cmd_Cambiar = New TormeLio.ET_C_Button()
        Me.cmd_Cancelar = New TormeLio.ET_C_Button()
        Me.cbo_Empresa = New TormeLio.ET_C_CboDb()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.ET_C_Label2 = New TormeLio.ET_C_Label()
        Me.txt_Empresa = New TormeLio.ET_C_DBTextBox()
        Me.ET_C_Label4 = New TormeLio.ET_C_Label()
        Me.SuspendLayout()
        '
        'cmd_Cambiar
        '
        Me.cmd_Cambiar.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Cambiar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cambiar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Cambiar.Location = New System.Drawing.Point(156, 101)
        Me.cmd_Cambiar.Name = "cmd_Cambiar"
        Me.cmd_Cambiar.P_Cancel = False
        Me.cmd_Cambiar.P_Enabled = True
        Me.cmd_Cambiar.P_Image = Nothing
        Me.cmd_Cambiar.P_ImageIndex = 0
        Me.cmd_Cambiar.P_ImageNative = Nothing
        Me.cmd_Cambiar.P_TabStop = False
        Me.cmd_Cambiar.P_Text = "Aceptar"
        Me.cmd_Cambiar.Size = New System.Drawing.Size(185, 22)
        Me.cmd_Cambiar.TabIndex = 1
        Me.cmd_Cambiar.TabStop = False
        '
        'cmd_Cancelar
        '
        Me.cmd_Cancelar.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Cancelar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Cancelar.Location = New System.Drawing.Point(421, 101)
        Me.cmd_Cancelar.Name = "cmd_Cancelar"
        Me.cmd_Cancelar.P_Cancel = True
        Me.cmd_Cancelar.P_Enabled = True
        Me.cmd_Cancelar.P_Image = Nothing
        Me.cmd_Cancelar.P_ImageIndex = 0
        Me.cmd_Cancelar.P_ImageNative = Nothing
        Me.cmd_Cancelar.P_TabStop = False
        Me.cmd_Cancelar.P_Text = "Cancelar"
        Me.cmd_Cancelar.Size = New System.Drawing.Size(185, 22)
        Me.cmd_Cancelar.TabIndex = 2
        Me.cmd_Cancelar.TabStop = False
        '
        'cbo_Empresa
        '
        Me.cbo_Empresa.BackColor = System.Drawing.Color.White
        Me.cbo_Empresa.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Empresa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cbo_Empresa.Location = New System.Drawing.Point(388, 30)
        Me.cbo_Empresa.Name = "cbo_Empresa"
        Me.cbo_Empresa.P_AddEmptyValue = False
        Me.cbo_Empresa.P_AsocitedChk = False
        Me.cbo_Empresa.P_CurrentText = Nothing
        Me.cbo_Empresa.P_CurrentValue = Nothing
        Me.cbo_Empresa.P_DBComboTable = Nothing
        Me.cbo_Empresa.P_DBField = Nothing
        Me.cbo_Empresa.P_DBFieldType = 0
        Me.cbo_Empresa.P_DBId = 0
        Me.cbo_Empresa.P_DbTable = Nothing
        Me.cbo_Empresa.P_DefaultValue = Nothing
        Me.cbo_Empresa.P_Enabled = True
        Me.cbo_Empresa.P_IgnoreUpdates = False
        Me.cbo_Empresa.P_IgnoreValidation = False
        Me.cbo_Empresa.P_InitialValue = Nothing
        Me.cbo_Empresa.P_LanguageId = 0
        Me.cbo_Empresa.P_ManualReset = False
        Me.cbo_Empresa.P_MaxLength = 0
        Me.cbo_Empresa.P_NoSaveIfEmpty = False
        Me.cbo_Empresa.P_NoSaveIfEmptyCaption = Nothing
        Me.cbo_Empresa.P_NotifyErrors = True
        Me.cbo_Empresa.P_SecurityId = 0
        Me.cbo_Empresa.P_SetCaption = False
        Me.cbo_Empresa.P_SourceOkToAdd = False
        Me.cbo_Empresa.P_SourceSQL = "VER E_LOAD"
        Me.cbo_Empresa.P_StaticBackColor = System.Drawing.Color.Empty
        Me.cbo_Empresa.P_StaticForeColor = System.Drawing.Color.Empty
        Me.cbo_Empresa.P_ValidOk = False
        Me.cbo_Empresa.Size = New System.Drawing.Size(337, 21)
        Me.cbo_Empresa.TabIndex = 0
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label1.Location = New System.Drawing.Point(17, 35)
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
        Me.ET_C_Label1.P_Text = "Empresa"
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(66, 15)
        Me.ET_C_Label1.TabIndex = 999
        Me.ET_C_Label1.TabStop = False
        '
        'ET_C_Label2
        '
        Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label2.Location = New System.Drawing.Point(218, 10)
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
        Me.ET_C_Label2.P_Text = "Actual"
        Me.ET_C_Label2.P_Transparent = False
        Me.ET_C_Label2.P_ValidOk = False
        Me.ET_C_Label2.Size = New System.Drawing.Size(47, 15)
        Me.ET_C_Label2.TabIndex = 999
        Me.ET_C_Label2.TabStop = False
        '
        'txt_Empresa
        '
        Me.txt_Empresa.BackColor = System.Drawing.Color.White
        Me.txt_Empresa.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Empresa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Empresa.Location = New System.Drawing.Point(89, 30)
        Me.txt_Empresa.Name = "txt_Empresa"
        Me.txt_Empresa.P_AsocitedChk = False
        Me.txt_Empresa.P_CleanValue = 0
        Me.txt_Empresa.P_CurrentText = Nothing
        Me.txt_Empresa.P_CurrentValue = Nothing
        Me.txt_Empresa.P_DBField = Nothing
        Me.txt_Empresa.P_DBFieldType = 0
        Me.txt_Empresa.P_DBId = 0
        Me.txt_Empresa.P_DbTable = Nothing
        Me.txt_Empresa.P_Decimals = CType(0, Short)
        Me.txt_Empresa.P_DefaultValue = 0
        Me.txt_Empresa.P_EditForm = Nothing
        Me.txt_Empresa.P_EditFormAssembly = Nothing
        Me.txt_Empresa.P_Enabled = False
        Me.txt_Empresa.P_Format = CType(0, Short)
        Me.txt_Empresa.P_GrdColumnWidths = New Integer(5) {}
        Me.txt_Empresa.P_IgnoreUpdates = False
        Me.txt_Empresa.P_IgnoreValidation = False
        Me.txt_Empresa.P_InitialValue = Nothing
        Me.txt_Empresa.P_LanguageId = 0
        Me.txt_Empresa.P_MaxLength = 0
        Me.txt_Empresa.P_MultiSelect = False
        Me.txt_Empresa.P_NewForm = Nothing
        Me.txt_Empresa.P_NoSaveIfEmpty = False
        Me.txt_Empresa.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_Empresa.P_NotifyErrors = True
        Me.txt_Empresa.P_Readonly = False
        Me.txt_Empresa.P_SecurityId = 0
        Me.txt_Empresa.P_SetCaption = False
        Me.txt_Empresa.P_SourceExactSearch = False
        Me.txt_Empresa.P_SourceFieldHeaders = New String() {"Empresa propia"}
        Me.txt_Empresa.P_SourceFieldID = "acy_id"
        Me.txt_Empresa.P_SourceFields = New String() {"acy_name"}
        Me.txt_Empresa.P_SourceFilter = Nothing
        Me.txt_Empresa.P_SourceFilterActive = Nothing
        Me.txt_Empresa.P_SourceOkToAdd = False
        Me.txt_Empresa.P_SourceTable = "Acc_Company"
        Me.txt_Empresa.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_Empresa.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_Empresa.P_TmpTable = Nothing
        Me.txt_Empresa.P_ValidOk = False
        Me.txt_Empresa.Size = New System.Drawing.Size(293, 20)
        Me.txt_Empresa.TabIndex = 6
        Me.txt_Empresa.TabStop = False
        '
        'ET_C_Label4
        '
        Me.ET_C_Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label4.Location = New System.Drawing.Point(514, 12)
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
        Me.ET_C_Label4.P_Text = "Cambiar a"
        Me.ET_C_Label4.P_Transparent = False
        Me.ET_C_Label4.P_ValidOk = False
        Me.ET_C_Label4.Size = New System.Drawing.Size(74, 15)
        Me.ET_C_Label4.TabIndex = 999
        Me.ET_C_Label4.TabStop = False
        '
        '_Empresa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(740, 145)
        Me.Controls.Add(Me.ET_C_Label4)
        Me.Controls.Add(Me.txt_Empresa)
        Me.Controls.Add(Me.ET_C_Label2)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Controls.Add(Me.cbo_Empresa)
        Me.Controls.Add(Me.cmd_Cancelar)
        Me.Controls.Add(Me.cmd_Cambiar)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Name = "_Empresa"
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
        Me.Text = "Cambiar de Empresa"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmd_Cambiar As TormeLio.ET_C_Button
    Friend WithEvents cmd_Cancelar As TormeLio.ET_C_Button
    Friend WithEvents cbo_Empresa As TormeLio.ET_C_CboDb
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label2 As TormeLio.ET_C_Label
    Friend WithEvents txt_Empresa As TormeLio.ET_C_DBTextBox
    Friend WithEvents ET_C_Label4 As TormeLio.ET_C_Label
End Class
