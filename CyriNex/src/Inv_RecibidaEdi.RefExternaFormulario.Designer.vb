Partial Class Inv_RecibidaEdi
    Inherits QuaneDex.ET_F_Edit

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim ET_Properties3 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        '
        'TxtFacturaNumeroFin
        '
        Me.TxtFacturaNumeroFin.P_CurrentValue = Nothing
        Me.TxtFacturaNumeroFin.P_DBField = "ifr_numend"
        Me.TxtFacturaNumeroFin.P_DBFieldType = 0
        Me.TxtFacturaNumeroFin.P_DBId = 0
        Me.TxtFacturaNumeroFin.P_DbTable = Nothing
        Me.TxtFacturaNumeroFin.P_Decimals = CType(2, Short)
        Me.TxtFacturaNumeroFin.P_DefaultValue = Nothing
        Me.TxtFacturaNumeroFin.P_Enabled = True
        Me.TxtFacturaNumeroFin.P_Format = CType(1, Short)
        Me.TxtFacturaNumeroFin.P_IgnoreUpdates = False
        Me.TxtFacturaNumeroFin.P_IgnoreValidation = False
        Me.TxtFacturaNumeroFin.P_InitialValue = Nothing
        Me.TxtFacturaNumeroFin.P_LanguageId = 0
        Me.TxtFacturaNumeroFin.P_MaxLength = 60
        Me.TxtFacturaNumeroFin.P_NoSaveIfEmpty = False
        Me.TxtFacturaNumeroFin.P_NoSaveIfEmptyCaption = "Número de factura Fin"
        Me.TxtFacturaNumeroFin.P_NotifyErrors = True
        Me.TxtFacturaNumeroFin.P_Readonly = False
        Me.TxtFacturaNumeroFin.P_SecurityId = 0
        Me.TxtFacturaNumeroFin.P_SetCaption = True
        Me.TxtFacturaNumeroFin.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFacturaNumeroFin.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFacturaNumeroFin.P_ValidOk = False
        Me.TxtFacturaNumeroFin.Size = New System.Drawing.Size(239, 20)
        Me.TxtFacturaNumeroFin.TabIndex = 17
        '
        'LblFacturaNumeroFin
        '
        Me.LblFacturaNumeroFin.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblFacturaNumeroFin.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFacturaNumeroFin.Location = New System.Drawing.Point(746, 157)
        Me.LblFacturaNumeroFin.Name = "LblFacturaNumeroFin"
        Me.LblFacturaNumeroFin.P_AsocitedChk = False
        Me.LblFacturaNumeroFin.P_CurrentValue = Nothing
        Me.LblFacturaNumeroFin.P_DBField = Nothing
        Me.LblFacturaNumeroFin.P_DBFieldType = 0
        Me.LblFacturaNumeroFin.P_DBId = 0
        Me.LblFacturaNumeroFin.P_DbTable = Nothing
        Me.LblFacturaNumeroFin.P_DefaultValue = Nothing
        Me.LblFacturaNumeroFin.P_Enabled = True
        Me.LblFacturaNumeroFin.P_IgnoreUpdates = False
        Me.LblFacturaNumeroFin.P_IgnoreValidation = False
        Me.LblFacturaNumeroFin.P_InitialValue = Nothing
        Me.LblFacturaNumeroFin.P_LanguageId = 0
        Me.LblFacturaNumeroFin.P_MaxLength = 0
        Me.LblFacturaNumeroFin.P_NoSaveIfEmpty = False
        Me.LblFacturaNumeroFin.P_NoSaveIfEmptyCaption = Nothing
        Me.LblFacturaNumeroFin.P_NotifyErrors = True
        Me.LblFacturaNumeroFin.P_SecurityId = 0
        Me.LblFacturaNumeroFin.P_SetCaption = False
        Me.LblFacturaNumeroFin.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblFacturaNumeroFin.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblFacturaNumeroFin.P_Text = "Número Factura Fin"
        Me.LblFacturaNumeroFin.P_Transparent = False
        Me.LblFacturaNumeroFin.P_ValidOk = False
        Me.LblFacturaNumeroFin.Size = New System.Drawing.Size(174, 16)
        Me.LblFacturaNumeroFin.TabIndex = 999
        Me.LblFacturaNumeroFin.TabStop = False
        '
        'TxtRefExterna
        '
        Me.TxtRefExterna.BackColor = System.Drawing.Color.White
        Me.TxtRefExterna.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRefExterna.Location = New System.Drawing.Point(592, 76)
        Me.TxtRefExterna.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtRefExterna.Name = "TxtRefExterna"
        Me.TxtRefExterna.P_AllowDuplicates = True
        Me.TxtRefExterna.P_AllowedChars = Nothing
        Me.TxtRefExterna.P_AsocitedChk = False
        Me.TxtRefExterna.P_CleanValue = CType(0, Short)
        Me.TxtRefExterna.P_CurrentValue = Nothing
        Me.TxtRefExterna.P_DBField = "ifr_refext"
        Me.TxtRefExterna.P_DBFieldType = 0
        Me.TxtRefExterna.P_DBId = 0
        Me.TxtRefExterna.P_DbTable = Nothing
        Me.TxtRefExterna.P_Decimals = CType(0, Short)
        Me.TxtRefExterna.P_DefaultValue = ""
        Me.TxtRefExterna.P_Enabled = True
        Me.TxtRefExterna.P_Format = CType(1, Short)
        Me.TxtRefExterna.P_IgnoreUpdates = False
        Me.TxtRefExterna.P_IgnoreValidation = False
        Me.TxtRefExterna.P_InitialValue = Nothing
        Me.TxtRefExterna.P_LanguageId = 0
        Me.TxtRefExterna.P_MaxLength = 9
        Me.TxtRefExterna.P_NoSaveIfEmpty = False
        Me.TxtRefExterna.P_NoSaveIfEmptyCaption = ""
        Me.TxtRefExterna.P_NotifyErrors = True
        Me.TxtRefExterna.P_Readonly = False
        Me.TxtRefExterna.P_SecurityId = 0
        Me.TxtRefExterna.P_SetCaption = False
        Me.TxtRefExterna.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtRefExterna.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtRefExterna.P_ValidOk = False
        Me.TxtRefExterna.Size = New System.Drawing.Size(185, 20)
        Me.TxtRefExterna.TabIndex = 1000
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.Location = New System.Drawing.Point(592, 57)
        Me.ET_C_Label1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ET_C_Label1.Name = "ET_C_Label1"
        Me.ET_C_Label1.P_AsocitedChk = False
        Me.ET_C_Label1.P_CurrentValue = Nothing
        Me.ET_C_Label1.P_DBField = Nothing
        Me.ET_C_Label1.P_DBFieldType = 0
        Me.ET_C_Label1.P_DBId = 0
        Me.ET_C_Label1.P_DbTable = Nothing
        Me.ET_C_Label1.P_DefaultValue = Nothing
        Me.ET_C_Label1.P_Enabled = True
        Me.ET_C_Label1.P_IgnoreUpdates = False
        Me.ET_C_Label1.P_IgnoreValidation = False
        Me.ET_C_Label1.P_InitialValue = Nothing
        Me.ET_C_Label1.P_LanguageId = 0
        Me.ET_C_Label1.P_MaxLength = 0
        Me.ET_C_Label1.P_NoSaveIfEmpty = False
        Me.ET_C_Label1.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label1.P_NotifyErrors = True
        Me.ET_C_Label1.P_SecurityId = 0
        Me.ET_C_Label1.P_SetCaption = False
        Me.ET_C_Label1.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label1.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label1.P_Text = "Ref. Externa"
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(122, 16)
        Me.ET_C_Label1.TabIndex = 999
        Me.ET_C_Label1.TabStop = False
        '
        'ChkRegPrevioGGEEoREDEMEoCompetencia
        '
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.Location = New System.Drawing.Point(486, 434)
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.Name = "ChkRegPrevioGGEEoREDEMEoCompetencia"
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_AsocitedChk = False
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_CurrentValue = CType(0, Short)
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_DBField = "ifr_ggered"
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_DBFieldType = 0
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_DBId = 0
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_DbTable = Nothing
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_DefaultValue = CType(0, Short)
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_Enabled = True
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_IgnoreUpdates = False
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_IgnoreValidation = False
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_InitialValue = CType(0, Short)
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_LanguageId = 0
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_MaxLength = 0
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_NoSaveIfEmpty = False
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_NoSaveIfEmptyCaption = Nothing
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_NotifyErrors = True
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_SecurityId = 0
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_SetCaption = False
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_Text = "Reg. Previo GGEE o REDEME o Competencia "
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_Transparent = False
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.P_ValidOk = False
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.Size = New System.Drawing.Size(283, 18)
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia.TabIndex = 1003
        '
        'ChkFacturaSimplificadaArticulos72_73
        '
        Me.ChkFacturaSimplificadaArticulos72_73.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkFacturaSimplificadaArticulos72_73.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkFacturaSimplificadaArticulos72_73.Location = New System.Drawing.Point(486, 418)
        Me.ChkFacturaSimplificadaArticulos72_73.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkFacturaSimplificadaArticulos72_73.Name = "ChkFacturaSimplificadaArticulos72_73"
        Me.ChkFacturaSimplificadaArticulos72_73.P_AsocitedChk = False
        Me.ChkFacturaSimplificadaArticulos72_73.P_CurrentValue = CType(0, Short)
        Me.ChkFacturaSimplificadaArticulos72_73.P_DBField = "ifr_art723"
        Me.ChkFacturaSimplificadaArticulos72_73.P_DBFieldType = 0
        Me.ChkFacturaSimplificadaArticulos72_73.P_DBId = 0
        Me.ChkFacturaSimplificadaArticulos72_73.P_DbTable = Nothing
        Me.ChkFacturaSimplificadaArticulos72_73.P_DefaultValue = CType(0, Short)
        Me.ChkFacturaSimplificadaArticulos72_73.P_Enabled = True
        Me.ChkFacturaSimplificadaArticulos72_73.P_IgnoreUpdates = False
        Me.ChkFacturaSimplificadaArticulos72_73.P_IgnoreValidation = False
        Me.ChkFacturaSimplificadaArticulos72_73.P_InitialValue = CType(0, Short)
        Me.ChkFacturaSimplificadaArticulos72_73.P_LanguageId = 0
        Me.ChkFacturaSimplificadaArticulos72_73.P_MaxLength = 0
        Me.ChkFacturaSimplificadaArticulos72_73.P_NoSaveIfEmpty = False
        Me.ChkFacturaSimplificadaArticulos72_73.P_NoSaveIfEmptyCaption = Nothing
        Me.ChkFacturaSimplificadaArticulos72_73.P_NotifyErrors = True
        Me.ChkFacturaSimplificadaArticulos72_73.P_SecurityId = 0
        Me.ChkFacturaSimplificadaArticulos72_73.P_SetCaption = False
        Me.ChkFacturaSimplificadaArticulos72_73.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ChkFacturaSimplificadaArticulos72_73.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ChkFacturaSimplificadaArticulos72_73.P_Text = "Factura Simplificada Articulos 7.2 7.3"
        Me.ChkFacturaSimplificadaArticulos72_73.P_Transparent = False
        Me.ChkFacturaSimplificadaArticulos72_73.P_ValidOk = False
        Me.ChkFacturaSimplificadaArticulos72_73.Size = New System.Drawing.Size(246, 17)
        Me.ChkFacturaSimplificadaArticulos72_73.TabIndex = 1002
        '
        'CmdValidaNif
        '
        Me.CmdValidaNif.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdValidaNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdValidaNif.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdValidaNif.Location = New System.Drawing.Point(475, 497)
        Me.CmdValidaNif.Name = "CmdValidaNif"
        Me.CmdValidaNif.P_Cancel = False
        Me.CmdValidaNif.P_Enabled = True
        Me.CmdValidaNif.P_Image = Nothing
        Me.CmdValidaNif.P_ImageIndex = 0
        Me.CmdValidaNif.P_ImageNative = Nothing
        Me.CmdValidaNif.P_TabStop = False
        Me.CmdValidaNif.P_Text = "Validar Nif Emisor (VIES)"
        Me.CmdValidaNif.Size = New System.Drawing.Size(172, 22)
        Me.CmdValidaNif.TabIndex = 1004
        Me.CmdValidaNif.TabStop = False
        '
        'Inv_RecibidaEdi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(993, 531)
        Me.Controls.Add(Me.CmdValidaNif)
        Me.Controls.Add(Me.ChkRegPrevioGGEEoREDEMEoCompetencia)
        Me.Controls.Add(Me.ChkFacturaSimplificadaArticulos72_73)
        Me.Controls.Add(Me.TxtRefExterna)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.Controls.Add(Me.TxtFacturaNumeroFin)
        Me.Controls.Add(Me.LblFacturaNumeroFin)
        Me.Controls.Add(Me.TxtFacturaEjercicio)
        Me.Controls.Add(Me.CboFacturaPeriodo)
        Me.Controls.Add(Me.lblClaveOp3)
        Me.Controls.Add(Me.CboClave3)
        Me.Controls.Add(Me.lblClaveOp2)
        Me.Controls.Add(Me.CboClave2)
        Me.Controls.Add(Me.ChkPendienteEnviar)
        Me.Controls.Add(Me.TxtFacturaFechaOperacion)
        Me.Controls.Add(Me.LblFacturaEjercicio)
        Me.Controls.Add(Me.LblFacturaPeriodo)
        Me.Controls.Add(Me.LblFacturaFechaOperacion)
        Me.Controls.Add(Me.lblClaveOp1)
        Me.Controls.Add(Me.CboClave1)
        Me.Controls.Add(Me.TxtFacturaFechaExpedicion)
        Me.Controls.Add(Me.LblFacturaFechaExpedicion)
        Me.Controls.Add(Me.ChkConErrores)
        Me.Controls.Add(Me.LblIncidencias)
        Me.Controls.Add(Me.TxtIncidencias)
        Me.Controls.Add(Me.TxtEmisorNif)
        Me.Controls.Add(Me.TxtFacturaNumero)
        Me.Controls.Add(Me.LblReceptorTipoDocumentoEx)
        Me.Controls.Add(Me.CboReceptorTipoDocumentoEx)
        Me.Controls.Add(Me.LblEmisorTipoDocumentoEx)
        Me.Controls.Add(Me.CboEmisorTipoDocumentoEx)
        Me.Controls.Add(Me.LblReceptorPais)
        Me.Controls.Add(Me.TxtReceptorPais)
        Me.Controls.Add(Me.LblEmisorPais)
        Me.Controls.Add(Me.TxtEmisorPais)
        Me.Controls.Add(Me.TxtFacturaConcepto)
        Me.Controls.Add(Me.LblFacturaConcepto)
        Me.Controls.Add(Me.TxtFacturaCuotaDeducible)
        Me.Controls.Add(Me.LblFacturaCuotaDeducible)
        Me.Controls.Add(Me.TxtFacturaImporte)
        Me.Controls.Add(Me.LblFacturaImporte)
        Me.Controls.Add(Me.LblFacturaTipo)
        Me.Controls.Add(Me.CboFacturaTipo)
        Me.Controls.Add(Me.TxtFacturaFecha)
        Me.Controls.Add(Me.LblFacturaFecha)
        Me.Controls.Add(Me.TxtEmisorNombre)
        Me.Controls.Add(Me.LblEmisorNombre)
        Me.Controls.Add(Me.TxtReceptorNif)
        Me.Controls.Add(Me.LblFacturaNumero)
        Me.Controls.Add(Me.LblReceptorNif)
        Me.Controls.Add(Me.LblEmisorNif)
        Me.Controls.Add(Me.ET_C_PageFrame1)
        Me.Name = "Inv_RecibidaEdi"
        Me.P_DbTable = "Inv_Recibida"
        Me.P_SecurityId = 1
        ET_Properties3.P_ColorBCBut = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_Properties3.P_ColorBCDis = System.Drawing.Color.White
        ET_Properties3.P_ColorBCFrm = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_Properties3.P_ColorBCLbl = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_Properties3.P_ColorBCMan = System.Drawing.Color.White
        ET_Properties3.P_ColorBCScr = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        ET_Properties3.P_ColorBCTxt = System.Drawing.Color.White
        ET_Properties3.P_ColorFCBut = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_Properties3.P_ColorFCDis = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        ET_Properties3.P_ColorFCLbl = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_Properties3.P_ColorFCMan = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_Properties3.P_ColorFCTxt = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        ET_Properties3.P_Data = Nothing
        ET_Properties3.P_FlatComboBox = False
        ET_Properties3.P_FlatComboBoxBackColor = System.Drawing.Color.White
        ET_Properties3.P_UsrFullName = Nothing
        ET_Properties3.P_UsrId = 0
        ET_Properties3.P_UsrName = Nothing
        Me.P_UsrCgf = ET_Properties3
        Me.Text = "Factura recibida"
        CType(Me.ET_C_PageFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ET_C_PageFrame1.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.pDua.ResumeLayout(False)
        Me.C1DockingTabPage3.ResumeLayout(False)
        Me.pRectificativa.ResumeLayout(False)
        Me.C1DockingTabPage4.ResumeLayout(False)
        Me.C1DockingTabPage5.ResumeLayout(False)
        Me.C1DockingTabPage6.ResumeLayout(False)
        Me.C1DockingTabPage7.ResumeLayout(False)
        Me.C1DockingTabPage8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
