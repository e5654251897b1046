<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ET_F_Browse
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ET_F_Browse))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.bt_Print = New System.Windows.Forms.ToolStripButton
        Me.bt_Excel = New System.Windows.Forms.ToolStripButton
        Me.bt_Txt = New System.Windows.Forms.ToolStripButton
        Me.bt_Cancel = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.lbl_Elementos = New System.Windows.Forms.ToolStripLabel
        Me.grd_Datos = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.ToolStrip1.SuspendLayout()
        CType(Me.grd_Datos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bt_Print, Me.bt_Excel, Me.bt_Txt, Me.bt_Cancel, Me.ToolStripSeparator2, Me.lbl_Elementos})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(837, 25)
        Me.ToolStrip1.TabIndex = 7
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
        Me.bt_Cancel.Text = "Finalizar"
        Me.bt_Cancel.ToolTipText = "Finalizar (Esc)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'lbl_Elementos
        '
        Me.lbl_Elementos.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.lbl_Elementos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Elementos.Name = "lbl_Elementos"
        Me.lbl_Elementos.Size = New System.Drawing.Size(149, 22)
        Me.lbl_Elementos.Tag = " Elementos Encontrados: "
        Me.lbl_Elementos.Text = " Elementos encontrados:"
        '
        'grd_Datos
        '
        Me.grd_Datos.ColumnInfo = "10,1,0,0,0,85,Columns:0{Width:14;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.grd_Datos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd_Datos.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grd_Datos.Location = New System.Drawing.Point(0, 25)
        Me.grd_Datos.Name = "grd_Datos"
        Me.grd_Datos.Rows.DefaultSize = 17
        Me.grd_Datos.Size = New System.Drawing.Size(837, 452)
        Me.grd_Datos.StyleInfo = resources.GetString("grd_Datos.StyleInfo")
        Me.grd_Datos.TabIndex = 8
        Me.grd_Datos.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'ET_F_Browse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(837, 477)
        Me.Controls.Add(Me.grd_Datos)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "ET_F_Browse"
        Me.ShowIcon = False
        Me.Text = "Browse"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.grd_Datos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Public WithEvents bt_Print As System.Windows.Forms.ToolStripButton
    Public WithEvents bt_Excel As System.Windows.Forms.ToolStripButton
    Public WithEvents bt_Txt As System.Windows.Forms.ToolStripButton
    Public WithEvents bt_Cancel As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents lbl_Elementos As System.Windows.Forms.ToolStripLabel
    Friend WithEvents grd_Datos As C1.Win.C1FlexGrid.C1FlexGrid
End Class
