<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ET_F_Search
    Inherits ET_F_BaseClass

    'Form-Overrides Dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ET_F_Search))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.bt_Open = New System.Windows.Forms.ToolStripButton()
        Me.bt_New = New System.Windows.Forms.ToolStripButton()
        Me.bt_Delete = New System.Windows.Forms.ToolStripButton()
        Me.bt_Refresh = New System.Windows.Forms.ToolStripButton()
        Me.bt_Print = New System.Windows.Forms.ToolStripButton()
        Me.bt_Excel = New System.Windows.Forms.ToolStripButton()
        Me.bt_Txt = New System.Windows.Forms.ToolStripButton()
        Me.bt_Cancel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.txt_Buscar = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.cbo_Cols = New System.Windows.Forms.ToolStripComboBox()
        Me.bt_Find = New System.Windows.Forms.ToolStripButton()
        Me.grd_Datos = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mn_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_New = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Delete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Refresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Excel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Txt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Fin = New System.Windows.Forms.ToolStripMenuItem()
        Me.bt_Close = New System.Windows.Forms.Button()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.grd_Datos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bt_Open, Me.bt_New, Me.bt_Delete, Me.bt_Refresh, Me.bt_Print, Me.bt_Excel, Me.bt_Txt, Me.bt_Cancel, Me.ToolStripSeparator2, Me.ToolStripLabel1, Me.txt_Buscar, Me.ToolStripLabel2, Me.cbo_Cols, Me.bt_Find})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(597, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'bt_Open
        '
        Me.bt_Open.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Open.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.bt_Open.Image = My.Resources.Resources.bmp_Open
        Me.bt_Open.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Open.Name = "bt_Open"
        Me.bt_Open.Size = New System.Drawing.Size(23, 22)
        Me.bt_Open.Text = "Abrir el elemento seleccionado (F2)"
        Me.bt_Open.ToolTipText = "Abrir el elemento seleccionado (F2)"
        '
        'bt_New
        '
        Me.bt_New.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_New.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.bt_New.Image = My.Resources.Resources.bmp_New
        Me.bt_New.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_New.Name = "bt_New"
        Me.bt_New.Size = New System.Drawing.Size(23, 22)
        Me.bt_New.Text = "Crear un elemento nuevo (F3)"
        Me.bt_New.ToolTipText = "Crear un elemento nuevo (F3)"
        '
        'bt_Delete
        '
        Me.bt_Delete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Delete.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.bt_Delete.Image = My.Resources.Resources.bmp_Delete
        Me.bt_Delete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Delete.Name = "bt_Delete"
        Me.bt_Delete.Size = New System.Drawing.Size(23, 22)
        Me.bt_Delete.Text = "Borrar el elemento seleccionado (F4)"
        Me.bt_Delete.ToolTipText = "Borrar el elemento seleccionado (F4)"
        '
        'bt_Refresh
        '
        Me.bt_Refresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Refresh.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.bt_Refresh.Image = My.Resources.Resources.bmp_Refresh
        Me.bt_Refresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Refresh.Name = "bt_Refresh"
        Me.bt_Refresh.Size = New System.Drawing.Size(23, 22)
        Me.bt_Refresh.Text = "Actualizar la lista de elementos encontrados (F5)"
        Me.bt_Refresh.ToolTipText = "Actualizar la lista de elementos encontrados (F5)"
        '
        'bt_Print
        '
        Me.bt_Print.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Print.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.bt_Print.Image = My.Resources.Resources.bmp_Print
        Me.bt_Print.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Print.Name = "bt_Print"
        Me.bt_Print.Size = New System.Drawing.Size(23, 22)
        Me.bt_Print.Text = "Imprimir"
        '
        'bt_Excel
        '
        Me.bt_Excel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Excel.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.bt_Excel.Image = My.Resources.Resources.bmp_Excel
        Me.bt_Excel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Excel.Name = "bt_Excel"
        Me.bt_Excel.Size = New System.Drawing.Size(23, 22)
        Me.bt_Excel.Text = "Exportar a Excel"
        '
        'bt_Txt
        '
        Me.bt_Txt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Txt.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.bt_Txt.Image = My.Resources.Resources.bmp_LetNumb
        Me.bt_Txt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Txt.Name = "bt_Txt"
        Me.bt_Txt.Size = New System.Drawing.Size(23, 22)
        Me.bt_Txt.Text = "Exportar a fichero TXT"
        '
        'bt_Cancel
        '
        Me.bt_Cancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Cancel.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.bt_Cancel.Image = My.Resources.Resources.bmp_Close
        Me.bt_Cancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Cancel.Name = "bt_Cancel"
        Me.bt_Cancel.Size = New System.Drawing.Size(23, 22)
        Me.bt_Cancel.Text = "Finalizar (Esc)"
        Me.bt_Cancel.ToolTipText = "Finalizar (Esc)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(59, 22)
        Me.ToolStripLabel1.Text = "  Buscar:"
        '
        'txt_Buscar
        '
        Me.txt_Buscar.Name = "txt_Buscar"
        Me.txt_Buscar.Size = New System.Drawing.Size(100, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(34, 22)
        Me.ToolStripLabel2.Text = "  en:"
        '
        'cbo_Cols
        '
        Me.cbo_Cols.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbo_Cols.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbo_Cols.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Cols.Name = "cbo_Cols"
        Me.cbo_Cols.Size = New System.Drawing.Size(150, 25)
        '
        'bt_Find
        '
        Me.bt_Find.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Find.Image = My.Resources.Resources.bmp_Find
        Me.bt_Find.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Find.Name = "bt_Find"
        Me.bt_Find.Size = New System.Drawing.Size(23, 22)
        Me.bt_Find.Text = "Buscar"
        '
        'grd_Datos
        '
        Me.grd_Datos.AllowEditing = False
        Me.grd_Datos.ColumnInfo = "10,1,0,0,0,85,Columns:0{Width:18;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.grd_Datos.ContextMenuStrip = Me.ContextMenuStrip1
        Me.grd_Datos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd_Datos.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grd_Datos.Location = New System.Drawing.Point(0, 25)
        Me.grd_Datos.Name = "grd_Datos"
        Me.grd_Datos.Rows.DefaultSize = 17
        Me.grd_Datos.Size = New System.Drawing.Size(597, 452)
        Me.grd_Datos.StyleInfo = resources.GetString("grd_Datos.StyleInfo")
        Me.grd_Datos.TabIndex = 1
        Me.grd_Datos.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn_Open, Me.mn_New, Me.mn_Delete, Me.mn_Refresh, Me.mn_Print, Me.mn_Excel, Me.mn_Txt, Me.mn_Fin})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(315, 180)
        '
        'mn_Open
        '
        Me.mn_Open.Image = My.Resources.Resources.bmp_Open
        Me.mn_Open.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_Open.Name = "mn_Open"
        Me.mn_Open.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.mn_Open.Size = New System.Drawing.Size(314, 22)
        Me.mn_Open.Text = "&Abrir el elemento seleccionado"
        '
        'mn_New
        '
        Me.mn_New.Image = My.Resources.Resources.bmp_New
        Me.mn_New.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_New.Name = "mn_New"
        Me.mn_New.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.mn_New.Size = New System.Drawing.Size(314, 22)
        Me.mn_New.Text = "Crear un elemento &nuevo"
        '
        'mn_Delete
        '
        Me.mn_Delete.Image = My.Resources.Resources.bmp_Delete
        Me.mn_Delete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_Delete.Name = "mn_Delete"
        Me.mn_Delete.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.mn_Delete.Size = New System.Drawing.Size(314, 22)
        Me.mn_Delete.Text = "&Borrar el elemento seleccionado"
        '
        'mn_Refresh
        '
        Me.mn_Refresh.Image = My.Resources.Resources.bmp_Refresh
        Me.mn_Refresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_Refresh.Name = "mn_Refresh"
        Me.mn_Refresh.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mn_Refresh.Size = New System.Drawing.Size(314, 22)
        Me.mn_Refresh.Text = "Actualizar la &lista de elementos encontrados"
        '
        'mn_Print
        '
        Me.mn_Print.Image = My.Resources.Resources.bmp_Print
        Me.mn_Print.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_Print.Name = "mn_Print"
        Me.mn_Print.Size = New System.Drawing.Size(314, 22)
        Me.mn_Print.Text = "&Imprimir"
        '
        'mn_Excel
        '
        Me.mn_Excel.Image = My.Resources.Resources.bmp_Excel
        Me.mn_Excel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_Excel.Name = "mn_Excel"
        Me.mn_Excel.Size = New System.Drawing.Size(314, 22)
        Me.mn_Excel.Text = "Exporar a E&xcel"
        '
        'mn_Txt
        '
        Me.mn_Txt.Image = My.Resources.Resources.bmp_LetNumb
        Me.mn_Txt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_Txt.Name = "mn_Txt"
        Me.mn_Txt.Size = New System.Drawing.Size(314, 22)
        Me.mn_Txt.Text = "Exportar a fichero &Txt"
        '
        'mn_Fin
        '
        Me.mn_Fin.Image = My.Resources.Resources.bmp_Close
        Me.mn_Fin.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_Fin.Name = "mn_Fin"
        Me.mn_Fin.ShortcutKeyDisplayString = "Esc"
        Me.mn_Fin.Size = New System.Drawing.Size(314, 22)
        Me.mn_Fin.Text = "&Finalizar"
        '
        'bt_Close
        '
        Me.bt_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bt_Close.Location = New System.Drawing.Point(621, 51)
        Me.bt_Close.Name = "bt_Close"
        Me.bt_Close.Size = New System.Drawing.Size(22, 23)
        Me.bt_Close.TabIndex = 8
        Me.bt_Close.Text = "?"
        Me.bt_Close.UseVisualStyleBackColor = True
        '
        'ET_F_Search
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.bt_Close
        Me.ClientSize = New System.Drawing.Size(597, 477)
        Me.Controls.Add(Me.bt_Close)
        Me.Controls.Add(Me.grd_Datos)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Name = "ET_F_Search"
        Me.Text = "ET_F_Search"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.grd_Datos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Public WithEvents bt_Open As System.Windows.Forms.ToolStripButton
    Public WithEvents bt_New As System.Windows.Forms.ToolStripButton
    Public WithEvents bt_Delete As System.Windows.Forms.ToolStripButton
    Public WithEvents bt_Refresh As System.Windows.Forms.ToolStripButton
    Public WithEvents bt_Print As System.Windows.Forms.ToolStripButton
    Public WithEvents bt_Excel As System.Windows.Forms.ToolStripButton
    Public WithEvents bt_Txt As System.Windows.Forms.ToolStripButton
    Public WithEvents bt_Cancel As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txt_Buscar As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cbo_Cols As System.Windows.Forms.ToolStripComboBox
    Public WithEvents grd_Datos As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mn_Open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_Delete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_Refresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_Excel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_Txt As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mn_Fin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bt_Close As System.Windows.Forms.Button
    Friend WithEvents bt_Find As System.Windows.Forms.ToolStripButton
End Class
