<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Com_XmlShow
    Inherits QuaneDex.ET_F_BaseClass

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
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.TxtXmlRequest = New TormeLio.ET_C_EditBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TxtXmlResponse = New TormeLio.ET_C_EditBox()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtXmlRequest
        '
        Me.TxtXmlRequest.BackColor = System.Drawing.Color.White
        Me.TxtXmlRequest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtXmlRequest.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtXmlRequest.Location = New System.Drawing.Point(0, 0)
        Me.TxtXmlRequest.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TxtXmlRequest.Name = "TxtXmlRequest"
        Me.TxtXmlRequest.P_AsocitedChk = False
        Me.TxtXmlRequest.P_CurrentValue = Nothing
        Me.TxtXmlRequest.P_DBField = Nothing
        Me.TxtXmlRequest.P_DBFieldType = CType(0, Short)
        Me.TxtXmlRequest.P_DBId = 0
        Me.TxtXmlRequest.P_DbTable = Nothing
        Me.TxtXmlRequest.P_DefaultValue = Nothing
        Me.TxtXmlRequest.P_Enabled = True
        Me.TxtXmlRequest.P_IgnoreUpdates = False
        Me.TxtXmlRequest.P_IgnoreValidation = False
        Me.TxtXmlRequest.P_InitialValue = Nothing
        Me.TxtXmlRequest.P_LanguageId = 0
        Me.TxtXmlRequest.P_MaxLength = 0
        Me.TxtXmlRequest.P_NoSaveIfEmpty = False
        Me.TxtXmlRequest.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtXmlRequest.P_NotifyErrors = True
        Me.TxtXmlRequest.P_Readonly = True
        Me.TxtXmlRequest.P_SecurityId = 0
        Me.TxtXmlRequest.P_SetCaption = False
        Me.TxtXmlRequest.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtXmlRequest.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtXmlRequest.P_ValidOk = False
        Me.TxtXmlRequest.Size = New System.Drawing.Size(919, 221)
        Me.TxtXmlRequest.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TxtXmlRequest)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TxtXmlResponse)
        Me.SplitContainer1.Size = New System.Drawing.Size(919, 443)
        Me.SplitContainer1.SplitterDistance = 221
        Me.SplitContainer1.TabIndex = 1
        '
        'TxtXmlResponse
        '
        Me.TxtXmlResponse.BackColor = System.Drawing.Color.White
        Me.TxtXmlResponse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtXmlResponse.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtXmlResponse.Location = New System.Drawing.Point(0, 0)
        Me.TxtXmlResponse.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TxtXmlResponse.Name = "TxtXmlResponse"
        Me.TxtXmlResponse.P_AsocitedChk = False
        Me.TxtXmlResponse.P_CurrentValue = Nothing
        Me.TxtXmlResponse.P_DBField = Nothing
        Me.TxtXmlResponse.P_DBFieldType = CType(0, Short)
        Me.TxtXmlResponse.P_DBId = 0
        Me.TxtXmlResponse.P_DbTable = Nothing
        Me.TxtXmlResponse.P_DefaultValue = Nothing
        Me.TxtXmlResponse.P_Enabled = True
        Me.TxtXmlResponse.P_IgnoreUpdates = False
        Me.TxtXmlResponse.P_IgnoreValidation = False
        Me.TxtXmlResponse.P_InitialValue = Nothing
        Me.TxtXmlResponse.P_LanguageId = 0
        Me.TxtXmlResponse.P_MaxLength = 0
        Me.TxtXmlResponse.P_NoSaveIfEmpty = False
        Me.TxtXmlResponse.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtXmlResponse.P_NotifyErrors = True
        Me.TxtXmlResponse.P_Readonly = True
        Me.TxtXmlResponse.P_SecurityId = 0
        Me.TxtXmlResponse.P_SetCaption = False
        Me.TxtXmlResponse.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtXmlResponse.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtXmlResponse.P_ValidOk = False
        Me.TxtXmlResponse.Size = New System.Drawing.Size(919, 218)
        Me.TxtXmlResponse.TabIndex = 1
        '
        'Com_XmlShow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(919, 443)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "Com_XmlShow"
        ET_UsrCfg1.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg1.P_ColorBCDis = System.Drawing.Color.White
        ET_UsrCfg1.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg1.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg1.P_ColorBCMan = System.Drawing.Color.White
        ET_UsrCfg1.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg1.P_ColorBCTxt = System.Drawing.Color.White
        ET_UsrCfg1.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg1.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        ET_UsrCfg1.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg1.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg1.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg1.P_Data = Nothing
        ET_UsrCfg1.P_FlatComboBox = False
        ET_UsrCfg1.P_FlatComboBoxBackColor = System.Drawing.Color.White
        ET_UsrCfg1.P_UsrFullName = Nothing
        ET_UsrCfg1.P_UsrId = 0
        ET_UsrCfg1.P_UsrName = Nothing
        Me.P_UsrCgf = ET_UsrCfg1
        Me.Text = "Xml "
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TxtXmlRequest As TormeLio.ET_C_EditBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TxtXmlResponse As TormeLio.ET_C_EditBox
End Class
