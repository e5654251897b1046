Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppExternalCfg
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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MetroButton1 = New MetroFramework.Controls.MetroButton()
        Me.MetroLabel2 = New MetroFramework.Controls.MetroLabel()
        Me.TxtCyriNexCatalog = New MetroFramework.Controls.MetroTextBox()
        Me.MetroLabel1 = New MetroFramework.Controls.MetroLabel()
        Me.TxtCyriNexServer = New MetroFramework.Controls.MetroTextBox()
        Me.pCyriNex = New MetroFramework.Controls.MetroPanel()
        Me.pVelvovex = New MetroFramework.Controls.MetroPanel()
        Me.TxtVelvovexServer = New MetroFramework.Controls.MetroTextBox()
        Me.MetroLabel3 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel4 = New MetroFramework.Controls.MetroLabel()
        Me.TxtVelvovexCatalog = New MetroFramework.Controls.MetroTextBox()
        Me.MetroLabel5 = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabel6 = New MetroFramework.Controls.MetroLabel()
        Me.pCyriNex.SuspendLayout()
        Me.pVelvovex.SuspendLayout()
        Me.SuspendLayout()
        '
        'MetroButton1
        '
        Me.MetroButton1.Location = New System.Drawing.Point(492, 266)
        Me.MetroButton1.Name = "MetroButton1"
        Me.MetroButton1.Size = New System.Drawing.Size(197, 67)
        Me.MetroButton1.TabIndex = 0
        Me.MetroButton1.Text = "Crear cadenas de conexion"
        Me.MetroButton1.UseSelectable = True
        '
        'MetroLabel2
        '
        Me.MetroLabel2.AutoSize = True
        Me.MetroLabel2.Location = New System.Drawing.Point(3, 72)
        Me.MetroLabel2.Name = "MetroLabel2"
        Me.MetroLabel2.Size = New System.Drawing.Size(179, 19)
        Me.MetroLabel2.TabIndex = 7
        Me.MetroLabel2.Text = "Nombre de la Base de Datos"
        '
        'TxtCyriNexCatalog
        '
        Me.TxtCyriNexCatalog.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.TxtCyriNexCatalog.CustomButton.Image = Nothing
        Me.TxtCyriNexCatalog.CustomButton.Location = New System.Drawing.Point(284, 1)
        Me.TxtCyriNexCatalog.CustomButton.Name = ""
        Me.TxtCyriNexCatalog.CustomButton.Size = New System.Drawing.Size(27, 27)
        Me.TxtCyriNexCatalog.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        Me.TxtCyriNexCatalog.CustomButton.TabIndex = 1
        Me.TxtCyriNexCatalog.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.TxtCyriNexCatalog.CustomButton.UseSelectable = True
        Me.TxtCyriNexCatalog.CustomButton.Visible = False
        Me.TxtCyriNexCatalog.Lines = New String() {"CyriNex"}
        Me.TxtCyriNexCatalog.Location = New System.Drawing.Point(3, 94)
        Me.TxtCyriNexCatalog.MaxLength = 32767
        Me.TxtCyriNexCatalog.Name = "TxtCyriNexCatalog"
        Me.TxtCyriNexCatalog.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtCyriNexCatalog.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TxtCyriNexCatalog.SelectedText = ""
        Me.TxtCyriNexCatalog.SelectionLength = 0
        Me.TxtCyriNexCatalog.SelectionStart = 0
        Me.TxtCyriNexCatalog.ShortcutsEnabled = True
        Me.TxtCyriNexCatalog.Size = New System.Drawing.Size(312, 29)
        Me.TxtCyriNexCatalog.TabIndex = 6
        Me.TxtCyriNexCatalog.Text = "CyriNex"
        Me.TxtCyriNexCatalog.UseSelectable = True
        Me.TxtCyriNexCatalog.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.TxtCyriNexCatalog.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'MetroLabel1
        '
        Me.MetroLabel1.AutoSize = True
        Me.MetroLabel1.Location = New System.Drawing.Point(3, 15)
        Me.MetroLabel1.Name = "MetroLabel1"
        Me.MetroLabel1.Size = New System.Drawing.Size(81, 19)
        Me.MetroLabel1.TabIndex = 5
        Me.MetroLabel1.Text = "Servidor Sql"
        '
        'TxtCyriNexServer
        '
        Me.TxtCyriNexServer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.TxtCyriNexServer.CustomButton.Image = Nothing
        Me.TxtCyriNexServer.CustomButton.Location = New System.Drawing.Point(284, 1)
        Me.TxtCyriNexServer.CustomButton.Name = ""
        Me.TxtCyriNexServer.CustomButton.Size = New System.Drawing.Size(27, 27)
        Me.TxtCyriNexServer.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        Me.TxtCyriNexServer.CustomButton.TabIndex = 1
        Me.TxtCyriNexServer.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.TxtCyriNexServer.CustomButton.UseSelectable = True
        Me.TxtCyriNexServer.CustomButton.Visible = False
        Me.TxtCyriNexServer.Lines = New String(-1) {}
        Me.TxtCyriNexServer.Location = New System.Drawing.Point(3, 37)
        Me.TxtCyriNexServer.MaxLength = 32767
        Me.TxtCyriNexServer.Name = "TxtCyriNexServer"
        Me.TxtCyriNexServer.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtCyriNexServer.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TxtCyriNexServer.SelectedText = ""
        Me.TxtCyriNexServer.SelectionLength = 0
        Me.TxtCyriNexServer.SelectionStart = 0
        Me.TxtCyriNexServer.ShortcutsEnabled = True
        Me.TxtCyriNexServer.Size = New System.Drawing.Size(312, 29)
        Me.TxtCyriNexServer.TabIndex = 6
        Me.TxtCyriNexServer.UseSelectable = True
        Me.TxtCyriNexServer.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.TxtCyriNexServer.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'pCyriNex
        '
        Me.pCyriNex.Controls.Add(Me.TxtCyriNexServer)
        Me.pCyriNex.Controls.Add(Me.MetroLabel2)
        Me.pCyriNex.Controls.Add(Me.MetroLabel1)
        Me.pCyriNex.Controls.Add(Me.TxtCyriNexCatalog)
        Me.pCyriNex.HorizontalScrollbarBarColor = True
        Me.pCyriNex.HorizontalScrollbarHighlightOnWheel = False
        Me.pCyriNex.HorizontalScrollbarSize = 10
        Me.pCyriNex.Location = New System.Drawing.Point(23, 97)
        Me.pCyriNex.Name = "pCyriNex"
        Me.pCyriNex.Size = New System.Drawing.Size(321, 149)
        Me.pCyriNex.TabIndex = 8
        Me.pCyriNex.VerticalScrollbarBarColor = True
        Me.pCyriNex.VerticalScrollbarHighlightOnWheel = False
        Me.pCyriNex.VerticalScrollbarSize = 10
        '
        'pVelvovex
        '
        Me.pVelvovex.Controls.Add(Me.TxtVelvovexServer)
        Me.pVelvovex.Controls.Add(Me.MetroLabel3)
        Me.pVelvovex.Controls.Add(Me.MetroLabel4)
        Me.pVelvovex.Controls.Add(Me.TxtVelvovexCatalog)
        Me.pVelvovex.HorizontalScrollbarBarColor = True
        Me.pVelvovex.HorizontalScrollbarHighlightOnWheel = False
        Me.pVelvovex.HorizontalScrollbarSize = 10
        Me.pVelvovex.Location = New System.Drawing.Point(368, 97)
        Me.pVelvovex.Name = "pVelvovex"
        Me.pVelvovex.Size = New System.Drawing.Size(321, 149)
        Me.pVelvovex.TabIndex = 8
        Me.pVelvovex.VerticalScrollbarBarColor = True
        Me.pVelvovex.VerticalScrollbarHighlightOnWheel = False
        Me.pVelvovex.VerticalScrollbarSize = 10
        '
        'TxtVelvovexServer
        '
        Me.TxtVelvovexServer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.TxtVelvovexServer.CustomButton.Image = Nothing
        Me.TxtVelvovexServer.CustomButton.Location = New System.Drawing.Point(284, 1)
        Me.TxtVelvovexServer.CustomButton.Name = ""
        Me.TxtVelvovexServer.CustomButton.Size = New System.Drawing.Size(27, 27)
        Me.TxtVelvovexServer.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        Me.TxtVelvovexServer.CustomButton.TabIndex = 1
        Me.TxtVelvovexServer.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.TxtVelvovexServer.CustomButton.UseSelectable = True
        Me.TxtVelvovexServer.CustomButton.Visible = False
        Me.TxtVelvovexServer.Lines = New String(-1) {}
        Me.TxtVelvovexServer.Location = New System.Drawing.Point(3, 37)
        Me.TxtVelvovexServer.MaxLength = 32767
        Me.TxtVelvovexServer.Name = "TxtVelvovexServer"
        Me.TxtVelvovexServer.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtVelvovexServer.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TxtVelvovexServer.SelectedText = ""
        Me.TxtVelvovexServer.SelectionLength = 0
        Me.TxtVelvovexServer.SelectionStart = 0
        Me.TxtVelvovexServer.ShortcutsEnabled = True
        Me.TxtVelvovexServer.Size = New System.Drawing.Size(312, 29)
        Me.TxtVelvovexServer.TabIndex = 6
        Me.TxtVelvovexServer.UseSelectable = True
        Me.TxtVelvovexServer.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.TxtVelvovexServer.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'MetroLabel3
        '
        Me.MetroLabel3.AutoSize = True
        Me.MetroLabel3.Location = New System.Drawing.Point(3, 72)
        Me.MetroLabel3.Name = "MetroLabel3"
        Me.MetroLabel3.Size = New System.Drawing.Size(179, 19)
        Me.MetroLabel3.TabIndex = 7
        Me.MetroLabel3.Text = "Nombre de la Base de Datos"
        '
        'MetroLabel4
        '
        Me.MetroLabel4.AutoSize = True
        Me.MetroLabel4.Location = New System.Drawing.Point(3, 15)
        Me.MetroLabel4.Name = "MetroLabel4"
        Me.MetroLabel4.Size = New System.Drawing.Size(81, 19)
        Me.MetroLabel4.TabIndex = 5
        Me.MetroLabel4.Text = "Servidor Sql"
        '
        'TxtVelvovexCatalog
        '
        Me.TxtVelvovexCatalog.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.TxtVelvovexCatalog.CustomButton.Image = Nothing
        Me.TxtVelvovexCatalog.CustomButton.Location = New System.Drawing.Point(284, 1)
        Me.TxtVelvovexCatalog.CustomButton.Name = ""
        Me.TxtVelvovexCatalog.CustomButton.Size = New System.Drawing.Size(27, 27)
        Me.TxtVelvovexCatalog.CustomButton.Style = MetroFramework.MetroColorStyle.Blue
        Me.TxtVelvovexCatalog.CustomButton.TabIndex = 1
        Me.TxtVelvovexCatalog.CustomButton.Theme = MetroFramework.MetroThemeStyle.Light
        Me.TxtVelvovexCatalog.CustomButton.UseSelectable = True
        Me.TxtVelvovexCatalog.CustomButton.Visible = False
        Me.TxtVelvovexCatalog.Lines = New String() {"Velvovex"}
        Me.TxtVelvovexCatalog.Location = New System.Drawing.Point(3, 94)
        Me.TxtVelvovexCatalog.MaxLength = 32767
        Me.TxtVelvovexCatalog.Name = "TxtVelvovexCatalog"
        Me.TxtVelvovexCatalog.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtVelvovexCatalog.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TxtVelvovexCatalog.SelectedText = ""
        Me.TxtVelvovexCatalog.SelectionLength = 0
        Me.TxtVelvovexCatalog.SelectionStart = 0
        Me.TxtVelvovexCatalog.ShortcutsEnabled = True
        Me.TxtVelvovexCatalog.Size = New System.Drawing.Size(312, 29)
        Me.TxtVelvovexCatalog.TabIndex = 6
        Me.TxtVelvovexCatalog.Text = "Velvovex"
        Me.TxtVelvovexCatalog.UseSelectable = True
        Me.TxtVelvovexCatalog.WaterMarkColor = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.TxtVelvovexCatalog.WaterMarkFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Pixel)
        '
        'MetroLabel5
        '
        Me.MetroLabel5.AutoSize = True
        Me.MetroLabel5.Location = New System.Drawing.Point(37, 76)
        Me.MetroLabel5.Name = "MetroLabel5"
        Me.MetroLabel5.Size = New System.Drawing.Size(61, 19)
        Me.MetroLabel5.TabIndex = 5
        Me.MetroLabel5.Text = " CyriNex"
        '
        'MetroLabel6
        '
        Me.MetroLabel6.AutoSize = True
        Me.MetroLabel6.Location = New System.Drawing.Point(387, 76)
        Me.MetroLabel6.Name = "MetroLabel6"
        Me.MetroLabel6.Size = New System.Drawing.Size(64, 19)
        Me.MetroLabel6.TabIndex = 5
        Me.MetroLabel6.Text = "Velvovex"
        '
        'AppExternalCfg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(715, 354)
        Me.Controls.Add(Me.pVelvovex)
        Me.Controls.Add(Me.pCyriNex)
        Me.Controls.Add(Me.MetroButton1)
        Me.Controls.Add(Me.MetroLabel6)
        Me.Controls.Add(Me.MetroLabel5)
        Me.Name = "AppExternalCfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Configurar conexiones externas"
        Me.pCyriNex.ResumeLayout(False)
        Me.pCyriNex.PerformLayout()
        Me.pVelvovex.ResumeLayout(False)
        Me.pVelvovex.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MetroButton1 As MetroFramework.Controls.MetroButton
    Friend WithEvents MetroLabel2 As MetroFramework.Controls.MetroLabel
    Friend WithEvents TxtCyriNexCatalog As MetroFramework.Controls.MetroTextBox
    Friend WithEvents MetroLabel1 As MetroFramework.Controls.MetroLabel
    Friend WithEvents TxtCyriNexServer As MetroFramework.Controls.MetroTextBox
    Friend WithEvents pCyriNex As MetroFramework.Controls.MetroPanel
    Friend WithEvents pVelvovex As MetroFramework.Controls.MetroPanel
    Friend WithEvents TxtVelvovexServer As MetroFramework.Controls.MetroTextBox
    Friend WithEvents MetroLabel3 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel4 As MetroFramework.Controls.MetroLabel
    Friend WithEvents TxtVelvovexCatalog As MetroFramework.Controls.MetroTextBox
    Friend WithEvents MetroLabel5 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel6 As MetroFramework.Controls.MetroLabel

End Class
