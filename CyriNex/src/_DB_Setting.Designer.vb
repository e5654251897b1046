<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _DB_Setting
    Inherits QuaneDex.ET_F_DBSettings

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
        Dim _ET_UsrCfg2 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.CmdFindServer = New TormeLio.ET_C_Button()
        Me.LoadingCircle1 = New MRG.Controls.UI.LoadingCircle()
        Me.SuspendLayout()
        '
        'cmd_Ok
        '
        Me.cmd_Ok.Location = New System.Drawing.Point(42, 335)
        '
        'cmd_Cancel
        '
        Me.cmd_Cancel.Location = New System.Drawing.Point(336, 335)
        '
        'CboServidor
        '
        Me.CboServidor.Size = New System.Drawing.Size(393, 21)
        '
        'CmdFindServer
        '
        Me.CmdFindServer.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdFindServer.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdFindServer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdFindServer.Location = New System.Drawing.Point(545, 181)
        Me.CmdFindServer.Name = "CmdFindServer"
        Me.CmdFindServer.P_Cancel = False
        Me.CmdFindServer.P_Enabled = True
        Me.CmdFindServer.P_Image = Nothing
        Me.CmdFindServer.P_ImageIndex = 0
        Me.CmdFindServer.P_ImageNative = Nothing
        Me.CmdFindServer.P_TabStop = False
        Me.CmdFindServer.P_Text = "..."
        Me.CmdFindServer.Size = New System.Drawing.Size(31, 22)
        Me.CmdFindServer.TabIndex = 15
        Me.CmdFindServer.TabStop = False
        '
        'LoadingCircle1
        '
        Me.LoadingCircle1.Active = False
        Me.LoadingCircle1.Color = System.Drawing.Color.DimGray
        Me.LoadingCircle1.InnerCircleRadius = 5
        Me.LoadingCircle1.Location = New System.Drawing.Point(548, 131)
        Me.LoadingCircle1.Name = "LoadingCircle1"
        Me.LoadingCircle1.NumberSpoke = 12
        Me.LoadingCircle1.OuterCircleRadius = 11
        Me.LoadingCircle1.RotationSpeed = 100
        Me.LoadingCircle1.Size = New System.Drawing.Size(31, 25)
        Me.LoadingCircle1.SpokeThickness = 2
        Me.LoadingCircle1.StylePreset = MRG.Controls.UI.LoadingCircle.StylePresets.MacOSX
        Me.LoadingCircle1.TabIndex = 17
        Me.LoadingCircle1.Visible = False
        '
        '_DB_Setting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(601, 369)
        Me.Controls.Add(Me.LoadingCircle1)
        Me.Controls.Add(Me.CmdFindServer)
        Me.Name = "_DB_Setting"
        _ET_UsrCfg2.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        _ET_UsrCfg2.P_ColorBCDis = System.Drawing.Color.White
        _ET_UsrCfg2.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        _ET_UsrCfg2.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        _ET_UsrCfg2.P_ColorBCMan = System.Drawing.Color.White
        _ET_UsrCfg2.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        _ET_UsrCfg2.P_ColorBCTxt = System.Drawing.Color.White
        _ET_UsrCfg2.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        _ET_UsrCfg2.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        _ET_UsrCfg2.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        _ET_UsrCfg2.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        _ET_UsrCfg2.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        _ET_UsrCfg2.P_Data = Nothing
        _ET_UsrCfg2.P_FlatComboBox = False
        _ET_UsrCfg2.P_FlatComboBoxBackColor = System.Drawing.Color.White
        _ET_UsrCfg2.P_UsrFullName = Nothing
        _ET_UsrCfg2.P_UsrId = 0
        _ET_UsrCfg2.P_UsrName = Nothing
        Me.P_UsrCgf = _ET_UsrCfg2
        Me.Text = "Propiedades de la conexión a la base de datos"
        Me.Controls.SetChildIndex(Me.LblConexion, 0)
        Me.Controls.SetChildIndex(Me.CboConexiones, 0)
        Me.Controls.SetChildIndex(Me.ET_C_Label1, 0)
        Me.Controls.SetChildIndex(Me.ET_C_Label2, 0)
        Me.Controls.SetChildIndex(Me.txt_Error, 0)
        Me.Controls.SetChildIndex(Me.LblServidor, 0)
        Me.Controls.SetChildIndex(Me.ET_C_Label4, 0)
        Me.Controls.SetChildIndex(Me.ET_C_Label5, 0)
        Me.Controls.SetChildIndex(Me.ET_C_Label6, 0)
        Me.Controls.SetChildIndex(Me.cmd_Ok, 0)
        Me.Controls.SetChildIndex(Me.cmd_Cancel, 0)
        Me.Controls.SetChildIndex(Me.chk_Save, 0)
        Me.Controls.SetChildIndex(Me.CboServidor, 0)
        Me.Controls.SetChildIndex(Me.CboBaseDatos, 0)
        Me.Controls.SetChildIndex(Me.txt_Usuario, 0)
        Me.Controls.SetChildIndex(Me.txt_Password, 0)
        Me.Controls.SetChildIndex(Me.chk_IntegratedSecurity, 0)
        Me.Controls.SetChildIndex(Me.CmdFindServer, 0)
        Me.Controls.SetChildIndex(Me.LoadingCircle1, 0)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CmdFindServer As TormeLio.ET_C_Button
    Friend WithEvents LoadingCircle1 As MRG.Controls.UI.LoadingCircle
End Class
