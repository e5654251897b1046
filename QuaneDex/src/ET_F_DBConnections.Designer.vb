Imports TormeLio

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ET_F_DBConnections
    Inherits ET_F_BaseClass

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ET_F_DBConnections))
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.CmdDelete = New TormeLio.ET_C_Button()
        Me.CmdAdd = New TormeLio.ET_C_Button()
        Me.CmdSave = New TormeLio.ET_C_Button()
        Me.CmdSeek = New TormeLio.ET_C_Button()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.TxtPath = New TormeLio.ET_C_TextBox()
        Me.GrdConexiones = New TormeLio.ET_C_Grid()
        Me.CmdCancel = New TormeLio.ET_C_Button()
        Me.SuspendLayout()
        '
        'CmdDelete
        '
        Me.CmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdDelete.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdDelete.Location = New System.Drawing.Point(875, 203)
        Me.CmdDelete.Name = "CmdDelete"
        Me.CmdDelete.P_Cancel = False
        Me.CmdDelete.P_Enabled = False
        Me.CmdDelete.P_Image = Nothing
        Me.CmdDelete.P_ImageIndex = 0
        Me.CmdDelete.P_ImageNative = CType(resources.GetObject("CmdDelete.P_ImageNative"), System.Drawing.Image)
        Me.CmdDelete.P_TabStop = False
        Me.CmdDelete.P_Text = " "
        Me.CmdDelete.Size = New System.Drawing.Size(31, 25)
        Me.CmdDelete.TabIndex = 1006
        Me.CmdDelete.TabStop = False
        '
        'CmdAdd
        '
        Me.CmdAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdAdd.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdAdd.Location = New System.Drawing.Point(875, 176)
        Me.CmdAdd.Name = "CmdAdd"
        Me.CmdAdd.P_Cancel = False
        Me.CmdAdd.P_Enabled = False
        Me.CmdAdd.P_Image = Nothing
        Me.CmdAdd.P_ImageIndex = 0
        Me.CmdAdd.P_ImageNative = CType(resources.GetObject("CmdAdd.P_ImageNative"), System.Drawing.Image)
        Me.CmdAdd.P_TabStop = False
        Me.CmdAdd.P_Text = " "
        Me.CmdAdd.Size = New System.Drawing.Size(31, 25)
        Me.CmdAdd.TabIndex = 1007
        Me.CmdAdd.TabStop = False
        '
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdSave.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdSave.Location = New System.Drawing.Point(194, 398)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.P_Cancel = False
        Me.CmdSave.P_Enabled = False
        Me.CmdSave.P_Image = Nothing
        Me.CmdSave.P_ImageIndex = 0
        Me.CmdSave.P_ImageNative = Nothing
        Me.CmdSave.P_TabStop = False
        Me.CmdSave.P_Text = "Guardar"
        Me.CmdSave.Size = New System.Drawing.Size(161, 25)
        Me.CmdSave.TabIndex = 1008
        Me.CmdSave.TabStop = False
        '
        'CmdSeek
        '
        Me.CmdSeek.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdSeek.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSeek.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdSeek.Location = New System.Drawing.Point(836, 10)
        Me.CmdSeek.Name = "CmdSeek"
        Me.CmdSeek.P_Cancel = False
        Me.CmdSeek.P_Enabled = True
        Me.CmdSeek.P_Image = Nothing
        Me.CmdSeek.P_ImageIndex = 0
        Me.CmdSeek.P_ImageNative = Nothing
        Me.CmdSeek.P_TabStop = False
        Me.CmdSeek.P_Text = "..."
        Me.CmdSeek.Size = New System.Drawing.Size(29, 24)
        Me.CmdSeek.TabIndex = 1005
        Me.CmdSeek.TabStop = False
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
        Me.ET_C_Label1.P_Text = "Ruta inst."
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(66, 16)
        Me.ET_C_Label1.TabIndex = 999
        Me.ET_C_Label1.TabStop = False
        '
        'TxtPath
        '
        Me.TxtPath.BackColor = System.Drawing.Color.White
        Me.TxtPath.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPath.Location = New System.Drawing.Point(78, 12)
        Me.TxtPath.Name = "TxtPath"
        Me.TxtPath.P_AllowDuplicates = True
        Me.TxtPath.P_AllowedChars = Nothing
        Me.TxtPath.P_AsocitedChk = False
        Me.TxtPath.P_CleanValue = CType(0, Short)
        Me.TxtPath.P_CurrentValue = Nothing
        Me.TxtPath.P_DBField = Nothing
        Me.TxtPath.P_DBFieldType = 0
        Me.TxtPath.P_DBId = 0
        Me.TxtPath.P_DbTable = Nothing
        Me.TxtPath.P_Decimals = CType(2, Short)
        Me.TxtPath.P_DefaultValue = Nothing
        Me.TxtPath.P_Enabled = False
        Me.TxtPath.P_Format = CType(0, Short)
        Me.TxtPath.P_IgnoreUpdates = False
        Me.TxtPath.P_IgnoreValidation = False
        Me.TxtPath.P_InitialValue = Nothing
        Me.TxtPath.P_LanguageId = 0
        Me.TxtPath.P_MaxLength = 0
        Me.TxtPath.P_NoSaveIfEmpty = False
        Me.TxtPath.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtPath.P_NotifyErrors = True
        Me.TxtPath.P_Readonly = False
        Me.TxtPath.P_SecurityId = 0
        Me.TxtPath.P_SetCaption = False
        Me.TxtPath.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtPath.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtPath.P_ValidOk = False
        Me.TxtPath.Size = New System.Drawing.Size(752, 20)
        Me.TxtPath.TabIndex = 1003
        '
        'GrdConexiones
        '
        Me.GrdConexiones.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdConexiones.BackColor = System.Drawing.Color.White
        Me.GrdConexiones.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdConexiones.Location = New System.Drawing.Point(12, 43)
        Me.GrdConexiones.Name = "GrdConexiones"
        Me.GrdConexiones.P_AllowColDragging = True
        Me.GrdConexiones.P_AllowSorting = True
        Me.GrdConexiones.P_AsocitedChk = False
        Me.GrdConexiones.P_AutoRefresh = True
        Me.GrdConexiones.P_CurrentRow = 0
        Me.GrdConexiones.P_CurrentValue = Nothing
        Me.GrdConexiones.P_DBField = Nothing
        Me.GrdConexiones.P_DBFieldType = 0
        Me.GrdConexiones.P_DBId = 0
        Me.GrdConexiones.P_DbTable = Nothing
        Me.GrdConexiones.P_DefaultValue = Nothing
        Me.GrdConexiones.P_DragDrop = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.GrdConexiones.P_Enabled = True
        Me.GrdConexiones.P_GrdColumnImages = Nothing
        Me.GrdConexiones.P_GrdColumns = Nothing
        Me.GrdConexiones.P_GrdColumnStyles = Nothing
        Me.GrdConexiones.P_GrdColumnWidths = Nothing
        Me.GrdConexiones.P_GrdFields.Add(CType(resources.GetObject("GrdConexiones.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdConexiones.P_GrdFields.Add(CType(resources.GetObject("GrdConexiones.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdConexiones.P_GrdFields.Add(CType(resources.GetObject("GrdConexiones.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdConexiones.P_GrdFields.Add(CType(resources.GetObject("GrdConexiones.P_GrdFields3"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdConexiones.P_GrdFields.Add(CType(resources.GetObject("GrdConexiones.P_GrdFields4"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdConexiones.P_GrdFields.Add(CType(resources.GetObject("GrdConexiones.P_GrdFields5"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdConexiones.P_GrdFields.Add(CType(resources.GetObject("GrdConexiones.P_GrdFields6"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdConexiones.P_GrdHeaders = Nothing
        Me.GrdConexiones.P_GrdIdColumn = "id"
        Me.GrdConexiones.P_GrdImageList = Nothing
        Me.GrdConexiones.P_GrdTable = Nothing
        Me.GrdConexiones.P_IgnoreUpdates = False
        Me.GrdConexiones.P_IgnoreValidation = False
        Me.GrdConexiones.P_InitialValue = Nothing
        Me.GrdConexiones.P_LanguageId = 0
        Me.GrdConexiones.P_MaxLength = 0
        Me.GrdConexiones.P_NoSaveIfEmpty = False
        Me.GrdConexiones.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdConexiones.P_NotifyErrors = True
        Me.GrdConexiones.P_SecurityId = 0
        Me.GrdConexiones.P_SelectedId = 0
        Me.GrdConexiones.P_SetCaption = False
        Me.GrdConexiones.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdConexiones.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdConexiones.P_ValidOk = False
        Me.GrdConexiones.Size = New System.Drawing.Size(853, 349)
        Me.GrdConexiones.TabIndex = 1002
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdCancel.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdCancel.Location = New System.Drawing.Point(555, 398)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.P_Cancel = False
        Me.CmdCancel.P_Enabled = True
        Me.CmdCancel.P_Image = Nothing
        Me.CmdCancel.P_ImageIndex = 0
        Me.CmdCancel.P_ImageNative = Nothing
        Me.CmdCancel.P_TabStop = False
        Me.CmdCancel.P_Text = "Cancelar"
        Me.CmdCancel.Size = New System.Drawing.Size(161, 25)
        Me.CmdCancel.TabIndex = 1008
        Me.CmdCancel.TabStop = False
        '
        'ET_F_DBConnections
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(914, 431)
        Me.Controls.Add(Me.CmdDelete)
        Me.Controls.Add(Me.CmdAdd)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdSave)
        Me.Controls.Add(Me.CmdSeek)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Controls.Add(Me.TxtPath)
        Me.Controls.Add(Me.GrdConexiones)
        Me.MinimumSize = New System.Drawing.Size(920, 460)
        Me.Name = "ET_F_DBConnections"
        Me.P_FormClosable = False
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
        Me.Text = "Conexiones predeterminadas"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CmdDelete As TormeLio.ET_C_Button
    Friend WithEvents CmdAdd As TormeLio.ET_C_Button
    Friend WithEvents CmdSave As TormeLio.ET_C_Button
    Friend WithEvents CmdSeek As TormeLio.ET_C_Button
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents TxtPath As TormeLio.ET_C_TextBox
    Friend WithEvents GrdConexiones As TormeLio.ET_C_Grid
    Friend WithEvents CmdCancel As TormeLio.ET_C_Button
End Class
