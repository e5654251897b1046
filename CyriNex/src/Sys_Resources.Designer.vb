<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sys_Resources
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sys_Resources))
        Dim ET_UsrCfg12 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.GrdTextos = New TormeLio.ET_C_Grid()
        Me.BtnExcel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnExcel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(969, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'GrdTextos
        '
        Me.GrdTextos.BackColor = System.Drawing.Color.White
        Me.GrdTextos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdTextos.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdTextos.Location = New System.Drawing.Point(0, 25)
        Me.GrdTextos.Name = "GrdTextos"
        Me.GrdTextos.P_AllowColDragging = True
        Me.GrdTextos.P_AllowSorting = True
        Me.GrdTextos.P_AsocitedChk = False
        Me.GrdTextos.P_AutoRefresh = True
        Me.GrdTextos.P_CurrentRow = 0
        Me.GrdTextos.P_CurrentValue = Nothing
        Me.GrdTextos.P_DBField = Nothing
        Me.GrdTextos.P_DBFieldType = 0
        Me.GrdTextos.P_DBId = 0
        Me.GrdTextos.P_DbTable = Nothing
        Me.GrdTextos.P_DefaultValue = Nothing
        Me.GrdTextos.P_DragDrop = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.GrdTextos.P_Enabled = True
        Me.GrdTextos.P_GrdColumnImages = Nothing
        Me.GrdTextos.P_GrdColumns = Nothing
        Me.GrdTextos.P_GrdColumnStyles = Nothing
        Me.GrdTextos.P_GrdColumnWidths = Nothing
        Me.GrdTextos.P_GrdFields.Add(CType(resources.GetObject("GrdTextos.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdTextos.P_GrdHeaders = Nothing
        Me.GrdTextos.P_GrdIdColumn = "syl_id"
        Me.GrdTextos.P_GrdImageList = Nothing
        Me.GrdTextos.P_GrdTable = Nothing
        Me.GrdTextos.P_IgnoreUpdates = False
        Me.GrdTextos.P_IgnoreValidation = False
        Me.GrdTextos.P_InitialValue = Nothing
        Me.GrdTextos.P_MaxLength = 0
        Me.GrdTextos.P_NoSaveIfEmpty = False
        Me.GrdTextos.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdTextos.P_NotifyErrors = True
        Me.GrdTextos.P_SecurityId = 0
        Me.GrdTextos.P_SelectedId = 0
        Me.GrdTextos.P_SetCaption = False
        Me.GrdTextos.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdTextos.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdTextos.P_ValidOk = False
        Me.GrdTextos.Size = New System.Drawing.Size(969, 398)
        Me.GrdTextos.TabIndex = 2
        '
        'BtnExcel
        '
        Me.BtnExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnExcel.Image = My.Resources.Resources.page_excel
        Me.BtnExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(23, 22)
        Me.BtnExcel.Text = "Exportar a excel"
        '
        'Sys_Resources
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(969, 423)
        Me.Controls.Add(Me.GrdTextos)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "Sys_Resources"
        ET_UsrCfg12.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg12.P_ColorBCDis = System.Drawing.Color.White
        ET_UsrCfg12.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg12.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg12.P_ColorBCMan = System.Drawing.Color.White
        ET_UsrCfg12.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg12.P_ColorBCTxt = System.Drawing.Color.White
        ET_UsrCfg12.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg12.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        ET_UsrCfg12.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg12.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg12.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg12.P_FlatComboBox = False
        ET_UsrCfg12.P_FlatComboBoxBackColor = System.Drawing.Color.White
        ET_UsrCfg12.P_UsrFullName = Nothing
        ET_UsrCfg12.P_UsrId = 0
        ET_UsrCfg12.P_UsrName = Nothing
        Me.P_UsrCgf = ET_UsrCfg12
        Me.Text = "Textos y mensajes de la aplicación"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents GrdTextos As TormeLio.ET_C_Grid
End Class
