<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inx_ProcesoEdi
    Inherits QuaneDex.ET_F_Edit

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inx_ProcesoEdi))
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.ET_C_PageFrame1 = New TormeLio.ET_C_PageFrame()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.btNewCancel = New TormeLio.ET_C_Button()
        Me.GrdFacturasEmitidas = New TormeLio.ET_C_GridCmd()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.btNewCancel2 = New TormeLio.ET_C_Button()
        Me.GrdFactRecibidas = New TormeLio.ET_C_GridCmd()
        Me.GrdFacturasRecibidas = New TormeLio.ET_C_GridCmd()
        Me.C1DockingTabPage3 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdCobros = New TormeLio.ET_C_GridCmd()
        Me.C1DockingTabPage4 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdPagos = New TormeLio.ET_C_GridCmd()
        Me.C1DockingTabPage5 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdSeguros = New TormeLio.ET_C_GridCmd()
        CType(Me.ET_C_PageFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ET_C_PageFrame1.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.C1DockingTabPage2.SuspendLayout()
        Me.C1DockingTabPage3.SuspendLayout()
        Me.C1DockingTabPage4.SuspendLayout()
        Me.C1DockingTabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'ET_C_PageFrame1
        '
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage1)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage2)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage3)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage4)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage5)
        Me.ET_C_PageFrame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ET_C_PageFrame1.Location = New System.Drawing.Point(0, 0)
        Me.ET_C_PageFrame1.Name = "ET_C_PageFrame1"
        Me.ET_C_PageFrame1.SelectedIndex = 4
        Me.ET_C_PageFrame1.Size = New System.Drawing.Size(1094, 603)
        Me.ET_C_PageFrame1.TabIndex = 0
        Me.ET_C_PageFrame1.TabsSpacing = 5
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.btNewCancel)
        Me.C1DockingTabPage1.Controls.Add(Me.GrdFacturasEmitidas)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(1094, 579)
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = "Facturas emitidas"
        '
        'btNewCancel
        '
        Me.btNewCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btNewCancel.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btNewCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.btNewCancel.Location = New System.Drawing.Point(123, 2)
        Me.btNewCancel.Name = "btNewCancel"
        Me.btNewCancel.P_Cancel = False
        Me.btNewCancel.P_Enabled = True
        Me.btNewCancel.P_Image = Nothing
        Me.btNewCancel.P_ImageIndex = 0
        Me.btNewCancel.P_ImageNative = CType(resources.GetObject("btNewCancel.P_ImageNative"), System.Drawing.Image)
        Me.btNewCancel.P_TabStop = False
        Me.btNewCancel.P_Text = ""
        Me.btNewCancel.Size = New System.Drawing.Size(24, 22)
        Me.btNewCancel.TabIndex = 4
        Me.btNewCancel.TabStop = False
        '
        'GrdFacturasEmitidas
        '
        Me.GrdFacturasEmitidas.BackColor = System.Drawing.Color.White
        Me.GrdFacturasEmitidas.BackgroundImage = My.Resources.Resources.layout_delete
        Me.GrdFacturasEmitidas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GrdFacturasEmitidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdFacturasEmitidas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdFacturasEmitidas.ForeColor = System.Drawing.Color.CadetBlue
        Me.GrdFacturasEmitidas.Location = New System.Drawing.Point(0, 0)
        Me.GrdFacturasEmitidas.Name = "GrdFacturasEmitidas"
        Me.GrdFacturasEmitidas.P_AllowColDragging = True
        Me.GrdFacturasEmitidas.P_AllowSorting = True
        Me.GrdFacturasEmitidas.P_AsocitedChk = False
        Me.GrdFacturasEmitidas.P_AutoRefresh = True
        Me.GrdFacturasEmitidas.P_CurrentRow = 0
        Me.GrdFacturasEmitidas.P_CurrentValue = Nothing
        Me.GrdFacturasEmitidas.P_DBField = Nothing
        Me.GrdFacturasEmitidas.P_DBFieldType = 0
        Me.GrdFacturasEmitidas.P_DBGrdTableTransac = Nothing
        Me.GrdFacturasEmitidas.P_DBId = 0
        Me.GrdFacturasEmitidas.P_DbTable = Nothing
        Me.GrdFacturasEmitidas.P_DefaultValue = Nothing
        Me.GrdFacturasEmitidas.P_EditForm = "Inv_EmitidaEdi"
        Me.GrdFacturasEmitidas.P_EditFormAssembly = Nothing
        Me.GrdFacturasEmitidas.P_EditFormParameters = Nothing
        Me.GrdFacturasEmitidas.P_Enabled = True
        Me.GrdFacturasEmitidas.P_EnabledDelete = False
        Me.GrdFacturasEmitidas.P_EnabledNew = False
        Me.GrdFacturasEmitidas.P_EnabledOpen = True
        Me.GrdFacturasEmitidas.P_GrdCaption = Nothing
        Me.GrdFacturasEmitidas.P_GrdColumnImages = Nothing
        Me.GrdFacturasEmitidas.P_GrdColumns = Nothing
        Me.GrdFacturasEmitidas.P_GrdColumnStyles = Nothing
        Me.GrdFacturasEmitidas.P_GrdColumnWidths = Nothing
        Me.GrdFacturasEmitidas.P_GrdFields.Add(CType(resources.GetObject("GrdFacturasEmitidas.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFacturasEmitidas.P_GrdFields.Add(CType(resources.GetObject("GrdFacturasEmitidas.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFacturasEmitidas.P_GrdFields.Add(CType(resources.GetObject("GrdFacturasEmitidas.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFacturasEmitidas.P_GrdFields.Add(CType(resources.GetObject("GrdFacturasEmitidas.P_GrdFields3"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFacturasEmitidas.P_GrdFields.Add(CType(resources.GetObject("GrdFacturasEmitidas.P_GrdFields4"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFacturasEmitidas.P_GrdFields.Add(CType(resources.GetObject("GrdFacturasEmitidas.P_GrdFields5"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFacturasEmitidas.P_GrdFields.Add(CType(resources.GetObject("GrdFacturasEmitidas.P_GrdFields6"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFacturasEmitidas.P_GrdFields.Add(CType(resources.GetObject("GrdFacturasEmitidas.P_GrdFields7"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFacturasEmitidas.P_GrdHeaders = Nothing
        Me.GrdFacturasEmitidas.P_GrdIdColumn = "ife_id"
        Me.GrdFacturasEmitidas.P_GrdImageList = Nothing
        Me.GrdFacturasEmitidas.P_GrdTable = ""
        Me.GrdFacturasEmitidas.P_IgnoreUpdates = False
        Me.GrdFacturasEmitidas.P_IgnoreValidation = False
        Me.GrdFacturasEmitidas.P_InitialValue = Nothing
        Me.GrdFacturasEmitidas.P_LanguageId = CType(0US, Short)
        Me.GrdFacturasEmitidas.P_MaxLength = 0
        Me.GrdFacturasEmitidas.P_NoSaveIfEmpty = False
        Me.GrdFacturasEmitidas.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdFacturasEmitidas.P_NotifyErrors = True
        Me.GrdFacturasEmitidas.P_OkToDelete = False
        Me.GrdFacturasEmitidas.P_OkToNew = False
        Me.GrdFacturasEmitidas.P_OkToOpen = False
        Me.GrdFacturasEmitidas.P_SecurityId = CType(0US, Short)
        Me.GrdFacturasEmitidas.P_SelectedId = CType(0, Long)
        Me.GrdFacturasEmitidas.P_SetCaption = False
        Me.GrdFacturasEmitidas.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdFacturasEmitidas.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdFacturasEmitidas.P_ValidOk = False
        Me.GrdFacturasEmitidas.Size = New System.Drawing.Size(1094, 579)
        Me.GrdFacturasEmitidas.TabIndex = 0
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Controls.Add(Me.btNewCancel2)
        Me.C1DockingTabPage2.Controls.Add(Me.GrdFactRecibidas)
        Me.C1DockingTabPage2.Controls.Add(Me.GrdFacturasRecibidas)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(1094, 579)
        Me.C1DockingTabPage2.TabIndex = 1
        Me.C1DockingTabPage2.Text = "Facturas recibidas"
        '
        'btNewCancel2
        '
        Me.btNewCancel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btNewCancel2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btNewCancel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.btNewCancel2.Location = New System.Drawing.Point(123, 2)
        Me.btNewCancel2.Name = "btNewCancel2"
        Me.btNewCancel2.P_Cancel = False
        Me.btNewCancel2.P_Enabled = True
        Me.btNewCancel2.P_Image = Nothing
        Me.btNewCancel2.P_ImageIndex = 0
        Me.btNewCancel2.P_ImageNative = CType(resources.GetObject("btNewCancel2.P_ImageNative"), System.Drawing.Image)
        Me.btNewCancel2.P_TabStop = False
        Me.btNewCancel2.P_Text = Nothing
        Me.btNewCancel2.Size = New System.Drawing.Size(24, 22)
        Me.btNewCancel2.TabIndex = 3
        Me.btNewCancel2.TabStop = False
        '
        'GrdFactRecibidas
        '
        Me.GrdFactRecibidas.BackColor = System.Drawing.Color.White
        Me.GrdFactRecibidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdFactRecibidas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdFactRecibidas.Location = New System.Drawing.Point(0, 0)
        Me.GrdFactRecibidas.Name = "GrdFactRecibidas"
        Me.GrdFactRecibidas.P_AllowColDragging = True
        Me.GrdFactRecibidas.P_AllowSorting = True
        Me.GrdFactRecibidas.P_AsocitedChk = False
        Me.GrdFactRecibidas.P_AutoRefresh = True
        Me.GrdFactRecibidas.P_CurrentRow = 0
        Me.GrdFactRecibidas.P_CurrentValue = Nothing
        Me.GrdFactRecibidas.P_DBField = Nothing
        Me.GrdFactRecibidas.P_DBFieldType = 0
        Me.GrdFactRecibidas.P_DBGrdTableTransac = Nothing
        Me.GrdFactRecibidas.P_DBId = 0
        Me.GrdFactRecibidas.P_DbTable = Nothing
        Me.GrdFactRecibidas.P_DefaultValue = Nothing
        Me.GrdFactRecibidas.P_EditForm = "Inv_RecibidaEdi"
        Me.GrdFactRecibidas.P_EditFormAssembly = Nothing
        Me.GrdFactRecibidas.P_EditFormParameters = Nothing
        Me.GrdFactRecibidas.P_Enabled = True
        Me.GrdFactRecibidas.P_EnabledDelete = False
        Me.GrdFactRecibidas.P_EnabledNew = False
        Me.GrdFactRecibidas.P_EnabledOpen = True
        Me.GrdFactRecibidas.P_GrdCaption = Nothing
        Me.GrdFactRecibidas.P_GrdColumnImages = Nothing
        Me.GrdFactRecibidas.P_GrdColumns = Nothing
        Me.GrdFactRecibidas.P_GrdColumnStyles = Nothing
        Me.GrdFactRecibidas.P_GrdColumnWidths = Nothing
        Me.GrdFactRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdFactRecibidas.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFactRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdFactRecibidas.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFactRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdFactRecibidas.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFactRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdFactRecibidas.P_GrdFields3"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFactRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdFactRecibidas.P_GrdFields4"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFactRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdFactRecibidas.P_GrdFields5"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFactRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdFactRecibidas.P_GrdFields6"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFactRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdFactRecibidas.P_GrdFields7"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFactRecibidas.P_GrdHeaders = Nothing
        Me.GrdFactRecibidas.P_GrdIdColumn = "ifr_id"
        Me.GrdFactRecibidas.P_GrdImageList = Nothing
        Me.GrdFactRecibidas.P_GrdTable = ""
        Me.GrdFactRecibidas.P_IgnoreUpdates = False
        Me.GrdFactRecibidas.P_IgnoreValidation = False
        Me.GrdFactRecibidas.P_InitialValue = Nothing
        Me.GrdFactRecibidas.P_LanguageId = CType(0US, Short)
        Me.GrdFactRecibidas.P_MaxLength = 0
        Me.GrdFactRecibidas.P_NoSaveIfEmpty = False
        Me.GrdFactRecibidas.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdFactRecibidas.P_NotifyErrors = True
        Me.GrdFactRecibidas.P_OkToDelete = False
        Me.GrdFactRecibidas.P_OkToNew = False
        Me.GrdFactRecibidas.P_OkToOpen = False
        Me.GrdFactRecibidas.P_SecurityId = CType(0US, Short)
        Me.GrdFactRecibidas.P_SelectedId = CType(0, Long)
        Me.GrdFactRecibidas.P_SetCaption = False
        Me.GrdFactRecibidas.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdFactRecibidas.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdFactRecibidas.P_ValidOk = False
        Me.GrdFactRecibidas.Size = New System.Drawing.Size(1094, 579)
        Me.GrdFactRecibidas.TabIndex = 2
        '
        'GrdFacturasRecibidas
        '
        Me.GrdFacturasRecibidas.BackColor = System.Drawing.Color.White
        Me.GrdFacturasRecibidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdFacturasRecibidas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdFacturasRecibidas.Location = New System.Drawing.Point(0, 0)
        Me.GrdFacturasRecibidas.Name = "GrdFacturasRecibidas"
        Me.GrdFacturasRecibidas.P_AllowColDragging = True
        Me.GrdFacturasRecibidas.P_AllowSorting = True
        Me.GrdFacturasRecibidas.P_AsocitedChk = False
        Me.GrdFacturasRecibidas.P_AutoRefresh = True
        Me.GrdFacturasRecibidas.P_CurrentRow = 0
        Me.GrdFacturasRecibidas.P_CurrentValue = Nothing
        Me.GrdFacturasRecibidas.P_DBField = Nothing
        Me.GrdFacturasRecibidas.P_DBFieldType = 0
        Me.GrdFacturasRecibidas.P_DBGrdTableTransac = Nothing
        Me.GrdFacturasRecibidas.P_DBId = 0
        Me.GrdFacturasRecibidas.P_DbTable = Nothing
        Me.GrdFacturasRecibidas.P_DefaultValue = Nothing
        Me.GrdFacturasRecibidas.P_EditForm = "Inv_RecibidaEdi"
        Me.GrdFacturasRecibidas.P_EditFormAssembly = Nothing
        Me.GrdFacturasRecibidas.P_EditFormParameters = Nothing
        Me.GrdFacturasRecibidas.P_Enabled = True
        Me.GrdFacturasRecibidas.P_EnabledDelete = False
        Me.GrdFacturasRecibidas.P_EnabledNew = False
        Me.GrdFacturasRecibidas.P_EnabledOpen = True
        Me.GrdFacturasRecibidas.P_GrdCaption = Nothing
        Me.GrdFacturasRecibidas.P_GrdColumnImages = Nothing
        Me.GrdFacturasRecibidas.P_GrdColumns = Nothing
        Me.GrdFacturasRecibidas.P_GrdColumnStyles = Nothing
        Me.GrdFacturasRecibidas.P_GrdColumnWidths = Nothing
        Me.GrdFacturasRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdFacturasRecibidas.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFacturasRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdFacturasRecibidas.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFacturasRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdFacturasRecibidas.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFacturasRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdFacturasRecibidas.P_GrdFields3"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFacturasRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdFacturasRecibidas.P_GrdFields4"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFacturasRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdFacturasRecibidas.P_GrdFields5"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFacturasRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdFacturasRecibidas.P_GrdFields6"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFacturasRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdFacturasRecibidas.P_GrdFields7"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdFacturasRecibidas.P_GrdHeaders = Nothing
        Me.GrdFacturasRecibidas.P_GrdIdColumn = "ifr_id"
        Me.GrdFacturasRecibidas.P_GrdImageList = Nothing
        Me.GrdFacturasRecibidas.P_GrdTable = ""
        Me.GrdFacturasRecibidas.P_IgnoreUpdates = False
        Me.GrdFacturasRecibidas.P_IgnoreValidation = False
        Me.GrdFacturasRecibidas.P_InitialValue = Nothing
        Me.GrdFacturasRecibidas.P_LanguageId = CType(0US, Short)
        Me.GrdFacturasRecibidas.P_MaxLength = 0
        Me.GrdFacturasRecibidas.P_NoSaveIfEmpty = False
        Me.GrdFacturasRecibidas.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdFacturasRecibidas.P_NotifyErrors = True
        Me.GrdFacturasRecibidas.P_OkToDelete = False
        Me.GrdFacturasRecibidas.P_OkToNew = False
        Me.GrdFacturasRecibidas.P_OkToOpen = False
        Me.GrdFacturasRecibidas.P_SecurityId = CType(0US, Short)
        Me.GrdFacturasRecibidas.P_SelectedId = CType(0, Long)
        Me.GrdFacturasRecibidas.P_SetCaption = False
        Me.GrdFacturasRecibidas.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdFacturasRecibidas.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdFacturasRecibidas.P_ValidOk = False
        Me.GrdFacturasRecibidas.Size = New System.Drawing.Size(1094, 579)
        Me.GrdFacturasRecibidas.TabIndex = 1
        '
        'C1DockingTabPage3
        '
        Me.C1DockingTabPage3.Controls.Add(Me.GrdCobros)
        Me.C1DockingTabPage3.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage3.Name = "C1DockingTabPage3"
        Me.C1DockingTabPage3.Size = New System.Drawing.Size(1094, 579)
        Me.C1DockingTabPage3.TabIndex = 2
        Me.C1DockingTabPage3.Text = "Cobros Emitidas"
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
        Me.GrdCobros.P_EnabledDelete = False
        Me.GrdCobros.P_EnabledNew = False
        Me.GrdCobros.P_EnabledOpen = True
        Me.GrdCobros.P_GrdCaption = Nothing
        Me.GrdCobros.P_GrdColumnImages = Nothing
        Me.GrdCobros.P_GrdColumns = Nothing
        Me.GrdCobros.P_GrdColumnStyles = Nothing
        Me.GrdCobros.P_GrdColumnWidths = Nothing
        Me.GrdCobros.P_GrdFields.Add(CType(resources.GetObject("GrdCobros.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdCobros.P_GrdFields.Add(CType(resources.GetObject("GrdCobros.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdCobros.P_GrdFields.Add(CType(resources.GetObject("GrdCobros.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdCobros.P_GrdFields.Add(CType(resources.GetObject("GrdCobros.P_GrdFields3"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdCobros.P_GrdFields.Add(CType(resources.GetObject("GrdCobros.P_GrdFields4"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdCobros.P_GrdFields.Add(CType(resources.GetObject("GrdCobros.P_GrdFields5"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdCobros.P_GrdFields.Add(CType(resources.GetObject("GrdCobros.P_GrdFields6"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdCobros.P_GrdFields.Add(CType(resources.GetObject("GrdCobros.P_GrdFields7"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdCobros.P_GrdFields.Add(CType(resources.GetObject("GrdCobros.P_GrdFields8"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdCobros.P_GrdFields.Add(CType(resources.GetObject("GrdCobros.P_GrdFields9"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdCobros.P_GrdFields.Add(CType(resources.GetObject("GrdCobros.P_GrdFields10"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdCobros.P_GrdHeaders = Nothing
        Me.GrdCobros.P_GrdIdColumn = "ice_id"
        Me.GrdCobros.P_GrdImageList = Nothing
        Me.GrdCobros.P_GrdTable = ""
        Me.GrdCobros.P_IgnoreUpdates = False
        Me.GrdCobros.P_IgnoreValidation = False
        Me.GrdCobros.P_InitialValue = Nothing
        Me.GrdCobros.P_LanguageId = CType(0US, Short)
        Me.GrdCobros.P_MaxLength = 0
        Me.GrdCobros.P_NoSaveIfEmpty = False
        Me.GrdCobros.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdCobros.P_NotifyErrors = True
        Me.GrdCobros.P_OkToDelete = False
        Me.GrdCobros.P_OkToNew = False
        Me.GrdCobros.P_OkToOpen = False
        Me.GrdCobros.P_SecurityId = CType(0US, Short)
        Me.GrdCobros.P_SelectedId = CType(0, Long)
        Me.GrdCobros.P_SetCaption = False
        Me.GrdCobros.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdCobros.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdCobros.P_ValidOk = False
        Me.GrdCobros.Size = New System.Drawing.Size(1094, 579)
        Me.GrdCobros.TabIndex = 2
        '
        'C1DockingTabPage4
        '
        Me.C1DockingTabPage4.Controls.Add(Me.GrdPagos)
        Me.C1DockingTabPage4.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage4.Name = "C1DockingTabPage4"
        Me.C1DockingTabPage4.Size = New System.Drawing.Size(1094, 579)
        Me.C1DockingTabPage4.TabIndex = 3
        Me.C1DockingTabPage4.Text = "Pagos Recibidas"
        '
        'GrdPagos
        '
        Me.GrdPagos.BackColor = System.Drawing.Color.White
        Me.GrdPagos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdPagos.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdPagos.Location = New System.Drawing.Point(0, 0)
        Me.GrdPagos.Name = "GrdPagos"
        Me.GrdPagos.P_AllowColDragging = True
        Me.GrdPagos.P_AllowSorting = True
        Me.GrdPagos.P_AsocitedChk = False
        Me.GrdPagos.P_AutoRefresh = True
        Me.GrdPagos.P_CurrentRow = 0
        Me.GrdPagos.P_CurrentValue = Nothing
        Me.GrdPagos.P_DBField = Nothing
        Me.GrdPagos.P_DBFieldType = 0
        Me.GrdPagos.P_DBGrdTableTransac = Nothing
        Me.GrdPagos.P_DBId = 0
        Me.GrdPagos.P_DbTable = Nothing
        Me.GrdPagos.P_DefaultValue = Nothing
        Me.GrdPagos.P_EditForm = "Inv_PagoRecibidaEdi"
        Me.GrdPagos.P_EditFormAssembly = Nothing
        Me.GrdPagos.P_EditFormParameters = Nothing
        Me.GrdPagos.P_Enabled = True
        Me.GrdPagos.P_EnabledDelete = False
        Me.GrdPagos.P_EnabledNew = False
        Me.GrdPagos.P_EnabledOpen = True
        Me.GrdPagos.P_GrdCaption = Nothing
        Me.GrdPagos.P_GrdColumnImages = Nothing
        Me.GrdPagos.P_GrdColumns = Nothing
        Me.GrdPagos.P_GrdColumnStyles = Nothing
        Me.GrdPagos.P_GrdColumnWidths = Nothing
        Me.GrdPagos.P_GrdFields.Add(CType(resources.GetObject("GrdPagos.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdPagos.P_GrdFields.Add(CType(resources.GetObject("GrdPagos.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdPagos.P_GrdFields.Add(CType(resources.GetObject("GrdPagos.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdPagos.P_GrdFields.Add(CType(resources.GetObject("GrdPagos.P_GrdFields3"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdPagos.P_GrdFields.Add(CType(resources.GetObject("GrdPagos.P_GrdFields4"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdPagos.P_GrdFields.Add(CType(resources.GetObject("GrdPagos.P_GrdFields5"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdPagos.P_GrdFields.Add(CType(resources.GetObject("GrdPagos.P_GrdFields6"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdPagos.P_GrdFields.Add(CType(resources.GetObject("GrdPagos.P_GrdFields7"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdPagos.P_GrdFields.Add(CType(resources.GetObject("GrdPagos.P_GrdFields8"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdPagos.P_GrdFields.Add(CType(resources.GetObject("GrdPagos.P_GrdFields9"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdPagos.P_GrdFields.Add(CType(resources.GetObject("GrdPagos.P_GrdFields10"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdPagos.P_GrdHeaders = Nothing
        Me.GrdPagos.P_GrdIdColumn = "icr_id"
        Me.GrdPagos.P_GrdImageList = Nothing
        Me.GrdPagos.P_GrdTable = ""
        Me.GrdPagos.P_IgnoreUpdates = False
        Me.GrdPagos.P_IgnoreValidation = False
        Me.GrdPagos.P_InitialValue = Nothing
        Me.GrdPagos.P_LanguageId = CType(0US, Short)
        Me.GrdPagos.P_MaxLength = 0
        Me.GrdPagos.P_NoSaveIfEmpty = False
        Me.GrdPagos.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdPagos.P_NotifyErrors = True
        Me.GrdPagos.P_OkToDelete = False
        Me.GrdPagos.P_OkToNew = False
        Me.GrdPagos.P_OkToOpen = False
        Me.GrdPagos.P_SecurityId = CType(0US, Short)
        Me.GrdPagos.P_SelectedId = CType(0, Long)
        Me.GrdPagos.P_SetCaption = False
        Me.GrdPagos.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdPagos.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdPagos.P_ValidOk = False
        Me.GrdPagos.Size = New System.Drawing.Size(1094, 579)
        Me.GrdPagos.TabIndex = 2
        '
        'C1DockingTabPage5
        '
        Me.C1DockingTabPage5.Controls.Add(Me.GrdSeguros)
        Me.C1DockingTabPage5.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage5.Name = "C1DockingTabPage5"
        Me.C1DockingTabPage5.Size = New System.Drawing.Size(1094, 579)
        Me.C1DockingTabPage5.TabIndex = 4
        Me.C1DockingTabPage5.Text = "Operaciones de Seguros"
        '
        'GrdSeguros
        '
        Me.GrdSeguros.BackColor = System.Drawing.Color.White
        Me.GrdSeguros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdSeguros.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdSeguros.Location = New System.Drawing.Point(0, 0)
        Me.GrdSeguros.Name = "GrdSeguros"
        Me.GrdSeguros.P_AllowColDragging = True
        Me.GrdSeguros.P_AllowSorting = True
        Me.GrdSeguros.P_AsocitedChk = False
        Me.GrdSeguros.P_AutoRefresh = True
        Me.GrdSeguros.P_CurrentRow = 0
        Me.GrdSeguros.P_CurrentValue = Nothing
        Me.GrdSeguros.P_DBField = Nothing
        Me.GrdSeguros.P_DBFieldType = 0
        Me.GrdSeguros.P_DBGrdTableTransac = Nothing
        Me.GrdSeguros.P_DBId = 0
        Me.GrdSeguros.P_DbTable = Nothing
        Me.GrdSeguros.P_DefaultValue = Nothing
        Me.GrdSeguros.P_EditForm = "Inv_OpSeguroEdi"
        Me.GrdSeguros.P_EditFormAssembly = Nothing
        Me.GrdSeguros.P_EditFormParameters = Nothing
        Me.GrdSeguros.P_Enabled = True
        Me.GrdSeguros.P_EnabledDelete = False
        Me.GrdSeguros.P_EnabledNew = False
        Me.GrdSeguros.P_EnabledOpen = True
        Me.GrdSeguros.P_GrdCaption = Nothing
        Me.GrdSeguros.P_GrdColumnImages = Nothing
        Me.GrdSeguros.P_GrdColumns = Nothing
        Me.GrdSeguros.P_GrdColumnStyles = Nothing
        Me.GrdSeguros.P_GrdColumnWidths = Nothing
        Me.GrdSeguros.P_GrdFields.Add(CType(resources.GetObject("GrdSeguros.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdSeguros.P_GrdFields.Add(CType(resources.GetObject("GrdSeguros.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdSeguros.P_GrdFields.Add(CType(resources.GetObject("GrdSeguros.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdSeguros.P_GrdFields.Add(CType(resources.GetObject("GrdSeguros.P_GrdFields3"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdSeguros.P_GrdFields.Add(CType(resources.GetObject("GrdSeguros.P_GrdFields4"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdSeguros.P_GrdFields.Add(CType(resources.GetObject("GrdSeguros.P_GrdFields5"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdSeguros.P_GrdHeaders = Nothing
        Me.GrdSeguros.P_GrdIdColumn = "ios_id"
        Me.GrdSeguros.P_GrdImageList = Nothing
        Me.GrdSeguros.P_GrdTable = ""
        Me.GrdSeguros.P_IgnoreUpdates = False
        Me.GrdSeguros.P_IgnoreValidation = False
        Me.GrdSeguros.P_InitialValue = Nothing
        Me.GrdSeguros.P_LanguageId = CType(0US, Short)
        Me.GrdSeguros.P_MaxLength = 0
        Me.GrdSeguros.P_NoSaveIfEmpty = False
        Me.GrdSeguros.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdSeguros.P_NotifyErrors = True
        Me.GrdSeguros.P_OkToDelete = False
        Me.GrdSeguros.P_OkToNew = False
        Me.GrdSeguros.P_OkToOpen = False
        Me.GrdSeguros.P_SecurityId = CType(0US, Short)
        Me.GrdSeguros.P_SelectedId = CType(0, Long)
        Me.GrdSeguros.P_SetCaption = False
        Me.GrdSeguros.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdSeguros.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdSeguros.P_ValidOk = False
        Me.GrdSeguros.Size = New System.Drawing.Size(1094, 579)
        Me.GrdSeguros.TabIndex = 3
        '
        'Inx_ProcesoEdi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1094, 603)
        Me.Controls.Add(Me.ET_C_PageFrame1)
        Me.Name = "Inx_ProcesoEdi"
        Me.P_DbTable = "Inx_Proc"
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
        Me.Text = "Proceso de importación"
        CType(Me.ET_C_PageFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ET_C_PageFrame1.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.C1DockingTabPage3.ResumeLayout(False)
        Me.C1DockingTabPage4.ResumeLayout(False)
        Me.C1DockingTabPage5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ET_C_PageFrame1 As TormeLio.ET_C_PageFrame
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdFacturasEmitidas As TormeLio.ET_C_GridCmd
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdFacturasRecibidas As TormeLio.ET_C_GridCmd
    Friend WithEvents C1DockingTabPage3 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdCobros As TormeLio.ET_C_GridCmd
    Friend WithEvents C1DockingTabPage4 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdPagos As TormeLio.ET_C_GridCmd
    Friend WithEvents C1DockingTabPage5 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdSeguros As TormeLio.ET_C_GridCmd
    Friend WithEvents btNewCancel As TormeLio.ET_C_Button
    Friend WithEvents btNewCancel2 As TormeLio.ET_C_Button
    Friend WithEvents GrdFactRecibidas As TormeLio.ET_C_GridCmd
End Class
