Namespace ET_Sys
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sys_SrvReport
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
        Me.txt_Path = New TormeLio.ET_C_TextBox()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.cbo_Categoria = New TormeLio.ET_C_CboTab()
        Me.ET_C_Label2 = New TormeLio.ET_C_Label()
        Me.ET_C_Label3 = New TormeLio.ET_C_Label()
        Me.ET_C_TextBox2 = New TormeLio.ET_C_TextBox()
        Me.ET_C_Label4 = New TormeLio.ET_C_Label()
        Me.ET_C_TextBox1 = New TormeLio.ET_C_TextBox()
        Me.ET_C_Label5 = New TormeLio.ET_C_Label()
        Me.ET_C_EditBox1 = New TormeLio.ET_C_EditBox()
        Me.SuspendLayout()
        '
        'txt_Path
        '
        Me.txt_Path.BackColor = System.Drawing.Color.White
        Me.txt_Path.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Path.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Path.Location = New System.Drawing.Point(218, 65)
        Me.txt_Path.Name = "txt_Path"
        Me.txt_Path.P_AllowDuplicates = True
        Me.txt_Path.P_CleanValue = CType(0, Short)
        Me.txt_Path.P_CurrentValue = Nothing
        Me.txt_Path.P_DBField = "ssr_url"
        Me.txt_Path.P_DBFieldType = 0
        Me.txt_Path.P_DBId = 0
        Me.txt_Path.P_DbTable = Nothing
        Me.txt_Path.P_DefaultValue = Nothing
        Me.txt_Path.P_Enabled = True
        Me.txt_Path.P_Format = 0
        Me.txt_Path.P_IgnoreUpdates = False
        Me.txt_Path.P_IgnoreValidation = False
        Me.txt_Path.P_InitialValue = Nothing
        Me.txt_Path.P_MaxLength = 250
        Me.txt_Path.P_NoSaveIfEmpty = True
        Me.txt_Path.P_NoSaveIfEmptyCaption = "Servidor de informes"
        Me.txt_Path.P_Readonly = False
        Me.txt_Path.P_SecurityId = 0
        Me.txt_Path.P_SetCaption = False
        Me.txt_Path.P_ValidOk = False
        Me.txt_Path.Size = New System.Drawing.Size(458, 20)
        Me.txt_Path.TabIndex = 2
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label1.Location = New System.Drawing.Point(12, 41)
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
        Me.ET_C_Label1.P_Text = "Categoría ............................................."
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(200, 15)
        Me.ET_C_Label1.TabIndex = 2
        Me.ET_C_Label1.TabStop = False
        '
        'cbo_Categoria
        '
        Me.cbo_Categoria.BackColor = System.Drawing.Color.White
        Me.cbo_Categoria.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Categoria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cbo_Categoria.Location = New System.Drawing.Point(218, 38)
        Me.cbo_Categoria.Name = "cbo_Categoria"
        Me.cbo_Categoria.P_CurrentText = Nothing
        Me.cbo_Categoria.P_CurrentValue = Nothing
        Me.cbo_Categoria.P_DBComboTable = Nothing
        Me.cbo_Categoria.P_DBField = "ssr_000022"
        Me.cbo_Categoria.P_DBFieldType = 0
        Me.cbo_Categoria.P_DBId = 0
        Me.cbo_Categoria.P_DbTable = Nothing
        Me.cbo_Categoria.P_DefaultValue = Nothing
        Me.cbo_Categoria.P_Enabled = True
        Me.cbo_Categoria.P_FrmResultId = 0
        Me.cbo_Categoria.P_IgnoreUpdates = False
        Me.cbo_Categoria.P_IgnoreValidation = False
        Me.cbo_Categoria.P_InitialValue = Nothing
        Me.cbo_Categoria.P_MaxLength = 0
        Me.cbo_Categoria.P_NoSaveIfEmpty = True
        Me.cbo_Categoria.P_NoSaveIfEmptyCaption = "Categoría"
        Me.cbo_Categoria.P_SecurityId = 0
        Me.cbo_Categoria.P_SetCaption = False
        Me.cbo_Categoria.P_SourceFilter = Nothing
        Me.cbo_Categoria.P_SourceTab = 22
        Me.cbo_Categoria.P_TmpTable = Nothing
        Me.cbo_Categoria.P_ValidOk = False
        Me.cbo_Categoria.Size = New System.Drawing.Size(458, 21)
        Me.cbo_Categoria.TabIndex = 1
        '
        'ET_C_Label2
        '
        Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label2.Location = New System.Drawing.Point(12, 68)
        Me.ET_C_Label2.Name = "ET_C_Label2"
        Me.ET_C_Label2.P_CurrentValue = Nothing
        Me.ET_C_Label2.P_DBField = Nothing
        Me.ET_C_Label2.P_DBFieldType = 0
        Me.ET_C_Label2.P_DBId = 0
        Me.ET_C_Label2.P_DbTable = Nothing
        Me.ET_C_Label2.P_DefaultValue = Nothing
        Me.ET_C_Label2.P_Enabled = True
        Me.ET_C_Label2.P_IgnoreUpdates = False
        Me.ET_C_Label2.P_IgnoreValidation = False
        Me.ET_C_Label2.P_InitialValue = Nothing
        Me.ET_C_Label2.P_MaxLength = 0
        Me.ET_C_Label2.P_NoSaveIfEmpty = False
        Me.ET_C_Label2.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label2.P_SecurityId = 0
        Me.ET_C_Label2.P_SetCaption = False
        Me.ET_C_Label2.P_Text = "Servidor de informes ............................"
        Me.ET_C_Label2.P_Transparent = False
        Me.ET_C_Label2.P_ValidOk = False
        Me.ET_C_Label2.Size = New System.Drawing.Size(200, 15)
        Me.ET_C_Label2.TabIndex = 4
        Me.ET_C_Label2.TabStop = False
        '
        'ET_C_Label3
        '
        Me.ET_C_Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label3.Location = New System.Drawing.Point(12, 94)
        Me.ET_C_Label3.Name = "ET_C_Label3"
        Me.ET_C_Label3.P_CurrentValue = Nothing
        Me.ET_C_Label3.P_DBField = Nothing
        Me.ET_C_Label3.P_DBFieldType = 0
        Me.ET_C_Label3.P_DBId = 0
        Me.ET_C_Label3.P_DbTable = Nothing
        Me.ET_C_Label3.P_DefaultValue = Nothing
        Me.ET_C_Label3.P_Enabled = True
        Me.ET_C_Label3.P_IgnoreUpdates = False
        Me.ET_C_Label3.P_IgnoreValidation = False
        Me.ET_C_Label3.P_InitialValue = Nothing
        Me.ET_C_Label3.P_MaxLength = 0
        Me.ET_C_Label3.P_NoSaveIfEmpty = False
        Me.ET_C_Label3.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label3.P_SecurityId = 0
        Me.ET_C_Label3.P_SetCaption = False
        Me.ET_C_Label3.P_Text = "Informe (incluyendo subcarpetas)"
        Me.ET_C_Label3.P_Transparent = False
        Me.ET_C_Label3.P_ValidOk = False
        Me.ET_C_Label3.Size = New System.Drawing.Size(203, 15)
        Me.ET_C_Label3.TabIndex = 5
        Me.ET_C_Label3.TabStop = False
        '
        'ET_C_TextBox2
        '
        Me.ET_C_TextBox2.BackColor = System.Drawing.Color.White
        Me.ET_C_TextBox2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_TextBox2.Location = New System.Drawing.Point(218, 91)
        Me.ET_C_TextBox2.Name = "ET_C_TextBox2"
        Me.ET_C_TextBox2.P_AllowDuplicates = True
        Me.ET_C_TextBox2.P_CleanValue = CType(0, Short)
        Me.ET_C_TextBox2.P_CurrentValue = Nothing
        Me.ET_C_TextBox2.P_DBField = "ssr_path"
        Me.ET_C_TextBox2.P_DBFieldType = 0
        Me.ET_C_TextBox2.P_DBId = 0
        Me.ET_C_TextBox2.P_DbTable = Nothing
        Me.ET_C_TextBox2.P_DefaultValue = Nothing
        Me.ET_C_TextBox2.P_Enabled = True
        Me.ET_C_TextBox2.P_Format = 0
        Me.ET_C_TextBox2.P_IgnoreUpdates = False
        Me.ET_C_TextBox2.P_IgnoreValidation = False
        Me.ET_C_TextBox2.P_InitialValue = Nothing
        Me.ET_C_TextBox2.P_MaxLength = 250
        Me.ET_C_TextBox2.P_NoSaveIfEmpty = True
        Me.ET_C_TextBox2.P_NoSaveIfEmptyCaption = "Informe"
        Me.ET_C_TextBox2.P_Readonly = False
        Me.ET_C_TextBox2.P_SecurityId = 0
        Me.ET_C_TextBox2.P_SetCaption = False
        Me.ET_C_TextBox2.P_ValidOk = False
        Me.ET_C_TextBox2.Size = New System.Drawing.Size(458, 20)
        Me.ET_C_TextBox2.TabIndex = 3
        '
        'ET_C_Label4
        '
        Me.ET_C_Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label4.Location = New System.Drawing.Point(12, 15)
        Me.ET_C_Label4.Name = "ET_C_Label4"
        Me.ET_C_Label4.P_CurrentValue = Nothing
        Me.ET_C_Label4.P_DBField = Nothing
        Me.ET_C_Label4.P_DBFieldType = 0
        Me.ET_C_Label4.P_DBId = 0
        Me.ET_C_Label4.P_DbTable = Nothing
        Me.ET_C_Label4.P_DefaultValue = Nothing
        Me.ET_C_Label4.P_Enabled = True
        Me.ET_C_Label4.P_IgnoreUpdates = False
        Me.ET_C_Label4.P_IgnoreValidation = False
        Me.ET_C_Label4.P_InitialValue = Nothing
        Me.ET_C_Label4.P_MaxLength = 0
        Me.ET_C_Label4.P_NoSaveIfEmpty = False
        Me.ET_C_Label4.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label4.P_SecurityId = 0
        Me.ET_C_Label4.P_SetCaption = False
        Me.ET_C_Label4.P_Text = "Nombre del informe ............................"
        Me.ET_C_Label4.P_Transparent = False
        Me.ET_C_Label4.P_ValidOk = False
        Me.ET_C_Label4.Size = New System.Drawing.Size(200, 15)
        Me.ET_C_Label4.TabIndex = 7
        Me.ET_C_Label4.TabStop = False
        '
        'ET_C_TextBox1
        '
        Me.ET_C_TextBox1.BackColor = System.Drawing.Color.White
        Me.ET_C_TextBox1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_TextBox1.Location = New System.Drawing.Point(218, 12)
        Me.ET_C_TextBox1.Name = "ET_C_TextBox1"
        Me.ET_C_TextBox1.P_AllowDuplicates = True
        Me.ET_C_TextBox1.P_CleanValue = CType(0, Short)
        Me.ET_C_TextBox1.P_CurrentValue = Nothing
        Me.ET_C_TextBox1.P_DBField = "ssr_name"
        Me.ET_C_TextBox1.P_DBFieldType = 0
        Me.ET_C_TextBox1.P_DBId = 0
        Me.ET_C_TextBox1.P_DbTable = Nothing
        Me.ET_C_TextBox1.P_DefaultValue = Nothing
        Me.ET_C_TextBox1.P_Enabled = True
        Me.ET_C_TextBox1.P_Format = 0
        Me.ET_C_TextBox1.P_IgnoreUpdates = False
        Me.ET_C_TextBox1.P_IgnoreValidation = False
        Me.ET_C_TextBox1.P_InitialValue = Nothing
        Me.ET_C_TextBox1.P_MaxLength = 250
        Me.ET_C_TextBox1.P_NoSaveIfEmpty = True
        Me.ET_C_TextBox1.P_NoSaveIfEmptyCaption = "Nombre del informe"
        Me.ET_C_TextBox1.P_Readonly = False
        Me.ET_C_TextBox1.P_SecurityId = 0
        Me.ET_C_TextBox1.P_SetCaption = False
        Me.ET_C_TextBox1.P_ValidOk = False
        Me.ET_C_TextBox1.Size = New System.Drawing.Size(458, 20)
        Me.ET_C_TextBox1.TabIndex = 0
        '
        'ET_C_Label5
        '
        Me.ET_C_Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label5.Location = New System.Drawing.Point(12, 119)
        Me.ET_C_Label5.Name = "ET_C_Label5"
        Me.ET_C_Label5.P_CurrentValue = Nothing
        Me.ET_C_Label5.P_DBField = Nothing
        Me.ET_C_Label5.P_DBFieldType = 0
        Me.ET_C_Label5.P_DBId = 0
        Me.ET_C_Label5.P_DbTable = Nothing
        Me.ET_C_Label5.P_DefaultValue = Nothing
        Me.ET_C_Label5.P_Enabled = True
        Me.ET_C_Label5.P_IgnoreUpdates = False
        Me.ET_C_Label5.P_IgnoreValidation = False
        Me.ET_C_Label5.P_InitialValue = Nothing
        Me.ET_C_Label5.P_MaxLength = 0
        Me.ET_C_Label5.P_NoSaveIfEmpty = False
        Me.ET_C_Label5.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label5.P_SecurityId = 0
        Me.ET_C_Label5.P_SetCaption = False
        Me.ET_C_Label5.P_Text = "Notas ............................................."
        Me.ET_C_Label5.P_Transparent = False
        Me.ET_C_Label5.P_ValidOk = False
        Me.ET_C_Label5.Size = New System.Drawing.Size(203, 15)
        Me.ET_C_Label5.TabIndex = 8
        Me.ET_C_Label5.TabStop = False
        '
        'ET_C_EditBox1
        '
        Me.ET_C_EditBox1.BackColor = System.Drawing.Color.White
        Me.ET_C_EditBox1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_EditBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_EditBox1.Location = New System.Drawing.Point(218, 117)
        Me.ET_C_EditBox1.Name = "ET_C_EditBox1"
        Me.ET_C_EditBox1.P_CurrentValue = Nothing
        Me.ET_C_EditBox1.P_DBField = "ssr_notes"
        Me.ET_C_EditBox1.P_DBFieldType = 0
        Me.ET_C_EditBox1.P_DBId = 0
        Me.ET_C_EditBox1.P_DbTable = Nothing
        Me.ET_C_EditBox1.P_DefaultValue = Nothing
        Me.ET_C_EditBox1.P_Enabled = True
        Me.ET_C_EditBox1.P_IgnoreUpdates = False
        Me.ET_C_EditBox1.P_IgnoreValidation = False
        Me.ET_C_EditBox1.P_InitialValue = Nothing
        Me.ET_C_EditBox1.P_MaxLength = 0
        Me.ET_C_EditBox1.P_NoSaveIfEmpty = False
        Me.ET_C_EditBox1.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_EditBox1.P_Readonly = False
        Me.ET_C_EditBox1.P_SecurityId = 0
        Me.ET_C_EditBox1.P_SetCaption = False
        Me.ET_C_EditBox1.P_ValidOk = False
        Me.ET_C_EditBox1.Size = New System.Drawing.Size(458, 97)
        Me.ET_C_EditBox1.TabIndex = 9
        '
        'Sys_SrvReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(688, 226)
        Me.Controls.Add(Me.ET_C_EditBox1)
        Me.Controls.Add(Me.ET_C_Label5)
        Me.Controls.Add(Me.ET_C_Label4)
        Me.Controls.Add(Me.ET_C_TextBox1)
        Me.Controls.Add(Me.ET_C_TextBox2)
        Me.Controls.Add(Me.ET_C_Label3)
        Me.Controls.Add(Me.ET_C_Label2)
        Me.Controls.Add(Me.cbo_Categoria)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Controls.Add(Me.txt_Path)
        Me.Name = "Sys_SrvReport"
        Me.P_DbTable = "Sys_SSRS"
        Me.P_SecurityId = 808
        Me.Text = "Informe de servidor"
        Me.Controls.SetChildIndex(Me.txt_Path, 0)
        Me.Controls.SetChildIndex(Me.ET_C_Label1, 0)
        Me.Controls.SetChildIndex(Me.cbo_Categoria, 0)
        Me.Controls.SetChildIndex(Me.ET_C_Label2, 0)
        Me.Controls.SetChildIndex(Me.ET_C_Label3, 0)
        Me.Controls.SetChildIndex(Me.ET_C_TextBox2, 0)
        Me.Controls.SetChildIndex(Me.ET_C_TextBox1, 0)
        Me.Controls.SetChildIndex(Me.ET_C_Label4, 0)
        Me.Controls.SetChildIndex(Me.ET_C_Label5, 0)
        Me.Controls.SetChildIndex(Me.ET_C_EditBox1, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txt_Path As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents cbo_Categoria As TormeLio.ET_C_CboTab
    Friend WithEvents ET_C_Label2 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label3 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_TextBox2 As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label4 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_TextBox1 As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label5 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_EditBox1 As TormeLio.ET_C_EditBox


End Class
End Namespace
