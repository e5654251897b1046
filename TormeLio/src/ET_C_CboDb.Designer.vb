<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ET_C_CboDb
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
        Me.ComboBox = New System.Windows.Forms.ComboBox()
        Me.mn_AddDb = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mn_AddDbItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_AddDb.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBox
        '
        Me.ComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox.FormattingEnabled = True
        Me.ComboBox.Location = New System.Drawing.Point(0, 0)
        Me.ComboBox.Name = "ComboBox"
        Me.ComboBox.Size = New System.Drawing.Size(408, 21)
        Me.ComboBox.TabIndex = 1
        '
        'mn_AddDb
        '
        Me.mn_AddDb.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn_AddDbItem})
        Me.mn_AddDb.Name = "mn_AddDb"
        Me.mn_AddDb.Size = New System.Drawing.Size(197, 26)
        '
        'mn_AddDbItem
        '
        Me.mn_AddDbItem.Image = My.Resources.Resources._new
        Me.mn_AddDbItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_AddDbItem.Name = "mn_AddDbItem"
        Me.mn_AddDbItem.Size = New System.Drawing.Size(196, 22)
        Me.mn_AddDbItem.Text = "Añadir elemento nuevo"
        '
        'ET_C_CboDb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.Controls.Add(Me.ComboBox)
        Me.Name = "ET_C_CboDb"
        Me.Size = New System.Drawing.Size(408, 21)
        Me.mn_AddDb.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents mn_AddDb As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mn_AddDbItem As System.Windows.Forms.ToolStripMenuItem

End Class
