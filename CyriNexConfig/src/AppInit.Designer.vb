<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppInit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AppInit))
        Me.BtNewDataBase = New MetroFramework.Controls.MetroTile()
        Me.BtConfigAppLoad = New MetroFramework.Controls.MetroTile()
        Me.MetroTile1 = New MetroFramework.Controls.MetroTile()
        Me.SuspendLayout()
        '
        'BtNewDataBase
        '
        Me.BtNewDataBase.ActiveControl = Nothing
        Me.BtNewDataBase.Location = New System.Drawing.Point(23, 82)
        Me.BtNewDataBase.Name = "BtNewDataBase"
        Me.BtNewDataBase.Size = New System.Drawing.Size(368, 98)
        Me.BtNewDataBase.TabIndex = 1
        Me.BtNewDataBase.Text = "1º - Crear Nueva Base de Datos"
        Me.BtNewDataBase.UseSelectable = True
        '
        'BtConfigAppLoad
        '
        Me.BtConfigAppLoad.ActiveControl = Nothing
        Me.BtConfigAppLoad.Location = New System.Drawing.Point(23, 186)
        Me.BtConfigAppLoad.Name = "BtConfigAppLoad"
        Me.BtConfigAppLoad.Size = New System.Drawing.Size(368, 98)
        Me.BtConfigAppLoad.TabIndex = 2
        Me.BtConfigAppLoad.Text = "2º - Configurar appLoad"
        Me.BtConfigAppLoad.UseSelectable = True
        '
        'MetroTile1
        '
        Me.MetroTile1.ActiveControl = Nothing
        Me.MetroTile1.Location = New System.Drawing.Point(23, 290)
        Me.MetroTile1.Name = "MetroTile1"
        Me.MetroTile1.Size = New System.Drawing.Size(368, 98)
        Me.MetroTile1.TabIndex = 3
        Me.MetroTile1.Text = "3º - Registrar DynamiCube"
        Me.MetroTile1.UseSelectable = True
        '
        'AppInit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(444, 442)
        Me.Controls.Add(Me.MetroTile1)
        Me.Controls.Add(Me.BtConfigAppLoad)
        Me.Controls.Add(Me.BtNewDataBase)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AppInit"
        Me.Text = "Opciones de configuración de CyriNex"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtNewDataBase As MetroFramework.Controls.MetroTile
    Friend WithEvents BtConfigAppLoad As MetroFramework.Controls.MetroTile
    Friend WithEvents MetroTile1 As MetroFramework.Controls.MetroTile
End Class
