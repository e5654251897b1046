<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DW_ConsultaFlt
    Inherits QuaneDex.ET_F_BaseClass

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DW_ConsultaFlt))
        Me.cmd_Cancelar = New TormeLio.ET_C_Button()
        Me.cmd_Ok = New TormeLio.ET_C_Button()
        Me.grd_Filtro = New TormeLio.ET_C_Grid()
        Me.txt_Elemento = New TormeLio.ET_C_DBTextBox()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.SuspendLayout()
        '
        'cmd_Cancelar
        '
        Me.cmd_Cancelar.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Cancelar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Cancelar.Location = New System.Drawing.Point(382, 411)
        Me.cmd_Cancelar.Name = "cmd_Cancelar"
        Me.cmd_Cancelar.P_Cancel = True
        Me.cmd_Cancelar.P_Enabled = True
        Me.cmd_Cancelar.P_Image = Nothing
        Me.cmd_Cancelar.P_ImageIndex = 0
        Me.cmd_Cancelar.P_ImageNative = Nothing
        Me.cmd_Cancelar.P_TabStop = False
        Me.cmd_Cancelar.P_Text = "Cancelar"
        Me.cmd_Cancelar.Size = New System.Drawing.Size(150, 22)
        Me.cmd_Cancelar.TabIndex = 3
        Me.cmd_Cancelar.TabStop = False
        '
        'cmd_Ok
        '
        Me.cmd_Ok.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Ok.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Ok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Ok.Location = New System.Drawing.Point(116, 411)
        Me.cmd_Ok.Name = "cmd_Ok"
        Me.cmd_Ok.P_Cancel = False
        Me.cmd_Ok.P_Enabled = True
        Me.cmd_Ok.P_Image = Nothing
        Me.cmd_Ok.P_ImageIndex = 0
        Me.cmd_Ok.P_ImageNative = Nothing
        Me.cmd_Ok.P_TabStop = False
        Me.cmd_Ok.P_Text = "Aceptar"
        Me.cmd_Ok.Size = New System.Drawing.Size(150, 22)
        Me.cmd_Ok.TabIndex = 2
        Me.cmd_Ok.TabStop = False
        '
        'grd_Filtro
        '
        Me.grd_Filtro.BackColor = System.Drawing.Color.White
        Me.grd_Filtro.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grd_Filtro.Location = New System.Drawing.Point(6, 42)
        Me.grd_Filtro.Name = "grd_Filtro"
        Me.grd_Filtro.P_AllowColDragging = True
        Me.grd_Filtro.P_AllowSorting = True
        Me.grd_Filtro.P_AsocitedChk = False
        Me.grd_Filtro.P_AutoRefresh = True
        Me.grd_Filtro.P_CurrentRow = 0
        Me.grd_Filtro.P_CurrentValue = Nothing
        Me.grd_Filtro.P_DBField = Nothing
        Me.grd_Filtro.P_DBFieldType = 0
        Me.grd_Filtro.P_DBId = 0
        Me.grd_Filtro.P_DbTable = Nothing
        Me.grd_Filtro.P_DefaultValue = Nothing
        Me.grd_Filtro.P_DragDrop = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.grd_Filtro.P_Enabled = True
        Me.grd_Filtro.P_GrdColumnImages = Nothing
        Me.grd_Filtro.P_GrdColumns = New String() {"l_ok", "c_abrev"}
        Me.grd_Filtro.P_GrdColumnStyles = New String() {"X", "t"}
        Me.grd_Filtro.P_GrdColumnWidths = New Integer() {26}
        Me.grd_Filtro.P_GrdHeaders = New String() {"...", "Elemento"}
        Me.grd_Filtro.P_GrdIdColumn = "n_id"
        Me.grd_Filtro.P_GrdImageList = Nothing
        Me.grd_Filtro.P_GrdTable = Nothing
        Me.grd_Filtro.P_IgnoreUpdates = False
        Me.grd_Filtro.P_IgnoreValidation = False
        Me.grd_Filtro.P_InitialValue = Nothing
        Me.grd_Filtro.P_MaxLength = 0
        Me.grd_Filtro.P_NoSaveIfEmpty = False
        Me.grd_Filtro.P_NoSaveIfEmptyCaption = Nothing
        Me.grd_Filtro.P_SecurityId = 0
        Me.grd_Filtro.P_SelectedId = 0
        Me.grd_Filtro.P_SetCaption = False
        Me.grd_Filtro.P_ValidOk = False
        Me.grd_Filtro.Size = New System.Drawing.Size(636, 363)
        Me.grd_Filtro.TabIndex = 1
        '
        'txt_Elemento
        '
        Me.txt_Elemento.BackColor = System.Drawing.Color.White
        Me.txt_Elemento.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Elemento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Elemento.Location = New System.Drawing.Point(59, 14)
        Me.txt_Elemento.Name = "txt_Elemento"
        Me.txt_Elemento.P_AsocitedChk = False
        Me.txt_Elemento.P_CleanValue = 0
        Me.txt_Elemento.P_CurrentText = Nothing
        Me.txt_Elemento.P_CurrentValue = Nothing
        Me.txt_Elemento.P_DBField = Nothing
        Me.txt_Elemento.P_DBFieldType = 0
        Me.txt_Elemento.P_DBId = 0
        Me.txt_Elemento.P_DbTable = Nothing
        Me.txt_Elemento.P_Decimals = CType(0, Short)
        Me.txt_Elemento.P_DefaultValue = 0
        Me.txt_Elemento.P_EditForm = Nothing
        Me.txt_Elemento.P_EditFormAssembly = Nothing
        Me.txt_Elemento.P_Enabled = True
        Me.txt_Elemento.P_Format = CType(1, Short)
        Me.txt_Elemento.P_GrdColumnWidths = New Integer(5) {}
        Me.txt_Elemento.P_IgnoreUpdates = False
        Me.txt_Elemento.P_IgnoreValidation = False
        Me.txt_Elemento.P_InitialValue = Nothing
        Me.txt_Elemento.P_MaxLength = 0
        Me.txt_Elemento.P_MultiSelect = True
        Me.txt_Elemento.P_NoSaveIfEmpty = False
        Me.txt_Elemento.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_Elemento.P_Readonly = False
        Me.txt_Elemento.P_SecurityId = 0
        Me.txt_Elemento.P_SetCaption = False
        Me.txt_Elemento.P_SourceExactSearch = False
        Me.txt_Elemento.P_SourceFieldHeaders = New String() {"Nombre"}
        Me.txt_Elemento.P_SourceFieldID = "x_id"
        Me.txt_Elemento.P_SourceFields = New String() {"x_name"}
        Me.txt_Elemento.P_SourceFilter = Nothing
        Me.txt_Elemento.P_SourceOkToAdd = False
        Me.txt_Elemento.P_SourceTable = "XXXX"
        Me.txt_Elemento.P_TmpTable = Nothing
        Me.txt_Elemento.P_ValidOk = False
        Me.txt_Elemento.Size = New System.Drawing.Size(583, 20)
        Me.txt_Elemento.TabIndex = 0
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label1.Location = New System.Drawing.Point(6, 17)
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
        Me.ET_C_Label1.P_MaxLength = 0
        Me.ET_C_Label1.P_NoSaveIfEmpty = False
        Me.ET_C_Label1.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label1.P_SecurityId = 0
        Me.ET_C_Label1.P_SetCaption = False
        Me.ET_C_Label1.P_Text = "Añadir:"
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(52, 15)
        Me.ET_C_Label1.TabIndex = 4
        '
        'DW_ConsultaFlt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(653, 443)
        Me.Controls.Add(Me.cmd_Cancelar)
        Me.Controls.Add(Me.cmd_Ok)
        Me.Controls.Add(Me.grd_Filtro)
        Me.Controls.Add(Me.txt_Elemento)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Name = "DW_ConsultaFlt"
        Me.Text = "Filtrar por:"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txt_Elemento As TormeLio.ET_C_DBTextBox
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents grd_Filtro As TormeLio.ET_C_Grid
    Friend WithEvents cmd_Ok As TormeLio.ET_C_Button
    Friend WithEvents cmd_Cancelar As TormeLio.ET_C_Button
End Class
