<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ET_F_CboTab
    Inherits System.Windows.Forms.Form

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

    'Utilizado por el Diseñador de Windows Forms 
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento 
    'Puede modificarse utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Public WithEvents grd_Datos As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents ET_C_Label1 As ET_C_Label
    Friend WithEvents ET_C_Label2 As ET_C_Label
    Friend WithEvents cmd_Cancel As ET_C_Button
    Friend WithEvents cmd_Add As ET_C_Button
    Friend WithEvents txt_NewItem As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ET_F_CboTab))
        Me.grd_Datos = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.cmd_Add = New TormeLio.ET_C_Button
        Me.cmd_Cancel = New TormeLio.ET_C_Button
        Me.ET_C_Label2 = New TormeLio.ET_C_Label
        Me.ET_C_Label1 = New TormeLio.ET_C_Label
        Me.txt_NewItem = New System.Windows.Forms.TextBox
        CType(Me.grd_Datos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd_Datos
        '
        Me.grd_Datos.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.grd_Datos.AllowEditing = False
        Me.grd_Datos.AutoGenerateColumns = False
        Me.grd_Datos.ColumnInfo = "1,1,0,0,0,85,Columns:0{Width:19;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.grd_Datos.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grd_Datos.Location = New System.Drawing.Point(8, 57)
        Me.grd_Datos.Name = "grd_Datos"
        Me.grd_Datos.Rows.DefaultSize = 17
        Me.grd_Datos.Size = New System.Drawing.Size(410, 395)
        Me.grd_Datos.StyleInfo = resources.GetString("grd_Datos.StyleInfo")
        Me.grd_Datos.TabIndex = 3
        Me.grd_Datos.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'cmd_Add
        '
        Me.cmd_Add.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Add.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Add.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Add.Location = New System.Drawing.Point(23, 458)
        Me.cmd_Add.Name = "cmd_Add"
        Me.cmd_Add.P_Cancel = False
        Me.cmd_Add.P_Enabled = False
        Me.cmd_Add.P_Image = Nothing
        Me.cmd_Add.P_TabStop = False
        Me.cmd_Add.P_Text = "Añadir elemento"
        Me.cmd_Add.Size = New System.Drawing.Size(161, 22)
        Me.cmd_Add.TabIndex = 1
        Me.cmd_Add.TabStop = False
        '
        'cmd_Cancel
        '
        Me.cmd_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Cancel.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Cancel.Location = New System.Drawing.Point(238, 458)
        Me.cmd_Cancel.Name = "cmd_Cancel"
        Me.cmd_Cancel.P_Cancel = True
        Me.cmd_Cancel.P_Enabled = True
        Me.cmd_Cancel.P_Image = Nothing
        Me.cmd_Cancel.P_TabStop = False
        Me.cmd_Cancel.P_Text = "Cancelar"
        Me.cmd_Cancel.Size = New System.Drawing.Size(161, 22)
        Me.cmd_Cancel.TabIndex = 2
        Me.cmd_Cancel.TabStop = False
        '
        'ET_C_Label2
        '
        Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label2.Location = New System.Drawing.Point(8, 40)
        Me.ET_C_Label2.Name = "ET_C_Label2"
        Me.ET_C_Label2.P_CurrentValue = Nothing
        Me.ET_C_Label2.P_DBField = Nothing
        Me.ET_C_Label2.P_DBFieldType = 0
        Me.ET_C_Label2.P_DBId = 0
        Me.ET_C_Label2.P_DbTable = Nothing
        Me.ET_C_Label2.P_DefaultValue = Nothing
        Me.ET_C_Label2.P_Enabled = True
        Me.ET_C_Label2.P_IgnoreUpdates = False
        Me.ET_C_Label2.P_InitialValue = Nothing
        Me.ET_C_Label2.P_MaxLength = 0
        Me.ET_C_Label2.P_NoSaveIfEmpty = False
        Me.ET_C_Label2.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label2.P_SecurityId = 0
        Me.ET_C_Label2.P_SetCaption = False
        Me.ET_C_Label2.P_Text = "Elementos ya existentes:"
        Me.ET_C_Label2.P_ValidOk = False
        Me.ET_C_Label2.Size = New System.Drawing.Size(152, 15)
        Me.ET_C_Label2.TabIndex = 5
        Me.ET_C_Label2.TabStop = False
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label1.Location = New System.Drawing.Point(8, 12)
        Me.ET_C_Label1.Name = "ET_C_Label1"
        Me.ET_C_Label1.P_CurrentValue = Nothing
        Me.ET_C_Label1.P_DBField = Nothing
        Me.ET_C_Label1.P_DBFieldType = 0
        Me.ET_C_Label1.P_DBId = 0
        Me.ET_C_Label1.P_DbTable = Nothing
        Me.ET_C_Label1.P_DefaultValue = Nothing
        Me.ET_C_Label1.P_Enabled = True
        Me.ET_C_Label1.P_IgnoreUpdates = False
        Me.ET_C_Label1.P_InitialValue = Nothing
        Me.ET_C_Label1.P_MaxLength = 0
        Me.ET_C_Label1.P_NoSaveIfEmpty = False
        Me.ET_C_Label1.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label1.P_SecurityId = 0
        Me.ET_C_Label1.P_SetCaption = False
        Me.ET_C_Label1.P_Text = "Nuevo elemento"
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(102, 15)
        Me.ET_C_Label1.TabIndex = 4
        Me.ET_C_Label1.TabStop = False
        '
        'txt_NewItem
        '
        Me.txt_NewItem.Location = New System.Drawing.Point(113, 9)
        Me.txt_NewItem.MaxLength = 50
        Me.txt_NewItem.Name = "txt_NewItem"
        Me.txt_NewItem.Size = New System.Drawing.Size(304, 20)
        Me.txt_NewItem.TabIndex = 0
        '
        'ET_F_CboTab
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(423, 486)
        Me.Controls.Add(Me.txt_NewItem)
        Me.Controls.Add(Me.cmd_Add)
        Me.Controls.Add(Me.cmd_Cancel)
        Me.Controls.Add(Me.ET_C_Label2)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Controls.Add(Me.grd_Datos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "ET_F_CboTab"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Añadir nuevo elemento a la tabla"
        CType(Me.grd_Datos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
