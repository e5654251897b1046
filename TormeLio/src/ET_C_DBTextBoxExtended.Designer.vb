<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ET_C_DBTextBoxExtended
    Inherits ET_C_BaseControl

    'Form invalida a Dispose para limpiar la lista de componentes.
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TextBox = New System.Windows.Forms.TextBox()
        Me.TextBoxExtended = New System.Windows.Forms.TextBox()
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
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.mn_AddDb.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBox)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBoxExtended)
        Me.SplitContainer1.Size = New System.Drawing.Size(450, 20)
        Me.SplitContainer1.SplitterDistance = 120
        Me.SplitContainer1.TabIndex = 0
        Me.SplitContainer1.TabStop = False
        '
        'TextBox
        '
        Me.TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox.Location = New System.Drawing.Point(0, 0)
        Me.TextBox.Name = "TextBox"
        Me.TextBox.Size = New System.Drawing.Size(120, 20)
        Me.TextBox.TabIndex = 0
        '
        'TextBoxExtended
        '
        Me.TextBoxExtended.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxExtended.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxExtended.Name = "TextBoxExtended"
        Me.TextBoxExtended.Size = New System.Drawing.Size(326, 20)
        Me.TextBoxExtended.TabIndex = 1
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
        'ET_C_DBTextBoxExtended
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "ET_C_DBTextBoxExtended"
        Me.Size = New System.Drawing.Size(450, 20)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.mn_AddDb.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents TextBox As System.Windows.Forms.TextBox
    Public WithEvents TextBoxExtended As System.Windows.Forms.TextBox
    Public WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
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
