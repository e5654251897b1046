<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ET_C_File
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
Me.bt_Open = New System.Windows.Forms.ToolStripButton
Me.bt_New = New System.Windows.Forms.ToolStripButton
Me.bt_Delete = New System.Windows.Forms.ToolStripButton
Me.bt_Print = New System.Windows.Forms.ToolStripButton
Me.bt_Zoom = New System.Windows.Forms.ToolStripButton
Me.bt_Expand = New System.Windows.Forms.ToolStripButton
Me.bt_Collapse = New System.Windows.Forms.ToolStripButton
Me.bt_Scan = New System.Windows.Forms.ToolStripButton
Me.ET_C_File_Grid = New System.Windows.Forms.DataGridView
Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
Me.ToolStrip1.SuspendLayout()
CType(Me.ET_C_File_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'ToolStrip1
'
Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bt_Open, Me.bt_New, Me.bt_Delete, Me.bt_Print, Me.bt_Zoom, Me.bt_Expand, Me.bt_Collapse, Me.bt_Scan})
Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
Me.ToolStrip1.Name = "ToolStrip1"
Me.ToolStrip1.Size = New System.Drawing.Size(608, 25)
Me.ToolStrip1.TabIndex = 0
Me.ToolStrip1.Text = "ToolStrip1"
'
'bt_Open
'
Me.bt_Open.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
Me.bt_Open.Image = Global.TormeLio.My.Resources.Resources.open
Me.bt_Open.ImageTransparentColor = System.Drawing.Color.Magenta
Me.bt_Open.Name = "bt_Open"
Me.bt_Open.Size = New System.Drawing.Size(23, 22)
Me.bt_Open.Text = "Abrir el elemento seleccionado"
'
'bt_New
'
Me.bt_New.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
Me.bt_New.Image = Global.TormeLio.My.Resources.Resources._new
Me.bt_New.ImageTransparentColor = System.Drawing.Color.Magenta
Me.bt_New.Name = "bt_New"
Me.bt_New.Size = New System.Drawing.Size(23, 22)
Me.bt_New.Text = "Añadir un elemento nuevo"
'
'bt_Delete
'
Me.bt_Delete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
Me.bt_Delete.Image = Global.TormeLio.My.Resources.Resources.delete
Me.bt_Delete.ImageTransparentColor = System.Drawing.Color.Magenta
Me.bt_Delete.Name = "bt_Delete"
Me.bt_Delete.Size = New System.Drawing.Size(23, 22)
Me.bt_Delete.Text = "Borrar el elemento seleccionado"
'
'bt_Print
'
Me.bt_Print.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
Me.bt_Print.Image = Global.TormeLio.My.Resources.Resources.bmp_Print
Me.bt_Print.ImageTransparentColor = System.Drawing.Color.Magenta
Me.bt_Print.Name = "bt_Print"
Me.bt_Print.Size = New System.Drawing.Size(23, 22)
Me.bt_Print.Text = "Imprimir el elemento seleccionado"
'
'bt_Zoom
'
Me.bt_Zoom.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
Me.bt_Zoom.Image = Global.TormeLio.My.Resources.Resources.bmp_Zoom
Me.bt_Zoom.ImageTransparentColor = System.Drawing.Color.Magenta
Me.bt_Zoom.Name = "bt_Zoom"
Me.bt_Zoom.Size = New System.Drawing.Size(23, 22)
Me.bt_Zoom.Text = "Ampliar visión del expediente"
'
'bt_Expand
'
Me.bt_Expand.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
Me.bt_Expand.Image = Global.TormeLio.My.Resources.Resources.bmp_Expand
Me.bt_Expand.ImageTransparentColor = System.Drawing.Color.Magenta
Me.bt_Expand.Name = "bt_Expand"
Me.bt_Expand.Size = New System.Drawing.Size(23, 22)
Me.bt_Expand.Text = "Expandir todos los elementos"
'
'bt_Collapse
'
Me.bt_Collapse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
Me.bt_Collapse.Image = Global.TormeLio.My.Resources.Resources.bmp_Collapse
Me.bt_Collapse.ImageTransparentColor = System.Drawing.Color.Magenta
Me.bt_Collapse.Name = "bt_Collapse"
Me.bt_Collapse.Size = New System.Drawing.Size(23, 22)
Me.bt_Collapse.Text = "Colapsar todos los elementos"
'
'bt_Scan
'
Me.bt_Scan.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
Me.bt_Scan.Image = Global.TormeLio.My.Resources.Resources.bmp_Scan
Me.bt_Scan.ImageTransparentColor = System.Drawing.Color.Magenta
Me.bt_Scan.Name = "bt_Scan"
Me.bt_Scan.Size = New System.Drawing.Size(23, 22)
Me.bt_Scan.Text = "Escanear documento a este expediente"
'
'ET_C_File_Grid
'
Me.ET_C_File_Grid.AllowUserToAddRows = False
Me.ET_C_File_Grid.AllowUserToDeleteRows = False
Me.ET_C_File_Grid.AllowUserToResizeColumns = False
Me.ET_C_File_Grid.AllowUserToResizeRows = False
Me.ET_C_File_Grid.BackgroundColor = System.Drawing.Color.White
Me.ET_C_File_Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.ET_C_File_Grid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
Me.ET_C_File_Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
Me.ET_C_File_Grid.ColumnHeadersVisible = False
Me.ET_C_File_Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
Me.ET_C_File_Grid.Dock = System.Windows.Forms.DockStyle.Fill
Me.ET_C_File_Grid.Location = New System.Drawing.Point(0, 25)
Me.ET_C_File_Grid.Name = "ET_C_File_Grid"
Me.ET_C_File_Grid.RowHeadersVisible = False
Me.ET_C_File_Grid.Size = New System.Drawing.Size(608, 283)
Me.ET_C_File_Grid.TabIndex = 1
'
'Column1
'
Me.Column1.Frozen = True
Me.Column1.HeaderText = "Column1"
Me.Column1.Name = "Column1"
Me.Column1.ReadOnly = True
'
'ET_C_File
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.Controls.Add(Me.ET_C_File_Grid)
Me.Controls.Add(Me.ToolStrip1)
Me.Name = "ET_C_File"
Me.Size = New System.Drawing.Size(608, 308)
Me.ToolStrip1.ResumeLayout(False)
Me.ToolStrip1.PerformLayout()
CType(Me.ET_C_File_Grid, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)
Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents bt_Open As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_New As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_Delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_Print As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_Zoom As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_Expand As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_Collapse As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_Scan As System.Windows.Forms.ToolStripButton
    Friend WithEvents ET_C_File_Grid As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
