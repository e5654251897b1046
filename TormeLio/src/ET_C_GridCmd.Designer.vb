<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ET_C_GridCmd
    Inherits TormeLio.ET_C_BaseControl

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ET_C_GridCmd))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.lbl_Titulo = New System.Windows.Forms.ToolStripLabel()
        Me.bt_Open = New System.Windows.Forms.ToolStripButton()
        Me.bt_New = New System.Windows.Forms.ToolStripButton()
        Me.bt_delete = New System.Windows.Forms.ToolStripButton()
        Me.bt_Excel = New System.Windows.Forms.ToolStripButton()
        Me.bt_Txt = New System.Windows.Forms.ToolStripButton()
        Me.grd_Datos = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mn_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_New = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Delete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Excel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Txt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.grd_Datos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_Titulo, Me.bt_Open, Me.bt_New, Me.bt_delete, Me.bt_Excel, Me.bt_Txt})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(583, 25)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'lbl_Titulo
        '
        Me.lbl_Titulo.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.lbl_Titulo.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Titulo.Name = "lbl_Titulo"
        Me.lbl_Titulo.Size = New System.Drawing.Size(147, 22)
        Me.lbl_Titulo.Text = "Propiedad P_GrdCaption"
        '
        'bt_Open
        '
        Me.bt_Open.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Open.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_Open.Image = My.Resources.Resources.open
        Me.bt_Open.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Open.Name = "bt_Open"
        Me.bt_Open.Size = New System.Drawing.Size(23, 22)
        Me.bt_Open.Text = "Abrir"
        Me.bt_Open.ToolTipText = "Abrir el elemento seleccionado (F2)"
        '
        'bt_New
        '
        Me.bt_New.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_New.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_New.Image = My.Resources.Resources._new
        Me.bt_New.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_New.Name = "bt_New"
        Me.bt_New.Size = New System.Drawing.Size(23, 22)
        Me.bt_New.Text = "Nuevo"
        Me.bt_New.ToolTipText = "Crear un elemento nuevo (F3)"
        '
        'bt_delete
        '
        Me.bt_delete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_delete.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_delete.Image = My.Resources.Resources.delete
        Me.bt_delete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_delete.Name = "bt_delete"
        Me.bt_delete.Size = New System.Drawing.Size(23, 22)
        Me.bt_delete.Text = "Borrar"
        Me.bt_delete.ToolTipText = "Borrar el elemento seleccionado (F4)"
        '
        'bt_Excel
        '
        Me.bt_Excel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Excel.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_Excel.Image = My.Resources.Resources.bmp_Excel
        Me.bt_Excel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Excel.Name = "bt_Excel"
        Me.bt_Excel.Size = New System.Drawing.Size(23, 22)
        Me.bt_Excel.Text = "Exportar a Excel"
        '
        'bt_Txt
        '
        Me.bt_Txt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Txt.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_Txt.Image = My.Resources.Resources.bmp_LetNumb
        Me.bt_Txt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Txt.Name = "bt_Txt"
        Me.bt_Txt.Size = New System.Drawing.Size(23, 22)
        Me.bt_Txt.Text = "Exportar a fichero Txt"
        '
        'grd_Datos
        '
        Me.grd_Datos.ColumnInfo = "10,1,0,0,0,85,Columns:0{Width:19;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.grd_Datos.ContextMenuStrip = Me.ContextMenuStrip1
        Me.grd_Datos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd_Datos.Location = New System.Drawing.Point(0, 25)
        Me.grd_Datos.Name = "grd_Datos"
        Me.grd_Datos.Rows.DefaultSize = 17
        Me.grd_Datos.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.grd_Datos.Size = New System.Drawing.Size(583, 255)
        Me.grd_Datos.StyleInfo = resources.GetString("grd_Datos.StyleInfo")
        Me.grd_Datos.TabIndex = 4
        Me.grd_Datos.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn_Open, Me.mn_New, Me.mn_Delete, Me.mn_Excel, Me.mn_Txt})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(263, 114)
        '
        'mn_Open
        '
        Me.mn_Open.Image = My.Resources.Resources.open
        Me.mn_Open.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_Open.Name = "mn_Open"
        Me.mn_Open.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.mn_Open.Size = New System.Drawing.Size(262, 22)
        Me.mn_Open.Text = "&Abrir el elemento seleccionado"
        '
        'mn_New
        '
        Me.mn_New.Image = My.Resources.Resources._new
        Me.mn_New.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_New.Name = "mn_New"
        Me.mn_New.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.mn_New.Size = New System.Drawing.Size(262, 22)
        Me.mn_New.Text = "Crear un elemento &nuevo"
        '
        'mn_Delete
        '
        Me.mn_Delete.Image = My.Resources.Resources.delete
        Me.mn_Delete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_Delete.Name = "mn_Delete"
        Me.mn_Delete.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.mn_Delete.Size = New System.Drawing.Size(262, 22)
        Me.mn_Delete.Text = "&Borrar el elemento seleccionado"
        '
        'mn_Excel
        '
        Me.mn_Excel.Image = My.Resources.Resources.bmp_Excel
        Me.mn_Excel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_Excel.Name = "mn_Excel"
        Me.mn_Excel.Size = New System.Drawing.Size(262, 22)
        Me.mn_Excel.Text = "Exporar a Excel"
        '
        'mn_Txt
        '
        Me.mn_Txt.Image = My.Resources.Resources.bmp_LetNumb
        Me.mn_Txt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_Txt.Name = "mn_Txt"
        Me.mn_Txt.Size = New System.Drawing.Size(262, 22)
        Me.mn_Txt.Text = "Exportar a fichero Txt"
        '
        'ET_C_GridCmd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grd_Datos)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "ET_C_GridCmd"
        Me.Size = New System.Drawing.Size(583, 280)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.grd_Datos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Public WithEvents lbl_Titulo As System.Windows.Forms.ToolStripLabel
    Public WithEvents bt_Open As System.Windows.Forms.ToolStripButton
    Public WithEvents bt_New As System.Windows.Forms.ToolStripButton
    Public WithEvents bt_delete As System.Windows.Forms.ToolStripButton
    Public WithEvents bt_Excel As System.Windows.Forms.ToolStripButton
    Public WithEvents bt_Txt As System.Windows.Forms.ToolStripButton

    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mn_Open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_Delete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_Excel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_Txt As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents grd_Datos As C1.Win.C1FlexGrid.C1FlexGrid

End Class
