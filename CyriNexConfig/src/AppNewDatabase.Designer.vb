<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppNewDatabase
    Inherits MetroFramework.Forms.MetroForm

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

    'NOTE: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MetroComboBox1 = New MetroFramework.Controls.MetroComboBox()
        Me.MetroLabel1 = New MetroFramework.Controls.MetroLabel()
        Me.MetroTextBox1 = New MetroFramework.Controls.MetroTextBox()
        Me.MetroLabel2 = New MetroFramework.Controls.MetroLabel()
        Me.BtNewDataBase = New MetroFramework.Controls.MetroButton()
        Me.BtOnlyScript = New MetroFramework.Controls.MetroButton()
        Me.BtAddServer = New MetroFramework.Controls.MetroButton()
        Me.MetroLabel3 = New MetroFramework.Controls.MetroLabel()
        Me.MetroProgressBar1 = New MetroFramework.Controls.MetroProgressBar()
        Me.MetroListView1 = New MetroFramework.Controls.MetroListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SuspendLayout()
        '
        'MetroComboBox1
        '
        Me.MetroComboBox1.FormattingEnabled = True
        Me.MetroComboBox1.ItemHeight = 23
        Me.MetroComboBox1.Location = New System.Drawing.Point(36, 112)
        Me.MetroComboBox1.Name = "MetroComboBox1"
        Me.MetroComboBox1.Size = New System.Drawing.Size(279, 29)
        Me.MetroComboBox1.TabIndex = 0
        Me.MetroComboBox1.UseSelectable = True
        '
        'MetroLabel1
        '
        Me.MetroLabel1.AutoSize = True
        Me.MetroLabel1.Location = New System.Drawing.Point(36, 90)
        Me.MetroLabel1.Name = "MetroLabel1"
        Me.MetroLabel1.Size = New System.Drawing.Size(81, 19)
        Me.MetroLabel1.TabIndex = 1
        Me.MetroLabel1.Text = "Servidor Sql"
        '
        'MetroTextBox1
        '
        '
        '
        '
        Me.MetroTextBox1.CustomButton.Image = Nothing
        Me.MetroTextBox1.CustomButton.Location = New System.Drawing.Point(251, 1)
        Me.MetroTextBox1.CustomButton.Name = ""
        Me.MetroTextBox1.CustomButton.Size = New System.Drawing.Size(27, 27)
        Me.MetroTextBox1.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        Me.MetroTextBox1.CustomButton.TabIndex = 1
        Me.MetroTextBox1.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.MetroTextBox1.CustomButton.UseSelectable = True
        Me.MetroTextBox1.CustomButton.Visible = False
        Me.MetroTextBox1.Lines = New String() {"CyriNex"}
        Me.MetroTextBox1.Location = New System.Drawing.Point(36, 169)
        Me.MetroTextBox1.MaxLength = 32767
        Me.MetroTextBox1.Name = "MetroTextBox1"
        Me.MetroTextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MetroTextBox1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MetroTextBox1.SelectedText = ""
        Me.MetroTextBox1.SelectionLength = 0
        Me.MetroTextBox1.SelectionStart = 0
        Me.MetroTextBox1.ShortcutsEnabled = True
        Me.MetroTextBox1.Size = New System.Drawing.Size(279, 29)
        Me.MetroTextBox1.TabIndex = 2
        Me.MetroTextBox1.Text = "CyriNex"
        Me.MetroTextBox1.UseSelectable = True
        Me.MetroTextBox1.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.MetroTextBox1.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'MetroLabel2
        '
        Me.MetroLabel2.AutoSize = True
        Me.MetroLabel2.Location = New System.Drawing.Point(36, 147)
        Me.MetroLabel2.Name = "MetroLabel2"
        Me.MetroLabel2.Size = New System.Drawing.Size(220, 19)
        Me.MetroLabel2.TabIndex = 3
        Me.MetroLabel2.Text = "Nombre de la Nueva Base de Datos"
        '
        'BtNewDataBase
        '
        Me.BtNewDataBase.Enabled = False
        Me.BtNewDataBase.Location = New System.Drawing.Point(36, 204)
        Me.BtNewDataBase.Name = "BtNewDataBase"
        Me.BtNewDataBase.Size = New System.Drawing.Size(279, 51)
        Me.BtNewDataBase.Style = MetroFramework.MetroColorStyle.White
        Me.BtNewDataBase.TabIndex = 4
        Me.BtNewDataBase.Text = "Crear Base de Datos"
        Me.BtNewDataBase.UseSelectable = True
        '
        'BtOnlyScript
        '
        Me.BtOnlyScript.Enabled = False
        Me.BtOnlyScript.Location = New System.Drawing.Point(36, 261)
        Me.BtOnlyScript.Name = "BtOnlyScript"
        Me.BtOnlyScript.Size = New System.Drawing.Size(279, 51)
        Me.BtOnlyScript.Style = MetroFramework.MetroColorStyle.White
        Me.BtOnlyScript.TabIndex = 4
        Me.BtOnlyScript.Text = "Ejecutar únicamente script"
        Me.BtOnlyScript.UseSelectable = True
        '
        'BtAddServer
        '
        Me.BtAddServer.Location = New System.Drawing.Point(321, 112)
        Me.BtAddServer.Name = "BtAddServer"
        Me.BtAddServer.Size = New System.Drawing.Size(32, 29)
        Me.BtAddServer.TabIndex = 6
        Me.BtAddServer.Text = "+"
        Me.BtAddServer.UseSelectable = True
        '
        'MetroLabel3
        '
        Me.MetroLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MetroLabel3.AutoSize = True
        Me.MetroLabel3.Location = New System.Drawing.Point(23, 332)
        Me.MetroLabel3.Name = "MetroLabel3"
        Me.MetroLabel3.Size = New System.Drawing.Size(100, 19)
        Me.MetroLabel3.TabIndex = 1
        Me.MetroLabel3.Text = "Texto Ejemplo..."
        '
        'MetroProgressBar1
        '
        Me.MetroProgressBar1.Location = New System.Drawing.Point(23, 354)
        Me.MetroProgressBar1.Name = "MetroProgressBar1"
        Me.MetroProgressBar1.ProgressBarStyle = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.MetroProgressBar1.Size = New System.Drawing.Size(846, 23)
        Me.MetroProgressBar1.TabIndex = 9
        '
        'MetroListView1
        '
        Me.MetroListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.MetroListView1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.MetroListView1.FullRowSelect = True
        Me.MetroListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.MetroListView1.LabelWrap = False
        Me.MetroListView1.Location = New System.Drawing.Point(383, 112)
        Me.MetroListView1.MultiSelect = False
        Me.MetroListView1.Name = "MetroListView1"
        Me.MetroListView1.OwnerDraw = True
        Me.MetroListView1.ShowGroups = False
        Me.MetroListView1.Size = New System.Drawing.Size(486, 200)
        Me.MetroListView1.TabIndex = 10
        Me.MetroListView1.UseCompatibleStateImageBehavior = False
        Me.MetroListView1.UseSelectable = True
        Me.MetroListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader1.Width = 486
        '
        'AppNewDatabase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 396)
        Me.Controls.Add(Me.MetroListView1)
        Me.Controls.Add(Me.MetroProgressBar1)
        Me.Controls.Add(Me.BtAddServer)
        Me.Controls.Add(Me.BtOnlyScript)
        Me.Controls.Add(Me.BtNewDataBase)
        Me.Controls.Add(Me.MetroLabel2)
        Me.Controls.Add(Me.MetroTextBox1)
        Me.Controls.Add(Me.MetroLabel3)
        Me.Controls.Add(Me.MetroLabel1)
        Me.Controls.Add(Me.MetroComboBox1)
        Me.MinimumSize = New System.Drawing.Size(892, 396)
        Me.Name = "AppNewDatabase"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Crear Nueva Base de Datos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MetroComboBox1 As MetroFramework.Controls.MetroComboBox
    Friend WithEvents MetroLabel1 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroTextBox1 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents MetroLabel2 As MetroFramework.Controls.MetroLabel
    Friend WithEvents BtNewDataBase As MetroFramework.Controls.MetroButton
    Friend WithEvents BtOnlyScript As MetroFramework.Controls.MetroButton
    Friend WithEvents BtAddServer As MetroFramework.Controls.MetroButton
    Friend WithEvents MetroLabel3 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroProgressBar1 As MetroFramework.Controls.MetroProgressBar
    Friend WithEvents MetroListView1 As MetroFramework.Controls.MetroListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
End Class
