Partial Class Inv_EmitidaEdi
    Inherits QuaneDex.ET_F_Edit

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inv_EmitidaEdi))
        Me.GrdCobros.P_IgnoreValidation = False
        Me.GrdCobros.P_InitialValue = Nothing
        Me.GrdCobros.P_LanguageId = 0
        Me.GrdCobros.P_MaxLength = 0
        Me.GrdCobros.P_NoSaveIfEmpty = False
        Me.GrdCobros.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdCobros.P_NotifyErrors = True
        Me.GrdCobros.P_OkToDelete = False
        Me.GrdCobros.P_OkToNew = False
        Me.GrdCobros.P_OkToOpen = False
        Me.GrdCobros.P_SecurityId = 0
        Me.GrdCobros.P_SelectedId = 0
        Me.GrdCobros.P_SetCaption = False
        Me.GrdCobros.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdCobros.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdCobros.P_ValidOk = False
        Me.GrdCobros.Size = New System.Drawing.Size(973, 143)
        Me.GrdCobros.TabIndex = 0
        '
        'C1DockingTabPage5
        '
        Me.C1DockingTabPage5.Controls.Add(Me.GrdBienInversion)
        Me.C1DockingTabPage5.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage5.Name = "C1DockingTabPage5"
        Me.C1DockingTabPage5.Size = New System.Drawing.Size(973, 143)
        Me.C1DockingTabPage5.TabIndex = 95
        Me.C1DockingTabPage5.Text = "Bienes de inversión"
        '
        'GrdBienInversion
        '
        Me.GrdBienInversion.BackColor = System.Drawing.Color.White
        Me.GrdBienInversion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdBienInversion.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdBienInversion.Location = New System.Drawing.Point(0, 0)
        Me.GrdBienInversion.Name = "GrdBienInversion"
        Me.GrdBienInversion.P_AllowColDragging = True
        Me.GrdBienInversion.P_AllowSorting = True
        Me.GrdBienInversion.P_AsocitedChk = False
        Me.GrdBienInversion.P_AutoRefresh = True
        Me.GrdBienInversion.P_CurrentRow = 0
        Me.GrdBienInversion.P_CurrentValue = Nothing
        Me.GrdBienInversion.P_DBField = Nothing
        Me.GrdBienInversion.P_DBFieldType = 0
        Me.GrdBienInversion.P_DBGrdTableTransac = Nothing
        Me.GrdBienInversion.P_DBId = 0
        Me.GrdBienInversion.P_DbTable = Nothing
        Me.GrdBienInversion.P_DefaultValue = Nothing
        Me.GrdBienInversion.P_EditForm = "Inv_BienInversionEdi"
        Me.GrdBienInversion.P_EditFormAssembly = Nothing
        Me.GrdBienInversion.P_EditFormParameters = Nothing
        Me.GrdBienInversion.P_Enabled = True
        Me.GrdBienInversion.P_EnabledDelete = True
        Me.GrdBienInversion.P_EnabledNew = True
        Me.GrdBienInversion.P_EnabledOpen = True
        Me.GrdBienInversion.P_GrdCaption = Nothing
        Me.GrdBienInversion.P_GrdColumnImages = Nothing
        Me.GrdBienInversion.P_GrdColumns = Nothing
        Me.GrdBienInversion.P_GrdColumnStyles = Nothing
        Me.GrdBienInversion.P_GrdColumnWidths = Nothing
        Me.GrdBienInversion.P_GrdFields.Add(CType(resources.GetObject("GrdBienInversion.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdBienInversion.P_GrdFields.Add(CType(resources.GetObject("GrdBienInversion.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdBienInversion.P_GrdHeaders = Nothing
        Me.GrdBienInversion.P_GrdIdColumn = "ibi_id"
        Me.GrdBienInversion.P_GrdImageList = Nothing
        Me.GrdBienInversion.P_GrdTable = ""
        Me.GrdBienInversion.P_IgnoreUpdates = False
        Me.GrdBienInversion.P_IgnoreValidation = False
        Me.GrdBienInversion.P_InitialValue = Nothing
        Me.GrdBienInversion.P_LanguageId = 0
        Me.GrdBienInversion.P_MaxLength = 0
        Me.GrdBienInversion.P_NoSaveIfEmpty = False
        Me.GrdBienInversion.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdBienInversion.P_NotifyErrors = True
        Me.GrdBienInversion.P_OkToDelete = False
        Me.GrdBienInversion.P_OkToNew = False
        Me.GrdBienInversion.P_OkToOpen = False
        Me.GrdBienInversion.P_SecurityId = 0
        Me.GrdBienInversion.P_SelectedId = 0
        Me.GrdBienInversion.P_SetCaption = False
        Me.GrdBienInversion.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdBienInversion.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdBienInversion.P_ValidOk = False
        Me.GrdBienInversion.Size = New System.Drawing.Size(973, 143)
        Me.GrdBienInversion.TabIndex = 1
        '
        'C1DockingTabPage6
        '
        Me.C1DockingTabPage6.Controls.Add(Me.GrdOpIntracom)
        Me.C1DockingTabPage6.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage6.Name = "C1DockingTabPage6"
        Me.C1DockingTabPage6.Size = New System.Drawing.Size(973, 143)
        Me.C1DockingTabPage6.TabIndex = 96
        Me.C1DockingTabPage6.Text = "Op. intracom."
        '
        'GrdOpIntracom
        '
        Me.GrdOpIntracom.BackColor = System.Drawing.Color.White
        Me.GrdOpIntracom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdOpIntracom.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdOpIntracom.Location = New System.Drawing.Point(0, 0)
        Me.GrdOpIntracom.Name = "GrdOpIntracom"
        Me.GrdOpIntracom.P_AllowColDragging = True
        Me.GrdOpIntracom.P_AllowSorting = True
        Me.GrdOpIntracom.P_AsocitedChk = False
        Me.GrdOpIntracom.P_AutoRefresh = True
        Me.GrdOpIntracom.P_CurrentRow = 0
        Me.GrdOpIntracom.P_CurrentValue = Nothing
        Me.GrdOpIntracom.P_DBField = Nothing
        Me.GrdOpIntracom.P_DBFieldType = 0
        Me.GrdOpIntracom.P_DBGrdTableTransac = Nothing
        Me.GrdOpIntracom.P_DBId = 0
        Me.GrdOpIntracom.P_DbTable = Nothing
        Me.GrdOpIntracom.P_DefaultValue = Nothing
        Me.GrdOpIntracom.P_EditForm = "Inv_OpIntracomEdi"
        Me.GrdOpIntracom.P_EditFormAssembly = Nothing
        Me.GrdOpIntracom.P_EditFormParameters = Nothing
        Me.GrdOpIntracom.P_Enabled = True
        Me.GrdOpIntracom.P_EnabledDelete = True
        Me.GrdOpIntracom.P_EnabledNew = True
        Me.GrdOpIntracom.P_EnabledOpen = True
        Me.GrdOpIntracom.P_GrdCaption = Nothing
        Me.GrdOpIntracom.P_GrdColumnImages = Nothing
        Me.GrdOpIntracom.P_GrdColumns = Nothing
        Me.GrdOpIntracom.P_GrdColumnStyles = Nothing
        Me.GrdOpIntracom.P_GrdColumnWidths = Nothing
        Me.GrdOpIntracom.P_GrdFields.Add(CType(resources.GetObject("GrdOpIntracom.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdOpIntracom.P_GrdFields.Add(CType(resources.GetObject("GrdOpIntracom.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdOpIntracom.P_GrdFields.Add(CType(resources.GetObject("GrdOpIntracom.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdOpIntracom.P_GrdFields.Add(CType(resources.GetObject("GrdOpIntracom.P_GrdFields3"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdOpIntracom.P_GrdHeaders = Nothing
        Me.GrdOpIntracom.P_GrdIdColumn = "iop_id"
        Me.GrdOpIntracom.P_GrdImageList = Nothing
        Me.GrdOpIntracom.P_GrdTable = ""
        Me.GrdOpIntracom.P_IgnoreUpdates = False
        Me.GrdOpIntracom.P_IgnoreValidation = False
        Me.GrdOpIntracom.P_InitialValue = Nothing
        Me.GrdOpIntracom.P_LanguageId = 0
        Me.GrdOpIntracom.P_MaxLength = 0
        Me.GrdOpIntracom.P_NoSaveIfEmpty = False
        Me.GrdOpIntracom.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdOpIntracom.P_NotifyErrors = True
        Me.GrdOpIntracom.P_OkToDelete = False
        Me.GrdOpIntracom.P_OkToNew = False
        Me.GrdOpIntracom.P_OkToOpen = False
        Me.GrdOpIntracom.P_SecurityId = 0
        Me.GrdOpIntracom.P_SelectedId = 0
        Me.GrdOpIntracom.P_SetCaption = False
        Me.GrdOpIntracom.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdOpIntracom.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdOpIntracom.P_ValidOk = False
        Me.GrdOpIntracom.Size = New System.Drawing.Size(973, 143)
        Me.GrdOpIntracom.TabIndex = 2
        '
        'C1DockingTabPage7
        '
        Me.C1DockingTabPage7.Controls.Add(Me.GrdResumenAgrupado)
        Me.C1DockingTabPage7.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage7.Name = "C1DockingTabPage7"
        Me.C1DockingTabPage7.Size = New System.Drawing.Size(973, 143)
        Me.C1DockingTabPage7.TabIndex = 97
        Me.C1DockingTabPage7.Text = "Datos Sustituidas"
        '
        'GrdResumenAgrupado
        '
        Me.GrdResumenAgrupado.BackColor = System.Drawing.Color.White
        Me.GrdResumenAgrupado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdResumenAgrupado.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdResumenAgrupado.Location = New System.Drawing.Point(0, 0)
        Me.GrdResumenAgrupado.Name = "GrdResumenAgrupado"
        Me.GrdResumenAgrupado.P_AllowColDragging = True
        Me.GrdResumenAgrupado.P_AllowSorting = True
        Me.GrdResumenAgrupado.P_AsocitedChk = False
        Me.GrdResumenAgrupado.P_AutoRefresh = True
        Me.GrdResumenAgrupado.P_CurrentRow = 0
        Me.GrdResumenAgrupado.P_CurrentValue = Nothing
        Me.GrdResumenAgrupado.P_DBField = Nothing
        Me.GrdResumenAgrupado.P_DBFieldType = 0
        Me.GrdResumenAgrupado.P_DBGrdTableTransac = "Inv_EmitidaAgr"
        Me.GrdResumenAgrupado.P_DBId = 0
        Me.GrdResumenAgrupado.P_DbTable = Nothing
        Me.GrdResumenAgrupado.P_DefaultValue = Nothing
        Me.GrdResumenAgrupado.P_EditForm = "Inv_EmitidaAgrEdi"
        Me.GrdResumenAgrupado.P_EditFormAssembly = Nothing
        Me.GrdResumenAgrupado.P_EditFormParameters = Nothing
        Me.GrdResumenAgrupado.P_Enabled = True
        Me.GrdResumenAgrupado.P_EnabledDelete = True
        Me.GrdResumenAgrupado.P_EnabledNew = True
        Me.GrdResumenAgrupado.P_EnabledOpen = True
        Me.GrdResumenAgrupado.P_GrdCaption = Nothing
        Me.GrdResumenAgrupado.P_GrdColumnImages = Nothing
        Me.GrdResumenAgrupado.P_GrdColumns = Nothing
        Me.GrdResumenAgrupado.P_GrdColumnStyles = Nothing
        Me.GrdResumenAgrupado.P_GrdColumnWidths = Nothing
        Me.GrdResumenAgrupado.P_GrdFields.Add(CType(resources.GetObject("GrdResumenAgrupado.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdResumenAgrupado.P_GrdFields.Add(CType(resources.GetObject("GrdResumenAgrupado.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdResumenAgrupado.P_GrdFields.Add(CType(resources.GetObject("GrdResumenAgrupado.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdResumenAgrupado.P_GrdHeaders = Nothing
        Me.GrdResumenAgrupado.P_GrdIdColumn = "ifg_id"
        Me.GrdResumenAgrupado.P_GrdImageList = Nothing
        Me.GrdResumenAgrupado.P_GrdTable = ""
        Me.GrdResumenAgrupado.P_IgnoreUpdates = False
        Me.GrdResumenAgrupado.P_IgnoreValidation = False
        Me.GrdResumenAgrupado.P_InitialValue = Nothing
        Me.GrdResumenAgrupado.P_LanguageId = 0
        Me.GrdResumenAgrupado.P_MaxLength = 0
        Me.GrdResumenAgrupado.P_NoSaveIfEmpty = False
        Me.GrdResumenAgrupado.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdResumenAgrupado.P_NotifyErrors = True
        Me.GrdResumenAgrupado.P_OkToDelete = False
        Me.GrdResumenAgrupado.P_OkToNew = False
        Me.GrdResumenAgrupado.P_OkToOpen = False
        Me.GrdResumenAgrupado.P_SecurityId = 0
        Me.GrdResumenAgrupado.P_SelectedId = 0
        Me.GrdResumenAgrupado.P_SetCaption = False
        Me.GrdResumenAgrupado.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdResumenAgrupado.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdResumenAgrupado.P_ValidOk = False
        Me.GrdResumenAgrupado.Size = New System.Drawing.Size(973, 143)
        Me.GrdResumenAgrupado.TabIndex = 2
        '
        'C1DockingTabPage8
        '
        Me.C1DockingTabPage8.Controls.Add(Me.TxtEntidadSucedidaNombre)
        Me.C1DockingTabPage8.Controls.Add(Me.LblEntidadSucedidaNif)
        Me.C1DockingTabPage8.Controls.Add(Me.TxtEntidadSucedidaNif)
        Me.C1DockingTabPage8.Controls.Add(Me.LblEntidadSucedidaNombre)
        Me.C1DockingTabPage8.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage8.Name = "C1DockingTabPage8"
        Me.C1DockingTabPage8.Size = New System.Drawing.Size(973, 143)
        Me.C1DockingTabPage8.TabIndex = 98
        Me.C1DockingTabPage8.Text = "Entidad Sucedida"
        '
        'TxtEntidadSucedidaNombre
        '
        Me.TxtEntidadSucedidaNombre.BackColor = System.Drawing.Color.White
        Me.TxtEntidadSucedidaNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEntidadSucedidaNombre.Location = New System.Drawing.Point(142, 27)
        Me.TxtEntidadSucedidaNombre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtEntidadSucedidaNombre.Name = "TxtEntidadSucedidaNombre"
        Me.TxtEntidadSucedidaNombre.P_AllowDuplicates = True
        Me.TxtEntidadSucedidaNombre.P_AllowedChars = Nothing
        Me.TxtEntidadSucedidaNombre.P_AsocitedChk = False
        Me.TxtEntidadSucedidaNombre.P_CleanValue = CType(0, Short)
        Me.TxtEntidadSucedidaNombre.P_CurrentValue = Nothing
        Me.TxtEntidadSucedidaNombre.P_DBField = "ife_sucnam"
        Me.TxtEntidadSucedidaNombre.P_DBFieldType = 0
        Me.TxtEntidadSucedidaNombre.P_DBId = 0
        Me.TxtEntidadSucedidaNombre.P_DbTable = Nothing
        Me.TxtEntidadSucedidaNombre.P_Decimals = CType(2, Short)
        Me.TxtEntidadSucedidaNombre.P_DefaultValue = Nothing
        Me.TxtEntidadSucedidaNombre.P_Enabled = True
        Me.TxtEntidadSucedidaNombre.P_Format = CType(1, Short)
        Me.TxtEntidadSucedidaNombre.P_IgnoreUpdates = False
        Me.TxtEntidadSucedidaNombre.P_IgnoreValidation = False
        Me.TxtEntidadSucedidaNombre.P_InitialValue = Nothing
        Me.TxtEntidadSucedidaNombre.P_LanguageId = 0
        Me.TxtEntidadSucedidaNombre.P_MaxLength = 60
        Me.TxtEntidadSucedidaNombre.P_NoSaveIfEmpty = False
        Me.TxtEntidadSucedidaNombre.P_NoSaveIfEmptyCaption = ""
        Me.TxtEntidadSucedidaNombre.P_NotifyErrors = True
        Me.TxtEntidadSucedidaNombre.P_Readonly = False
        Me.TxtEntidadSucedidaNombre.P_SecurityId = 0
        Me.TxtEntidadSucedidaNombre.P_SetCaption = True
        Me.TxtEntidadSucedidaNombre.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtEntidadSucedidaNombre.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtEntidadSucedidaNombre.P_ValidOk = False
        Me.TxtEntidadSucedidaNombre.Size = New System.Drawing.Size(262, 20)
        Me.TxtEntidadSucedidaNombre.TabIndex = 1002
        '
        'LblEntidadSucedidaNif
        '
        Me.LblEntidadSucedidaNif.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblEntidadSucedidaNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEntidadSucedidaNif.Location = New System.Drawing.Point(8, 8)
        Me.LblEntidadSucedidaNif.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblEntidadSucedidaNif.Name = "LblEntidadSucedidaNif"
        Me.LblEntidadSucedidaNif.P_AsocitedChk = False
        Me.LblEntidadSucedidaNif.P_CurrentValue = Nothing
        Me.LblEntidadSucedidaNif.P_DBField = Nothing
        Me.LblEntidadSucedidaNif.P_DBFieldType = 0
        Me.LblEntidadSucedidaNif.P_DBId = 0
        Me.LblEntidadSucedidaNif.P_DbTable = Nothing
        Me.LblEntidadSucedidaNif.P_DefaultValue = Nothing
        Me.LblEntidadSucedidaNif.P_Enabled = True
        Me.LblEntidadSucedidaNif.P_IgnoreUpdates = False
        Me.LblEntidadSucedidaNif.P_IgnoreValidation = False
        Me.LblEntidadSucedidaNif.P_InitialValue = Nothing
        Me.LblEntidadSucedidaNif.P_LanguageId = 0
        Me.LblEntidadSucedidaNif.P_MaxLength = 0
        Me.LblEntidadSucedidaNif.P_NoSaveIfEmpty = False
        Me.LblEntidadSucedidaNif.P_NoSaveIfEmptyCaption = Nothing
        Me.LblEntidadSucedidaNif.P_NotifyErrors = True
        Me.LblEntidadSucedidaNif.P_SecurityId = 0
        Me.LblEntidadSucedidaNif.P_SetCaption = False
        Me.LblEntidadSucedidaNif.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblEntidadSucedidaNif.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblEntidadSucedidaNif.P_Text = "Nif Entidad Sucedida"
        Me.LblEntidadSucedidaNif.P_Transparent = False
        Me.LblEntidadSucedidaNif.P_ValidOk = False
        Me.LblEntidadSucedidaNif.Size = New System.Drawing.Size(122, 16)
        Me.LblEntidadSucedidaNif.TabIndex = 999
        Me.LblEntidadSucedidaNif.TabStop = False
        '
        'TxtEntidadSucedidaNif
        '
        Me.TxtEntidadSucedidaNif.BackColor = System.Drawing.Color.White
        Me.TxtEntidadSucedidaNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEntidadSucedidaNif.Location = New System.Drawing.Point(8, 27)
        Me.TxtEntidadSucedidaNif.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtEntidadSucedidaNif.Name = "TxtEntidadSucedidaNif"
        Me.TxtEntidadSucedidaNif.P_AllowDuplicates = True
        Me.TxtEntidadSucedidaNif.P_AllowedChars = Nothing
        Me.TxtEntidadSucedidaNif.P_AsocitedChk = False
        Me.TxtEntidadSucedidaNif.P_CleanValue = CType(0, Short)
        Me.TxtEntidadSucedidaNif.P_CurrentValue = Nothing
        Me.TxtEntidadSucedidaNif.P_DBField = "ife_sucnif"
        Me.TxtEntidadSucedidaNif.P_DBFieldType = 0
        Me.TxtEntidadSucedidaNif.P_DBId = 0
        Me.TxtEntidadSucedidaNif.P_DbTable = Nothing
        Me.TxtEntidadSucedidaNif.P_Decimals = CType(0, Short)
        Me.TxtEntidadSucedidaNif.P_DefaultValue = ""
        Me.TxtEntidadSucedidaNif.P_Enabled = True
        Me.TxtEntidadSucedidaNif.P_Format = CType(1, Short)
        Me.TxtEntidadSucedidaNif.P_IgnoreUpdates = False
        Me.TxtEntidadSucedidaNif.P_IgnoreValidation = False
        Me.TxtEntidadSucedidaNif.P_InitialValue = Nothing
        Me.TxtEntidadSucedidaNif.P_LanguageId = 0
        Me.TxtEntidadSucedidaNif.P_MaxLength = 9
        Me.TxtEntidadSucedidaNif.P_NoSaveIfEmpty = False
        Me.TxtEntidadSucedidaNif.P_NoSaveIfEmptyCaption = ""
        Me.TxtEntidadSucedidaNif.P_NotifyErrors = True
        Me.TxtEntidadSucedidaNif.P_Readonly = False
        Me.TxtEntidadSucedidaNif.P_SecurityId = 0
        Me.TxtEntidadSucedidaNif.P_SetCaption = False
        Me.TxtEntidadSucedidaNif.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtEntidadSucedidaNif.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtEntidadSucedidaNif.P_ValidOk = False
        Me.TxtEntidadSucedidaNif.Size = New System.Drawing.Size(104, 20)
        Me.TxtEntidadSucedidaNif.TabIndex = 1000
        '
        'LblEntidadSucedidaNombre
        '
        Me.LblEntidadSucedidaNombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblEntidadSucedidaNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEntidadSucedidaNombre.Location = New System.Drawing.Point(142, 8)
        Me.LblEntidadSucedidaNombre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblEntidadSucedidaNombre.Name = "LblEntidadSucedidaNombre"
        Me.LblEntidadSucedidaNombre.P_AsocitedChk = False
        Me.LblEntidadSucedidaNombre.P_CurrentValue = Nothing
        Me.LblEntidadSucedidaNombre.P_DBField = Nothing
        Me.LblEntidadSucedidaNombre.P_DBFieldType = 0
        Me.LblEntidadSucedidaNombre.P_DBId = 0
        Me.LblEntidadSucedidaNombre.P_DbTable = Nothing
        Me.LblEntidadSucedidaNombre.P_DefaultValue = Nothing
        Me.LblEntidadSucedidaNombre.P_Enabled = True
        Me.LblEntidadSucedidaNombre.P_IgnoreUpdates = False
        Me.LblEntidadSucedidaNombre.P_IgnoreValidation = False
        Me.LblEntidadSucedidaNombre.P_InitialValue = Nothing
        Me.LblEntidadSucedidaNombre.P_LanguageId = 0
        Me.LblEntidadSucedidaNombre.P_MaxLength = 0
        Me.LblEntidadSucedidaNombre.P_NoSaveIfEmpty = False
        Me.LblEntidadSucedidaNombre.P_NoSaveIfEmptyCaption = Nothing
        Me.LblEntidadSucedidaNombre.P_NotifyErrors = True
        Me.LblEntidadSucedidaNombre.P_SecurityId = 0
        Me.LblEntidadSucedidaNombre.P_SetCaption = False
        Me.LblEntidadSucedidaNombre.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblEntidadSucedidaNombre.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblEntidadSucedidaNombre.P_Text = "Nombre Entidad Sucedida"
        Me.LblEntidadSucedidaNombre.P_Transparent = False
        Me.LblEntidadSucedidaNombre.P_ValidOk = False
        Me.LblEntidadSucedidaNombre.Size = New System.Drawing.Size(152, 16)
        Me.LblEntidadSucedidaNombre.TabIndex = 999
        Me.LblEntidadSucedidaNombre.TabStop = False
        '
        'C1DockingTabPage9
        '
        Me.C1DockingTabPage9.Controls.Add(Me.GrdComm)
        Me.C1DockingTabPage9.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage9.Name = "C1DockingTabPage9"
        Me.C1DockingTabPage9.Size = New System.Drawing.Size(973, 143)
        Me.C1DockingTabPage9.TabIndex = 99
        Me.C1DockingTabPage9.Text = "Comunicaciones"
        '
        'GrdComm
        '
        Me.GrdComm.BackColor = System.Drawing.Color.White
        Me.GrdComm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdComm.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdComm.Location = New System.Drawing.Point(0, 0)
        Me.GrdComm.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdComm.Name = "GrdComm"
        Me.GrdComm.P_AllowColDragging = True
        Me.GrdComm.P_AllowSorting = True
        Me.GrdComm.P_AsocitedChk = False
        Me.GrdComm.P_AutoRefresh = True
        Me.GrdComm.P_CurrentRow = 0
        Me.GrdComm.P_CurrentValue = Nothing
        Me.GrdComm.P_DBField = Nothing
        Me.GrdComm.P_DBFieldType = 0
        Me.GrdComm.P_DBGrdTableTransac = "Inv_Comm"
        Me.GrdComm.P_DBId = 0
        Me.GrdComm.P_DbTable = Nothing
        Me.GrdComm.P_DefaultValue = Nothing
        Me.GrdComm.P_EditForm = "Inv_CommSub"
        Me.GrdComm.P_EditFormAssembly = Nothing
        Me.GrdComm.P_EditFormParameters = Nothing
        Me.GrdComm.P_Enabled = True
        Me.GrdComm.P_EnabledDelete = False
        Me.GrdComm.P_EnabledNew = True
        Me.GrdComm.P_EnabledOpen = True
        Me.GrdComm.P_GrdCaption = Nothing
        Me.GrdComm.P_GrdColumnImages = Nothing
        Me.GrdComm.P_GrdColumns = Nothing
        Me.GrdComm.P_GrdColumnStyles = Nothing
        Me.GrdComm.P_GrdColumnWidths = Nothing
        Me.GrdComm.P_GrdFields.Add(CType(resources.GetObject("GrdComm.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdComm.P_GrdFields.Add(CType(resources.GetObject("GrdComm.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdComm.P_GrdFields.Add(CType(resources.GetObject("GrdComm.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdComm.P_GrdFields.Add(CType(resources.GetObject("GrdComm.P_GrdFields3"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdComm.P_GrdFields.Add(CType(resources.GetObject("GrdComm.P_GrdFields4"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdComm.P_GrdHeaders = Nothing
        Me.GrdComm.P_GrdIdColumn = "ifm_id"
        Me.GrdComm.P_GrdImageList = Nothing
        Me.GrdComm.P_GrdTable = ""
        Me.GrdComm.P_IgnoreUpdates = False
        Me.GrdComm.P_IgnoreValidation = False
        Me.GrdComm.P_InitialValue = Nothing
        Me.GrdComm.P_LanguageId = 0
        Me.GrdComm.P_MaxLength = 0
        Me.GrdComm.P_NoSaveIfEmpty = False
        Me.GrdComm.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdComm.P_NotifyErrors = True
        Me.GrdComm.P_OkToDelete = False
        Me.GrdComm.P_OkToNew = False
        Me.GrdComm.P_OkToOpen = False
        Me.GrdComm.P_SecurityId = 0
        Me.GrdComm.P_SelectedId = 0
        Me.GrdComm.P_SetCaption = False
        Me.GrdComm.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdComm.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdComm.P_ValidOk = False
        Me.GrdComm.Size = New System.Drawing.Size(973, 143)
        Me.GrdComm.TabIndex = 1
        '
        'LblFacturaNumero
        '
        Me.LblFacturaNumero.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblFacturaNumero.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFacturaNumero.Location = New System.Drawing.Point(8, 13)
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
        'LblEmisorNif
        '
        Me.LblEmisorNif.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblEmisorNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmisorNif.Location = New System.Drawing.Point(375, 154)
        Me.LblEmisorNif.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblEmisorNif.Name = "LblEmisorNif"
        Me.LblEmisorNif.P_AsocitedChk = False
        Me.LblEmisorNif.P_CurrentValue = Nothing
        Me.LblEmisorNif.P_DBField = Nothing
        Me.LblEmisorNif.P_DBFieldType = 0
        Me.LblEmisorNif.P_DBId = 0
        Me.LblEmisorNif.P_DbTable = Nothing
        Me.LblEmisorNif.P_DefaultValue = Nothing
        Me.LblEmisorNif.P_Enabled = True
        Me.LblEmisorNif.P_IgnoreUpdates = False
        Me.LblEmisorNif.P_IgnoreValidation = False
        Me.LblEmisorNif.P_InitialValue = Nothing
        Me.LblEmisorNif.P_LanguageId = 0
        Me.LblEmisorNif.P_MaxLength = 0
        Me.LblEmisorNif.P_NoSaveIfEmpty = False
        Me.LblEmisorNif.P_NoSaveIfEmptyCaption = Nothing
        Me.LblEmisorNif.P_NotifyErrors = True
        Me.LblEmisorNif.P_SecurityId = 0
        Me.LblEmisorNif.P_SetCaption = False
        Me.LblEmisorNif.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblEmisorNif.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblEmisorNif.P_Text = "Nif emisor"
        Me.LblEmisorNif.P_Transparent = False
        Me.LblEmisorNif.P_ValidOk = False
        Me.LblEmisorNif.Size = New System.Drawing.Size(102, 16)
        Me.LblEmisorNif.TabIndex = 999
        Me.LblEmisorNif.TabStop = False
        '
        'TxtReceptorNif
        '
        Me.TxtReceptorNif.BackColor = System.Drawing.Color.White
        Me.TxtReceptorNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReceptorNif.Location = New System.Drawing.Point(375, 216)
        Me.TxtReceptorNif.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtReceptorNif.Name = "TxtReceptorNif"
        Me.TxtReceptorNif.P_AllowDuplicates = True
        Me.TxtReceptorNif.P_AllowedChars = Nothing
        Me.TxtReceptorNif.P_AsocitedChk = False
        Me.TxtReceptorNif.P_CleanValue = CType(0, Short)
        Me.TxtReceptorNif.P_CurrentValue = Nothing
        Me.TxtReceptorNif.P_DBField = "ife_recnif"
        Me.TxtReceptorNif.P_DBFieldType = 0
        Me.TxtReceptorNif.P_DBId = 0
        Me.TxtReceptorNif.P_DbTable = Nothing
        Me.TxtReceptorNif.P_Decimals = CType(0, Short)
        Me.TxtReceptorNif.P_DefaultValue = ""
        Me.TxtReceptorNif.P_Enabled = True
        Me.TxtReceptorNif.P_Format = CType(1, Short)
        Me.TxtReceptorNif.P_IgnoreUpdates = False
        Me.TxtReceptorNif.P_IgnoreValidation = False
        Me.TxtReceptorNif.P_InitialValue = Nothing
        Me.TxtReceptorNif.P_LanguageId = 0
        Me.TxtReceptorNif.P_MaxLength = 20
        Me.TxtReceptorNif.P_NoSaveIfEmpty = False
        Me.TxtReceptorNif.P_NoSaveIfEmptyCaption = "Nif receptor"
        Me.TxtReceptorNif.P_NotifyErrors = True
        Me.TxtReceptorNif.P_Readonly = False
        Me.TxtReceptorNif.P_SecurityId = 0
        Me.TxtReceptorNif.P_SetCaption = False
        Me.TxtReceptorNif.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtReceptorNif.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtReceptorNif.P_ValidOk = False
        Me.TxtReceptorNif.Size = New System.Drawing.Size(94, 20)
        Me.TxtReceptorNif.TabIndex = 23
        '
        'LblReceptorNif
        '
        Me.LblReceptorNif.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblReceptorNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReceptorNif.Location = New System.Drawing.Point(375, 197)
        Me.LblReceptorNif.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblReceptorNif.Name = "LblReceptorNif"
        Me.LblReceptorNif.P_AsocitedChk = False
        Me.LblReceptorNif.P_CurrentValue = Nothing
        Me.LblReceptorNif.P_DBField = Nothing
        Me.LblReceptorNif.P_DBFieldType = 0
        Me.LblReceptorNif.P_DBId = 0
        Me.LblReceptorNif.P_DbTable = Nothing
        Me.LblReceptorNif.P_DefaultValue = Nothing
        Me.LblReceptorNif.P_Enabled = True
        Me.LblReceptorNif.P_IgnoreUpdates = False
        Me.LblReceptorNif.P_IgnoreValidation = False
        Me.LblReceptorNif.P_InitialValue = Nothing
        Me.LblReceptorNif.P_LanguageId = 0
        Me.LblReceptorNif.P_MaxLength = 0
        Me.LblReceptorNif.P_NoSaveIfEmpty = False
        Me.LblReceptorNif.P_NoSaveIfEmptyCaption = Nothing
        Me.LblReceptorNif.P_NotifyErrors = True
        Me.LblReceptorNif.P_SecurityId = 0
        Me.LblReceptorNif.P_SetCaption = False
        Me.LblReceptorNif.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblReceptorNif.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblReceptorNif.P_Text = "Nif receptor"
        Me.LblReceptorNif.P_Transparent = False
        Me.LblReceptorNif.P_ValidOk = False
        Me.LblReceptorNif.Size = New System.Drawing.Size(71, 16)
        Me.LblReceptorNif.TabIndex = 999
        Me.LblReceptorNif.TabStop = False
        '
        'TxtReceptorNombre
        '
        Me.TxtReceptorNombre.BackColor = System.Drawing.Color.White
        Me.TxtReceptorNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReceptorNombre.Location = New System.Drawing.Point(479, 216)
        Me.TxtReceptorNombre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtReceptorNombre.Name = "TxtReceptorNombre"
        Me.TxtReceptorNombre.P_AllowDuplicates = True
        Me.TxtReceptorNombre.P_AllowedChars = Nothing
        Me.TxtReceptorNombre.P_AsocitedChk = False
        Me.TxtReceptorNombre.P_CleanValue = CType(0, Short)
        Me.TxtReceptorNombre.P_CurrentValue = Nothing
        Me.TxtReceptorNombre.P_DBField = "ife_recnom"
        Me.TxtReceptorNombre.P_DBFieldType = 0
        Me.TxtReceptorNombre.P_DBId = 0
        Me.TxtReceptorNombre.P_DbTable = Nothing
        Me.TxtReceptorNombre.P_Decimals = CType(0, Short)
        Me.TxtReceptorNombre.P_DefaultValue = ""
        Me.TxtReceptorNombre.P_Enabled = True
        Me.TxtReceptorNombre.P_Format = CType(1, Short)
        Me.TxtReceptorNombre.P_IgnoreUpdates = False
        Me.TxtReceptorNombre.P_IgnoreValidation = False
        Me.TxtReceptorNombre.P_InitialValue = Nothing
        Me.TxtReceptorNombre.P_LanguageId = 0
        Me.TxtReceptorNombre.P_MaxLength = 120
        Me.TxtReceptorNombre.P_NoSaveIfEmpty = True
        Me.TxtReceptorNombre.P_NoSaveIfEmptyCaption = "Nombre receptor"
        Me.TxtReceptorNombre.P_NotifyErrors = True
        Me.TxtReceptorNombre.P_Readonly = False
        Me.TxtReceptorNombre.P_SecurityId = 0
        Me.TxtReceptorNombre.P_SetCaption = False
        Me.TxtReceptorNombre.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtReceptorNombre.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtReceptorNombre.P_ValidOk = False
        Me.TxtReceptorNombre.Size = New System.Drawing.Size(508, 20)
        Me.TxtReceptorNombre.TabIndex = 24
        '
        'LblReceptorNombre
        '
        Me.LblReceptorNombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblReceptorNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReceptorNombre.Location = New System.Drawing.Point(479, 197)
        Me.LblReceptorNombre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblReceptorNombre.Name = "LblReceptorNombre"
        Me.LblReceptorNombre.P_AsocitedChk = False
        Me.LblReceptorNombre.P_CurrentValue = Nothing
        Me.LblReceptorNombre.P_DBField = Nothing
        Me.LblReceptorNombre.P_DBFieldType = 0
        Me.LblReceptorNombre.P_DBId = 0
        Me.LblReceptorNombre.P_DbTable = Nothing
        Me.LblReceptorNombre.P_DefaultValue = Nothing
        Me.LblReceptorNombre.P_Enabled = True
        Me.LblReceptorNombre.P_IgnoreUpdates = False
        Me.LblReceptorNombre.P_IgnoreValidation = False
        Me.LblReceptorNombre.P_InitialValue = Nothing
        Me.LblReceptorNombre.P_LanguageId = 0
        Me.LblReceptorNombre.P_MaxLength = 0
        Me.LblReceptorNombre.P_NoSaveIfEmpty = False
        Me.LblReceptorNombre.P_NoSaveIfEmptyCaption = Nothing
        Me.LblReceptorNombre.P_NotifyErrors = True
        Me.LblReceptorNombre.P_SecurityId = 0
        Me.LblReceptorNombre.P_SetCaption = False
        Me.LblReceptorNombre.P_StaticBackColor = System.Drawing.Color.Empty
        Me.LblReceptorNombre.P_StaticForeColor = System.Drawing.Color.Empty
        Me.LblReceptorNombre.P_Text = "Nombre receptor"
        Me.LblReceptorNombre.P_Transparent = False
        Me.LblReceptorNombre.P_ValidOk = False
        Me.LblReceptorNombre.Size = New System.Drawing.Size(111, 16)
        Me.LblReceptorNombre.TabIndex = 999
        Me.LblReceptorNombre.TabStop = False
        '
        'LblFacturaFecha
        '
        Me.LblFacturaFecha.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblFacturaFecha.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFacturaFecha.Location = New System.Drawing.Point(302, 13)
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
        Me.LblFacturaFecha.Size = New System.Drawing.Size(61, 16)
        Me.LblFacturaFecha.TabIndex = 999
        Me.LblFacturaFecha.TabStop = False
        '
        'TxtFacturaFecha
        '
        Me.TxtFacturaFecha.BackColor = System.Drawing.Color.White
        Me.TxtFacturaFecha.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFacturaFecha.Location = New System.Drawing.Point(302, 31)
        Me.TxtFacturaFecha.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtFacturaFecha.Name = "TxtFacturaFecha"
        Me.TxtFacturaFecha.P_AllowFutureDates = True
        Me.TxtFacturaFecha.P_AllowPastDates = True
        Me.TxtFacturaFecha.P_AsocitedChk = False
        Me.TxtFacturaFecha.P_CurrentValue = New Date(CType(0, Long))
        Me.TxtFacturaFecha.P_DayRangeBackward = 0
        Me.TxtFacturaFecha.P_DayRangeForward = 0
        Me.TxtFacturaFecha.P_DBField = "ife_facdat"
        Me.TxtFacturaFecha.P_DBFieldType = 0
        Me.TxtFacturaFecha.P_DBId = 0
        Me.TxtFacturaFecha.P_DbTable = Nothing
        Me.TxtFacturaFecha.P_DefaultValue = New Date(CType(0, Long))
        Me.TxtFacturaFecha.P_Enabled = True
        Me.TxtFacturaFecha.P_FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
    End Sub

End Class
