Partial Class Inv_RecibidaEdi
    Inherits QuaneDex.ET_F_Edit

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inv_RecibidaEdi))
        Me.ET_C_PageFrame1 = New TormeLio.ET_C_PageFrame()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdIvas = New TormeLio.ET_C_GridCmd()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.ET_C_Label2 = New TormeLio.ET_C_Label()
        Me.pDua = New System.Windows.Forms.Panel()
        Me.TxtDuaNumero = New TormeLio.ET_C_TextBox()
        Me.LblDuaNumero = New TormeLio.ET_C_Label()
        Me.TxtDuaFecha = New TormeLio.ET_C_Date()
        Me.LblDuaFecha = New TormeLio.ET_C_Label()
        Me.C1DockingTabPage3 = New C1.Win.C1Command.C1DockingTabPage()
        Me.LblRectificativaCaption = New TormeLio.ET_C_Label()
        Me.pRectificativa = New System.Windows.Forms.Panel()
        Me.GrdRectificativaNumeros = New TormeLio.ET_C_GridCmd()
        Me.LblRectificativaTipo = New TormeLio.ET_C_Label()
        Me.CboRectificativaTipo = New TormeLio.ET_C_CboDb()
        Me.TxtRectificativaCuotaRecargo = New TormeLio.ET_C_TextBox()
        Me.ET_C_Label3 = New TormeLio.ET_C_Label()
        Me.TxtRectificativaCuota = New TormeLio.ET_C_TextBox()
        Me.LblRectificativaCuota = New TormeLio.ET_C_Label()
        Me.TxtRectificativaBase = New TormeLio.ET_C_TextBox()
        Me.LblRectificativaBase = New TormeLio.ET_C_Label()
        Me.C1DockingTabPage4 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdAgrupadas = New TormeLio.ET_C_GridCmd()
        Me.C1DockingTabPage5 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdPagos = New TormeLio.ET_C_GridCmd()
        Me.C1DockingTabPage6 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdBienInversion = New TormeLio.ET_C_GridCmd()
        Me.C1DockingTabPage7 = New C1.Win.C1Command.C1DockingTabPage()
        Me.TxtEntidadSucedidaNombre = New TormeLio.ET_C_TextBox()
        Me.LblEntidadSucedidaNif = New TormeLio.ET_C_Label()
        Me.LblEntidadSucedidaNombre = New TormeLio.ET_C_Label()
        Me.TxtEntidadSucedidaNif = New TormeLio.ET_C_TextBox()
        Me.C1DockingTabPage8 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdComm = New TormeLio.ET_C_GridCmd()
        Me.LblEmisorNif = New TormeLio.ET_C_Label()
        Me.TxtReceptorNif = New TormeLio.ET_C_TextBox()
        Me.LblReceptorNif = New TormeLio.ET_C_Label()
        Me.TxtEmisorNombre = New TormeLio.ET_C_TextBox()
        Me.LblEmisorNombre = New TormeLio.ET_C_Label()
        Me.LblFacturaFecha = New TormeLio.ET_C_Label()
        Me.TxtFacturaFecha = New TormeLio.ET_C_Date()
        Me.CboFacturaTipo = New TormeLio.ET_C_CboDb()
        Me.LblFacturaTipo = New TormeLio.ET_C_Label()
        Me.LblFacturaImporte = New TormeLio.ET_C_Label()
        Me.TxtFacturaImporte = New TormeLio.ET_C_TextBox()
        Me.TxtFacturaConcepto = New TormeLio.ET_C_TextBox()
        Me.LblFacturaConcepto = New TormeLio.ET_C_Label()
        Me.TxtEmisorPais = New TormeLio.ET_C_DBTextBoxExtended()
        Me.LblEmisorPais = New TormeLio.ET_C_Label()
        Me.LblReceptorPais = New TormeLio.ET_C_Label()
        Me.TxtReceptorPais = New TormeLio.ET_C_DBTextBoxExtended()
        Me.LblEmisorTipoDocumentoEx = New TormeLio.ET_C_Label()
        Me.CboEmisorTipoDocumentoEx = New TormeLio.ET_C_CboDb()
        Me.LblReceptorTipoDocumentoEx = New TormeLio.ET_C_Label()
        Me.CboReceptorTipoDocumentoEx = New TormeLio.ET_C_CboDb()
        Me.TxtEmisorNif = New TormeLio.ET_C_TextBox()
        Me.TxtIncidencias = New TormeLio.ET_C_EditBox()
        Me.LblIncidencias = New TormeLio.ET_C_Label()
        Me.ChkConErrores = New TormeLio.ET_C_CheckBox()
        Me.TxtFacturaFechaExpedicion = New TormeLio.ET_C_Date()
        Me.LblFacturaFechaExpedicion = New TormeLio.ET_C_Label()
        Me.lblClaveOp1 = New TormeLio.ET_C_Label()
        Me.CboClave1 = New TormeLio.ET_C_CboDb()
        Me.TxtFacturaFechaOperacion = New TormeLio.ET_C_Date()
        Me.LblFacturaFechaOperacion = New TormeLio.ET_C_Label()
        Me.ChkPendienteEnviar = New TormeLio.ET_C_CheckBox()
        Me.LblFacturaCuotaDeducible = New TormeLio.ET_C_Label()
        Me.TxtFacturaCuotaDeducible = New TormeLio.ET_C_TextBox()
        Me.LblFacturaNumero = New TormeLio.ET_C_Label()
        Me.TxtFacturaNumero = New TormeLio.ET_C_TextBox()
        Me.lblClaveOp2 = New TormeLio.ET_C_Label()
        Me.CboClave2 = New TormeLio.ET_C_CboDb()
        Me.lblClaveOp3 = New TormeLio.ET_C_Label()
        Me.CboClave3 = New TormeLio.ET_C_CboDb()
        Me.CboFacturaPeriodo = New TormeLio.ET_C_CboTab()
        Me.TxtFacturaEjercicio = New TormeLio.ET_C_TextBox()
        Me.LblFacturaPeriodo = New TormeLio.ET_C_Label()
        Me.LblFacturaEjercicio = New TormeLio.ET_C_Label()
        Me.TxtFacturaNumeroFin = New TormeLio.ET_C_TextBox()
        Me.LblFacturaNumeroFin = New TormeLio.ET_C_Label()
        Me.TxtRefExterna = New TormeLio.ET_C_TextBox()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia = New TormeLio.ET_C_CheckBox()
        Me.ChkFacturaSimplificadaArticulos72_73 = New TormeLio.ET_C_CheckBox()
        Me.CmdValidaNif = New TormeLio.ET_C_Button()
        CType(Me.ET_C_PageFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ET_C_PageFrame1.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.C1DockingTabPage2.SuspendLayout()
        Me.pDua.SuspendLayout()
        Me.C1DockingTabPage3.SuspendLayout()
        Me.pRectificativa.SuspendLayout()
        Me.C1DockingTabPage4.SuspendLayout()
        Me.C1DockingTabPage5.SuspendLayout()
        Me.C1DockingTabPage6.SuspendLayout()
        Me.C1DockingTabPage7.SuspendLayout()
        Me.C1DockingTabPage8.SuspendLayout()
        Me.SuspendLayout()
        '
        'ET_C_PageFrame1
        '
        Me.ET_C_PageFrame1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage1)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage2)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage3)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage4)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage5)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage6)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage7)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage8)
        Me.ET_C_PageFrame1.Location = New System.Drawing.Point(8, 248)
        Me.ET_C_PageFrame1.Name = "ET_C_PageFrame1"
        Me.ET_C_PageFrame1.SelectedIndex = 7
        Me.ET_C_PageFrame1.Size = New System.Drawing.Size(973, 159)
        Me.ET_C_PageFrame1.TabIndex = 99
        Me.ET_C_PageFrame1.TabsSpacing = 5
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.GrdIvas)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(973, 135)
        Me.C1DockingTabPage1.TabIndex = 100
        Me.C1DockingTabPage1.Text = "Iva"
        '
        'GrdIvas
        '
        Me.GrdIvas.BackColor = System.Drawing.Color.White
        Me.GrdIvas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdIvas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdIvas.Location = New System.Drawing.Point(0, 0)
        Me.GrdIvas.Name = "GrdIvas"
        Me.GrdIvas.P_AllowColDragging = True
        Me.GrdIvas.P_AllowSorting = True
        Me.GrdIvas.P_AsocitedChk = False
        Me.GrdIvas.P_AutoRefresh = True
        Me.GrdIvas.P_CurrentRow = 0
        Me.GrdIvas.P_CurrentValue = Nothing
        Me.GrdIvas.P_DBField = Nothing
        Me.GrdIvas.P_DBFieldType = 0
        Me.GrdIvas.P_DBGrdTableTransac = "Inv_RecibidaIva"
        Me.GrdIvas.P_DBId = 0
        Me.GrdIvas.P_DbTable = Nothing
        Me.GrdIvas.P_DefaultValue = Nothing
        Me.GrdIvas.P_EditForm = "Inv_RecibidaIvaEdi"
        Me.GrdIvas.P_EditFormAssembly = Nothing
        Me.GrdIvas.P_EditFormParameters = Nothing
        Me.GrdIvas.P_Enabled = True
        Me.GrdIvas.P_EnabledDelete = True
        Me.GrdIvas.P_EnabledNew = True
        Me.GrdIvas.P_EnabledOpen = True
        Me.GrdIvas.P_GrdCaption = Nothing
        Me.GrdIvas.P_GrdColumnImages = Nothing
        Me.GrdIvas.P_GrdColumns = Nothing
        Me.GrdIvas.P_GrdColumnStyles = Nothing
        Me.GrdIvas.P_GrdColumnWidths = Nothing
        Me.GrdIvas.P_GrdFields.Add(CType(resources.GetObject("GrdIvas.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdIvas.P_GrdFields.Add(CType(resources.GetObject("GrdIvas.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdIvas.P_GrdFields.Add(CType(resources.GetObject("GrdIvas.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdIvas.P_GrdFields.Add(CType(resources.GetObject("GrdIvas.P_GrdFields3"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdIvas.P_GrdHeaders = Nothing
        Me.GrdIvas.P_GrdIdColumn = "irv_id"
        Me.GrdIvas.P_GrdImageList = Nothing
        Me.GrdIvas.P_GrdTable = ""
        Me.GrdIvas.P_IgnoreUpdates = False
        Me.GrdIvas.P_IgnoreValidation = False
        Me.GrdIvas.P_InitialValue = Nothing
        Me.GrdIvas.P_LanguageId = 0
        Me.GrdIvas.P_MaxLength = 0
        Me.GrdIvas.P_NoSaveIfEmpty = False
        Me.GrdIvas.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdIvas.P_NotifyErrors = True
        Me.GrdIvas.P_OkToDelete = False
        Me.GrdIvas.P_OkToNew = False
        Me.GrdIvas.P_OkToOpen = False
        Me.GrdIvas.P_SecurityId = 0
        Me.GrdIvas.P_SelectedId = 0
        Me.GrdIvas.P_SetCaption = False
        Me.GrdIvas.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdIvas.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdIvas.P_ValidOk = False
        Me.GrdIvas.Size = New System.Drawing.Size(973, 135)
        Me.GrdIvas.TabIndex = 110
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Controls.Add(Me.ET_C_Label2)
        Me.C1DockingTabPage2.Controls.Add(Me.pDua)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(973, 135)
        Me.C1DockingTabPage2.TabIndex = 101
        Me.C1DockingTabPage2.Text = "DUA"
        '
        'ET_C_Label2
        '
        Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label2.Location = New System.Drawing.Point(18, 14)
        Me.ET_C_Label2.Name = "ET_C_Label2"
        Me.ET_C_Label2.P_AsocitedChk = False
        Me.ET_C_Label2.P_CurrentValue = Nothing
        Me.ET_C_Label2.P_DBField = Nothing
        Me.ET_C_Label2.P_DBFieldType = 0
        Me.ET_C_Label2.P_DBId = 0
        Me.ET_C_Label2.P_DbTable = Nothing
        Me.ET_C_Label2.P_DefaultValue = Nothing
        Me.ET_C_Label2.P_Enabled = True
        Me.ET_C_Label2.P_IgnoreUpdates = False
        Me.ET_C_Label2.P_IgnoreValidation = False
        Me.ET_C_Label2.P_InitialValue = Nothing
        Me.ET_C_Label2.P_LanguageId = 0
        Me.ET_C_Label2.P_MaxLength = 0
        Me.ET_C_Label2.P_NoSaveIfEmpty = False
        Me.ET_C_Label2.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label2.P_NotifyErrors = True
        Me.ET_C_Label2.P_SecurityId = 0
        Me.ET_C_Label2.P_SetCaption = False
        Me.ET_C_Label2.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label2.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label2.P_Text = " DUA "
        Me.ET_C_Label2.P_Transparent = False
        Me.ET_C_Label2.P_ValidOk = False
        Me.ET_C_Label2.Size = New System.Drawing.Size(37, 16)
        Me.ET_C_Label2.TabIndex = 999
        Me.ET_C_Label2.TabStop = False
        '
        'pDua
        '
        Me.pDua.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pDua.Controls.Add(Me.TxtDuaNumero)
        Me.pDua.Controls.Add(Me.LblDuaNumero)
        Me.pDua.Controls.Add(Me.TxtDuaFecha)
        Me.pDua.Controls.Add(Me.LblDuaFecha)
        Me.pDua.Location = New System.Drawing.Point(7, 21)
        Me.pDua.Name = "pDua"
        Me.pDua.Size = New System.Drawing.Size(397, 71)
        Me.pDua.TabIndex = 44
        '
        'TxtDuaNumero
        '
        Me.TxtDuaNumero.BackColor = System.Drawing.Color.White
        Me.TxtDuaNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDuaNumero.Location = New System.Drawing.Point(89, 37)
        Me.TxtDuaNumero.Name = "TxtDuaNumero"
        Me.TxtDuaNumero.P_AllowDuplicates = True
        Me.TxtDuaNumero.P_AllowedChars = Nothing
        Me.TxtDuaNumero.P_AsocitedChk = False
        Me.TxtDuaNumero.P_CleanValue = 0
        Me.TxtDuaNumero.P_CurrentValue = Nothing
        Me.TxtDuaNumero.P_DBField = ""
        Me.TxtDuaNumero.P_DBFieldType = 0
        Me.TxtDuaNumero.P_DBId = 0
        Me.TxtDuaNumero.P_DbTable = Nothing
        Me.TxtDuaNumero.P_Decimals = 0
        Me.TxtDuaNumero.P_DefaultValue = ""
        Me.TxtDuaNumero.P_Enabled = False
        Me.TxtDuaNumero.P_Format = CType(0, Short)
        Me.TxtDuaNumero.P_IgnoreUpdates = False
        Me.TxtDuaNumero.P_IgnoreValidation = False
        Me.TxtDuaNumero.P_InitialValue = Nothing
        Me.TxtDuaNumero.P_LanguageId = 0
        Me.TxtDuaNumero.P_MaxLength = 40
        Me.TxtDuaNumero.P_NoSaveIfEmpty = False
        Me.TxtDuaNumero.P_NoSaveIfEmptyCaption = "DUA - Número"
        Me.TxtDuaNumero.P_NotifyErrors = True
        Me.TxtDuaNumero.P_Readonly = False
        Me.TxtDuaNumero.P_SecurityId = 0
        Me.TxtDuaNumero.P_SetCaption = False
        Me.TxtDuaNumero.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtDuaNumero.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtDuaNumero.P_ValidOk = False
        Me.TxtDuaNumero.Size = New System.Drawing.Size(249, 20)
        Me.TxtDuaNumero.TabIndex = 112
        Me.TxtDuaNumero.TabStop = False
        '
        'LblDuaNumero
        '
        Me.LblDuaNumero.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblDuaNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDuaNumero.Location = New System.Drawing.Point(17, 41)
        Me.LblDuaNumero.Name = "LblDuaNumero"
        Me.LblDuaNumero.P_AsocitedChk = False
        Me.LblDuaNumero.P_CurrentValue = Nothing
        Me.LblDuaNumero.P_DBField = Nothing
        Me.LblDuaNumero.P_DBFieldType = 0
        Me.LblDuaNumero.P_DBId = 0
        Me.LblDuaNumero.P_DbTable = Nothing
        Me.LblDuaNumero.P_DefaultValue = Nothing
        Me.LblDuaNumero.P_Enabled = True
        Me.LblDuaNumero.P_IgnoreUpdates = False
        Me.LblDuaNumero.P_IgnoreValidation = False
        Me.LblDuaNumero.P_InitialValue = Nothing
        Me.LblDuaNumero.P_LanguageId = 0
        Me.LblDuaNumero.P_MaxLength = 0
        Me.LblDuaNumero.P_NoSaveIfEmpty = False
        Me.LblDuaNumero.P_NoSaveIfEmptyCaption = Nothing
        Me.LblDuaNumero.P_NotifyErrors = True
        Me.LblDuaNumero.P_SecurityId = 0
        Me.LblDuaNumero.P_SetCaption = False
        Me.LblDuaNumero.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblDuaNumero.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblDuaNumero.P_Text = "Número"
        Me.LblDuaNumero.P_Transparent = False
        Me.LblDuaNumero.P_ValidOk = False
        Me.LblDuaNumero.Size = New System.Drawing.Size(71, 16)
        Me.LblDuaNumero.TabIndex = 999
        Me.LblDuaNumero.TabStop = False
        '
        'TxtDuaFecha
        '
        Me.TxtDuaFecha.BackColor = System.Drawing.Color.White
        Me.TxtDuaFecha.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDuaFecha.Location = New System.Drawing.Point(89, 11)
        Me.TxtDuaFecha.Name = "TxtDuaFecha"
        Me.TxtDuaFecha.P_AllowFutureDates = True
        Me.TxtDuaFecha.P_AllowPastDates = True
        Me.TxtDuaFecha.P_AsocitedChk = False
        Me.TxtDuaFecha.P_CurrentValue = New Date(CType(0, Long))
        Me.TxtDuaFecha.P_DayRangeBackward = 0
        Me.TxtDuaFecha.P_DayRangeForward = 0
        Me.TxtDuaFecha.P_DBField = ""
        Me.TxtDuaFecha.P_DBFieldType = 0
        Me.TxtDuaFecha.P_DBId = 0
        Me.TxtDuaFecha.P_DbTable = Nothing
        Me.TxtDuaFecha.P_DefaultValue = New Date(CType(0, Long))
        Me.TxtDuaFecha.P_Enabled = False
        Me.TxtDuaFecha.P_FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.TxtDuaFecha.P_IgnoreUpdates = False
        Me.TxtDuaFecha.P_IgnoreValidation = False
        Me.TxtDuaFecha.P_InitialValue = Nothing
        Me.TxtDuaFecha.P_LanguageId = 0
        Me.TxtDuaFecha.P_MaxLength = 0
        Me.TxtDuaFecha.P_NoSaveIfEmpty = False
        Me.TxtDuaFecha.P_NoSaveIfEmptyCaption = "Fecha DUA"
        Me.TxtDuaFecha.P_NotifyErrors = True
        Me.TxtDuaFecha.P_SecurityId = 0
        Me.TxtDuaFecha.P_SetCaption = False
        Me.TxtDuaFecha.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtDuaFecha.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtDuaFecha.P_StrictDayRange = False
        Me.TxtDuaFecha.P_ValidOk = False
        Me.TxtDuaFecha.Size = New System.Drawing.Size(85, 20)
        Me.TxtDuaFecha.TabIndex = 111
        Me.TxtDuaFecha.TabStop = False
        '
        'LblDuaFecha
        '
        Me.LblDuaFecha.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblDuaFecha.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDuaFecha.Location = New System.Drawing.Point(17, 15)
        Me.LblDuaFecha.Name = "LblDuaFecha"
        Me.LblDuaFecha.P_AsocitedChk = False
        Me.LblDuaFecha.P_CurrentValue = Nothing
        Me.LblDuaFecha.P_DBField = Nothing
        Me.LblDuaFecha.P_DBFieldType = 0
        Me.LblDuaFecha.P_DBId = 0
        Me.LblDuaFecha.P_DbTable = Nothing
        Me.LblDuaFecha.P_DefaultValue = Nothing
        Me.LblDuaFecha.P_Enabled = True
        Me.LblDuaFecha.P_IgnoreUpdates = False
        Me.LblDuaFecha.P_IgnoreValidation = False
        Me.LblDuaFecha.P_InitialValue = Nothing
        Me.LblDuaFecha.P_LanguageId = 0
        Me.LblDuaFecha.P_MaxLength = 0
        Me.LblDuaFecha.P_NoSaveIfEmpty = False
        Me.LblDuaFecha.P_NoSaveIfEmptyCaption = Nothing
        Me.LblDuaFecha.P_NotifyErrors = True
        Me.LblDuaFecha.P_SecurityId = 0
        Me.LblDuaFecha.P_SetCaption = False
        Me.LblDuaFecha.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblDuaFecha.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblDuaFecha.P_Text = "Fecha"
        Me.LblDuaFecha.P_Transparent = False
        Me.LblDuaFecha.P_ValidOk = False
        Me.LblDuaFecha.Size = New System.Drawing.Size(71, 16)
        Me.LblDuaFecha.TabIndex = 999
        Me.LblDuaFecha.TabStop = False
        '
        'C1DockingTabPage3
        '
        Me.C1DockingTabPage3.Controls.Add(Me.LblRectificativaCaption)
        Me.C1DockingTabPage3.Controls.Add(Me.pRectificativa)
        Me.C1DockingTabPage3.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage3.Name = "C1DockingTabPage3"
        Me.C1DockingTabPage3.Size = New System.Drawing.Size(973, 135)
        Me.C1DockingTabPage3.TabIndex = 102
        Me.C1DockingTabPage3.Text = "Rectificativa"
        '
        'LblRectificativaCaption
        '
        Me.LblRectificativaCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblRectificativaCaption.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRectificativaCaption.Location = New System.Drawing.Point(21, 8)
        Me.LblRectificativaCaption.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblRectificativaCaption.Name = "LblRectificativaCaption"
        Me.LblRectificativaCaption.P_AsocitedChk = False
        Me.LblRectificativaCaption.P_CurrentValue = Nothing
        Me.LblRectificativaCaption.P_DBField = Nothing
        Me.LblRectificativaCaption.P_DBFieldType = 0
        Me.LblRectificativaCaption.P_DBId = 0
        Me.LblRectificativaCaption.P_DbTable = Nothing
        Me.LblRectificativaCaption.P_DefaultValue = Nothing
        Me.LblRectificativaCaption.P_Enabled = True
        Me.LblRectificativaCaption.P_IgnoreUpdates = False
        Me.LblRectificativaCaption.P_IgnoreValidation = False
        Me.LblRectificativaCaption.P_InitialValue = Nothing
        Me.LblRectificativaCaption.P_LanguageId = 0
        Me.LblRectificativaCaption.P_MaxLength = 0
        Me.LblRectificativaCaption.P_NoSaveIfEmpty = False
        Me.LblRectificativaCaption.P_NoSaveIfEmptyCaption = Nothing
        Me.LblRectificativaCaption.P_NotifyErrors = True
        Me.LblRectificativaCaption.P_SecurityId = 0
        Me.LblRectificativaCaption.P_SetCaption = False
        Me.LblRectificativaCaption.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblRectificativaCaption.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblRectificativaCaption.P_Text = " Datos de rectificativa "
        Me.LblRectificativaCaption.P_Transparent = False
        Me.LblRectificativaCaption.P_ValidOk = False
        Me.LblRectificativaCaption.Size = New System.Drawing.Size(138, 16)
        Me.LblRectificativaCaption.TabIndex = 999
        Me.LblRectificativaCaption.TabStop = False
        '
        'pRectificativa
        '
        Me.pRectificativa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pRectificativa.Controls.Add(Me.GrdRectificativaNumeros)
        Me.pRectificativa.Controls.Add(Me.LblRectificativaTipo)
        Me.pRectificativa.Controls.Add(Me.CboRectificativaTipo)
        Me.pRectificativa.Controls.Add(Me.TxtRectificativaCuotaRecargo)
        Me.pRectificativa.Controls.Add(Me.ET_C_Label3)
        Me.pRectificativa.Controls.Add(Me.TxtRectificativaCuota)
        Me.pRectificativa.Controls.Add(Me.LblRectificativaCuota)
        Me.pRectificativa.Controls.Add(Me.TxtRectificativaBase)
        Me.pRectificativa.Controls.Add(Me.LblRectificativaBase)
        Me.pRectificativa.Location = New System.Drawing.Point(6, 15)
        Me.pRectificativa.Name = "pRectificativa"
        Me.pRectificativa.Size = New System.Drawing.Size(961, 112)
        Me.pRectificativa.TabIndex = 45
        Me.pRectificativa.Visible = False
        '
        'GrdRectificativaNumeros
        '
        Me.GrdRectificativaNumeros.BackColor = System.Drawing.Color.White
        Me.GrdRectificativaNumeros.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdRectificativaNumeros.Location = New System.Drawing.Point(304, 1)
        Me.GrdRectificativaNumeros.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdRectificativaNumeros.Name = "GrdRectificativaNumeros"
        Me.GrdRectificativaNumeros.P_AllowColDragging = True
        Me.GrdRectificativaNumeros.P_AllowSorting = True
        Me.GrdRectificativaNumeros.P_AsocitedChk = False
        Me.GrdRectificativaNumeros.P_AutoRefresh = True
        Me.GrdRectificativaNumeros.P_CurrentRow = 0
        Me.GrdRectificativaNumeros.P_CurrentValue = Nothing
        Me.GrdRectificativaNumeros.P_DBField = Nothing
        Me.GrdRectificativaNumeros.P_DBFieldType = 0
        Me.GrdRectificativaNumeros.P_DBGrdTableTransac = ""
        Me.GrdRectificativaNumeros.P_DBId = 0
        Me.GrdRectificativaNumeros.P_DbTable = Nothing
        Me.GrdRectificativaNumeros.P_DefaultValue = Nothing
        Me.GrdRectificativaNumeros.P_EditForm = "Inv_RecibidaRecEdi"
        Me.GrdRectificativaNumeros.P_EditFormAssembly = Nothing
        Me.GrdRectificativaNumeros.P_EditFormParameters = Nothing
        Me.GrdRectificativaNumeros.P_Enabled = True
        Me.GrdRectificativaNumeros.P_EnabledDelete = True
        Me.GrdRectificativaNumeros.P_EnabledNew = True
        Me.GrdRectificativaNumeros.P_EnabledOpen = True
        Me.GrdRectificativaNumeros.P_GrdCaption = "Facturas rectificadas"
        Me.GrdRectificativaNumeros.P_GrdColumnImages = Nothing
        Me.GrdRectificativaNumeros.P_GrdColumns = Nothing
        Me.GrdRectificativaNumeros.P_GrdColumnStyles = Nothing
        Me.GrdRectificativaNumeros.P_GrdColumnWidths = Nothing
        Me.GrdRectificativaNumeros.P_GrdFields.Add(CType(resources.GetObject("GrdRectificativaNumeros.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdRectificativaNumeros.P_GrdFields.Add(CType(resources.GetObject("GrdRectificativaNumeros.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdRectificativaNumeros.P_GrdHeaders = Nothing
        Me.GrdRectificativaNumeros.P_GrdIdColumn = "irn_id"
        Me.GrdRectificativaNumeros.P_GrdImageList = Nothing
        Me.GrdRectificativaNumeros.P_GrdTable = ""
        Me.GrdRectificativaNumeros.P_IgnoreUpdates = False
        Me.GrdRectificativaNumeros.P_IgnoreValidation = False
        Me.GrdRectificativaNumeros.P_InitialValue = Nothing
        Me.GrdRectificativaNumeros.P_LanguageId = 0
        Me.GrdRectificativaNumeros.P_MaxLength = 0
        Me.GrdRectificativaNumeros.P_NoSaveIfEmpty = False
        Me.GrdRectificativaNumeros.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdRectificativaNumeros.P_NotifyErrors = True
        Me.GrdRectificativaNumeros.P_OkToDelete = False
        Me.GrdRectificativaNumeros.P_OkToNew = False
        Me.GrdRectificativaNumeros.P_OkToOpen = False
        Me.GrdRectificativaNumeros.P_SecurityId = 0
        Me.GrdRectificativaNumeros.P_SelectedId = 0
        Me.GrdRectificativaNumeros.P_SetCaption = False
        Me.GrdRectificativaNumeros.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdRectificativaNumeros.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdRectificativaNumeros.P_ValidOk = False
        Me.GrdRectificativaNumeros.Size = New System.Drawing.Size(653, 104)
        Me.GrdRectificativaNumeros.TabIndex = 117
        '
        'LblRectificativaTipo
        '
        Me.LblRectificativaTipo.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblRectificativaTipo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRectificativaTipo.Location = New System.Drawing.Point(12, 11)
        Me.LblRectificativaTipo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblRectificativaTipo.Name = "LblRectificativaTipo"
        Me.LblRectificativaTipo.P_AsocitedChk = False
        Me.LblRectificativaTipo.P_CurrentValue = Nothing
        Me.LblRectificativaTipo.P_DBField = Nothing
        Me.LblRectificativaTipo.P_DBFieldType = 0
        Me.LblRectificativaTipo.P_DBId = 0
        Me.LblRectificativaTipo.P_DbTable = Nothing
        Me.LblRectificativaTipo.P_DefaultValue = Nothing
        Me.LblRectificativaTipo.P_Enabled = True
        Me.LblRectificativaTipo.P_IgnoreUpdates = False
        Me.LblRectificativaTipo.P_IgnoreValidation = False
        Me.LblRectificativaTipo.P_InitialValue = Nothing
        Me.LblRectificativaTipo.P_LanguageId = 0
        Me.LblRectificativaTipo.P_MaxLength = 0
        Me.LblRectificativaTipo.P_NoSaveIfEmpty = False
        Me.LblRectificativaTipo.P_NoSaveIfEmptyCaption = Nothing
        Me.LblRectificativaTipo.P_NotifyErrors = True
        Me.LblRectificativaTipo.P_SecurityId = 0
        Me.LblRectificativaTipo.P_SetCaption = False
        Me.LblRectificativaTipo.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblRectificativaTipo.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblRectificativaTipo.P_Text = "Tipo"
        Me.LblRectificativaTipo.P_Transparent = False
        Me.LblRectificativaTipo.P_ValidOk = False
        Me.LblRectificativaTipo.Size = New System.Drawing.Size(71, 16)
        Me.LblRectificativaTipo.TabIndex = 999
        Me.LblRectificativaTipo.TabStop = False
        '
        'CboRectificativaTipo
        '
        Me.CboRectificativaTipo.BackColor = System.Drawing.Color.White
        Me.CboRectificativaTipo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboRectificativaTipo.Location = New System.Drawing.Point(12, 28)
        Me.CboRectificativaTipo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CboRectificativaTipo.Name = "CboRectificativaTipo"
        Me.CboRectificativaTipo.P_AddEmptyValue = False
        Me.CboRectificativaTipo.P_AsocitedChk = False
        Me.CboRectificativaTipo.P_CurrentText = Nothing
        Me.CboRectificativaTipo.P_CurrentValue = Nothing
        Me.CboRectificativaTipo.P_DBComboTable = Nothing
        Me.CboRectificativaTipo.P_DBField = ""
        Me.CboRectificativaTipo.P_DBFieldType = 0
        Me.CboRectificativaTipo.P_DBId = 0
        Me.CboRectificativaTipo.P_DbTable = Nothing
        Me.CboRectificativaTipo.P_DefaultValue = Nothing
        Me.CboRectificativaTipo.P_Enabled = True
        Me.CboRectificativaTipo.P_IgnoreUpdates = False
        Me.CboRectificativaTipo.P_IgnoreValidation = False
        Me.CboRectificativaTipo.P_InitialValue = Nothing
        Me.CboRectificativaTipo.P_LanguageId = 0
        Me.CboRectificativaTipo.P_ManualReset = True
        Me.CboRectificativaTipo.P_MaxLength = 0
        Me.CboRectificativaTipo.P_NoSaveIfEmpty = False
        Me.CboRectificativaTipo.P_NoSaveIfEmptyCaption = "Rectificativa - Tipo"
        Me.CboRectificativaTipo.P_NotifyErrors = True
        Me.CboRectificativaTipo.P_SecurityId = 0
        Me.CboRectificativaTipo.P_SetCaption = False
        Me.CboRectificativaTipo.P_SourceOkToAdd = False
        Me.CboRectificativaTipo.P_SourceSQL = ""
        Me.CboRectificativaTipo.P_StaticBackColor = System.Drawing.Color.Empty
        Me.CboRectificativaTipo.P_StaticForeColor = System.Drawing.Color.Empty
        Me.CboRectificativaTipo.P_ValidOk = False
        Me.CboRectificativaTipo.Size = New System.Drawing.Size(131, 21)
        Me.CboRectificativaTipo.TabIndex = 113
        '
        'TxtRectificativaCuotaRecargo
        '
        Me.TxtRectificativaCuotaRecargo.BackColor = System.Drawing.Color.White
        Me.TxtRectificativaCuotaRecargo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRectificativaCuotaRecargo.Location = New System.Drawing.Point(153, 75)
        Me.TxtRectificativaCuotaRecargo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtRectificativaCuotaRecargo.Name = "TxtRectificativaCuotaRecargo"
        Me.TxtRectificativaCuotaRecargo.P_AllowDuplicates = True
        Me.TxtRectificativaCuotaRecargo.P_AllowedChars = Nothing
        Me.TxtRectificativaCuotaRecargo.P_AsocitedChk = False
        Me.TxtRectificativaCuotaRecargo.P_CleanValue = 0
        Me.TxtRectificativaCuotaRecargo.P_CurrentValue = Nothing
        Me.TxtRectificativaCuotaRecargo.P_DBField = ""
        Me.TxtRectificativaCuotaRecargo.P_DBFieldType = 0
        Me.TxtRectificativaCuotaRecargo.P_DBId = 0
        Me.TxtRectificativaCuotaRecargo.P_DbTable = Nothing
        Me.TxtRectificativaCuotaRecargo.P_Decimals = CType(2, Short)
        Me.TxtRectificativaCuotaRecargo.P_DefaultValue = Nothing
        Me.TxtRectificativaCuotaRecargo.P_Enabled = True
        Me.TxtRectificativaCuotaRecargo.P_Format = CType(5, Short)
        Me.TxtRectificativaCuotaRecargo.P_IgnoreUpdates = False
        Me.TxtRectificativaCuotaRecargo.P_IgnoreValidation = False
        Me.TxtRectificativaCuotaRecargo.P_InitialValue = Nothing
        Me.TxtRectificativaCuotaRecargo.P_LanguageId = 0
        Me.TxtRectificativaCuotaRecargo.P_MaxLength = 0
        Me.TxtRectificativaCuotaRecargo.P_NoSaveIfEmpty = False
        Me.TxtRectificativaCuotaRecargo.P_NoSaveIfEmptyCaption = "Rectificativa - Cuota"
        Me.TxtRectificativaCuotaRecargo.P_NotifyErrors = True
        Me.TxtRectificativaCuotaRecargo.P_Readonly = False
        Me.TxtRectificativaCuotaRecargo.P_SecurityId = 0
        Me.TxtRectificativaCuotaRecargo.P_SetCaption = False
        Me.TxtRectificativaCuotaRecargo.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtRectificativaCuotaRecargo.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtRectificativaCuotaRecargo.P_ValidOk = False
        Me.TxtRectificativaCuotaRecargo.Size = New System.Drawing.Size(131, 20)
        Me.TxtRectificativaCuotaRecargo.TabIndex = 116
        '
        'ET_C_Label3
        '
        Me.ET_C_Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label3.Location = New System.Drawing.Point(153, 57)
        Me.ET_C_Label3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ET_C_Label3.Name = "ET_C_Label3"
        Me.ET_C_Label3.P_AsocitedChk = False
        Me.ET_C_Label3.P_CurrentValue = Nothing
        Me.ET_C_Label3.P_DBField = Nothing
        Me.ET_C_Label3.P_DBFieldType = 0
        Me.ET_C_Label3.P_DBId = 0
        Me.ET_C_Label3.P_DbTable = Nothing
        Me.ET_C_Label3.P_DefaultValue = Nothing
        Me.ET_C_Label3.P_Enabled = True
        Me.ET_C_Label3.P_IgnoreUpdates = False
        Me.ET_C_Label3.P_IgnoreValidation = False
        Me.ET_C_Label3.P_InitialValue = Nothing
        Me.ET_C_Label3.P_LanguageId = 0
        Me.ET_C_Label3.P_MaxLength = 0
        Me.ET_C_Label3.P_NoSaveIfEmpty = False
        Me.ET_C_Label3.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label3.P_NotifyErrors = True
        Me.ET_C_Label3.P_SecurityId = 0
        Me.ET_C_Label3.P_SetCaption = False
        Me.ET_C_Label3.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label3.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label3.P_Text = "Cuota recargo eq."
        Me.ET_C_Label3.P_Transparent = False
        Me.ET_C_Label3.P_ValidOk = False
        Me.ET_C_Label3.Size = New System.Drawing.Size(131, 16)
        Me.ET_C_Label3.TabIndex = 999
        Me.ET_C_Label3.TabStop = False
        '
        'TxtRectificativaCuota
        '
        Me.TxtRectificativaCuota.BackColor = System.Drawing.Color.White
        Me.TxtRectificativaCuota.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRectificativaCuota.Location = New System.Drawing.Point(12, 75)
        Me.TxtRectificativaCuota.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtRectificativaCuota.Name = "TxtRectificativaCuota"
        Me.TxtRectificativaCuota.P_AllowDuplicates = True
        Me.TxtRectificativaCuota.P_AllowedChars = Nothing
        Me.TxtRectificativaCuota.P_AsocitedChk = False
        Me.TxtRectificativaCuota.P_CleanValue = 0
        Me.TxtRectificativaCuota.P_CurrentValue = Nothing
        Me.TxtRectificativaCuota.P_DBField = ""
        Me.TxtRectificativaCuota.P_DBFieldType = 0
        Me.TxtRectificativaCuota.P_DBId = 0
        Me.TxtRectificativaCuota.P_DbTable = Nothing
        Me.TxtRectificativaCuota.P_Decimals = CType(2, Short)
        Me.TxtRectificativaCuota.P_DefaultValue = Nothing
        Me.TxtRectificativaCuota.P_Enabled = True
        Me.TxtRectificativaCuota.P_Format = CType(5, Short)
        Me.TxtRectificativaCuota.P_IgnoreUpdates = False
        Me.TxtRectificativaCuota.P_IgnoreValidation = False
        Me.TxtRectificativaCuota.P_InitialValue = Nothing
        Me.TxtRectificativaCuota.P_LanguageId = 0
        Me.TxtRectificativaCuota.P_MaxLength = 0
        Me.TxtRectificativaCuota.P_NoSaveIfEmpty = False
        Me.TxtRectificativaCuota.P_NoSaveIfEmptyCaption = "Rectificativa - Cuota"
        Me.TxtRectificativaCuota.P_NotifyErrors = True
        Me.TxtRectificativaCuota.P_Readonly = False
        Me.TxtRectificativaCuota.P_SecurityId = 0
        Me.TxtRectificativaCuota.P_SetCaption = False
        Me.TxtRectificativaCuota.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtRectificativaCuota.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtRectificativaCuota.P_ValidOk = False
        Me.TxtRectificativaCuota.Size = New System.Drawing.Size(131, 20)
        Me.TxtRectificativaCuota.TabIndex = 115
        '
        'LblRectificativaCuota
        '
        Me.LblRectificativaCuota.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblRectificativaCuota.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRectificativaCuota.Location = New System.Drawing.Point(12, 57)
        Me.LblRectificativaCuota.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblRectificativaCuota.Name = "LblRectificativaCuota"
        Me.LblRectificativaCuota.P_AsocitedChk = False
        Me.LblRectificativaCuota.P_CurrentValue = Nothing
        Me.LblRectificativaCuota.P_DBField = Nothing
        Me.LblRectificativaCuota.P_DBFieldType = 0
        Me.LblRectificativaCuota.P_DBId = 0
        Me.LblRectificativaCuota.P_DbTable = Nothing
        Me.LblRectificativaCuota.P_DefaultValue = Nothing
        Me.LblRectificativaCuota.P_Enabled = True
        Me.LblRectificativaCuota.P_IgnoreUpdates = False
        Me.LblRectificativaCuota.P_IgnoreValidation = False
        Me.LblRectificativaCuota.P_InitialValue = Nothing
        Me.LblRectificativaCuota.P_LanguageId = 0
        Me.LblRectificativaCuota.P_MaxLength = 0
        Me.LblRectificativaCuota.P_NoSaveIfEmpty = False
        Me.LblRectificativaCuota.P_NoSaveIfEmptyCaption = Nothing
        Me.LblRectificativaCuota.P_NotifyErrors = True
        Me.LblRectificativaCuota.P_SecurityId = 0
        Me.LblRectificativaCuota.P_SetCaption = False
        Me.LblRectificativaCuota.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblRectificativaCuota.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblRectificativaCuota.P_Text = "Cuota"
        Me.LblRectificativaCuota.P_Transparent = False
        Me.LblRectificativaCuota.P_ValidOk = False
        Me.LblRectificativaCuota.Size = New System.Drawing.Size(71, 16)
        Me.LblRectificativaCuota.TabIndex = 999
        Me.LblRectificativaCuota.TabStop = False
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
