Namespace ET_Sys
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sys_ParamEdi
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
        Me.ET_C_TextBox1 = New TormeLio.ET_C_TextBox()
        Me.ET_C_TextBox2 = New TormeLio.ET_C_TextBox()
        Me.SuspendLayout()
        '
        'ET_C_TextBox1
        '
        Me.ET_C_TextBox1.BackColor = System.Drawing.Color.White
        Me.ET_C_TextBox1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_TextBox1.Location = New System.Drawing.Point(12, -23)
        Me.ET_C_TextBox1.Name = "ET_C_TextBox1"
        Me.ET_C_TextBox1.P_AllowDuplicates = True
        Me.ET_C_TextBox1.P_CleanValue = CType(0, Short)
        Me.ET_C_TextBox1.P_CurrentValue = Nothing
        Me.ET_C_TextBox1.P_DBField = "spr_descri"
        Me.ET_C_TextBox1.P_DBFieldType = 0
        Me.ET_C_TextBox1.P_DBId = 0
        Me.ET_C_TextBox1.P_DbTable = Nothing
        Me.ET_C_TextBox1.P_DefaultValue = Nothing
        Me.ET_C_TextBox1.P_Enabled = False
        Me.ET_C_TextBox1.P_Format = CType(0, Short)
        Me.ET_C_TextBox1.P_IgnoreUpdates = False
        Me.ET_C_TextBox1.P_IgnoreValidation = False
        Me.ET_C_TextBox1.P_InitialValue = Nothing
        Me.ET_C_TextBox1.P_MaxLength = 0
        Me.ET_C_TextBox1.P_NoSaveIfEmpty = False
        Me.ET_C_TextBox1.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_TextBox1.P_Readonly = False
        Me.ET_C_TextBox1.P_SecurityId = 0
        Me.ET_C_TextBox1.P_SetCaption = True
        Me.ET_C_TextBox1.P_ValidOk = False
        Me.ET_C_TextBox1.Size = New System.Drawing.Size(655, 20)
        Me.ET_C_TextBox1.TabIndex = 1
        Me.ET_C_TextBox1.TabStop = False
        '
        'ET_C_TextBox2
        '
        Me.ET_C_TextBox2.BackColor = System.Drawing.Color.White
        Me.ET_C_TextBox2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_TextBox2.Location = New System.Drawing.Point(-51, 12)
        Me.ET_C_TextBox2.Name = "ET_C_TextBox2"
        Me.ET_C_TextBox2.P_AllowDuplicates = True
        Me.ET_C_TextBox2.P_CleanValue = CType(0, Short)
        Me.ET_C_TextBox2.P_CurrentValue = Nothing
        Me.ET_C_TextBox2.P_DBField = Nothing
        Me.ET_C_TextBox2.P_DBFieldType = 0
        Me.ET_C_TextBox2.P_DBId = 0
        Me.ET_C_TextBox2.P_DbTable = Nothing
        Me.ET_C_TextBox2.P_DefaultValue = Nothing
        Me.ET_C_TextBox2.P_Enabled = True
        Me.ET_C_TextBox2.P_Format = CType(0, Short)
        Me.ET_C_TextBox2.P_IgnoreUpdates = False
        Me.ET_C_TextBox2.P_IgnoreValidation = False
        Me.ET_C_TextBox2.P_InitialValue = Nothing
        Me.ET_C_TextBox2.P_MaxLength = 0
        Me.ET_C_TextBox2.P_NoSaveIfEmpty = False
        Me.ET_C_TextBox2.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_TextBox2.P_Readonly = False
        Me.ET_C_TextBox2.P_SecurityId = 0
        Me.ET_C_TextBox2.P_SetCaption = False
        Me.ET_C_TextBox2.P_ValidOk = False
        Me.ET_C_TextBox2.Size = New System.Drawing.Size(39, 20)
        Me.ET_C_TextBox2.TabIndex = 2
        '
        'Sys_ParamEdi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(523, 32)
        Me.Controls.Add(Me.ET_C_TextBox2)
        Me.Controls.Add(Me.ET_C_TextBox1)
        Me.Name = "Sys_ParamEdi"
        Me.Text = "Parámetro general"
        Me.Controls.SetChildIndex(Me.ET_C_TextBox1, 0)
        Me.Controls.SetChildIndex(Me.ET_C_TextBox2, 0)
        Me.ResumeLayout(False)

	End Sub
	Friend WithEvents ET_C_TextBox1 As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_TextBox2 As TormeLio.ET_C_TextBox

End Class
End Namespace
