<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inx_ImportaEmitida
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inx_ImportaEmitida))
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.TxtFacturaNumero = New TormeLio.ET_C_TextBox()
        Me.TxtFacturaFecha = New TormeLio.ET_C_Date()
        Me.LblFacturaFecha = New TormeLio.ET_C_Label()
        Me.LblFacturaNumero = New TormeLio.ET_C_Label()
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
        Me.CmdCerrar = New TormeLio.ET_C_Button()
        Me.LblIncidencias = New TormeLio.ET_C_Label()
        Me.TxtIncidencias = New TormeLio.ET_C_EditBox()
        CType(Me.ET_C_PageFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ET_C_PageFrame1.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.C1DockingTabPage2.SuspendLayout()
        Me.pRectificativa.SuspendLayout()
        Me.C1DockingTabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtFacturaNumero
        '
        Me.TxtFacturaNumero.BackColor = System.Drawing.Color.White
        Me.TxtFacturaNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFacturaNumero.Location = New System.Drawing.Point(12, 32)
        Me.TxtFacturaNumero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtFacturaNumero.Name = "TxtFacturaNumero"
        Me.TxtFacturaNumero.P_AllowDuplicates = True
        Me.TxtFacturaNumero.P_AllowedChars = Nothing
        Me.TxtFacturaNumero.P_AsocitedChk = False
        Me.TxtFacturaNumero.P_CleanValue = CType(0, Short)
        Me.TxtFacturaNumero.P_CurrentValue = Nothing
        Me.TxtFacturaNumero.P_DBField = ""
        Me.TxtFacturaNumero.P_DBFieldType = 0
        Me.TxtFacturaNumero.P_DBId = 0
        Me.TxtFacturaNumero.P_DbTable = Nothing
        Me.TxtFacturaNumero.P_Decimals = CType(2, Short)
        Me.TxtFacturaNumero.P_DefaultValue = Nothing
        Me.TxtFacturaNumero.P_Enabled = True
        Me.TxtFacturaNumero.P_Format = CType(1, Short)
        Me.TxtFacturaNumero.P_IgnoreUpdates = False
        Me.TxtFacturaNumero.P_IgnoreValidation = False
        Me.TxtFacturaNumero.P_InitialValue = Nothing
        Me.TxtFacturaNumero.P_LanguageId = 0
        Me.TxtFacturaNumero.P_MaxLength = 60
        Me.TxtFacturaNumero.P_NoSaveIfEmpty = False
        Me.TxtFacturaNumero.P_NoSaveIfEmptyCaption = "Número de factura"
        Me.TxtFacturaNumero.P_NotifyErrors = True
        Me.TxtFacturaNumero.P_Readonly = False
        Me.TxtFacturaNumero.P_SecurityId = 0
        Me.TxtFacturaNumero.P_SetCaption = True
        Me.TxtFacturaNumero.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFacturaNumero.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFacturaNumero.P_ValidOk = False
        Me.TxtFacturaNumero.Size = New System.Drawing.Size(287, 20)
        Me.TxtFacturaNumero.TabIndex = 10
        '
        'TxtFacturaFecha
        '
        Me.TxtFacturaFecha.BackColor = System.Drawing.Color.White
        Me.TxtFacturaFecha.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFacturaFecha.Location = New System.Drawing.Point(305, 32)
        Me.TxtFacturaFecha.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtFacturaFecha.Name = "TxtFacturaFecha"
        Me.TxtFacturaFecha.P_AllowFutureDates = True
        Me.TxtFacturaFecha.P_AllowPastDates = True
        Me.TxtFacturaFecha.P_AsocitedChk = False
        Me.TxtFacturaFecha.P_CurrentValue = New Date(CType(0, Long))
        Me.TxtFacturaFecha.P_DayRangeBackward = 0
        Me.TxtFacturaFecha.P_DayRangeForward = 0
        Me.TxtFacturaFecha.P_DBField = ""
        Me.TxtFacturaFecha.P_DBFieldType = 0
        Me.TxtFacturaFecha.P_DBId = 0
        Me.TxtFacturaFecha.P_DbTable = Nothing
        Me.TxtFacturaFecha.P_DefaultValue = New Date(CType(0, Long))
        Me.TxtFacturaFecha.P_Enabled = True
        Me.TxtFacturaFecha.P_FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.TxtFacturaFecha.P_IgnoreUpdates = False
        Me.TxtFacturaFecha.P_IgnoreValidation = False
        Me.TxtFacturaFecha.P_InitialValue = Nothing
        Me.TxtFacturaFecha.P_LanguageId = 0
        Me.TxtFacturaFecha.P_MaxLength = 0
        Me.TxtFacturaFecha.P_NoSaveIfEmpty = False
        Me.TxtFacturaFecha.P_NoSaveIfEmptyCaption = "Fecha factura"
        Me.TxtFacturaFecha.P_NotifyErrors = True
        Me.TxtFacturaFecha.P_SecurityId = 0
        Me.TxtFacturaFecha.P_SetCaption = False
        Me.TxtFacturaFecha.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtFacturaFecha.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtFacturaFecha.P_StrictDayRange = False
        Me.TxtFacturaFecha.P_ValidOk = False
        Me.TxtFacturaFecha.Size = New System.Drawing.Size(85, 20)
        Me.TxtFacturaFecha.TabIndex = 11
        '
        'LblFacturaFecha
        '
        Me.LblFacturaFecha.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblFacturaFecha.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFacturaFecha.Location = New System.Drawing.Point(305, 13)
        Me.LblFacturaFecha.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblFacturaFecha.Name = "LblFacturaFecha"
        Me.LblFacturaFecha.P_AsocitedChk = False
        Me.LblFacturaFecha.P_CurrentValue = Nothing
        Me.LblFacturaFecha.P_DBField = Nothing
        Me.LblFacturaFecha.P_DBFieldType = 0
        Me.LblFacturaFecha.P_DBId = 0
        Me.LblFacturaFecha.P_DbTable = Nothing
        Me.LblFacturaFecha.P_DefaultValue = Nothing
        Me.LblFacturaFecha.P_Enabled = True
        Me.LblFacturaFecha.P_IgnoreUpdates = False
        Me.LblFacturaFecha.P_IgnoreValidation = False
        Me.LblFacturaFecha.P_InitialValue = Nothing
        Me.LblFacturaFecha.P_LanguageId = 0
        Me.LblFacturaFecha.P_MaxLength = 0
        Me.LblFacturaFecha.P_NoSaveIfEmpty = False
        Me.LblFacturaFecha.P_NoSaveIfEmptyCaption = Nothing
        Me.LblFacturaFecha.P_NotifyErrors = True
        Me.LblFacturaFecha.P_SecurityId = 0
        Me.LblFacturaFecha.P_SetCaption = False
        Me.LblFacturaFecha.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblFacturaFecha.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblFacturaFecha.P_Text = "Fª factura"
        Me.LblFacturaFecha.P_Transparent = False
        Me.LblFacturaFecha.P_ValidOk = False
        Me.LblFacturaFecha.Size = New System.Drawing.Size(81, 16)
        Me.LblFacturaFecha.TabIndex = 999
        Me.LblFacturaFecha.TabStop = False
        '
        'LblFacturaNumero
        '
        Me.LblFacturaNumero.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblFacturaNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFacturaNumero.Location = New System.Drawing.Point(12, 13)
        Me.LblFacturaNumero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblFacturaNumero.Name = "LblFacturaNumero"
        Me.LblFacturaNumero.P_AsocitedChk = False
        Me.LblFacturaNumero.P_CurrentValue = Nothing
        Me.LblFacturaNumero.P_DBField = Nothing
        Me.LblFacturaNumero.P_DBFieldType = 0
        Me.LblFacturaNumero.P_DBId = 0
        Me.LblFacturaNumero.P_DbTable = Nothing
        Me.LblFacturaNumero.P_DefaultValue = Nothing
        Me.LblFacturaNumero.P_Enabled = True
        Me.LblFacturaNumero.P_IgnoreUpdates = False
        Me.LblFacturaNumero.P_IgnoreValidation = False
        Me.LblFacturaNumero.P_InitialValue = Nothing
        Me.LblFacturaNumero.P_LanguageId = 0
        Me.LblFacturaNumero.P_MaxLength = 0
        Me.LblFacturaNumero.P_NoSaveIfEmpty = False
        Me.LblFacturaNumero.P_NoSaveIfEmptyCaption = Nothing
        Me.LblFacturaNumero.P_NotifyErrors = True
        Me.LblFacturaNumero.P_SecurityId = 0
        Me.LblFacturaNumero.P_SetCaption = False
        Me.LblFacturaNumero.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblFacturaNumero.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblFacturaNumero.P_Text = "Número"
        Me.LblFacturaNumero.P_Transparent = False
        Me.LblFacturaNumero.P_ValidOk = False
        Me.LblFacturaNumero.Size = New System.Drawing.Size(71, 16)
        Me.LblFacturaNumero.TabIndex = 999
        Me.LblFacturaNumero.TabStop = False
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
        Me.ET_C_PageFrame1.Location = New System.Drawing.Point(10, 115)
        Me.ET_C_PageFrame1.Name = "ET_C_PageFrame1"
        Me.ET_C_PageFrame1.SelectedIndex = 3
        Me.ET_C_PageFrame1.Size = New System.Drawing.Size(964, 161)
        Me.ET_C_PageFrame1.TabIndex = 14
        Me.ET_C_PageFrame1.TabsSpacing = 5
        Me.ET_C_PageFrame1.VisualStyle = C1.Win.C1Command.VisualStyle.Custom
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.GrdIvas)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(964, 137)
        Me.C1DockingTabPage1.TabIndex = 0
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
        Me.GrdIvas.P_DBGrdTableTransac = ""
        Me.GrdIvas.P_DBId = 0
        Me.GrdIvas.P_DbTable = Nothing
        Me.GrdIvas.P_DefaultValue = Nothing
        Me.GrdIvas.P_EditForm = ""
        Me.GrdIvas.P_EditFormAssembly = Nothing
        Me.GrdIvas.P_EditFormParameters = Nothing
        Me.GrdIvas.P_Enabled = True
        Me.GrdIvas.P_EnabledDelete = False
        Me.GrdIvas.P_EnabledNew = False
        Me.GrdIvas.P_EnabledOpen = False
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
        Me.GrdIvas.P_GrdFields.Add(CType(resources.GetObject("GrdIvas.P_GrdFields5"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdIvas.P_GrdFields.Add(CType(resources.GetObject("GrdIvas.P_GrdFields6"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdIvas.P_GrdFields.Add(CType(resources.GetObject("GrdIvas.P_GrdFields7"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdIvas.P_GrdFields.Add(CType(resources.GetObject("GrdIvas.P_GrdFields8"), TormeLio.ET_C_Grid.GrdField))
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
        Me.GrdIvas.P_SecurityId = 0
        Me.GrdIvas.P_SelectedId = 0
        Me.GrdIvas.P_SetCaption = False
        Me.GrdIvas.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdIvas.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdIvas.P_ValidOk = False
        Me.GrdIvas.Size = New System.Drawing.Size(964, 137)
        Me.GrdIvas.TabIndex = 0
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Controls.Add(Me.LblRectificativaCaption)
        Me.C1DockingTabPage2.Controls.Add(Me.pRectificativa)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(964, 137)
        Me.C1DockingTabPage2.TabIndex = 1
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
        Me.pRectificativa.Size = New System.Drawing.Size(961, 112)
        Me.pRectificativa.TabIndex = 43
        Me.pRectificativa.Visible = False
        '
        'GrdRectificativaNumeros
        '
        Me.GrdRectificativaNumeros.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.GrdRectificativaNumeros.P_EnabledDelete = False
        Me.GrdRectificativaNumeros.P_EnabledNew = False
        Me.GrdRectificativaNumeros.P_EnabledOpen = False
        Me.GrdRectificativaNumeros.P_GrdCaption = "Facturas rectificadas"
        Me.GrdRectificativaNumeros.P_GrdColumnImages = Nothing
        Me.GrdRectificativaNumeros.P_GrdColumns = Nothing
        Me.GrdRectificativaNumeros.P_GrdColumnStyles = Nothing
        Me.GrdRectificativaNumeros.P_GrdColumnWidths = Nothing
        Me.GrdRectificativaNumeros.P_GrdFields.Add(CType(resources.GetObject("GrdRectificativaNumeros.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdRectificativaNumeros.P_GrdFields.Add(CType(resources.GetObject("GrdRectificativaNumeros.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdRectificativaNumeros.P_GrdHeaders = Nothing
        Me.GrdRectificativaNumeros.P_GrdIdColumn = "ifi_id"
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
        Me.GrdRectificativaNumeros.Size = New System.Drawing.Size(647, 104)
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
        Me.CboRectificativaTipo.P_Enabled = False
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
        Me.CboRectificativaTipo.TabStop = False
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
        Me.TxtRectificativaCuotaRecargo.P_CleanValue = CType(0, Short)
        Me.TxtRectificativaCuotaRecargo.P_CurrentValue = Nothing
        Me.TxtRectificativaCuotaRecargo.P_DBField = ""
        Me.TxtRectificativaCuotaRecargo.P_DBFieldType = 0
        Me.TxtRectificativaCuotaRecargo.P_DBId = 0
        Me.TxtRectificativaCuotaRecargo.P_DbTable = Nothing
        Me.TxtRectificativaCuotaRecargo.P_Decimals = CType(2, Short)
        Me.TxtRectificativaCuotaRecargo.P_DefaultValue = Nothing
        Me.TxtRectificativaCuotaRecargo.P_Enabled = False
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
        Me.TxtRectificativaCuotaRecargo.TabIndex = 18
        Me.TxtRectificativaCuotaRecargo.TabStop = False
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
        Me.TxtRectificativaCuota.P_CleanValue = CType(0, Short)
        Me.TxtRectificativaCuota.P_CurrentValue = Nothing
        Me.TxtRectificativaCuota.P_DBField = ""
        Me.TxtRectificativaCuota.P_DBFieldType = 0
        Me.TxtRectificativaCuota.P_DBId = 0
        Me.TxtRectificativaCuota.P_DbTable = Nothing
        Me.TxtRectificativaCuota.P_Decimals = CType(2, Short)
        Me.TxtRectificativaCuota.P_DefaultValue = Nothing
        Me.TxtRectificativaCuota.P_Enabled = False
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
        Me.TxtRectificativaCuota.TabIndex = 18
        Me.TxtRectificativaCuota.TabStop = False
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
        Me.TxtRectificativaBase.P_CleanValue = CType(0, Short)
        Me.TxtRectificativaBase.P_CurrentValue = Nothing
        Me.TxtRectificativaBase.P_DBField = ""
        Me.TxtRectificativaBase.P_DBFieldType = 0
        Me.TxtRectificativaBase.P_DBId = 0
        Me.TxtRectificativaBase.P_DbTable = Nothing
        Me.TxtRectificativaBase.P_Decimals = CType(2, Short)
        Me.TxtRectificativaBase.P_DefaultValue = Nothing
        Me.TxtRectificativaBase.P_Enabled = False
        Me.TxtRectificativaBase.P_Format = CType(5, Short)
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
        Me.TxtRectificativaBase.TabStop = False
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
        Me.C1DockingTabPage3.Size = New System.Drawing.Size(964, 137)
        Me.C1DockingTabPage3.TabIndex = 2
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
        Me.GrdInmuebles.P_EnabledDelete = False
        Me.GrdInmuebles.P_EnabledNew = False
        Me.GrdInmuebles.P_EnabledOpen = False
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
        Me.GrdInmuebles.Size = New System.Drawing.Size(964, 137)
        Me.GrdInmuebles.TabIndex = 1
        '
        'CmdCerrar
        '
        Me.CmdCerrar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CmdCerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdCerrar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCerrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdCerrar.Location = New System.Drawing.Point(406, 393)
        Me.CmdCerrar.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdCerrar.Name = "CmdCerrar"
        Me.CmdCerrar.P_Cancel = True
        Me.CmdCerrar.P_Enabled = True
        Me.CmdCerrar.P_Image = Nothing
        Me.CmdCerrar.P_ImageIndex = 0
        Me.CmdCerrar.P_ImageNative = Nothing
        Me.CmdCerrar.P_TabStop = False
        Me.CmdCerrar.P_Text = "Cerrar"
        Me.CmdCerrar.Size = New System.Drawing.Size(139, 22)
        Me.CmdCerrar.TabIndex = 15
        Me.CmdCerrar.TabStop = False
        '
        'LblIncidencias
        '
        Me.LblIncidencias.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblIncidencias.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblIncidencias.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIncidencias.Location = New System.Drawing.Point(10, 283)
        Me.LblIncidencias.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblIncidencias.Name = "LblIncidencias"
        Me.LblIncidencias.P_AsocitedChk = False
        Me.LblIncidencias.P_CurrentValue = Nothing
        Me.LblIncidencias.P_DBField = Nothing
        Me.LblIncidencias.P_DBFieldType = 0
        Me.LblIncidencias.P_DBId = 0
        Me.LblIncidencias.P_DbTable = Nothing
        Me.LblIncidencias.P_DefaultValue = Nothing
        Me.LblIncidencias.P_Enabled = True
        Me.LblIncidencias.P_IgnoreUpdates = False
        Me.LblIncidencias.P_IgnoreValidation = False
        Me.LblIncidencias.P_InitialValue = Nothing
        Me.LblIncidencias.P_LanguageId = 0
        Me.LblIncidencias.P_MaxLength = 0
        Me.LblIncidencias.P_NoSaveIfEmpty = False
        Me.LblIncidencias.P_NoSaveIfEmptyCaption = Nothing
        Me.LblIncidencias.P_NotifyErrors = True
        Me.LblIncidencias.P_SecurityId = 0
        Me.LblIncidencias.P_SetCaption = False
        Me.LblIncidencias.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblIncidencias.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblIncidencias.P_Text = "Incidencias"
        Me.LblIncidencias.P_Transparent = False
        Me.LblIncidencias.P_ValidOk = False
        Me.LblIncidencias.Size = New System.Drawing.Size(94, 16)
        Me.LblIncidencias.TabIndex = 999
        Me.LblIncidencias.TabStop = False
        '
        'TxtIncidencias
        '
        Me.TxtIncidencias.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtIncidencias.BackColor = System.Drawing.Color.White
        Me.TxtIncidencias.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIncidencias.Location = New System.Drawing.Point(10, 302)
        Me.TxtIncidencias.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtIncidencias.Name = "TxtIncidencias"
        Me.TxtIncidencias.P_AsocitedChk = False
        Me.TxtIncidencias.P_CurrentValue = Nothing
        Me.TxtIncidencias.P_DBField = Nothing
        Me.TxtIncidencias.P_DBFieldType = 0
        Me.TxtIncidencias.P_DBId = 0
        Me.TxtIncidencias.P_DbTable = Nothing
        Me.TxtIncidencias.P_DefaultValue = Nothing
        Me.TxtIncidencias.P_Enabled = True
        Me.TxtIncidencias.P_IgnoreUpdates = True
        Me.TxtIncidencias.P_IgnoreValidation = False
        Me.TxtIncidencias.P_InitialValue = Nothing
        Me.TxtIncidencias.P_LanguageId = 0
        Me.TxtIncidencias.P_MaxLength = 0
        Me.TxtIncidencias.P_NoSaveIfEmpty = False
        Me.TxtIncidencias.P_NoSaveIfEmptyCaption = Nothing
        Me.TxtIncidencias.P_NotifyErrors = True
        Me.TxtIncidencias.P_Readonly = True
        Me.TxtIncidencias.P_SecurityId = 0
        Me.TxtIncidencias.P_SetCaption = False
        Me.TxtIncidencias.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtIncidencias.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtIncidencias.P_ValidOk = False
        Me.TxtIncidencias.Size = New System.Drawing.Size(964, 82)
        Me.TxtIncidencias.TabIndex = 1025
        '
        'Inx_ImportaEmitida
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 423)
        Me.Controls.Add(Me.LblIncidencias)
        Me.Controls.Add(Me.TxtIncidencias)
        Me.Controls.Add(Me.CmdCerrar)
        Me.Controls.Add(Me.ET_C_PageFrame1)
        Me.Controls.Add(Me.TxtFacturaNumero)
        Me.Controls.Add(Me.TxtFacturaFecha)
        Me.Controls.Add(Me.LblFacturaFecha)
        Me.Controls.Add(Me.LblFacturaNumero)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MinimumSize = New System.Drawing.Size(990, 452)
        Me.Name = "Inx_ImportaEmitida"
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
        Me.Text = "Factura emitida"
        CType(Me.ET_C_PageFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ET_C_PageFrame1.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.pRectificativa.ResumeLayout(False)
        Me.C1DockingTabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtFacturaNumero As TormeLio.ET_C_TextBox
    Friend WithEvents TxtFacturaFecha As TormeLio.ET_C_Date
    Friend WithEvents LblFacturaFecha As TormeLio.ET_C_Label
    Friend WithEvents LblFacturaNumero As TormeLio.ET_C_Label
    Friend WithEvents ET_C_PageFrame1 As TormeLio.ET_C_PageFrame
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdIvas As TormeLio.ET_C_GridCmd
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents LblRectificativaCaption As TormeLio.ET_C_Label
    Friend WithEvents pRectificativa As System.Windows.Forms.Panel
    Friend WithEvents GrdRectificativaNumeros As TormeLio.ET_C_GridCmd
    Friend WithEvents LblRectificativaTipo As TormeLio.ET_C_Label
    Friend WithEvents CboRectificativaTipo As TormeLio.ET_C_CboDb
    Friend WithEvents TxtRectificativaCuotaRecargo As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents TxtRectificativaCuota As TormeLio.ET_C_TextBox
    Friend WithEvents LblRectificativaCuota As TormeLio.ET_C_Label
    Friend WithEvents TxtRectificativaBase As TormeLio.ET_C_TextBox
    Friend WithEvents LblRectificativaBase As TormeLio.ET_C_Label
    Friend WithEvents C1DockingTabPage3 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdInmuebles As TormeLio.ET_C_GridCmd
    Friend WithEvents CmdCerrar As TormeLio.ET_C_Button
    Friend WithEvents LblIncidencias As TormeLio.ET_C_Label
    Friend WithEvents TxtIncidencias As TormeLio.ET_C_EditBox
End Class
