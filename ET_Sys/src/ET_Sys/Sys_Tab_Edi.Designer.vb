Namespace ET_Sys
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sys_Tab_Edi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sys_Tab_Edi))
        Me.chk_Editable = New TormeLio.ET_C_CheckBox()
        Me.grd_Elementos = New TormeLio.ET_C_GridCmd()
        Me.txt_Tabla = New TormeLio.ET_C_TextBox()
        Me.txt_Familia = New TormeLio.ET_C_DBTextBox()
        Me.ET_C_Label2 = New TormeLio.ET_C_Label()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.SuspendLayout()
        '
        'chk_Editable
        '
        Me.chk_Editable.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_Editable.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Editable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.chk_Editable.Location = New System.Drawing.Point(310, 8)
        Me.chk_Editable.Name = "chk_Editable"
        Me.chk_Editable.P_CurrentValue = CType(0, Short)
        Me.chk_Editable.P_DBField = "tb1_edit"
        Me.chk_Editable.P_DBFieldType = 0
        Me.chk_Editable.P_DBId = 0
        Me.chk_Editable.P_DbTable = Nothing
        Me.chk_Editable.P_DefaultValue = CType(0, Short)
        Me.chk_Editable.P_Enabled = False
        Me.chk_Editable.P_IgnoreUpdates = False
        Me.chk_Editable.P_IgnoreValidation = False
        Me.chk_Editable.P_InitialValue = CType(0, Short)
        Me.chk_Editable.P_MaxLength = 0
        Me.chk_Editable.P_NoSaveIfEmpty = False
        Me.chk_Editable.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_Editable.P_SecurityId = 0
        Me.chk_Editable.P_SetCaption = False
        Me.chk_Editable.P_Text = "Esta tabla es modificable"
        Me.chk_Editable.P_ValidOk = False
        Me.chk_Editable.Size = New System.Drawing.Size(171, 20)
        Me.chk_Editable.TabIndex = 12
        Me.chk_Editable.TabStop = False
        '
        'grd_Elementos
        '
        Me.grd_Elementos.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grd_Elementos.Location = New System.Drawing.Point(6, 61)
        Me.grd_Elementos.Name = "grd_Elementos"
        Me.grd_Elementos.P_AllowColDragging = True
        Me.grd_Elementos.P_AllowSorting = True
        Me.grd_Elementos.P_AutoRefresh = True
        Me.grd_Elementos.P_CurrentRow = 0
        Me.grd_Elementos.P_DBGrdTableTransac = Nothing
        Me.grd_Elementos.P_EditForm = "Sys_Tab_Sub"
        Me.grd_Elementos.P_EditFormAssembly = "ET_Sys"
        Me.grd_Elementos.P_EditFormParameters = Nothing
        Me.grd_Elementos.P_EnabledDelete = False
        Me.grd_Elementos.P_EnabledNew = True
        Me.grd_Elementos.P_EnabledOpen = True
        Me.grd_Elementos.P_GrdCaption = "Elementos de la tabla"
        Me.grd_Elementos.P_GrdColumnImages = Nothing
        Me.grd_Elementos.P_GrdColumns = New String() {"tb2_name", "tb2_code"}
        Me.grd_Elementos.P_GrdColumnStyles = Nothing
        Me.grd_Elementos.P_GrdColumnWidths = New Integer() {380}
        Me.grd_Elementos.P_GrdHeaders = New String() {"Nombre", "Código"}
        Me.grd_Elementos.P_GrdIdColumn = "tb2_id"
        Me.grd_Elementos.P_GrdImageList = Nothing
        Me.grd_Elementos.P_GrdTable = ""
        Me.grd_Elementos.P_IgnoreUpdates = False
        Me.grd_Elementos.P_OkToDelete = False
        Me.grd_Elementos.P_OkToNew = False
        Me.grd_Elementos.P_OkToOpen = False
        Me.grd_Elementos.P_SelectedId = 0
        Me.grd_Elementos.P_ValidOk = False
        Me.grd_Elementos.Size = New System.Drawing.Size(500, 387)
        Me.grd_Elementos.TabIndex = 11
        '
        'txt_Tabla
        '
        Me.txt_Tabla.BackColor = System.Drawing.Color.White
        Me.txt_Tabla.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Tabla.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Tabla.Location = New System.Drawing.Point(107, 31)
        Me.txt_Tabla.Name = "txt_Tabla"
        Me.txt_Tabla.P_AllowDuplicates = True
        Me.txt_Tabla.P_CleanValue = CType(0, Short)
        Me.txt_Tabla.P_CurrentValue = Nothing
        Me.txt_Tabla.P_DBField = "tb1_name"
        Me.txt_Tabla.P_DBFieldType = 0
        Me.txt_Tabla.P_DBId = 0
        Me.txt_Tabla.P_DbTable = Nothing
        Me.txt_Tabla.P_DefaultValue = Nothing
        Me.txt_Tabla.P_Enabled = False
        Me.txt_Tabla.P_Format = CType(0, Short)
        Me.txt_Tabla.P_IgnoreUpdates = False
        Me.txt_Tabla.P_IgnoreValidation = False
        Me.txt_Tabla.P_InitialValue = Nothing
        Me.txt_Tabla.P_MaxLength = 0
        Me.txt_Tabla.P_NoSaveIfEmpty = False
        Me.txt_Tabla.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_Tabla.P_Readonly = False
        Me.txt_Tabla.P_SecurityId = 0
        Me.txt_Tabla.P_SetCaption = True
        Me.txt_Tabla.P_ValidOk = False
        Me.txt_Tabla.Size = New System.Drawing.Size(394, 20)
        Me.txt_Tabla.TabIndex = 10
        Me.txt_Tabla.TabStop = False
        '
        'txt_Familia
        '
        Me.txt_Familia.BackColor = System.Drawing.Color.White
        Me.txt_Familia.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Familia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Familia.Location = New System.Drawing.Point(107, 8)
        Me.txt_Familia.Name = "txt_Familia"
        Me.txt_Familia.P_CleanValue = 0
        Me.txt_Familia.P_CurrentText = Nothing
        Me.txt_Familia.P_CurrentValue = Nothing
        Me.txt_Familia.P_DBField = "tb1_tb0_id"
        Me.txt_Familia.P_DBFieldType = 0
        Me.txt_Familia.P_DBId = 0
        Me.txt_Familia.P_DbTable = ""
        Me.txt_Familia.P_DefaultValue = Nothing
        Me.txt_Familia.P_Enabled = False
        Me.txt_Familia.P_Format = CType(0, Short)
        Me.txt_Familia.P_IgnoreUpdates = False
        Me.txt_Familia.P_IgnoreValidation = False
        Me.txt_Familia.P_InitialValue = Nothing
        Me.txt_Familia.P_MaxLength = 0
        Me.txt_Familia.P_MultiSelect = False
        Me.txt_Familia.P_NoSaveIfEmpty = False
        Me.txt_Familia.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_Familia.P_Readonly = False
        Me.txt_Familia.P_SecurityId = 0
        Me.txt_Familia.P_SetCaption = False
        Me.txt_Familia.P_SourceExactSearch = False
        Me.txt_Familia.P_SourceFieldHeaders = New String() {"Nombre"}
        Me.txt_Familia.P_SourceFieldID = "tb0_id"
        Me.txt_Familia.P_SourceFields = New String() {"tb0_name"}
        Me.txt_Familia.P_SourceFilter = Nothing
        Me.txt_Familia.P_SourceOkToAdd = False
        Me.txt_Familia.P_SourceTable = "SYS_TAB0"
        Me.txt_Familia.P_TmpTable = Nothing
        Me.txt_Familia.P_ValidOk = False
        Me.txt_Familia.Size = New System.Drawing.Size(187, 20)
        Me.txt_Familia.TabIndex = 9
        Me.txt_Familia.TabStop = False
        '
        'ET_C_Label2
        '
        Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label2.Location = New System.Drawing.Point(12, 34)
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
        Me.ET_C_Label2.P_Text = "Tabla ............."
        Me.ET_C_Label2.P_Transparent = False
        Me.ET_C_Label2.P_ValidOk = False
        Me.ET_C_Label2.Size = New System.Drawing.Size(118, 15)
        Me.ET_C_Label2.TabIndex = 8
        Me.ET_C_Label2.TabStop = False
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label1.Location = New System.Drawing.Point(12, 11)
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
        Me.ET_C_Label1.P_Text = "Familia ..........."
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(118, 15)
        Me.ET_C_Label1.TabIndex = 7
        Me.ET_C_Label1.TabStop = False
        '
        'Sys_Tab_Edi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(514, 451)
        Me.Controls.Add(Me.chk_Editable)
        Me.Controls.Add(Me.grd_Elementos)
        Me.Controls.Add(Me.txt_Tabla)
        Me.Controls.Add(Me.txt_Familia)
        Me.Controls.Add(Me.ET_C_Label2)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Name = "Sys_Tab_Edi"
        Me.P_DbTable = "SYS_TAB1"
        Me.Text = "Tablas auxiliares de la aplicación"
        Me.Controls.SetChildIndex(Me.ET_C_Label1, 0)
        Me.Controls.SetChildIndex(Me.ET_C_Label2, 0)
        Me.Controls.SetChildIndex(Me.txt_Familia, 0)
        Me.Controls.SetChildIndex(Me.txt_Tabla, 0)
        Me.Controls.SetChildIndex(Me.grd_Elementos, 0)
        Me.Controls.SetChildIndex(Me.chk_Editable, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chk_Editable As TormeLio.ET_C_CheckBox
    Friend WithEvents grd_Elementos As TormeLio.ET_C_GridCmd
    Friend WithEvents txt_Tabla As TormeLio.ET_C_TextBox
    Friend WithEvents txt_Familia As TormeLio.ET_C_DBTextBox
    Friend WithEvents ET_C_Label2 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
End Class
End Namespace
