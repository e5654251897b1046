<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ET_C_Grid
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ET_C_Grid))
        Me.grd_Datos = New C1.Win.C1FlexGrid.C1FlexGrid()
        CType(Me.grd_Datos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd_Datos
        '
        Me.grd_Datos.ColumnInfo = "10,1,0,0,0,85,Columns:0{Width:14;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.grd_Datos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd_Datos.Location = New System.Drawing.Point(0, 0)
        Me.grd_Datos.Name = "grd_Datos"
        Me.grd_Datos.Rows.DefaultSize = 17
        Me.grd_Datos.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.grd_Datos.Size = New System.Drawing.Size(500, 300)
        Me.grd_Datos.StyleInfo = resources.GetString("grd_Datos.StyleInfo")
        Me.grd_Datos.TabIndex = 1
        Me.grd_Datos.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'ET_C_Grid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.Controls.Add(Me.grd_Datos)
        Me.Name = "ET_C_Grid"
        Me.Size = New System.Drawing.Size(500, 300)
        CType(Me.grd_Datos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents grd_Datos As C1.Win.C1FlexGrid.C1FlexGrid

End Class
