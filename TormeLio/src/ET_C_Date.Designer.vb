<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ET_C_Date
    Inherits ET_C_BaseControl

    'Control reemplaza a Dispose para limpiar la lista de componentes.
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
        Me.DateTimePicker = New C1.Win.C1Input.C1DateEdit
        CType(Me.DateTimePicker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DateTimePicker
        '
        Me.DateTimePicker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateTimePicker.EmptyAsNull = True
        Me.DateTimePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DateTimePicker.FormatType = C1.Win.C1Input.FormatTypeEnum.ShortDate
        Me.DateTimePicker.Location = New System.Drawing.Point(0, 0)
        Me.DateTimePicker.MinShortYear = 1000
        Me.DateTimePicker.Name = "DateTimePicker"
        Me.DateTimePicker.Size = New System.Drawing.Size(85, 20)
        Me.DateTimePicker.TabIndex = 1
        Me.DateTimePicker.Tag = Nothing
        Me.DateTimePicker.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDown
        '
        'ET_C_Date
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.Controls.Add(Me.DateTimePicker)
        Me.Name = "ET_C_Date"
        Me.Size = New System.Drawing.Size(85, 20)
        CType(Me.DateTimePicker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents DateTimePicker As C1.Win.C1Input.C1DateEdit

End Class
