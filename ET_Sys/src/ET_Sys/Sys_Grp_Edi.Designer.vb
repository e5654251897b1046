Namespace ET_Sys
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sys_Grp_Edi
    Inherits QuaneDex.ET_F_Edit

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sys_Grp_Edi))
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.grd_Usuarios = New TormeLio.ET_C_Grid()
        Me.grd_Privilegios = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.grd_PrvInformes = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.txt_Nombre = New TormeLio.ET_C_TextBox()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.ET_C_PageFrame1 = New TormeLio.ET_C_PageFrame()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.C1DockingTabPage3 = New C1.Win.C1Command.C1DockingTabPage()
        CType(Me.grd_Privilegios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd_PrvInformes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ET_C_PageFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ET_C_PageFrame1.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.C1DockingTabPage2.SuspendLayout()
        Me.C1DockingTabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'grd_Usuarios
        '
        Me.grd_Usuarios.BackColor = System.Drawing.Color.White
        Me.grd_Usuarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd_Usuarios.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grd_Usuarios.Location = New System.Drawing.Point(0, 0)
        Me.grd_Usuarios.Margin = New System.Windows.Forms.Padding(6)
        Me.grd_Usuarios.Name = "grd_Usuarios"
        Me.grd_Usuarios.P_AllowColDragging = True
        Me.grd_Usuarios.P_AllowSorting = True
        Me.grd_Usuarios.P_AsocitedChk = False
        Me.grd_Usuarios.P_AutoRefresh = True
        Me.grd_Usuarios.P_CurrentRow = 0
        Me.grd_Usuarios.P_CurrentValue = Nothing
        Me.grd_Usuarios.P_DBField = Nothing
        Me.grd_Usuarios.P_DBFieldType = 0
        Me.grd_Usuarios.P_DBId = 0
        Me.grd_Usuarios.P_DbTable = Nothing
        Me.grd_Usuarios.P_DefaultValue = Nothing
        Me.grd_Usuarios.P_DragDrop = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.grd_Usuarios.P_Enabled = True
        Me.grd_Usuarios.P_GrdColumnImages = Nothing
        Me.grd_Usuarios.P_GrdColumns = New String(-1) {}
        Me.grd_Usuarios.P_GrdColumnStyles = New String(-1) {}
        Me.grd_Usuarios.P_GrdColumnWidths = New Integer(-1) {}
        Me.grd_Usuarios.P_GrdFields.Add(CType(resources.GetObject("grd_Usuarios.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.grd_Usuarios.P_GrdFields.Add(CType(resources.GetObject("grd_Usuarios.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.grd_Usuarios.P_GrdHeaders = New String(-1) {}
        Me.grd_Usuarios.P_GrdIdColumn = "syu_id"
        Me.grd_Usuarios.P_GrdImageList = Nothing
        Me.grd_Usuarios.P_GrdTable = Nothing
        Me.grd_Usuarios.P_IgnoreUpdates = False
        Me.grd_Usuarios.P_IgnoreValidation = False
        Me.grd_Usuarios.P_InitialValue = Nothing
        Me.grd_Usuarios.P_LanguageId = 0
        Me.grd_Usuarios.P_MaxLength = 0
        Me.grd_Usuarios.P_NoSaveIfEmpty = False
        Me.grd_Usuarios.P_NoSaveIfEmptyCaption = Nothing
        Me.grd_Usuarios.P_NotifyErrors = True
        Me.grd_Usuarios.P_SecurityId = 0
        Me.grd_Usuarios.P_SelectedId = 0
        Me.grd_Usuarios.P_SetCaption = False
        Me.grd_Usuarios.P_StaticBackColor = System.Drawing.Color.Empty
        Me.grd_Usuarios.P_StaticForeColor = System.Drawing.Color.Empty
        Me.grd_Usuarios.P_ValidOk = False
        Me.grd_Usuarios.Size = New System.Drawing.Size(1064, 635)
        Me.grd_Usuarios.TabIndex = 8
        '
        'grd_Privilegios
        '
        Me.grd_Privilegios.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.grd_Privilegios.AllowEditing = False
        Me.grd_Privilegios.ColumnInfo = "2,1,0,0,0,90,Columns:0{Width:1;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.grd_Privilegios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd_Privilegios.Location = New System.Drawing.Point(0, 0)
        Me.grd_Privilegios.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grd_Privilegios.Name = "grd_Privilegios"
        Me.grd_Privilegios.Rows.DefaultSize = 18
        Me.grd_Privilegios.Size = New System.Drawing.Size(1064, 635)
        Me.grd_Privilegios.StyleInfo = resources.GetString("grd_Privilegios.StyleInfo")
        Me.grd_Privilegios.TabIndex = 238
        Me.grd_Privilegios.Tree.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.grd_Privilegios.Tree.NodeImageCollapsed = CType(resources.GetObject("grd_Privilegios.Tree.NodeImageCollapsed"), System.Drawing.Image)
        Me.grd_Privilegios.Tree.NodeImageExpanded = CType(resources.GetObject("grd_Privilegios.Tree.NodeImageExpanded"), System.Drawing.Image)
        Me.grd_Privilegios.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.System
        '
        'grd_PrvInformes
        '
        Me.grd_PrvInformes.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.grd_PrvInformes.AllowEditing = False
        Me.grd_PrvInformes.ColumnInfo = "2,1,0,0,0,90,Columns:0{Width:1;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.grd_PrvInformes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd_PrvInformes.Location = New System.Drawing.Point(0, 0)
        Me.grd_PrvInformes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grd_PrvInformes.Name = "grd_PrvInformes"
        Me.grd_PrvInformes.Rows.DefaultSize = 18
        Me.grd_PrvInformes.Size = New System.Drawing.Size(1064, 635)
        Me.grd_PrvInformes.StyleInfo = resources.GetString("grd_PrvInformes.StyleInfo")
        Me.grd_PrvInformes.TabIndex = 239
        Me.grd_PrvInformes.Tree.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.grd_PrvInformes.Tree.NodeImageCollapsed = CType(resources.GetObject("grd_PrvInformes.Tree.NodeImageCollapsed"), System.Drawing.Image)
        Me.grd_PrvInformes.Tree.NodeImageExpanded = CType(resources.GetObject("grd_PrvInformes.Tree.NodeImageExpanded"), System.Drawing.Image)
        Me.grd_PrvInformes.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.System
        '
        'txt_Nombre
        '
        Me.txt_Nombre.BackColor = System.Drawing.Color.White
        Me.txt_Nombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Nombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Nombre.Location = New System.Drawing.Point(162, 20)
        Me.txt_Nombre.Margin = New System.Windows.Forms.Padding(6)
        Me.txt_Nombre.Name = "txt_Nombre"
        Me.txt_Nombre.P_AllowDuplicates = True
        Me.txt_Nombre.P_AllowedChars = Nothing
        Me.txt_Nombre.P_AsocitedChk = False
        Me.txt_Nombre.P_CleanValue = CType(0, Short)
        Me.txt_Nombre.P_CurrentValue = Nothing
        Me.txt_Nombre.P_DBField = "syg_name"
        Me.txt_Nombre.P_DBFieldType = 0
        Me.txt_Nombre.P_DBId = 0
        Me.txt_Nombre.P_DbTable = ""
        Me.txt_Nombre.P_Decimals = CType(2, Short)
        Me.txt_Nombre.P_DefaultValue = ""
        Me.txt_Nombre.P_Enabled = True
        Me.txt_Nombre.P_Format = CType(1, Short)
        Me.txt_Nombre.P_IgnoreUpdates = False
        Me.txt_Nombre.P_IgnoreValidation = False
        Me.txt_Nombre.P_InitialValue = Nothing
        Me.txt_Nombre.P_LanguageId = 0
        Me.txt_Nombre.P_MaxLength = 100
        Me.txt_Nombre.P_NoSaveIfEmpty = True
        Me.txt_Nombre.P_NoSaveIfEmptyCaption = "Nombre del grupo"
        Me.txt_Nombre.P_NotifyErrors = True
        Me.txt_Nombre.P_Readonly = False
        Me.txt_Nombre.P_SecurityId = 0
        Me.txt_Nombre.P_SetCaption = True
        Me.txt_Nombre.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_Nombre.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_Nombre.P_ValidOk = False
        Me.txt_Nombre.Size = New System.Drawing.Size(748, 31)
        Me.txt_Nombre.TabIndex = 9
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label1.Location = New System.Drawing.Point(14, 25)
        Me.ET_C_Label1.Margin = New System.Windows.Forms.Padding(6)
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
        Me.ET_C_Label1.P_Text = "Nombre ........."
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(142, 23)
        Me.ET_C_Label1.TabIndex = 999
        Me.ET_C_Label1.TabStop = False
        '
        'ET_C_PageFrame1
        '
        Me.ET_C_PageFrame1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ET_C_PageFrame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage1)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage2)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage3)
        Me.ET_C_PageFrame1.Location = New System.Drawing.Point(18, 60)
        Me.ET_C_PageFrame1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ET_C_PageFrame1.Name = "ET_C_PageFrame1"
        Me.ET_C_PageFrame1.Size = New System.Drawing.Size(1064, 665)
        Me.ET_C_PageFrame1.TabIndex = 240
        Me.ET_C_PageFrame1.TabsSpacing = 5
        Me.ET_C_PageFrame1.VisualStyle = C1.Win.C1Command.VisualStyle.Custom
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.grd_Usuarios)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(0, 30)
        Me.C1DockingTabPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(1064, 635)
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = "Usuarios"
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Controls.Add(Me.grd_Privilegios)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(0, 30)
        Me.C1DockingTabPage2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(1064, 635)
        Me.C1DockingTabPage2.TabIndex = 1
        Me.C1DockingTabPage2.Text = "Opciones"
        '
        'C1DockingTabPage3
        '
        Me.C1DockingTabPage3.Controls.Add(Me.grd_PrvInformes)
        Me.C1DockingTabPage3.Location = New System.Drawing.Point(0, 30)
        Me.C1DockingTabPage3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.C1DockingTabPage3.Name = "C1DockingTabPage3"
        Me.C1DockingTabPage3.Size = New System.Drawing.Size(1064, 635)
        Me.C1DockingTabPage3.TabIndex = 2
        Me.C1DockingTabPage3.Text = "Informes de servidor"
        '
        'Sys_Grp_Edi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.ClientSize = New System.Drawing.Size(1100, 743)
        Me.Controls.Add(Me.ET_C_PageFrame1)
        Me.Controls.Add(Me.txt_Nombre)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Margin = New System.Windows.Forms.Padding(9, 12, 9, 12)
        Me.MinimumSize = New System.Drawing.Size(1122, 758)
        Me.Name = "Sys_Grp_Edi"
        Me.P_DbTable = "SYS_GROUP"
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
        Me.ShowIcon = False
        Me.Text = "Grupo de usuarios"
        CType(Me.grd_Privilegios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd_PrvInformes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ET_C_PageFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ET_C_PageFrame1.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.C1DockingTabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txt_Nombre As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents grd_Usuarios As TormeLio.ET_C_Grid
    Friend WithEvents grd_Privilegios As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents grd_PrvInformes As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents ET_C_PageFrame1 As TormeLio.ET_C_PageFrame
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents C1DockingTabPage3 As C1.Win.C1Command.C1DockingTabPage

End Class
End Namespace
