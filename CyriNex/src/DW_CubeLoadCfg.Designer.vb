<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DW_CubeLoadCfg
    Inherits QuaneDex.ET_F_BaseClass

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.chk_Generales = New TormeLio.ET_C_CheckBox()
        Me.grd_Cfg = New TormeLio.ET_C_Grid()
        Me.cmd_Ok = New TormeLio.ET_C_Button()
        Me.cmd_Delete = New TormeLio.ET_C_Button()
        Me.cmd_Cancel = New TormeLio.ET_C_Button()
        Me.SuspendLayout()
        '
        'chk_Generales
        '
        Me.chk_Generales.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_Generales.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Generales.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.chk_Generales.Location = New System.Drawing.Point(7, 5)
        Me.chk_Generales.Name = "chk_Generales"
        Me.chk_Generales.P_AsocitedChk = False
        Me.chk_Generales.P_CurrentValue = CType(0, Short)
        Me.chk_Generales.P_DBField = Nothing
        Me.chk_Generales.P_DBFieldType = 0
        Me.chk_Generales.P_DBId = 0
        Me.chk_Generales.P_DbTable = Nothing
        Me.chk_Generales.P_DefaultValue = CType(0, Short)
        Me.chk_Generales.P_Enabled = True
        Me.chk_Generales.P_IgnoreUpdates = False
        Me.chk_Generales.P_IgnoreValidation = False
        Me.chk_Generales.P_InitialValue = CType(0, Short)
        Me.chk_Generales.P_LanguageId = 0
        Me.chk_Generales.P_MaxLength = 0
        Me.chk_Generales.P_NoSaveIfEmpty = False
        Me.chk_Generales.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_Generales.P_NotifyErrors = True
        Me.chk_Generales.P_SecurityId = 0
        Me.chk_Generales.P_SetCaption = False
        Me.chk_Generales.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_Generales.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_Generales.P_Text = "Incluir configuraciones ""Generales"""
        Me.chk_Generales.P_Transparent = False
        Me.chk_Generales.P_ValidOk = False
        Me.chk_Generales.Size = New System.Drawing.Size(252, 20)
        Me.chk_Generales.TabIndex = 0
        '
        'grd_Cfg
        '
        Me.grd_Cfg.BackColor = System.Drawing.Color.White
        Me.grd_Cfg.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grd_Cfg.Location = New System.Drawing.Point(12, 26)
        Me.grd_Cfg.Name = "grd_Cfg"
        Me.grd_Cfg.P_AllowColDragging = True
        Me.grd_Cfg.P_AllowSorting = True
        Me.grd_Cfg.P_AsocitedChk = False
        Me.grd_Cfg.P_AutoRefresh = False
        Me.grd_Cfg.P_CurrentRow = 0
        Me.grd_Cfg.P_CurrentValue = Nothing
        Me.grd_Cfg.P_DBField = Nothing
        Me.grd_Cfg.P_DBFieldType = 0
        Me.grd_Cfg.P_DBId = 0
        Me.grd_Cfg.P_DbTable = Nothing
        Me.grd_Cfg.P_DefaultValue = Nothing
        Me.grd_Cfg.P_DragDrop = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.grd_Cfg.P_Enabled = True
        Me.grd_Cfg.P_GrdColumnImages = Nothing
        Me.grd_Cfg.P_GrdColumns = New String() {"dwc_gen", "dwc_name", "syu_name"}
        Me.grd_Cfg.P_GrdColumnStyles = New String() {"x", "t", "t"}
        Me.grd_Cfg.P_GrdColumnWidths = New Integer() {40, 300, 100}
        Me.grd_Cfg.P_GrdHeaders = New String() {"Gen", "Nombre de la Configuración", "Creado por"}
        Me.grd_Cfg.P_GrdIdColumn = "dwc_id"
        Me.grd_Cfg.P_GrdImageList = Nothing
        Me.grd_Cfg.P_GrdTable = Nothing
        Me.grd_Cfg.P_IgnoreUpdates = False
        Me.grd_Cfg.P_IgnoreValidation = False
        Me.grd_Cfg.P_InitialValue = Nothing
        Me.grd_Cfg.P_LanguageId = 0
        Me.grd_Cfg.P_MaxLength = 0
        Me.grd_Cfg.P_NoSaveIfEmpty = False
        Me.grd_Cfg.P_NoSaveIfEmptyCaption = Nothing
        Me.grd_Cfg.P_NotifyErrors = True
        Me.grd_Cfg.P_SecurityId = 0
        Me.grd_Cfg.P_SelectedId = 0
        Me.grd_Cfg.P_SetCaption = False
        Me.grd_Cfg.P_StaticBackColor = System.Drawing.Color.Empty
        Me.grd_Cfg.P_StaticForeColor = System.Drawing.Color.Empty
        Me.grd_Cfg.P_ValidOk = False
        Me.grd_Cfg.Size = New System.Drawing.Size(664, 329)
        Me.grd_Cfg.TabIndex = 1
        '
        'cmd_Ok
        '
        Me.cmd_Ok.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Ok.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Ok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Ok.Location = New System.Drawing.Point(34, 366)
        Me.cmd_Ok.Name = "cmd_Ok"
        Me.cmd_Ok.P_Cancel = False
        Me.cmd_Ok.P_Enabled = True
        Me.cmd_Ok.P_Image = Nothing
        Me.cmd_Ok.P_ImageIndex = 0
        Me.cmd_Ok.P_ImageNative = Nothing
        Me.cmd_Ok.P_TabStop = False
        Me.cmd_Ok.P_Text = "Cargar configuración seleccionada"
        Me.cmd_Ok.Size = New System.Drawing.Size(185, 22)
        Me.cmd_Ok.TabIndex = 2
        Me.cmd_Ok.TabStop = False
        '
        'cmd_Delete
        '
        Me.cmd_Delete.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Delete.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Delete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Delete.Location = New System.Drawing.Point(240, 366)
        Me.cmd_Delete.Name = "cmd_Delete"
        Me.cmd_Delete.P_Cancel = False
        Me.cmd_Delete.P_Enabled = True
        Me.cmd_Delete.P_Image = Nothing
        Me.cmd_Delete.P_ImageIndex = 0
        Me.cmd_Delete.P_ImageNative = Nothing
        Me.cmd_Delete.P_TabStop = False
        Me.cmd_Delete.P_Text = "Borrar configuración seleccionada"
        Me.cmd_Delete.Size = New System.Drawing.Size(185, 22)
        Me.cmd_Delete.TabIndex = 3
        Me.cmd_Delete.TabStop = False
        '
        'cmd_Cancel
        '
        Me.cmd_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Cancel.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Cancel.Location = New System.Drawing.Point(446, 366)
        Me.cmd_Cancel.Name = "cmd_Cancel"
        Me.cmd_Cancel.P_Cancel = True
        Me.cmd_Cancel.P_Enabled = True
        Me.cmd_Cancel.P_Image = Nothing
        Me.cmd_Cancel.P_ImageIndex = 0
        Me.cmd_Cancel.P_ImageNative = Nothing
        Me.cmd_Cancel.P_TabStop = False
        Me.cmd_Cancel.P_Text = "Cancelar"
        Me.cmd_Cancel.Size = New System.Drawing.Size(185, 22)
        Me.cmd_Cancel.TabIndex = 4
        Me.cmd_Cancel.TabStop = False
        '
        'DW_CubeLoadCfg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(688, 400)
        Me.Controls.Add(Me.cmd_Cancel)
        Me.Controls.Add(Me.cmd_Delete)
        Me.Controls.Add(Me.cmd_Ok)
        Me.Controls.Add(Me.grd_Cfg)
        Me.Controls.Add(Me.chk_Generales)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Name = "DW_CubeLoadCfg"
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
        Me.Text = "Cargar configuración de formato"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents chk_Generales As TormeLio.ET_C_CheckBox
    Friend WithEvents grd_Cfg As TormeLio.ET_C_Grid
    Friend WithEvents cmd_Ok As TormeLio.ET_C_Button
    Friend WithEvents cmd_Delete As TormeLio.ET_C_Button
    Friend WithEvents cmd_Cancel As TormeLio.ET_C_Button
End Class
