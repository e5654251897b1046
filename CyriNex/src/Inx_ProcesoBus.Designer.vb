<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inx_ProcesoBus
    Inherits QuaneDex.ET_F_MultiSearch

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inx_ProcesoBus))
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.FechaHasta = New TormeLio.ET_C_Date()
        Me.chk_FechaHasta = New TormeLio.ET_C_CheckBox()
        Me.FechaDesde = New TormeLio.ET_C_Date()
        Me.chk_FechaDesde = New TormeLio.ET_C_CheckBox()
        Me.chk_Tipo = New TormeLio.ET_C_CheckBox()
        Me.Tipo = New TormeLio.ET_C_CboTab()
        Me.SuspendLayout()
        '
        'bt_Search
        '
        Me.bt_Search.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bt_Search.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.bt_Search.TabIndex = 99
        Me.bt_Search.UseVisualStyleBackColor = False
        '
        'bt_Cancel
        '
        Me.bt_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bt_Cancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.bt_Cancel.TabIndex = 100
        Me.bt_Cancel.UseVisualStyleBackColor = False
        '
        'FechaHasta
        '
        Me.FechaHasta.BackColor = System.Drawing.Color.White
        Me.FechaHasta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaHasta.Location = New System.Drawing.Point(416, 12)
        Me.FechaHasta.Name = "FechaHasta"
        Me.FechaHasta.P_AllowFutureDates = True
        Me.FechaHasta.P_AllowPastDates = True
        Me.FechaHasta.P_AsocitedChk = False
        Me.FechaHasta.P_CurrentValue = New Date(0L)
        Me.FechaHasta.P_DayRangeBackward = 0
        Me.FechaHasta.P_DayRangeForward = 0
        Me.FechaHasta.P_DBField = Nothing
        Me.FechaHasta.P_DBFieldType = 0
        Me.FechaHasta.P_DBId = 0
        Me.FechaHasta.P_DbTable = Nothing
        Me.FechaHasta.P_DefaultValue = New Date(0L)
        Me.FechaHasta.P_Enabled = True
        Me.FechaHasta.P_FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDate
        Me.FechaHasta.P_IgnoreUpdates = False
        Me.FechaHasta.P_IgnoreValidation = False
        Me.FechaHasta.P_InitialValue = Nothing
        Me.FechaHasta.P_LanguageId = 0
        Me.FechaHasta.P_MaxLength = 0
        Me.FechaHasta.P_NoSaveIfEmpty = False
        Me.FechaHasta.P_NoSaveIfEmptyCaption = Nothing
        Me.FechaHasta.P_NotifyErrors = True
        Me.FechaHasta.P_SecurityId = 0
        Me.FechaHasta.P_SetCaption = False
        Me.FechaHasta.P_StaticBackColor = System.Drawing.Color.Empty
        Me.FechaHasta.P_StaticForeColor = System.Drawing.Color.Empty
        Me.FechaHasta.P_StrictDayRange = False
        Me.FechaHasta.P_ValidOk = False
        Me.FechaHasta.Size = New System.Drawing.Size(85, 20)
        Me.FechaHasta.TabIndex = 2
        '
        'chk_FechaHasta
        '
        Me.chk_FechaHasta.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_FechaHasta.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_FechaHasta.Location = New System.Drawing.Point(292, 12)
        Me.chk_FechaHasta.Name = "chk_FechaHasta"
        Me.chk_FechaHasta.P_AsocitedChk = False
        Me.chk_FechaHasta.P_CurrentValue = CType(0, Short)
        Me.chk_FechaHasta.P_DBField = Nothing
        Me.chk_FechaHasta.P_DBFieldType = 0
        Me.chk_FechaHasta.P_DBId = 0
        Me.chk_FechaHasta.P_DbTable = Nothing
        Me.chk_FechaHasta.P_DefaultValue = CType(0, Short)
        Me.chk_FechaHasta.P_Enabled = False
        Me.chk_FechaHasta.P_IgnoreUpdates = False
        Me.chk_FechaHasta.P_IgnoreValidation = False
        Me.chk_FechaHasta.P_InitialValue = CType(0, Short)
        Me.chk_FechaHasta.P_LanguageId = 0
        Me.chk_FechaHasta.P_MaxLength = 0
        Me.chk_FechaHasta.P_NoSaveIfEmpty = False
        Me.chk_FechaHasta.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_FechaHasta.P_NotifyErrors = True
        Me.chk_FechaHasta.P_SecurityId = 0
        Me.chk_FechaHasta.P_SetCaption = False
        Me.chk_FechaHasta.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_FechaHasta.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_FechaHasta.P_Text = "Fª factura hasta"
        Me.chk_FechaHasta.P_Transparent = False
        Me.chk_FechaHasta.P_ValidOk = False
        Me.chk_FechaHasta.Size = New System.Drawing.Size(124, 20)
        Me.chk_FechaHasta.TabIndex = 1
        Me.chk_FechaHasta.TabStop = False
        '
        'FechaDesde
        '
        Me.FechaDesde.BackColor = System.Drawing.Color.White
        Me.FechaDesde.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaDesde.Location = New System.Drawing.Point(133, 12)
        Me.FechaDesde.Name = "FechaDesde"
        Me.FechaDesde.P_AllowFutureDates = True
        Me.FechaDesde.P_AllowPastDates = True
        Me.FechaDesde.P_AsocitedChk = False
        Me.FechaDesde.P_CurrentValue = New Date(0L)
        Me.FechaDesde.P_DayRangeBackward = 0
        Me.FechaDesde.P_DayRangeForward = 0
        Me.FechaDesde.P_DBField = Nothing
        Me.FechaDesde.P_DBFieldType = 0
        Me.FechaDesde.P_DBId = 0
        Me.FechaDesde.P_DbTable = Nothing
        Me.FechaDesde.P_DefaultValue = New Date(0L)
        Me.FechaDesde.P_Enabled = True
        Me.FechaDesde.P_FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDate
        Me.FechaDesde.P_IgnoreUpdates = False
        Me.FechaDesde.P_IgnoreValidation = False
        Me.FechaDesde.P_InitialValue = Nothing
        Me.FechaDesde.P_LanguageId = 0
        Me.FechaDesde.P_MaxLength = 0
        Me.FechaDesde.P_NoSaveIfEmpty = False
        Me.FechaDesde.P_NoSaveIfEmptyCaption = Nothing
        Me.FechaDesde.P_NotifyErrors = True
        Me.FechaDesde.P_SecurityId = 0
        Me.FechaDesde.P_SetCaption = False
        Me.FechaDesde.P_StaticBackColor = System.Drawing.Color.Empty
        Me.FechaDesde.P_StaticForeColor = System.Drawing.Color.Empty
        Me.FechaDesde.P_StrictDayRange = False
        Me.FechaDesde.P_ValidOk = False
        Me.FechaDesde.Size = New System.Drawing.Size(85, 20)
        Me.FechaDesde.TabIndex = 0
        '
        'chk_FechaDesde
        '
        Me.chk_FechaDesde.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_FechaDesde.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_FechaDesde.Location = New System.Drawing.Point(12, 12)
        Me.chk_FechaDesde.Name = "chk_FechaDesde"
        Me.chk_FechaDesde.P_AsocitedChk = False
        Me.chk_FechaDesde.P_CurrentValue = CType(0, Short)
        Me.chk_FechaDesde.P_DBField = Nothing
        Me.chk_FechaDesde.P_DBFieldType = 0
        Me.chk_FechaDesde.P_DBId = 0
        Me.chk_FechaDesde.P_DbTable = Nothing
        Me.chk_FechaDesde.P_DefaultValue = CType(0, Short)
        Me.chk_FechaDesde.P_Enabled = False
        Me.chk_FechaDesde.P_IgnoreUpdates = False
        Me.chk_FechaDesde.P_IgnoreValidation = False
        Me.chk_FechaDesde.P_InitialValue = CType(0, Short)
        Me.chk_FechaDesde.P_LanguageId = 0
        Me.chk_FechaDesde.P_MaxLength = 0
        Me.chk_FechaDesde.P_NoSaveIfEmpty = False
        Me.chk_FechaDesde.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_FechaDesde.P_NotifyErrors = True
        Me.chk_FechaDesde.P_SecurityId = 0
        Me.chk_FechaDesde.P_SetCaption = False
        Me.chk_FechaDesde.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_FechaDesde.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_FechaDesde.P_Text = "Fª factura desde"
        Me.chk_FechaDesde.P_Transparent = False
        Me.chk_FechaDesde.P_ValidOk = False
        Me.chk_FechaDesde.Size = New System.Drawing.Size(124, 20)
        Me.chk_FechaDesde.TabIndex = 7
        Me.chk_FechaDesde.TabStop = False
        '
        'chk_Tipo
        '
        Me.chk_Tipo.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_Tipo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Tipo.Location = New System.Drawing.Point(12, 38)
        Me.chk_Tipo.Name = "chk_Tipo"
        Me.chk_Tipo.P_AsocitedChk = False
        Me.chk_Tipo.P_CurrentValue = CType(0, Short)
        Me.chk_Tipo.P_DBField = Nothing
        Me.chk_Tipo.P_DBFieldType = 0
        Me.chk_Tipo.P_DBId = 0
        Me.chk_Tipo.P_DbTable = Nothing
        Me.chk_Tipo.P_DefaultValue = CType(0, Short)
        Me.chk_Tipo.P_Enabled = False
        Me.chk_Tipo.P_IgnoreUpdates = False
        Me.chk_Tipo.P_IgnoreValidation = False
        Me.chk_Tipo.P_InitialValue = CType(0, Short)
        Me.chk_Tipo.P_LanguageId = 0
        Me.chk_Tipo.P_MaxLength = 0
        Me.chk_Tipo.P_NoSaveIfEmpty = False
        Me.chk_Tipo.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_Tipo.P_NotifyErrors = True
        Me.chk_Tipo.P_SecurityId = 0
        Me.chk_Tipo.P_SetCaption = False
        Me.chk_Tipo.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_Tipo.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_Tipo.P_Text = "Tipo .............."
        Me.chk_Tipo.P_Transparent = False
        Me.chk_Tipo.P_ValidOk = False
        Me.chk_Tipo.Size = New System.Drawing.Size(115, 20)
        Me.chk_Tipo.TabIndex = 3
        Me.chk_Tipo.TabStop = False
        '
        'Tipo
        '
        Me.Tipo.BackColor = System.Drawing.Color.White
        Me.Tipo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tipo.Location = New System.Drawing.Point(133, 38)
        Me.Tipo.Name = "Tipo"
        Me.Tipo.P_AsocitedChk = False
        Me.Tipo.P_CurrentText = Nothing
        Me.Tipo.P_CurrentValue = Nothing
        Me.Tipo.P_DBComboTable = Nothing
        Me.Tipo.P_DBField = Nothing
        Me.Tipo.P_DBFieldType = 0
        Me.Tipo.P_DBId = 0
        Me.Tipo.P_DbTable = Nothing
        Me.Tipo.P_DefaultValue = Nothing
        Me.Tipo.P_Enabled = True
        Me.Tipo.P_FrmResultId = 0
        Me.Tipo.P_IgnoreUpdates = False
        Me.Tipo.P_IgnoreValidation = False
        Me.Tipo.P_InitialValue = Nothing
        Me.Tipo.P_LanguageId = 0
        Me.Tipo.P_MaxLength = 0
        Me.Tipo.P_NoSaveIfEmpty = False
        Me.Tipo.P_NoSaveIfEmptyCaption = Nothing
        Me.Tipo.P_NotifyErrors = True
        Me.Tipo.P_SecurityId = 0
        Me.Tipo.P_SetCaption = False
        Me.Tipo.P_SourceFilter = Nothing
        Me.Tipo.P_SourceTab = 3001
        Me.Tipo.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Tipo.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Tipo.P_TmpTable = Nothing
        Me.Tipo.P_ValidOk = False
        Me.Tipo.Size = New System.Drawing.Size(154, 21)
        Me.Tipo.TabIndex = 4
        '
        'Inx_ProcesoBus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 382)
        Me.Controls.Add(Me.Tipo)
        Me.Controls.Add(Me.FechaHasta)
        Me.Controls.Add(Me.chk_FechaHasta)
        Me.Controls.Add(Me.FechaDesde)
        Me.Controls.Add(Me.chk_Tipo)
        Me.Controls.Add(Me.chk_FechaDesde)
        Me.Name = "Inx_ProcesoBus"
        Me.P_EditForm = "Inx_ProcesoEdi"
        Me.P_EnabledDelete = False
        Me.P_EnabledNew = False
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.P_GrdFields.Add(CType(resources.GetObject("$this.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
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
        Me.Text = "Proceso de importación"
        Me.Controls.SetChildIndex(Me.bt_Search, 0)
        Me.Controls.SetChildIndex(Me.bt_Cancel, 0)
        Me.Controls.SetChildIndex(Me.chk_FechaDesde, 0)
        Me.Controls.SetChildIndex(Me.chk_Tipo, 0)
        Me.Controls.SetChildIndex(Me.FechaDesde, 0)
        Me.Controls.SetChildIndex(Me.chk_FechaHasta, 0)
        Me.Controls.SetChildIndex(Me.FechaHasta, 0)
        Me.Controls.SetChildIndex(Me.Tipo, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FechaHasta As TormeLio.ET_C_Date
    Friend WithEvents chk_FechaHasta As TormeLio.ET_C_CheckBox
    Friend WithEvents FechaDesde As TormeLio.ET_C_Date
    Friend WithEvents chk_FechaDesde As TormeLio.ET_C_CheckBox
    Friend WithEvents chk_Tipo As TormeLio.ET_C_CheckBox
    Friend WithEvents Tipo As TormeLio.ET_C_CboTab
End Class
