Imports TormeLio
Imports QuaneDex
Imports C1.Win.C1Command

Partial Public Class Inv_EmitidaEdi
    Inherits ET_F_Edit

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inv_EmitidaEdi))
        Me.ET_C_PageFrame1 = New TormeLio.ET_C_PageFrame()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdIvas = New TormeLio.ET_C_GridCmd()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.LblRectificativaCaption = New TormeLio.ET_C_Label()
        Me.pRectificativa = New System.Windows.Forms.Panel()
        Me.GrdRectificativaNumeros = New TormeLio.ET_C_GridCmd()
        Me.LblRectificativaTipo = New TormeLio.ET_C_Label()
        Me.CboRectificativaTipo = New TormeLio.ET_C_CboDb()
        Me.TxtRectificativaCuotaRecargo = New TormeLio.ET_C_TextBox()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.TxtRectificativaCuota = New TormeLio.ET_C_TextBox()
        Me.LblRectificativaCuota = New TormeLio.ET_C_Label()
        Me.TxtRectificativaBase = New TormeLio.ET_C_TextBox()
        Me.LblRectificativaBase = New TormeLio.ET_C_Label()
        Me.C1DockingTabPage3 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdInmuebles = New TormeLio.ET_C_GridCmd()
        Me.C1DockingTabPage4 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdCobros = New TormeLio.ET_C_GridCmd()
        Me.C1DockingTabPage5 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdBienInversion = New TormeLio.ET_C_GridCmd()
        Me.C1DockingTabPage6 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdOpIntracom = New TormeLio.ET_C_GridCmd()
        Me.C1DockingTabPage7 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdResumenAgrupado = New TormeLio.ET_C_GridCmd()
        Me.C1DockingTabPage8 = New C1.Win.C1Command.C1DockingTabPage()
        Me.TxtEntidadSucedidaNombre = New TormeLio.ET_C_TextBox()
        Me.LblEntidadSucedidaNif = New TormeLio.ET_C_Label()
        Me.TxtEntidadSucedidaNif = New TormeLio.ET_C_TextBox()
        Me.LblEntidadSucedidaNombre = New TormeLio.ET_C_Label()
        Me.C1DockingTabPage9 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdComm = New TormeLio.ET_C_GridCmd()
        Me.LblFacturaNumero = New TormeLio.ET_C_Label()
        Me.LblEmisorNif = New TormeLio.ET_C_Label()
        Me.TxtReceptorNif = New TormeLio.ET_C_TextBox()
        Me.LblReceptorNif = New TormeLio.ET_C_Label()
        Me.TxtReceptorNombre = New TormeLio.ET_C_TextBox()
        Me.LblReceptorNombre = New TormeLio.ET_C_Label()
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
        Me.ChkTercero = New TormeLio.ET_C_CheckBox()
        Me.CboFacturaDesglose = New TormeLio.ET_C_CboDb()
        Me.LblFacturaDesglose = New TormeLio.ET_C_Label()
        Me.TxtReceptorRepresentante = New TormeLio.ET_C_TextBox()
        Me.LblReceptorRepresentante = New TormeLio.ET_C_Label()
        Me.TxtFacturaNumero = New TormeLio.ET_C_TextBox()
        Me.TxtEmisorNif = New TormeLio.ET_C_TextBox()
        Me.TxtIncidencias = New TormeLio.ET_C_EditBox()
        Me.LblIncidencias = New TormeLio.ET_C_Label()
        Me.ChkConErrores = New TormeLio.ET_C_CheckBox()
        Me.ChkPendienteEnviar = New TormeLio.ET_C_CheckBox()
        Me.lblClaveOp1 = New TormeLio.ET_C_Label()
        Me.CboClave1 = New TormeLio.ET_C_CboDb()
        Me.ChkVariosDestinatarios = New TormeLio.ET_C_CheckBox()
        Me.ChkCupon = New TormeLio.ET_C_CheckBox()
        Me.TxtFacturaFechaOperacion = New TormeLio.ET_C_Date()
        Me.LblFacturaFechaOperacion = New TormeLio.ET_C_Label()
        Me.lblClaveOp2 = New TormeLio.ET_C_Label()
        Me.CboClave2 = New TormeLio.ET_C_CboDb()
        Me.lblClaveOp3 = New TormeLio.ET_C_Label()
        Me.CboClave3 = New TormeLio.ET_C_CboDb()
        Me.TxtFacturaNumeroFin = New TormeLio.ET_C_TextBox()
        Me.LblFacturaNumeroFin = New TormeLio.ET_C_Label()
        Me.ChkRegPrevioGGEEoREDEMEoCompetencia = New TormeLio.ET_C_CheckBox()
        Me.ChkFacturacionDispAdiciona = New TormeLio.ET_C_CheckBox()
        Me.ChkFacturaSimplificadaArticulos72_73 = New TormeLio.ET_C_CheckBox()
        Me.ChkFacturaSinIdentifDestinatarioAritculo61d = New TormeLio.ET_C_CheckBox()
        Me.TxtRefExterna = New TormeLio.ET_C_TextBox()
        Me.ET_C_Label2 = New TormeLio.ET_C_Label()
        Me.TxtFacturaEjercicio = New TormeLio.ET_C_TextBox()
        Me.CboFacturaPeriodo = New TormeLio.ET_C_CboTab()
        Me.LblFacturaEjercicio = New TormeLio.ET_C_Label()
        Me.LblFacturaPeriodo = New TormeLio.ET_C_Label()
        Me.CmdValidaNif = New TormeLio.ET_C_Button()
        CType(Me.ET_C_PageFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ET_C_PageFrame1.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.C1DockingTabPage2.SuspendLayout()
        Me.pRectificativa.SuspendLayout()
        Me.C1DockingTabPage3.SuspendLayout()
        Me.C1DockingTabPage4.SuspendLayout()
        Me.C1DockingTabPage5.SuspendLayout()
        Me.C1DockingTabPage6.SuspendLayout()
        Me.C1DockingTabPage7.SuspendLayout()
        Me.C1DockingTabPage8.SuspendLayout()
        Me.C1DockingTabPage9.SuspendLayout()
        Me.SuspendLayout()
        '
        'ET_C_PageFrame1
        '
        Me.ET_C_PageFrame1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_C_PageFrame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage1)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage2)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage3)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage4)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage5)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage6)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage7)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage8)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage9)
        Me.ET_C_PageFrame1.Location = New System.Drawing.Point(8, 243)
        Me.ET_C_PageFrame1.Name = "ET_C_PageFrame1"
        Me.ET_C_PageFrame1.SelectedIndex = 1
        Me.ET_C_PageFrame1.Size = New System.Drawing.Size(973, 167)
        Me.ET_C_PageFrame1.TabIndex = 99
        Me.ET_C_PageFrame1.TabsSpacing = 5
        Me.ET_C_PageFrame1.VisualStyle = C1.Win.C1Command.VisualStyle.Custom
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.GrdIvas)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(973, 143)
        Me.C1DockingTabPage1.TabIndex = 91
        Me.C1DockingTabPage1.Text = "Iva"
        '
        'GrdIvas
        '
        Me.GrdIvas.BackColor = System.Drawing.Color.White
        Me.GrdIvas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdIvas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdIvas.Location = New System.Drawing.Point(0, 0)
        Me.GrdIvas.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdIvas.Name = "GrdIvas"
        Me.GrdIvas.P_AllowColDragging = True
        Me.GrdIvas.P_AllowSorting = True
        Me.GrdIvas.P_AsocitedChk = False
        Me.GrdIvas.P_AutoRefresh = True
        Me.GrdIvas.P_CurrentRow = 0
        Me.GrdIvas.P_CurrentValue = Nothing
        Me.GrdIvas.P_DBField = Nothing
        Me.GrdIvas.P_DBFieldType = 0
        Me.GrdIvas.P_DBGrdTableTransac = "Inv_EmitidaIva"
        Me.GrdIvas.P_DBId = 0
        Me.GrdIvas.P_DbTable = Nothing
        Me.GrdIvas.P_DefaultValue = Nothing
        Me.GrdIvas.P_EditForm = "Inv_EmitidaIvaEdi"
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
        Me.GrdIvas.P_GrdFields.Add(CType(resources.GetObject("GrdIvas.P_GrdFields4"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdIvas.P_GrdHeaders = Nothing
        Me.GrdIvas.P_GrdIdColumn = "ifv_id"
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
        Me.GrdIvas.P_SecurityId = 1
        Me.GrdIvas.P_SelectedId = 0
        Me.GrdIvas.P_SetCaption = False
        Me.GrdIvas.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdIvas.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdIvas.P_ValidOk = False
        Me.GrdIvas.Size = New System.Drawing.Size(973, 143)
        Me.GrdIvas.TabIndex = 0
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Controls.Add(Me.LblRectificativaCaption)
        Me.C1DockingTabPage2.Controls.Add(Me.pRectificativa)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(973, 143)
        Me.C1DockingTabPage2.TabIndex = 92
        Me.C1DockingTabPage2.Text = "Rectificativa"
        '
        'LblRectificativaCaption
        '
        Me.LblRectificativaCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblRectificativaCaption.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRectificativaCaption.Location = New System.Drawing.Point(27, 5)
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
        Me.pRectificativa.Controls.Add(Me.ET_C_Label1)
        Me.pRectificativa.Controls.Add(Me.TxtRectificativaCuota)
        Me.pRectificativa.Controls.Add(Me.LblRectificativaCuota)
        Me.pRectificativa.Controls.Add(Me.TxtRectificativaBase)
        Me.pRectificativa.Controls.Add(Me.LblRectificativaBase)
        Me.pRectificativa.Location = New System.Drawing.Point(12, 12)
        Me.pRectificativa.Name = "pRectificativa"
        Me.pRectificativa.Size = New System.Drawing.Size(961, 120)
        Me.pRectificativa.TabIndex = 43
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
        Me.GrdRectificativaNumeros.P_EditForm = "Inv_EmitidaRecEdi"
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
        Me.GrdRectificativaNumeros.P_GrdIdColumn = "irt_id"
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
        Me.GrdRectificativaNumeros.Size = New System.Drawing.Size(653, 113)
        Me.GrdRectificativaNumeros.TabIndex = 45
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
        Me.CboRectificativaTipo.TabIndex = 41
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
        Me.TxtRectificativaCuotaRecargo.P_CleanValue = CType(0S, Short)
        Me.TxtRectificativaCuotaRecargo.P_CurrentValue = Nothing
        Me.TxtRectificativaCuotaRecargo.P_DBField = ""
        Me.TxtRectificativaCuotaRecargo.P_DBFieldType = 0
        Me.TxtRectificativaCuotaRecargo.P_DBId = 0
        Me.TxtRectificativaCuotaRecargo.P_DbTable = Nothing
        Me.TxtRectificativaCuotaRecargo.P_Decimals = CType(2S, Short)
        Me.TxtRectificativaCuotaRecargo.P_DefaultValue = Nothing
        Me.TxtRectificativaCuotaRecargo.P_Enabled = True
        Me.TxtRectificativaCuotaRecargo.P_Format = CType(5S, Short)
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
        Me.TxtRectificativaCuotaRecargo.TabIndex = 18
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.Location = New System.Drawing.Point(153, 57)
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
        Me.ET_C_Label1.P_Text = "Cuota recargo eq."
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(131, 16)
        Me.ET_C_Label1.TabIndex = 999
        Me.ET_C_Label1.TabStop = False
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
        Me.TxtRectificativaCuota.P_CleanValue = CType(0S, Short)
        Me.TxtRectificativaCuota.P_CurrentValue = Nothing
        Me.TxtRectificativaCuota.P_DBField = ""
        Me.TxtRectificativaCuota.P_DBFieldType = 0
        Me.TxtRectificativaCuota.P_DBId = 0
        Me.TxtRectificativaCuota.P_DbTable = Nothing
        Me.TxtRectificativaCuota.P_Decimals = CType(2S, Short)
        Me.TxtRectificativaCuota.P_DefaultValue = Nothing
        Me.TxtRectificativaCuota.P_Enabled = True
        Me.TxtRectificativaCuota.P_Format = CType(5S, Short)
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
        Me.TxtRectificativaCuota.TabIndex = 18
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
        '
        'TxtRectificativaBase
        '
        Me.TxtRectificativaBase.BackColor = System.Drawing.Color.White
        Me.TxtRectificativaBase.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRectificativaBase.Location = New System.Drawing.Point(153, 30)
        Me.TxtRectificativaBase.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtRectificativaBase.Name = "TxtRectificativaBase"
        Me.TxtRectificativaBase.P_AllowDuplicates = True
        Me.TxtRectificativaBase.P_AllowedChars = Nothing
        Me.TxtRectificativaBase.P_AsocitedChk = False
        Me.TxtRectificativaBase.P_CleanValue = CType(0S, Short)
        Me.TxtRectificativaBase.P_CurrentValue = Nothing
        Me.TxtRectificativaBase.P_DBField = ""
        Me.TxtRectificativaBase.P_DBFieldType = 0
        Me.TxtRectificativaBase.P_DBId = 0
        Me.TxtRectificativaBase.P_DbTable = Nothing
        Me.TxtRectificativaBase.P_Decimals = CType(2S, Short)
        Me.TxtRectificativaBase.P_DefaultValue = Nothing
        Me.TxtRectificativaBase.P_Enabled = True
        Me.TxtRectificativaBase.P_Format = CType(5S, Short)
        Me.TxtRectificativaBase.P_IgnoreUpdates = False
        Me.TxtRectificativaBase.P_IgnoreValidation = False
        Me.TxtRectificativaBase.P_InitialValue = Nothing
        Me.TxtRectificativaBase.P_LanguageId = 0
        Me.TxtRectificativaBase.P_MaxLength = 0
        Me.TxtRectificativaBase.P_NoSaveIfEmpty = False
        Me.TxtRectificativaBase.P_NoSaveIfEmptyCaption = "Rectificativa - Base"
        Me.TxtRectificativaBase.P_NotifyErrors = True
        Me.TxtRectificativaBase.P_Readonly = False
        Me.TxtRectificativaBase.P_SecurityId = 0
        Me.TxtRectificativaBase.P_SetCaption = False
        Me.TxtRectificativaBase.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtRectificativaBase.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtRectificativaBase.P_ValidOk = False
        Me.TxtRectificativaBase.Size = New System.Drawing.Size(131, 20)
        Me.TxtRectificativaBase.TabIndex = 18
        '
        'LblRectificativaBase
        '
        Me.LblRectificativaBase.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblRectificativaBase.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRectificativaBase.Location = New System.Drawing.Point(153, 12)
        Me.LblRectificativaBase.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblRectificativaBase.Name = "LblRectificativaBase"
        Me.LblRectificativaBase.P_AsocitedChk = False
        Me.LblRectificativaBase.P_CurrentValue = Nothing
        Me.LblRectificativaBase.P_DBField = Nothing
        Me.LblRectificativaBase.P_DBFieldType = 0
        Me.LblRectificativaBase.P_DBId = 0
        Me.LblRectificativaBase.P_DbTable = Nothing
        Me.LblRectificativaBase.P_DefaultValue = Nothing
        Me.LblRectificativaBase.P_Enabled = True
        Me.LblRectificativaBase.P_IgnoreUpdates = False
        Me.LblRectificativaBase.P_IgnoreValidation = False
        Me.LblRectificativaBase.P_InitialValue = Nothing
        Me.LblRectificativaBase.P_LanguageId = 0
        Me.LblRectificativaBase.P_MaxLength = 0
        Me.LblRectificativaBase.P_NoSaveIfEmpty = False
        Me.LblRectificativaBase.P_NoSaveIfEmptyCaption = Nothing
        Me.LblRectificativaBase.P_NotifyErrors = True
        Me.LblRectificativaBase.P_SecurityId = 0
        Me.LblRectificativaBase.P_SetCaption = False
        Me.LblRectificativaBase.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblRectificativaBase.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblRectificativaBase.P_Text = "Base"
        Me.LblRectificativaBase.P_Transparent = False
        Me.LblRectificativaBase.P_ValidOk = False
        Me.LblRectificativaBase.Size = New System.Drawing.Size(71, 16)
        Me.LblRectificativaBase.TabIndex = 999
        Me.LblRectificativaBase.TabStop = False
        '
        'C1DockingTabPage3
        '
        Me.C1DockingTabPage3.Controls.Add(Me.GrdInmuebles)
        Me.C1DockingTabPage3.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage3.Name = "C1DockingTabPage3"
        Me.C1DockingTabPage3.Size = New System.Drawing.Size(973, 143)
        Me.C1DockingTabPage3.TabIndex = 93
        Me.C1DockingTabPage3.Text = "Inmuebles"
        '
        'GrdInmuebles
        '
        Me.GrdInmuebles.BackColor = System.Drawing.Color.White
        Me.GrdInmuebles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdInmuebles.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdInmuebles.Location = New System.Drawing.Point(0, 0)
        Me.GrdInmuebles.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdInmuebles.Name = "GrdInmuebles"
        Me.GrdInmuebles.P_AllowColDragging = True
        Me.GrdInmuebles.P_AllowSorting = True
        Me.GrdInmuebles.P_AsocitedChk = False
        Me.GrdInmuebles.P_AutoRefresh = True
        Me.GrdInmuebles.P_CurrentRow = 0
        Me.GrdInmuebles.P_CurrentValue = Nothing
        Me.GrdInmuebles.P_DBField = Nothing
        Me.GrdInmuebles.P_DBFieldType = 0
        Me.GrdInmuebles.P_DBGrdTableTransac = "Inv_EmitidaInm"
        Me.GrdInmuebles.P_DBId = 0
        Me.GrdInmuebles.P_DbTable = Nothing
        Me.GrdInmuebles.P_DefaultValue = Nothing
        Me.GrdInmuebles.P_EditForm = "Inv_EmitidaInmEdi"
        Me.GrdInmuebles.P_EditFormAssembly = Nothing
        Me.GrdInmuebles.P_EditFormParameters = Nothing
        Me.GrdInmuebles.P_Enabled = True
        Me.GrdInmuebles.P_EnabledDelete = True
        Me.GrdInmuebles.P_EnabledNew = True
        Me.GrdInmuebles.P_EnabledOpen = True
        Me.GrdInmuebles.P_GrdCaption = Nothing
        Me.GrdInmuebles.P_GrdColumnImages = Nothing
        Me.GrdInmuebles.P_GrdColumns = Nothing
        Me.GrdInmuebles.P_GrdColumnStyles = Nothing
        Me.GrdInmuebles.P_GrdColumnWidths = Nothing
        Me.GrdInmuebles.P_GrdFields.Add(CType(resources.GetObject("GrdInmuebles.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdInmuebles.P_GrdFields.Add(CType(resources.GetObject("GrdInmuebles.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdInmuebles.P_GrdHeaders = Nothing
        Me.GrdInmuebles.P_GrdIdColumn = "ifi_id"
        Me.GrdInmuebles.P_GrdImageList = Nothing
        Me.GrdInmuebles.P_GrdTable = ""
        Me.GrdInmuebles.P_IgnoreUpdates = False
        Me.GrdInmuebles.P_IgnoreValidation = False
        Me.GrdInmuebles.P_InitialValue = Nothing
        Me.GrdInmuebles.P_LanguageId = 0
        Me.GrdInmuebles.P_MaxLength = 0
        Me.GrdInmuebles.P_NoSaveIfEmpty = False
        Me.GrdInmuebles.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdInmuebles.P_NotifyErrors = True
        Me.GrdInmuebles.P_OkToDelete = False
        Me.GrdInmuebles.P_OkToNew = False
        Me.GrdInmuebles.P_OkToOpen = False
        Me.GrdInmuebles.P_SecurityId = 0
        Me.GrdInmuebles.P_SelectedId = 0
        Me.GrdInmuebles.P_SetCaption = False
        Me.GrdInmuebles.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdInmuebles.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdInmuebles.P_ValidOk = False
        Me.GrdInmuebles.Size = New System.Drawing.Size(973, 143)
        Me.GrdInmuebles.TabIndex = 1
        '
        'C1DockingTabPage4
        '
        Me.C1DockingTabPage4.Controls.Add(Me.GrdCobros)
        Me.C1DockingTabPage4.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage4.Name = "C1DockingTabPage4"
        Me.C1DockingTabPage4.Size = New System.Drawing.Size(973, 143)
        Me.C1DockingTabPage4.TabIndex = 94
        Me.C1DockingTabPage4.Text = "Cobros"
        '
        'GrdCobros
        '
        Me.GrdCobros.BackColor = System.Drawing.Color.White
        Me.GrdCobros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCobros.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdCobros.Location = New System.Drawing.Point(0, 0)
        Me.GrdCobros.Name = "GrdCobros"
        Me.GrdCobros.P_AllowColDragging = True
        Me.GrdCobros.P_AllowSorting = True
        Me.GrdCobros.P_AsocitedChk = False
        Me.GrdCobros.P_AutoRefresh = True
        Me.GrdCobros.P_CurrentRow = 0
        Me.GrdCobros.P_CurrentValue = Nothing
        Me.GrdCobros.P_DBField = Nothing
        Me.GrdCobros.P_DBFieldType = 0
        Me.GrdCobros.P_DBGrdTableTransac = Nothing
        Me.GrdCobros.P_DBId = 0
        Me.GrdCobros.P_DbTable = Nothing
        Me.GrdCobros.P_DefaultValue = Nothing
        Me.GrdCobros.P_EditForm = "Inv_CobroEmitidaEdi"
        Me.GrdCobros.P_EditFormAssembly = Nothing
        Me.GrdCobros.P_EditFormParameters = Nothing
        Me.GrdCobros.P_Enabled = True
        Me.GrdCobros.P_EnabledDelete = True
        Me.GrdCobros.P_EnabledNew = True
        Me.GrdCobros.P_EnabledOpen = True
        Me.GrdCobros.P_GrdCaption = Nothing
        Me.GrdCobros.P_GrdColumnImages = Nothing
        Me.GrdCobros.P_GrdColumns = Nothing
        Me.GrdCobros.P_GrdColumnStyles = Nothing
        Me.GrdCobros.P_GrdColumnWidths = Nothing
        Me.GrdCobros.P_GrdFields.Add(CType(resources.GetObject("GrdCobros.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdCobros.P_GrdFields.Add(CType(resources.GetObject("GrdCobros.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdCobros.P_GrdFields.Add(CType(resources.GetObject("GrdCobros.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdCobros.P_GrdHeaders = Nothing
        Me.GrdCobros.P_GrdIdColumn = "ice_id"
        Me.GrdCobros.P_GrdImageList = Nothing
        Me.GrdCobros.P_GrdTable = ""
        Me.GrdCobros.P_IgnoreUpdates = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
