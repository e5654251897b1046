<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DW_CubeSaveCfg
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
        Me.cmd_Cancel = New TormeLio.ET_C_Button()
        Me.cmd_Ok = New TormeLio.ET_C_Button()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.txt_Nombre = New TormeLio.ET_C_TextBox()
        Me.chk_General = New TormeLio.ET_C_CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdo_2 = New System.Windows.Forms.RadioButton()
        Me.rdo_1 = New System.Windows.Forms.RadioButton()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmd_Cancel
        '
        Me.cmd_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Cancel.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Cancel.Location = New System.Drawing.Point(271, 198)
        Me.cmd_Cancel.Name = "cmd_Cancel"
        Me.cmd_Cancel.P_Cancel = False
        Me.cmd_Cancel.P_Enabled = True
        Me.cmd_Cancel.P_Image = Nothing
        Me.cmd_Cancel.P_ImageIndex = 0
        Me.cmd_Cancel.P_TabStop = False
        Me.cmd_Cancel.P_Text = "Cancelar"
        Me.cmd_Cancel.Size = New System.Drawing.Size(185, 22)
        Me.cmd_Cancel.TabIndex = 4
        Me.cmd_Cancel.TabStop = False
        '
        'cmd_Ok
        '
        Me.cmd_Ok.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Ok.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Ok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Ok.Location = New System.Drawing.Point(24, 196)
        Me.cmd_Ok.Name = "cmd_Ok"
        Me.cmd_Ok.P_Cancel = False
        Me.cmd_Ok.P_Enabled = True
        Me.cmd_Ok.P_Image = Nothing
        Me.cmd_Ok.P_ImageIndex = 0
        Me.cmd_Ok.P_TabStop = False
        Me.cmd_Ok.P_Text = "Guardar"
        Me.cmd_Ok.Size = New System.Drawing.Size(185, 22)
        Me.cmd_Ok.TabIndex = 3
        Me.cmd_Ok.TabStop = False
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label1.Location = New System.Drawing.Point(36, 24)
        Me.ET_C_Label1.Name = "ET_C_Label1"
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
        Me.ET_C_Label1.P_Text = "Nombre de la nueva configuración:"
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(237, 15)
        Me.ET_C_Label1.TabIndex = 4
        Me.ET_C_Label1.TabStop = False
        '
        'txt_Nombre
        '
        Me.txt_Nombre.BackColor = System.Drawing.Color.White
        Me.txt_Nombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Nombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Nombre.Location = New System.Drawing.Point(37, 42)
        Me.txt_Nombre.Name = "txt_Nombre"
        Me.txt_Nombre.P_AllowDuplicates = True
        Me.txt_Nombre.P_CleanValue = CType(0, Short)
        Me.txt_Nombre.P_CurrentValue = Nothing
        Me.txt_Nombre.P_DBField = Nothing
        Me.txt_Nombre.P_DBFieldType = 0
        Me.txt_Nombre.P_DBId = 0
        Me.txt_Nombre.P_DbTable = Nothing
        Me.txt_Nombre.P_DefaultValue = Nothing
        Me.txt_Nombre.P_Enabled = True
        Me.txt_Nombre.P_Format = CType(0, Short)
        Me.txt_Nombre.P_IgnoreUpdates = False
        Me.txt_Nombre.P_IgnoreValidation = False
        Me.txt_Nombre.P_InitialValue = Nothing
        Me.txt_Nombre.P_MaxLength = 60
        Me.txt_Nombre.P_NoSaveIfEmpty = False
        Me.txt_Nombre.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_Nombre.P_Readonly = False
        Me.txt_Nombre.P_SecurityId = 0
        Me.txt_Nombre.P_SetCaption = False
        Me.txt_Nombre.P_ValidOk = False
        Me.txt_Nombre.Size = New System.Drawing.Size(421, 20)
        Me.txt_Nombre.TabIndex = 0
        '
        'chk_General
        '
        Me.chk_General.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_General.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_General.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.chk_General.Location = New System.Drawing.Point(37, 151)
        Me.chk_General.Name = "chk_General"
        Me.chk_General.P_CurrentValue = CType(0, Short)
        Me.chk_General.P_DBField = Nothing
        Me.chk_General.P_DBFieldType = 0
        Me.chk_General.P_DBId = 0
        Me.chk_General.P_DbTable = Nothing
        Me.chk_General.P_DefaultValue = CType(0, Short)
        Me.chk_General.P_Enabled = True
        Me.chk_General.P_IgnoreUpdates = False
        Me.chk_General.P_IgnoreValidation = False
        Me.chk_General.P_InitialValue = CType(0, Short)
        Me.chk_General.P_MaxLength = 0
        Me.chk_General.P_NoSaveIfEmpty = False
        Me.chk_General.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_General.P_SecurityId = 0
        Me.chk_General.P_SetCaption = False
        Me.chk_General.P_Text = "Esta Configuración es ""General"", disponible para todos los usuarios"
        Me.chk_General.P_ValidOk = False
        Me.chk_General.Size = New System.Drawing.Size(427, 20)
        Me.chk_General.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.rdo_2)
        Me.Panel1.Controls.Add(Me.rdo_1)
        Me.Panel1.Location = New System.Drawing.Point(37, 77)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(421, 55)
        Me.Panel1.TabIndex = 1
        '
        'rdo_2
        '
        Me.rdo_2.AutoSize = True
        Me.rdo_2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdo_2.Location = New System.Drawing.Point(8, 32)
        Me.rdo_2.Name = "rdo_2"
        Me.rdo_2.Size = New System.Drawing.Size(410, 17)
        Me.rdo_2.TabIndex = 1
        Me.rdo_2.Text = "Actualizar la Configuración actual con las modificaciones realizadas"
        Me.rdo_2.UseVisualStyleBackColor = True
        '
        'rdo_1
        '
        Me.rdo_1.AutoSize = True
        Me.rdo_1.Checked = True
        Me.rdo_1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdo_1.Location = New System.Drawing.Point(8, 5)
        Me.rdo_1.Name = "rdo_1"
        Me.rdo_1.Size = New System.Drawing.Size(206, 17)
        Me.rdo_1.TabIndex = 0
        Me.rdo_1.TabStop = True
        Me.rdo_1.Text = "Crear una Configuración Nueva"
        Me.rdo_1.UseVisualStyleBackColor = True
        '
        'DW_CubeSaveCfg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(480, 234)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chk_General)
        Me.Controls.Add(Me.txt_Nombre)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Controls.Add(Me.cmd_Cancel)
        Me.Controls.Add(Me.cmd_Ok)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Name = "DW_CubeSaveCfg"
        Me.Text = "Guardar Configuración de Formato"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmd_Cancel As TormeLio.ET_C_Button
    Friend WithEvents cmd_Ok As TormeLio.ET_C_Button
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents txt_Nombre As TormeLio.ET_C_TextBox
    Friend WithEvents chk_General As TormeLio.ET_C_CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdo_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_1 As System.Windows.Forms.RadioButton
End Class
