<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Com_ConfigEdi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Com_ConfigEdi))
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.RdoModo = New TormeLio.ET_C_Rdo()
        Me.ET_C_Label2 = New TormeLio.ET_C_Label()
        Me.TxtNif = New TormeLio.ET_C_TextBox()
        Me.txt_Nombre = New TormeLio.ET_C_TextBox()
        Me.lbl_Nombre = New TormeLio.ET_C_Label()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.ET_C_Label3 = New TormeLio.ET_C_Label()
        Me.ET_C_Label4 = New TormeLio.ET_C_Label()
        Me.GrdEndPoints = New TormeLio.ET_C_Grid()
        Me.ET_C_Label5 = New TormeLio.ET_C_Label()
        Me.RdoAgencia = New TormeLio.ET_C_Rdo()
        Me.CmdDefault = New TormeLio.ET_C_Button()
        Me.SuspendLayout()
        '
        'RdoModo
        '
        Me.RdoModo.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.RdoModo.Location = New System.Drawing.Point(19, 12)
        Me.RdoModo.Name = "RdoModo"
        Me.RdoModo.P_DbField = "scc_mode"
        Me.RdoModo.P_Enabled = False
        Me.RdoModo.P_NoSaveIfEmptyCaption = Nothing
        Me.RdoModo.P_Text = New String() {"Producción", "Modo pruebas"}
        Me.RdoModo.Size = New System.Drawing.Size(272, 67)
        Me.RdoModo.TabIndex = 0
        Me.RdoModo.TabStop = False
        Me.RdoModo.Text = "Modo de comunicaciones"
        '
        'ET_C_Label2
        '
        Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label2.Location = New System.Drawing.Point(27, 158)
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
        Me.ET_C_Label2.P_Text = "Nif"
        Me.ET_C_Label2.P_Transparent = False
        Me.ET_C_Label2.P_ValidOk = False
        Me.ET_C_Label2.Size = New System.Drawing.Size(105, 16)
        Me.ET_C_Label2.TabIndex = 999
        Me.ET_C_Label2.TabStop = False
        '
        'TxtNif
        '
        Me.TxtNif.BackColor = System.Drawing.Color.White
        Me.TxtNif.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNif.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.TxtNif.Location = New System.Drawing.Point(26, 177)
        Me.TxtNif.Name = "TxtNif"
        Me.TxtNif.P_AllowDuplicates = True
        Me.TxtNif.P_AllowedChars = Nothing
        Me.TxtNif.P_AsocitedChk = False
        Me.TxtNif.P_CleanValue = CType(0, Short)
        Me.TxtNif.P_CurrentValue = Nothing
        Me.TxtNif.P_DBField = "scc_code"
        Me.TxtNif.P_DBFieldType = 0
        Me.TxtNif.P_DBId = 0
        Me.TxtNif.P_DbTable = ""
        Me.TxtNif.P_Decimals = CType(2, Short)
        Me.TxtNif.P_DefaultValue = Nothing
        Me.TxtNif.P_Enabled = True
        Me.TxtNif.P_Format = CType(1, Short)
        Me.TxtNif.P_IgnoreUpdates = False
        Me.TxtNif.P_IgnoreValidation = False
        Me.TxtNif.P_InitialValue = Nothing
        Me.TxtNif.P_LanguageId = 0
        Me.TxtNif.P_MaxLength = 13
        Me.TxtNif.P_NoSaveIfEmpty = False
        Me.TxtNif.P_NoSaveIfEmptyCaption = ""
        Me.TxtNif.P_NotifyErrors = True
        Me.TxtNif.P_Readonly = False
        Me.TxtNif.P_SecurityId = 0
        Me.TxtNif.P_SetCaption = False
        Me.TxtNif.P_StaticBackColor = System.Drawing.Color.Empty
        Me.TxtNif.P_StaticForeColor = System.Drawing.Color.Empty
        Me.TxtNif.P_ValidOk = False
        Me.TxtNif.Size = New System.Drawing.Size(102, 20)
        Me.TxtNif.TabIndex = 293
        '
        'txt_Nombre
        '
        Me.txt_Nombre.BackColor = System.Drawing.Color.White
        Me.txt_Nombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Nombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Nombre.Location = New System.Drawing.Point(26, 136)
        Me.txt_Nombre.Name = "txt_Nombre"
        Me.txt_Nombre.P_AllowDuplicates = False
        Me.txt_Nombre.P_AllowedChars = Nothing
        Me.txt_Nombre.P_AsocitedChk = False
        Me.txt_Nombre.P_CleanValue = CType(0, Short)
        Me.txt_Nombre.P_CurrentValue = Nothing
        Me.txt_Nombre.P_DBField = "scc_name"
        Me.txt_Nombre.P_DBFieldType = 0
        Me.txt_Nombre.P_DBId = 0
        Me.txt_Nombre.P_DbTable = ""
        Me.txt_Nombre.P_Decimals = CType(2, Short)
        Me.txt_Nombre.P_DefaultValue = Nothing
        Me.txt_Nombre.P_Enabled = True
        Me.txt_Nombre.P_Format = CType(1, Short)
        Me.txt_Nombre.P_IgnoreUpdates = False
        Me.txt_Nombre.P_IgnoreValidation = False
        Me.txt_Nombre.P_InitialValue = Nothing
        Me.txt_Nombre.P_LanguageId = 0
        Me.txt_Nombre.P_MaxLength = 254
        Me.txt_Nombre.P_NoSaveIfEmpty = False
        Me.txt_Nombre.P_NoSaveIfEmptyCaption = ""
        Me.txt_Nombre.P_NotifyErrors = True
        Me.txt_Nombre.P_Readonly = False
        Me.txt_Nombre.P_SecurityId = 0
        Me.txt_Nombre.P_SetCaption = False
        Me.txt_Nombre.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_Nombre.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_Nombre.P_ValidOk = False
        Me.txt_Nombre.Size = New System.Drawing.Size(645, 20)
        Me.txt_Nombre.TabIndex = 291
        '
        'lbl_Nombre
        '
        Me.lbl_Nombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Nombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Nombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.lbl_Nombre.Location = New System.Drawing.Point(26, 118)
        Me.lbl_Nombre.Name = "lbl_Nombre"
        Me.lbl_Nombre.P_AsocitedChk = False
        Me.lbl_Nombre.P_CurrentValue = Nothing
        Me.lbl_Nombre.P_DBField = Nothing
        Me.lbl_Nombre.P_DBFieldType = 0
        Me.lbl_Nombre.P_DBId = 0
        Me.lbl_Nombre.P_DbTable = Nothing
        Me.lbl_Nombre.P_DefaultValue = Nothing
        Me.lbl_Nombre.P_Enabled = True
        Me.lbl_Nombre.P_IgnoreUpdates = False
        Me.lbl_Nombre.P_IgnoreValidation = False
        Me.lbl_Nombre.P_InitialValue = Nothing
        Me.lbl_Nombre.P_LanguageId = 0
        Me.lbl_Nombre.P_MaxLength = 0
        Me.lbl_Nombre.P_NoSaveIfEmpty = False
        Me.lbl_Nombre.P_NoSaveIfEmptyCaption = Nothing
        Me.lbl_Nombre.P_NotifyErrors = True
        Me.lbl_Nombre.P_SecurityId = 0
        Me.lbl_Nombre.P_SetCaption = False
        Me.lbl_Nombre.P_StaticBackColor = System.Drawing.Color.Empty
        Me.lbl_Nombre.P_StaticForeColor = System.Drawing.Color.Empty
        Me.lbl_Nombre.P_Text = "Nombre completo"
        Me.lbl_Nombre.P_Transparent = False
        Me.lbl_Nombre.P_ValidOk = False
        Me.lbl_Nombre.Size = New System.Drawing.Size(117, 15)
        Me.lbl_Nombre.TabIndex = 999
        Me.lbl_Nombre.TabStop = False
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.Location = New System.Drawing.Point(13, 96)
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
        Me.ET_C_Label1.P_Text = " "
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(959, 137)
        Me.ET_C_Label1.TabIndex = 999
        Me.ET_C_Label1.TabStop = False
        '
        'ET_C_Label3
        '
        Me.ET_C_Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label3.Location = New System.Drawing.Point(37, 90)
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
        Me.ET_C_Label3.P_Text = " Declarante (*) "
        Me.ET_C_Label3.P_Transparent = False
        Me.ET_C_Label3.P_ValidOk = False
        Me.ET_C_Label3.Size = New System.Drawing.Size(95, 15)
        Me.ET_C_Label3.TabIndex = 999
        Me.ET_C_Label3.TabStop = False
        '
        'ET_C_Label4
        '
        Me.ET_C_Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label4.Location = New System.Drawing.Point(25, 200)
        Me.ET_C_Label4.Name = "ET_C_Label4"
        Me.ET_C_Label4.P_AsocitedChk = False
        Me.ET_C_Label4.P_CurrentValue = Nothing
        Me.ET_C_Label4.P_DBField = Nothing
        Me.ET_C_Label4.P_DBFieldType = 0
        Me.ET_C_Label4.P_DBId = 0
        Me.ET_C_Label4.P_DbTable = Nothing
        Me.ET_C_Label4.P_DefaultValue = Nothing
        Me.ET_C_Label4.P_Enabled = True
        Me.ET_C_Label4.P_IgnoreUpdates = False
        Me.ET_C_Label4.P_IgnoreValidation = False
        Me.ET_C_Label4.P_InitialValue = Nothing
        Me.ET_C_Label4.P_LanguageId = 0
        Me.ET_C_Label4.P_MaxLength = 0
        Me.ET_C_Label4.P_NoSaveIfEmpty = False
        Me.ET_C_Label4.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label4.P_NotifyErrors = True
        Me.ET_C_Label4.P_SecurityId = 0
        Me.ET_C_Label4.P_SetCaption = False
        Me.ET_C_Label4.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label4.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label4.P_Text = " * Completar este apartado solamente cuando la empresa actue como declarante de la" &
    "s facturas, y no como emisor de las mismas "
        Me.ET_C_Label4.P_Transparent = False
        Me.ET_C_Label4.P_ValidOk = False
        Me.ET_C_Label4.Size = New System.Drawing.Size(560, 26)
        Me.ET_C_Label4.TabIndex = 999
        Me.ET_C_Label4.TabStop = False
        '
        'GrdEndPoints
        '
        Me.GrdEndPoints.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdEndPoints.BackColor = System.Drawing.Color.White
        Me.GrdEndPoints.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdEndPoints.Location = New System.Drawing.Point(13, 265)
        Me.GrdEndPoints.Name = "GrdEndPoints"
        Me.GrdEndPoints.P_AllowColDragging = True
        Me.GrdEndPoints.P_AllowSorting = True
        Me.GrdEndPoints.P_AsocitedChk = False
        Me.GrdEndPoints.P_AutoRefresh = True
        Me.GrdEndPoints.P_CurrentRow = 0
        Me.GrdEndPoints.P_CurrentValue = Nothing
        Me.GrdEndPoints.P_DBField = Nothing
        Me.GrdEndPoints.P_DBFieldType = 0
        Me.GrdEndPoints.P_DBId = 0
        Me.GrdEndPoints.P_DbTable = Nothing
        Me.GrdEndPoints.P_DefaultValue = Nothing
        Me.GrdEndPoints.P_DragDrop = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.GrdEndPoints.P_Enabled = True
        Me.GrdEndPoints.P_GrdColumnImages = Nothing
        Me.GrdEndPoints.P_GrdColumns = Nothing
        Me.GrdEndPoints.P_GrdColumnStyles = Nothing
        Me.GrdEndPoints.P_GrdColumnWidths = Nothing
        Me.GrdEndPoints.P_GrdFields.Add(CType(resources.GetObject("GrdEndPoints.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdEndPoints.P_GrdFields.Add(CType(resources.GetObject("GrdEndPoints.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdEndPoints.P_GrdHeaders = Nothing
        Me.GrdEndPoints.P_GrdIdColumn = "sep_id"
        Me.GrdEndPoints.P_GrdImageList = Nothing
        Me.GrdEndPoints.P_GrdTable = Nothing
        Me.GrdEndPoints.P_IgnoreUpdates = False
        Me.GrdEndPoints.P_IgnoreValidation = False
        Me.GrdEndPoints.P_InitialValue = Nothing
        Me.GrdEndPoints.P_LanguageId = 0
        Me.GrdEndPoints.P_MaxLength = 0
        Me.GrdEndPoints.P_NoSaveIfEmpty = False
        Me.GrdEndPoints.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdEndPoints.P_NotifyErrors = True
        Me.GrdEndPoints.P_SecurityId = 0
        Me.GrdEndPoints.P_SelectedId = 0
        Me.GrdEndPoints.P_SetCaption = False
        Me.GrdEndPoints.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdEndPoints.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdEndPoints.P_ValidOk = False
        Me.GrdEndPoints.Size = New System.Drawing.Size(968, 154)
        Me.GrdEndPoints.TabIndex = 300
        '
        'ET_C_Label5
        '
        Me.ET_C_Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label5.Location = New System.Drawing.Point(12, 244)
        Me.ET_C_Label5.Name = "ET_C_Label5"
        Me.ET_C_Label5.P_AsocitedChk = False
        Me.ET_C_Label5.P_CurrentValue = Nothing
        Me.ET_C_Label5.P_DBField = Nothing
        Me.ET_C_Label5.P_DBFieldType = 0
        Me.ET_C_Label5.P_DBId = 0
        Me.ET_C_Label5.P_DbTable = Nothing
        Me.ET_C_Label5.P_DefaultValue = Nothing
        Me.ET_C_Label5.P_Enabled = True
        Me.ET_C_Label5.P_IgnoreUpdates = False
        Me.ET_C_Label5.P_IgnoreValidation = False
        Me.ET_C_Label5.P_InitialValue = Nothing
        Me.ET_C_Label5.P_LanguageId = 0
        Me.ET_C_Label5.P_MaxLength = 0
        Me.ET_C_Label5.P_NoSaveIfEmpty = False
        Me.ET_C_Label5.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label5.P_NotifyErrors = True
        Me.ET_C_Label5.P_SecurityId = 0
        Me.ET_C_Label5.P_SetCaption = False
        Me.ET_C_Label5.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label5.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label5.P_Text = "Direcciones de los servicios Web de la Agencia Tributaria"
        Me.ET_C_Label5.P_Transparent = False
        Me.ET_C_Label5.P_ValidOk = False
        Me.ET_C_Label5.Size = New System.Drawing.Size(560, 17)
        Me.ET_C_Label5.TabIndex = 999
        Me.ET_C_Label5.TabStop = False
        '
        'RdoAgencia
        '
        Me.RdoAgencia.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.RdoAgencia.Location = New System.Drawing.Point(297, 12)
        Me.RdoAgencia.Name = "RdoAgencia"
        Me.RdoAgencia.P_DbField = "scc_agenci"
        Me.RdoAgencia.P_Direction = System.Windows.Forms.Orientation.Horizontal
        Me.RdoAgencia.P_NoSaveIfEmptyCaption = Nothing
        Me.RdoAgencia.P_Text = New String() {"AEAT", "Navarra", "Araba", "Bizkaia", "Gipuzkoa"}
        Me.RdoAgencia.Size = New System.Drawing.Size(389, 67)
        Me.RdoAgencia.TabIndex = 1000
        Me.RdoAgencia.TabStop = False
        Me.RdoAgencia.Text = "Agencia Tributaria"
        '
        'CmdDefault
        '
        Me.CmdDefault.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdDefault.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDefault.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdDefault.Location = New System.Drawing.Point(375, 241)
        Me.CmdDefault.Name = "CmdDefault"
        Me.CmdDefault.P_Cancel = False
        Me.CmdDefault.P_Enabled = True
        Me.CmdDefault.P_Image = Nothing
        Me.CmdDefault.P_ImageIndex = 0
        Me.CmdDefault.P_ImageNative = Nothing
        Me.CmdDefault.P_TabStop = False
        Me.CmdDefault.P_Text = "Cargar EndPoints predeterminados"
        Me.CmdDefault.Size = New System.Drawing.Size(275, 22)
        Me.CmdDefault.TabIndex = 1001
        '
        'Com_ConfigEdi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(993, 431)
        Me.Controls.Add(Me.CmdDefault)
        Me.Controls.Add(Me.RdoAgencia)
        Me.Controls.Add(Me.ET_C_Label5)
        Me.Controls.Add(Me.GrdEndPoints)
        Me.Controls.Add(Me.ET_C_Label4)
        Me.Controls.Add(Me.ET_C_Label3)
        Me.Controls.Add(Me.ET_C_Label2)
        Me.Controls.Add(Me.TxtNif)
        Me.Controls.Add(Me.txt_Nombre)
        Me.Controls.Add(Me.lbl_Nombre)
        Me.Controls.Add(Me.RdoModo)
        Me.Controls.Add(Me.ET_C_Label1)
        Me.MinimumSize = New System.Drawing.Size(713, 458)
        Me.Name = "Com_ConfigEdi"
        Me.P_DbTable = "Sys_CommCfg"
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
        Me.Text = "Configurar comunicaciones de la empresa activa"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RdoModo As TormeLio.ET_C_Rdo
    Friend WithEvents ET_C_Label2 As TormeLio.ET_C_Label
    Friend WithEvents TxtNif As TormeLio.ET_C_TextBox
    Friend WithEvents txt_Nombre As TormeLio.ET_C_TextBox
    Friend WithEvents lbl_Nombre As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label3 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label4 As TormeLio.ET_C_Label
    Friend WithEvents GrdEndPoints As TormeLio.ET_C_Grid
    Friend WithEvents ET_C_Label5 As TormeLio.ET_C_Label
    Friend WithEvents RdoAgencia As TormeLio.ET_C_Rdo
    Friend WithEvents CmdDefault As TormeLio.ET_C_Button

End Class
