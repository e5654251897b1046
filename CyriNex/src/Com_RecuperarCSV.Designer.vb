<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Com_RecuperarCSV
    Inherits QuaneDex.ET_F_BaseClass

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Com_RecuperarCSV))
        Dim ET_UsrCfg4 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.GrdDatos = New TormeLio.ET_C_Grid()
        Me.SuspendLayout()
        '
        'GrdDatos
        '
        Me.GrdDatos.BackColor = System.Drawing.Color.White
        Me.GrdDatos.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdDatos.Location = New System.Drawing.Point(12, 12)
        Me.GrdDatos.Name = "GrdDatos"
        Me.GrdDatos.P_AllowColDragging = True
        Me.GrdDatos.P_AllowSorting = True
        Me.GrdDatos.P_AsocitedChk = False
        Me.GrdDatos.P_AutoRefresh = True
        Me.GrdDatos.P_CurrentRow = 0
        Me.GrdDatos.P_CurrentValue = Nothing
        Me.GrdDatos.P_DBField = Nothing
        Me.GrdDatos.P_DBFieldType = CType(0, Short)
        Me.GrdDatos.P_DBId = 0
        Me.GrdDatos.P_DbTable = Nothing
        Me.GrdDatos.P_DefaultValue = Nothing
        Me.GrdDatos.P_DragDrop = CType(C1.Win.C1FlexGrid.DropModeEnum.None, C1.Win.C1FlexGrid.DropModeEnum)
        Me.GrdDatos.P_Enabled = True
        Me.GrdDatos.P_GrdColumnImages = Nothing
        Me.GrdDatos.P_GrdColumns = Nothing
        Me.GrdDatos.P_GrdColumnStyles = Nothing
        Me.GrdDatos.P_GrdColumnWidths = Nothing
        Me.GrdDatos.P_GrdFields.Add(CType(resources.GetObject("GrdDatos.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdDatos.P_GrdFields.Add(CType(resources.GetObject("GrdDatos.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdDatos.P_GrdFields.Add(CType(resources.GetObject("GrdDatos.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdDatos.P_GrdFields.Add(CType(resources.GetObject("GrdDatos.P_GrdFields3"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdDatos.P_GrdFields.Add(CType(resources.GetObject("GrdDatos.P_GrdFields4"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdDatos.P_GrdHeaders = Nothing
        Me.GrdDatos.P_GrdIdColumn = "scm_id"
        Me.GrdDatos.P_GrdImageList = Nothing
        Me.GrdDatos.P_GrdTable = Nothing
        Me.GrdDatos.P_IgnoreUpdates = False
        Me.GrdDatos.P_IgnoreValidation = False
        Me.GrdDatos.P_InitialValue = Nothing
        Me.GrdDatos.P_LanguageId = 0
        Me.GrdDatos.P_MaxLength = 0
        Me.GrdDatos.P_NoSaveIfEmpty = False
        Me.GrdDatos.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdDatos.P_NotifyErrors = True
        Me.GrdDatos.P_SecurityId = 0
        Me.GrdDatos.P_SelectedId = 0
        Me.GrdDatos.P_SetCaption = False
        Me.GrdDatos.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdDatos.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdDatos.P_ValidOk = False
        Me.GrdDatos.Size = New System.Drawing.Size(907, 396)
        Me.GrdDatos.TabIndex = 0
        '
        'Com_RecuperarCSV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(965, 420)
        Me.Controls.Add(Me.GrdDatos)
        Me.Name = "Com_RecuperarCSV"
        ET_UsrCfg4.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg4.P_ColorBCDis = System.Drawing.Color.White
        ET_UsrCfg4.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg4.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg4.P_ColorBCMan = System.Drawing.Color.White
        ET_UsrCfg4.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_UsrCfg4.P_ColorBCTxt = System.Drawing.Color.White
        ET_UsrCfg4.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg4.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        ET_UsrCfg4.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg4.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg4.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_UsrCfg4.P_Data = Nothing
        ET_UsrCfg4.P_FlatComboBox = False
        ET_UsrCfg4.P_FlatComboBoxBackColor = System.Drawing.Color.White
        ET_UsrCfg4.P_UsrFullName = Nothing
        ET_UsrCfg4.P_UsrId = 0
        ET_UsrCfg4.P_UsrName = Nothing
        Me.P_UsrCgf = ET_UsrCfg4
        Me.Text = "Recuperar CSV"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrdDatos As TormeLio.ET_C_Grid
End Class
