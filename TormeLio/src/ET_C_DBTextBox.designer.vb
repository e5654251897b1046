<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ET_C_DBTextBox
    Inherits ET_C_BaseControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Me.components = New System.ComponentModel.Container()
        Me.TextBox = New System.Windows.Forms.TextBox()
        Me.mn_AddDb = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mn_OpenDbItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_AddDbItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_Undo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_Cut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Paste = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Delete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_SelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_AddDb.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox
        '
        Me.TextBox.ContextMenuStrip = Me.mn_AddDb
        Me.TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox.Location = New System.Drawing.Point(0, 0)
        Me.TextBox.Name = "TextBox"
        Me.TextBox.Size = New System.Drawing.Size(350, 20)
        Me.TextBox.TabIndex = 0
        '
        'mn_AddDb
        '
        Me.mn_AddDb.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn_OpenDbItem, Me.mn_AddDbItem, Me.ToolStripSeparator1, Me.mn_Undo, Me.ToolStripSeparator2, Me.mn_Cut, Me.mn_Copy, Me.mn_Paste, Me.mn_Delete, Me.ToolStripSeparator3, Me.mn_SelectAll})
        Me.mn_AddDb.Name = "mn_AddDb"
        Me.mn_AddDb.Size = New System.Drawing.Size(226, 198)
        '
        'mn_OpenDbItem
        '
        Me.mn_OpenDbItem.Image = My.Resources.Resources.open
        Me.mn_OpenDbItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_OpenDbItem.Name = "mn_OpenDbItem"
        Me.mn_OpenDbItem.Size = New System.Drawing.Size(225, 22)
        Me.mn_OpenDbItem.Text = "Abrir elemento seleccionado"
        '
        'mn_AddDbItem
        '
        Me.mn_AddDbItem.Image = My.Resources.Resources._new
        Me.mn_AddDbItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_AddDbItem.Name = "mn_AddDbItem"
        Me.mn_AddDbItem.Size = New System.Drawing.Size(225, 22)
        Me.mn_AddDbItem.Text = "Añadir elemento nuevo"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(222, 6)
        '
        'mn_Undo
        '
        Me.mn_Undo.Name = "mn_Undo"
        Me.mn_Undo.Size = New System.Drawing.Size(225, 22)
        Me.mn_Undo.Text = "Deshacer"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(222, 6)
        '
        'mn_Cut
        '
        Me.mn_Cut.Name = "mn_Cut"
        Me.mn_Cut.Size = New System.Drawing.Size(225, 22)
        Me.mn_Cut.Text = "Cortar"
        '
        'mn_Copy
        '
        Me.mn_Copy.Name = "mn_Copy"
        Me.mn_Copy.Size = New System.Drawing.Size(225, 22)
        Me.mn_Copy.Text = "Copiar"
        '
        'mn_Paste
        '
        Me.mn_Paste.Name = "mn_Paste"
        Me.mn_Paste.Size = New System.Drawing.Size(225, 22)
        Me.mn_Paste.Text = "Pegar"
        '
        'mn_Delete
        '
        Me.mn_Delete.Name = "mn_Delete"
        Me.mn_Delete.Size = New System.Drawing.Size(225, 22)
        Me.mn_Delete.Text = "Eliminar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(222, 6)
        '
        'mn_SelectAll
        '
        Me.mn_SelectAll.Name = "mn_SelectAll"
        Me.mn_SelectAll.Size = New System.Drawing.Size(225, 22)
        Me.mn_SelectAll.Text = "Seleccionar todo"
        '
        'ET_C_DBTextBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.Controls.Add(Me.TextBox)
        Me.Name = "ET_C_DBTextBox"
        Me.Size = New System.Drawing.Size(350, 20)
        Me.mn_AddDb.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents TextBox As System.Windows.Forms.TextBox
    Friend WithEvents mn_AddDb As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mn_AddDbItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mn_Undo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mn_Cut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_Copy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_Paste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_Delete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mn_SelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_OpenDbItem As System.Windows.Forms.ToolStripMenuItem

End Class
