<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<ToolboxBitmap(GetType(ContainerControl))> _
Partial Class ET_C_MultiList
    Inherits ET_C_BaseControl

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ET_C_MultiList))
        Me.C1List1 = New C1.Win.C1List.C1List()
        Me.C1List2 = New C1.Win.C1List.C1List()
        CType(Me.C1List1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1List2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1List1
        '
        Me.C1List1.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1List1.CaptionHeight = 17
        Me.C1List1.ColumnCaptionHeight = 17
        Me.C1List1.ColumnFooterHeight = 17
        Me.C1List1.DeadAreaBackColor = System.Drawing.SystemColors.ControlDark
        Me.C1List1.Images.Add(CType(resources.GetObject("C1List1.Images"), System.Drawing.Image))
        Me.C1List1.ItemHeight = 15
        Me.C1List1.Location = New System.Drawing.Point(3, 3)
        Me.C1List1.MatchEntryTimeout = CType(2000, Long)
        Me.C1List1.Name = "C1List1"
        Me.C1List1.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1List1.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1List1.Size = New System.Drawing.Size(210, 299)
        Me.C1List1.TabIndex = 0
        Me.C1List1.Text = "C1List1"
        Me.C1List1.PropBag = resources.GetString("C1List1.PropBag")
        '
        'C1List2
        '
        Me.C1List2.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1List2.CaptionHeight = 17
        Me.C1List2.ColumnCaptionHeight = 17
        Me.C1List2.ColumnFooterHeight = 17
        Me.C1List2.DeadAreaBackColor = System.Drawing.SystemColors.ControlDark
        Me.C1List2.Images.Add(CType(resources.GetObject("C1List2.Images"), System.Drawing.Image))
        Me.C1List2.ItemHeight = 15
        Me.C1List2.Location = New System.Drawing.Point(219, 3)
        Me.C1List2.MatchEntryTimeout = CType(2000, Long)
        Me.C1List2.Name = "C1List2"
        Me.C1List2.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1List2.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1List2.Size = New System.Drawing.Size(210, 299)
        Me.C1List2.TabIndex = 1
        Me.C1List2.Text = "C1List2"
        Me.C1List2.PropBag = resources.GetString("C1List2.PropBag")
        '
        'ET_C_MultiList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.C1List2)
        Me.Controls.Add(Me.C1List1)
        Me.Name = "ET_C_MultiList"
        Me.Size = New System.Drawing.Size(431, 305)
        CType(Me.C1List1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1List2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents C1List1 As C1.Win.C1List.C1List
    Friend WithEvents C1List2 As C1.Win.C1List.C1List
End Class
