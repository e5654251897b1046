<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ET_F_DBTextBox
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ET_F_DBTextBox))
        Me.bt_Cancel = New System.Windows.Forms.Button()
        Me.bt_Select = New System.Windows.Forms.Button()
        Me.grd_Datos = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mn_Select = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.grd_Datos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bt_Cancel
        '
        Me.bt_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bt_Cancel.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_Cancel.Location = New System.Drawing.Point(528, 389)
        Me.bt_Cancel.Name = "bt_Cancel"
        Me.bt_Cancel.Size = New System.Drawing.Size(213, 23)
        Me.bt_Cancel.TabIndex = 2
        Me.bt_Cancel.Text = "Cancelar"
        Me.bt_Cancel.UseVisualStyleBackColor = True
        '
        'bt_Select
        '
        Me.bt_Select.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_Select.Location = New System.Drawing.Point(184, 389)
        Me.bt_Select.Name = "bt_Select"
        Me.bt_Select.Size = New System.Drawing.Size(213, 23)
        Me.bt_Select.TabIndex = 1
        Me.bt_Select.Text = "Seleccionar (F10)"
        Me.bt_Select.UseVisualStyleBackColor = True
        '
        'grd_Datos
        '
        Me.grd_Datos.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.grd_Datos.AllowEditing = False
        Me.grd_Datos.AutoGenerateColumns = False
        Me.grd_Datos.ColumnInfo = "1,1,0,0,0,85,Columns:0{Width:19;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.grd_Datos.ContextMenuStrip = Me.ContextMenuStrip1
        Me.grd_Datos.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grd_Datos.Location = New System.Drawing.Point(5, 30)
        Me.grd_Datos.Name = "grd_Datos"
        Me.grd_Datos.Rows.DefaultSize = 17
        Me.grd_Datos.Size = New System.Drawing.Size(915, 351)
        Me.grd_Datos.StyleInfo = resources.GetString("grd_Datos.StyleInfo")
        Me.grd_Datos.TabIndex = 0
        Me.grd_Datos.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn_Select})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(213, 26)
        '
        'mn_Select
        '
        Me.mn_Select.Image = Global.TormeLio.My.Resources.Resources.bmp_Check
        Me.mn_Select.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_Select.Name = "mn_Select"
        Me.mn_Select.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.mn_Select.Size = New System.Drawing.Size(212, 22)
        Me.mn_Select.Text = "Seleccionar elemento"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(631, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Se han encontrado varios elementos que coinciden con el texto introducido. Por fa" & _
    "vor seleccione el deseado."
        '
        'ET_F_DBTextBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(924, 421)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grd_Datos)
        Me.Controls.Add(Me.bt_Cancel)
        Me.Controls.Add(Me.bt_Select)
        Me.Name = "ET_F_DBTextBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleccione un elemento ..."
        CType(Me.grd_Datos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bt_Cancel As System.Windows.Forms.Button
    Friend WithEvents bt_Select As System.Windows.Forms.Button
    Public WithEvents grd_Datos As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mn_Select As System.Windows.Forms.ToolStripMenuItem
End Class
