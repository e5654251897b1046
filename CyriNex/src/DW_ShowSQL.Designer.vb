<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DW_ShowSQL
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
        Me.txt_SQL = New TormeLio.ET_C_TextBox()
        Me.cmd_Ejecutar = New TormeLio.ET_C_Button()
        Me.cmd_Cerrar = New TormeLio.ET_C_Button()
        Me.SuspendLayout()
        '
        'txt_SQL
        '
        Me.txt_SQL.BackColor = System.Drawing.Color.White
        Me.txt_SQL.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_SQL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_SQL.Location = New System.Drawing.Point(8, 6)
        Me.txt_SQL.Name = "txt_SQL"
        Me.txt_SQL.P_AllowDuplicates = True
        Me.txt_SQL.P_CleanValue = CType(0, Short)
        Me.txt_SQL.P_CurrentValue = Nothing
        Me.txt_SQL.P_DBField = Nothing
        Me.txt_SQL.P_DBFieldType = CType(0, Short)
        Me.txt_SQL.P_DBId = 0
        Me.txt_SQL.P_DbTable = Nothing
        Me.txt_SQL.P_DefaultValue = Nothing
        Me.txt_SQL.P_Enabled = True
        Me.txt_SQL.P_Format = CType(0, Short)
        Me.txt_SQL.P_IgnoreUpdates = False
        Me.txt_SQL.P_IgnoreValidation = False
        Me.txt_SQL.P_InitialValue = Nothing
        Me.txt_SQL.P_MaxLength = 0
        Me.txt_SQL.P_NoSaveIfEmpty = False
        Me.txt_SQL.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_SQL.P_Readonly = True
        Me.txt_SQL.P_SecurityId = 0
        Me.txt_SQL.P_SetCaption = False
        Me.txt_SQL.P_ValidOk = False
        Me.txt_SQL.Size = New System.Drawing.Size(499, 290)
        Me.txt_SQL.TabIndex = 0
        '
        'cmd_Ejecutar
        '
        Me.cmd_Ejecutar.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Ejecutar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Ejecutar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Ejecutar.Location = New System.Drawing.Point(42, 311)
        Me.cmd_Ejecutar.Name = "cmd_Ejecutar"
        Me.cmd_Ejecutar.P_Cancel = False
        Me.cmd_Ejecutar.P_Enabled = True
        Me.cmd_Ejecutar.P_Image = Nothing
        Me.cmd_Ejecutar.P_ImageIndex = 0
        Me.cmd_Ejecutar.P_TabStop = False
        Me.cmd_Ejecutar.P_Text = "Ejecutar"
        Me.cmd_Ejecutar.Size = New System.Drawing.Size(185, 22)
        Me.cmd_Ejecutar.TabIndex = 1
        Me.cmd_Ejecutar.TabStop = False
        '
        'cmd_Cerrar
        '
        Me.cmd_Cerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Cerrar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cerrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Cerrar.Location = New System.Drawing.Point(287, 311)
        Me.cmd_Cerrar.Name = "cmd_Cerrar"
        Me.cmd_Cerrar.P_Cancel = True
        Me.cmd_Cerrar.P_Enabled = True
        Me.cmd_Cerrar.P_Image = Nothing
        Me.cmd_Cerrar.P_ImageIndex = 0
        Me.cmd_Cerrar.P_TabStop = False
        Me.cmd_Cerrar.P_Text = "Cerrar"
        Me.cmd_Cerrar.Size = New System.Drawing.Size(185, 22)
        Me.cmd_Cerrar.TabIndex = 2
        Me.cmd_Cerrar.TabStop = False
        '
        'DW_ShowSQL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(514, 345)
        Me.Controls.Add(Me.cmd_Cerrar)
        Me.Controls.Add(Me.cmd_Ejecutar)
        Me.Controls.Add(Me.txt_SQL)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Name = "DW_ShowSQL"
        Me.Text = "SQL de extracción de datos"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmd_Ejecutar As TormeLio.ET_C_Button
    Friend WithEvents cmd_Cerrar As TormeLio.ET_C_Button
    Public WithEvents txt_SQL As TormeLio.ET_C_TextBox
End Class
