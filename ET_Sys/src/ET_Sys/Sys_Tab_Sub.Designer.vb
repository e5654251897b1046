Namespace ET_Sys
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sys_Tab_Sub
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
        Me.txt_Nombre = New TormeLio.ET_C_TextBox()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.SuspendLayout()
        '
        'txt_Nombre
        '
        Me.txt_Nombre.BackColor = System.Drawing.Color.White
        Me.txt_Nombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Nombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Nombre.Location = New System.Drawing.Point(73, 23)
        Me.txt_Nombre.Name = "txt_Nombre"
        Me.txt_Nombre.P_AllowDuplicates = True
        Me.txt_Nombre.P_AllowedChars = Nothing
        Me.txt_Nombre.P_AsocitedChk = False
        Me.txt_Nombre.P_CleanValue = CType(0, Short)
        Me.txt_Nombre.P_CurrentValue = Nothing
        Me.txt_Nombre.P_DBField = "tb2_name"
        Me.txt_Nombre.P_DBFieldType = 0
        Me.txt_Nombre.P_DBId = 0
        Me.txt_Nombre.P_DbTable = Nothing
        Me.txt_Nombre.P_Decimals = CType(2, Short)
        Me.txt_Nombre.P_DefaultValue = Nothing
        Me.txt_Nombre.P_Enabled = True
        Me.txt_Nombre.P_Format = CType(0, Short)
        Me.txt_Nombre.P_IgnoreUpdates = False
        Me.txt_Nombre.P_IgnoreValidation = False
        Me.txt_Nombre.P_InitialValue = Nothing
        Me.txt_Nombre.P_MaxLength = 50
        Me.txt_Nombre.P_NoSaveIfEmpty = True
        Me.txt_Nombre.P_NoSaveIfEmptyCaption = "Nombre del elemento"
        Me.txt_Nombre.P_Readonly = False
        Me.txt_Nombre.P_SecurityId = 0
        Me.txt_Nombre.P_SetCaption = True
        Me.txt_Nombre.P_ValidOk = False
        Me.txt_Nombre.Size = New System.Drawing.Size(424, 20)
        Me.txt_Nombre.TabIndex = 0
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label1.Location = New System.Drawing.Point(14, 26)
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
        Me.ET_C_Label1.P_Text = "Nombre"
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(64, 15)
        Me.ET_C_Label1.TabIndex = 3
        '
        'Sys_Tab_Sub
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(514, 66)
        Me.Controls.Add(Me.txt_Nombre)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Name = "Sys_Tab_Sub"
        Me.P_DbTable = "SYS_TAB2"
        Me.P_IsTopLevelForm = False
        Me.Text = "Elemento de la tabla"
        Me.Controls.SetChildIndex(Me.ET_C_Label1, 0)
        Me.Controls.SetChildIndex(Me.txt_Nombre, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txt_Nombre As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
End Class
End Namespace
