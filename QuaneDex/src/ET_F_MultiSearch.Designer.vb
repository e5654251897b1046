<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ET_F_MultiSearch
    Inherits ET_F_BaseClass


    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.bt_Search = New System.Windows.Forms.Button()
        Me.bt_Cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'bt_Search
        '
        Me.bt_Search.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_Search.Location = New System.Drawing.Point(57, 317)
        Me.bt_Search.Name = "bt_Search"
        Me.bt_Search.Size = New System.Drawing.Size(159, 23)
        Me.bt_Search.TabIndex = 2
        Me.bt_Search.Text = "Buscar (F9)"
        Me.bt_Search.UseVisualStyleBackColor = True
        '
        'bt_Cancel
        '
        Me.bt_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bt_Cancel.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_Cancel.Location = New System.Drawing.Point(319, 317)
        Me.bt_Cancel.Name = "bt_Cancel"
        Me.bt_Cancel.Size = New System.Drawing.Size(159, 23)
        Me.bt_Cancel.TabIndex = 3
        Me.bt_Cancel.Text = "Cancelar"
        Me.bt_Cancel.UseVisualStyleBackColor = True
        '
        'ET_F_MultiSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.bt_Cancel
        Me.ClientSize = New System.Drawing.Size(514, 388)
        Me.Controls.Add(Me.bt_Cancel)
        Me.Controls.Add(Me.bt_Search)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Name = "ET_F_MultiSearch"
        Me.Text = "ET_F_MultiSearch"
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents bt_Search As System.Windows.Forms.Button
    Public WithEvents bt_Cancel As System.Windows.Forms.Button


End Class
