Imports QuaneDex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DW_Consulta
    Inherits ET_F_BaseClass

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DW_Consulta))
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.trv_Opciones = New System.Windows.Forms.TreeView()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.lbl_Titulo = New System.Windows.Forms.TextBox()
        Me.ChkEstadoFactura = New TormeLio.ET_C_CheckBox()
        Me.RdoTipoFecha = New TormeLio.ET_C_Rdo()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmd_Limpiar = New TormeLio.ET_C_Button()
        Me.txt_Config = New TormeLio.ET_C_DBTextBox()
        Me.cmd_Buscar = New TormeLio.ET_C_Button()
        Me.ET_C_Label3 = New TormeLio.ET_C_Label()
        Me.cmd_Cancelar = New TormeLio.ET_C_Button()
        Me.cmd_Ok = New TormeLio.ET_C_Button()
        Me.cmd_Load = New TormeLio.ET_C_Button()
        Me.cmd_Save = New TormeLio.ET_C_Button()
        Me.Chk_12 = New TormeLio.ET_C_CheckBox()
        Me.Chk_11 = New TormeLio.ET_C_CheckBox()
        Me.Chk_10 = New TormeLio.ET_C_CheckBox()
        Me.Chk_9 = New TormeLio.ET_C_CheckBox()
        Me.Chk_8 = New TormeLio.ET_C_CheckBox()
        Me.Chk_7 = New TormeLio.ET_C_CheckBox()
        Me.Chk_6 = New TormeLio.ET_C_CheckBox()
        Me.Chk_5 = New TormeLio.ET_C_CheckBox()
        Me.Chk_4 = New TormeLio.ET_C_CheckBox()
        Me.Chk_3 = New TormeLio.ET_C_CheckBox()
        Me.Chk_2 = New TormeLio.ET_C_CheckBox()
        Me.Chk_1 = New TormeLio.ET_C_CheckBox()
        Me.chk_Meses = New TormeLio.ET_C_CheckBox()
        Me.ET_C_Label2 = New TormeLio.ET_C_Label()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.txt_Hasta2 = New TormeLio.ET_C_Date()
        Me.txt_Hasta1 = New TormeLio.ET_C_Date()
        Me.txt_Annos = New TormeLio.ET_C_TextBox()
        Me.txt_Desde2 = New TormeLio.ET_C_Date()
        Me.txt_Desde1 = New TormeLio.ET_C_Date()
        Me.chk_Annos = New TormeLio.ET_C_CheckBox()
        Me.chk_Intervalo2 = New TormeLio.ET_C_CheckBox()
        Me.chk_Intervalo1 = New TormeLio.ET_C_CheckBox()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Size = New System.Drawing.Size(992, 566)
        Me.SplitContainer1.SplitterDistance = 249
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.PictureBox1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.trv_Opciones)
        Me.SplitContainer2.Size = New System.Drawing.Size(249, 566)
        Me.SplitContainer2.SplitterDistance = 44
        Me.SplitContainer2.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(249, 44)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'trv_Opciones
        '
        Me.trv_Opciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv_Opciones.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trv_Opciones.HideSelection = False
        Me.trv_Opciones.HotTracking = True
        Me.trv_Opciones.Location = New System.Drawing.Point(0, 0)
        Me.trv_Opciones.Name = "trv_Opciones"
        Me.trv_Opciones.Size = New System.Drawing.Size(249, 518)
        Me.trv_Opciones.TabIndex = 0
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.IsSplitterFixed = True
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.lbl_Titulo)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.ChkEstadoFactura)
        Me.SplitContainer3.Panel2.Controls.Add(Me.RdoTipoFecha)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer3.Panel2.Controls.Add(Me.cmd_Cancelar)
        Me.SplitContainer3.Panel2.Controls.Add(Me.cmd_Ok)
        Me.SplitContainer3.Panel2.Controls.Add(Me.cmd_Load)
        Me.SplitContainer3.Panel2.Controls.Add(Me.cmd_Save)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Chk_12)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Chk_11)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Chk_10)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Chk_9)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Chk_8)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Chk_7)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Chk_6)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Chk_5)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Chk_4)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Chk_3)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Chk_2)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Chk_1)
        Me.SplitContainer3.Panel2.Controls.Add(Me.chk_Meses)
        Me.SplitContainer3.Panel2.Controls.Add(Me.ET_C_Label2)
        Me.SplitContainer3.Panel2.Controls.Add(Me.ET_C_Label1)
        Me.SplitContainer3.Panel2.Controls.Add(Me.txt_Hasta2)
        Me.SplitContainer3.Panel2.Controls.Add(Me.txt_Hasta1)
        Me.SplitContainer3.Panel2.Controls.Add(Me.txt_Annos)
        Me.SplitContainer3.Panel2.Controls.Add(Me.txt_Desde2)
        Me.SplitContainer3.Panel2.Controls.Add(Me.txt_Desde1)
        Me.SplitContainer3.Panel2.Controls.Add(Me.chk_Annos)
        Me.SplitContainer3.Panel2.Controls.Add(Me.chk_Intervalo2)
        Me.SplitContainer3.Panel2.Controls.Add(Me.chk_Intervalo1)
        Me.SplitContainer3.Size = New System.Drawing.Size(739, 566)
        Me.SplitContainer3.SplitterDistance = 44
        Me.SplitContainer3.TabIndex = 0
        '
        'lbl_Titulo
        '
        Me.lbl_Titulo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbl_Titulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Titulo.Font = New System.Drawing.Font("Verdana", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titulo.ForeColor = System.Drawing.Color.Sienna
        Me.lbl_Titulo.Location = New System.Drawing.Point(0, 0)
        Me.lbl_Titulo.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.lbl_Titulo.Multiline = True
        Me.lbl_Titulo.Name = "lbl_Titulo"
        Me.lbl_Titulo.Size = New System.Drawing.Size(739, 44)
        Me.lbl_Titulo.TabIndex = 0
        Me.lbl_Titulo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChkEstadoFactura
        '
        Me.ChkEstadoFactura.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChkEstadoFactura.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkEstadoFactura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ChkEstadoFactura.Location = New System.Drawing.Point(21, 138)
        Me.ChkEstadoFactura.Name = "ChkEstadoFactura"
        Me.ChkEstadoFactura.P_AsocitedChk = False
        Me.ChkEstadoFactura.P_CurrentValue = CType(0, Short)
        Me.ChkEstadoFactura.P_DBField = Nothing
        Me.ChkEstadoFactura.P_DBFieldType = 0
        Me.ChkEstadoFactura.P_DBId = 0
        Me.ChkEstadoFactura.P_DbTable = Nothing
        Me.ChkEstadoFactura.P_DefaultValue = CType(0, Short)
        Me.ChkEstadoFactura.P_Enabled = True
        Me.ChkEstadoFactura.P_IgnoreUpdates = False
        Me.ChkEstadoFactura.P_IgnoreValidation = False
        Me.ChkEstadoFactura.P_InitialValue = CType(0, Short)
        Me.ChkEstadoFactura.P_LanguageId = 0
        Me.ChkEstadoFactura.P_MaxLength = 0
        Me.ChkEstadoFactura.P_NoSaveIfEmpty = False
        Me.ChkEstadoFactura.P_NoSaveIfEmptyCaption = Nothing
        Me.ChkEstadoFactura.P_NotifyErrors = True
        Me.ChkEstadoFactura.P_SecurityId = 0
        Me.ChkEstadoFactura.P_SetCaption = False
        Me.ChkEstadoFactura.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ChkEstadoFactura.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ChkEstadoFactura.P_Text = "Incluir Estado del documento y Tipo de Mensaje en la AEAT"
        Me.ChkEstadoFactura.P_Transparent = False
        Me.ChkEstadoFactura.P_ValidOk = False
        Me.ChkEstadoFactura.Size = New System.Drawing.Size(381, 20)
        Me.ChkEstadoFactura.TabIndex = 1001
        '
        'RdoTipoFecha
        '
        Me.RdoTipoFecha.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.RdoTipoFecha.Location = New System.Drawing.Point(21, 89)
        Me.RdoTipoFecha.Name = "RdoTipoFecha"
        Me.RdoTipoFecha.P_Direction = System.Windows.Forms.Orientation.Horizontal
        Me.RdoTipoFecha.P_NoSaveIfEmptyCaption = Nothing
        Me.RdoTipoFecha.P_Text = New String() {"Opcion1", "Opcion2", "Opcion3"}
        Me.RdoTipoFecha.Size = New System.Drawing.Size(451, 43)
        Me.RdoTipoFecha.TabIndex = 1000
        Me.RdoTipoFecha.TabStop = False
        Me.RdoTipoFecha.Text = "Filtrar por fecha "
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cmd_Limpiar)
        Me.Panel1.Controls.Add(Me.txt_Config)
        Me.Panel1.Controls.Add(Me.cmd_Buscar)
        Me.Panel1.Controls.Add(Me.ET_C_Label3)
        Me.Panel1.Location = New System.Drawing.Point(21, 334)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(704, 64)
        Me.Panel1.TabIndex = 27
        '
        'cmd_Limpiar
        '
        Me.cmd_Limpiar.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Limpiar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Limpiar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Limpiar.Location = New System.Drawing.Point(586, 20)
        Me.cmd_Limpiar.Name = "cmd_Limpiar"
        Me.cmd_Limpiar.P_Cancel = False
        Me.cmd_Limpiar.P_Enabled = True
        Me.cmd_Limpiar.P_Image = Nothing
        Me.cmd_Limpiar.P_ImageIndex = 0
        Me.cmd_Limpiar.P_ImageNative = Nothing
        Me.cmd_Limpiar.P_TabStop = False
        Me.cmd_Limpiar.P_Text = "Limpiar"
        Me.cmd_Limpiar.Size = New System.Drawing.Size(93, 22)
        Me.cmd_Limpiar.TabIndex = 2
        Me.cmd_Limpiar.TabStop = False
        '
        'txt_Config
        '
        Me.txt_Config.BackColor = System.Drawing.Color.White
        Me.txt_Config.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Config.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Config.Location = New System.Drawing.Point(101, 21)
        Me.txt_Config.Name = "txt_Config"
        Me.txt_Config.P_AsocitedChk = False
        Me.txt_Config.P_CleanValue = 0
        Me.txt_Config.P_CurrentText = Nothing
        Me.txt_Config.P_CurrentValue = Nothing
        Me.txt_Config.P_DBField = Nothing
        Me.txt_Config.P_DBFieldType = 0
        Me.txt_Config.P_DBId = 0
        Me.txt_Config.P_DbTable = Nothing
        Me.txt_Config.P_Decimals = CType(0, Short)
        Me.txt_Config.P_DefaultValue = 0
        Me.txt_Config.P_EditForm = Nothing
        Me.txt_Config.P_EditFormAssembly = Nothing
        Me.txt_Config.P_Enabled = False
        Me.txt_Config.P_Format = CType(0, Short)
        Me.txt_Config.P_GrdColumnWidths = New Integer(5) {}
        Me.txt_Config.P_IgnoreUpdates = False
        Me.txt_Config.P_IgnoreValidation = False
        Me.txt_Config.P_InitialValue = Nothing
        Me.txt_Config.P_LanguageId = 0
        Me.txt_Config.P_MaxLength = 60
        Me.txt_Config.P_MultiSelect = False
        Me.txt_Config.P_NewForm = Nothing
        Me.txt_Config.P_NoSaveIfEmpty = False
        Me.txt_Config.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_Config.P_NotifyErrors = True
        Me.txt_Config.P_Readonly = False
        Me.txt_Config.P_SecurityId = 0
        Me.txt_Config.P_SetCaption = False
        Me.txt_Config.P_SourceExactSearch = False
        Me.txt_Config.P_SourceFieldHeaders = New String() {"Nombre de la Configuración"}
        Me.txt_Config.P_SourceFieldID = "dwc_id"
        Me.txt_Config.P_SourceFields = New String() {"dwc_name"}
        Me.txt_Config.P_SourceFilter = "dwc_dwo_id=0 and dwc_orig=0"
        Me.txt_Config.P_SourceFilterActive = Nothing
        Me.txt_Config.P_SourceOkToAdd = False
        Me.txt_Config.P_SourceTable = "DW_CUBECFG"
        Me.txt_Config.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_Config.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_Config.P_TmpTable = Nothing
        Me.txt_Config.P_ValidOk = False
        Me.txt_Config.Size = New System.Drawing.Size(376, 20)
        Me.txt_Config.TabIndex = 0
        Me.txt_Config.TabStop = False
        '
        'cmd_Buscar
        '
        Me.cmd_Buscar.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Buscar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Buscar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Buscar.Location = New System.Drawing.Point(485, 20)
        Me.cmd_Buscar.Name = "cmd_Buscar"
        Me.cmd_Buscar.P_Cancel = False
        Me.cmd_Buscar.P_Enabled = True
        Me.cmd_Buscar.P_Image = Nothing
        Me.cmd_Buscar.P_ImageIndex = 0
        Me.cmd_Buscar.P_ImageNative = Nothing
        Me.cmd_Buscar.P_TabStop = False
        Me.cmd_Buscar.P_Text = "Buscar"
        Me.cmd_Buscar.Size = New System.Drawing.Size(93, 22)
        Me.cmd_Buscar.TabIndex = 1
        Me.cmd_Buscar.TabStop = False
        '
        'ET_C_Label3
        '
        Me.ET_C_Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label3.Location = New System.Drawing.Point(5, 24)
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
        Me.ET_C_Label3.P_Text = "Formato inicial"
        Me.ET_C_Label3.P_Transparent = False
        Me.ET_C_Label3.P_ValidOk = False
        Me.ET_C_Label3.Size = New System.Drawing.Size(98, 15)
        Me.ET_C_Label3.TabIndex = 999
        Me.ET_C_Label3.TabStop = False
        '
        'cmd_Cancelar
        '
        Me.cmd_Cancelar.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Cancelar.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Cancelar.Location = New System.Drawing.Point(560, 450)
        Me.cmd_Cancelar.Name = "cmd_Cancelar"
        Me.cmd_Cancelar.P_Cancel = True
        Me.cmd_Cancelar.P_Enabled = True
        Me.cmd_Cancelar.P_Image = Nothing
        Me.cmd_Cancelar.P_ImageIndex = 0
        Me.cmd_Cancelar.P_ImageNative = Nothing
        Me.cmd_Cancelar.P_TabStop = False
        Me.cmd_Cancelar.P_Text = "Cancelar"
        Me.cmd_Cancelar.Size = New System.Drawing.Size(167, 22)
        Me.cmd_Cancelar.TabIndex = 31
        Me.cmd_Cancelar.TabStop = False
        '
        'cmd_Ok
        '
        Me.cmd_Ok.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Ok.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Ok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Ok.Location = New System.Drawing.Point(383, 450)
        Me.cmd_Ok.Name = "cmd_Ok"
        Me.cmd_Ok.P_Cancel = False
        Me.cmd_Ok.P_Enabled = True
        Me.cmd_Ok.P_Image = Nothing
        Me.cmd_Ok.P_ImageIndex = 0
        Me.cmd_Ok.P_ImageNative = Nothing
        Me.cmd_Ok.P_TabStop = False
        Me.cmd_Ok.P_Text = "Ejecutar Consulta"
        Me.cmd_Ok.Size = New System.Drawing.Size(167, 22)
        Me.cmd_Ok.TabIndex = 30
        Me.cmd_Ok.TabStop = False
        '
        'cmd_Load
        '
        Me.cmd_Load.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Load.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Load.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Load.Location = New System.Drawing.Point(205, 450)
        Me.cmd_Load.Name = "cmd_Load"
        Me.cmd_Load.P_Cancel = False
        Me.cmd_Load.P_Enabled = True
        Me.cmd_Load.P_Image = Nothing
        Me.cmd_Load.P_ImageIndex = 0
        Me.cmd_Load.P_ImageNative = Nothing
        Me.cmd_Load.P_TabStop = False
        Me.cmd_Load.P_Text = "Cargar Filtro"
        Me.cmd_Load.Size = New System.Drawing.Size(167, 22)
        Me.cmd_Load.TabIndex = 29
        Me.cmd_Load.TabStop = False
        Me.cmd_Load.Visible = False
        '
        'cmd_Save
        '
        Me.cmd_Save.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Save.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Save.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Save.Location = New System.Drawing.Point(23, 450)
        Me.cmd_Save.Name = "cmd_Save"
        Me.cmd_Save.P_Cancel = False
        Me.cmd_Save.P_Enabled = True
        Me.cmd_Save.P_Image = Nothing
        Me.cmd_Save.P_ImageIndex = 0
        Me.cmd_Save.P_ImageNative = Nothing
        Me.cmd_Save.P_TabStop = False
        Me.cmd_Save.P_Text = "Guardar Filtro"
        Me.cmd_Save.Size = New System.Drawing.Size(167, 22)
        Me.cmd_Save.TabIndex = 28
        Me.cmd_Save.TabStop = False
        Me.cmd_Save.Visible = False
        '
        'Chk_12
        '
        Me.Chk_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_12.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Chk_12.Location = New System.Drawing.Point(639, 63)
        Me.Chk_12.Name = "Chk_12"
        Me.Chk_12.P_AsocitedChk = False
        Me.Chk_12.P_CurrentValue = CType(0, Short)
        Me.Chk_12.P_DBField = Nothing
        Me.Chk_12.P_DBFieldType = 0
        Me.Chk_12.P_DBId = 0
        Me.Chk_12.P_DbTable = Nothing
        Me.Chk_12.P_DefaultValue = CType(0, Short)
        Me.Chk_12.P_Enabled = True
        Me.Chk_12.P_IgnoreUpdates = False
        Me.Chk_12.P_IgnoreValidation = False
        Me.Chk_12.P_InitialValue = CType(0, Short)
        Me.Chk_12.P_LanguageId = 0
        Me.Chk_12.P_MaxLength = 0
        Me.Chk_12.P_NoSaveIfEmpty = False
        Me.Chk_12.P_NoSaveIfEmptyCaption = Nothing
        Me.Chk_12.P_NotifyErrors = True
        Me.Chk_12.P_SecurityId = 0
        Me.Chk_12.P_SetCaption = False
        Me.Chk_12.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Chk_12.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Chk_12.P_Text = "Diciembre"
        Me.Chk_12.P_Transparent = False
        Me.Chk_12.P_ValidOk = False
        Me.Chk_12.Size = New System.Drawing.Size(99, 20)
        Me.Chk_12.TabIndex = 20
        '
        'Chk_11
        '
        Me.Chk_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_11.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Chk_11.Location = New System.Drawing.Point(639, 47)
        Me.Chk_11.Name = "Chk_11"
        Me.Chk_11.P_AsocitedChk = False
        Me.Chk_11.P_CurrentValue = CType(0, Short)
        Me.Chk_11.P_DBField = Nothing
        Me.Chk_11.P_DBFieldType = 0
        Me.Chk_11.P_DBId = 0
        Me.Chk_11.P_DbTable = Nothing
        Me.Chk_11.P_DefaultValue = CType(0, Short)
        Me.Chk_11.P_Enabled = True
        Me.Chk_11.P_IgnoreUpdates = False
        Me.Chk_11.P_IgnoreValidation = False
        Me.Chk_11.P_InitialValue = CType(0, Short)
        Me.Chk_11.P_LanguageId = 0
        Me.Chk_11.P_MaxLength = 0
        Me.Chk_11.P_NoSaveIfEmpty = False
        Me.Chk_11.P_NoSaveIfEmptyCaption = Nothing
        Me.Chk_11.P_NotifyErrors = True
        Me.Chk_11.P_SecurityId = 0
        Me.Chk_11.P_SetCaption = False
        Me.Chk_11.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Chk_11.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Chk_11.P_Text = "Noviembre"
        Me.Chk_11.P_Transparent = False
        Me.Chk_11.P_ValidOk = False
        Me.Chk_11.Size = New System.Drawing.Size(99, 20)
        Me.Chk_11.TabIndex = 19
        '
        'Chk_10
        '
        Me.Chk_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_10.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Chk_10.Location = New System.Drawing.Point(639, 31)
        Me.Chk_10.Name = "Chk_10"
        Me.Chk_10.P_AsocitedChk = False
        Me.Chk_10.P_CurrentValue = CType(0, Short)
        Me.Chk_10.P_DBField = Nothing
        Me.Chk_10.P_DBFieldType = 0
        Me.Chk_10.P_DBId = 0
        Me.Chk_10.P_DbTable = Nothing
        Me.Chk_10.P_DefaultValue = CType(0, Short)
        Me.Chk_10.P_Enabled = True
        Me.Chk_10.P_IgnoreUpdates = False
        Me.Chk_10.P_IgnoreValidation = False
        Me.Chk_10.P_InitialValue = CType(0, Short)
        Me.Chk_10.P_LanguageId = 0
        Me.Chk_10.P_MaxLength = 0
        Me.Chk_10.P_NoSaveIfEmpty = False
        Me.Chk_10.P_NoSaveIfEmptyCaption = Nothing
        Me.Chk_10.P_NotifyErrors = True
        Me.Chk_10.P_SecurityId = 0
        Me.Chk_10.P_SetCaption = False
        Me.Chk_10.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Chk_10.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Chk_10.P_Text = "Octubre"
        Me.Chk_10.P_Transparent = False
        Me.Chk_10.P_ValidOk = False
        Me.Chk_10.Size = New System.Drawing.Size(99, 20)
        Me.Chk_10.TabIndex = 18
        '
        'Chk_9
        '
        Me.Chk_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_9.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Chk_9.Location = New System.Drawing.Point(540, 63)
        Me.Chk_9.Name = "Chk_9"
        Me.Chk_9.P_AsocitedChk = False
        Me.Chk_9.P_CurrentValue = CType(0, Short)
        Me.Chk_9.P_DBField = Nothing
        Me.Chk_9.P_DBFieldType = 0
        Me.Chk_9.P_DBId = 0
        Me.Chk_9.P_DbTable = Nothing
        Me.Chk_9.P_DefaultValue = CType(0, Short)
        Me.Chk_9.P_Enabled = True
        Me.Chk_9.P_IgnoreUpdates = False
        Me.Chk_9.P_IgnoreValidation = False
        Me.Chk_9.P_InitialValue = CType(0, Short)
        Me.Chk_9.P_LanguageId = 0
        Me.Chk_9.P_MaxLength = 0
        Me.Chk_9.P_NoSaveIfEmpty = False
        Me.Chk_9.P_NoSaveIfEmptyCaption = Nothing
        Me.Chk_9.P_NotifyErrors = True
        Me.Chk_9.P_SecurityId = 0
        Me.Chk_9.P_SetCaption = False
        Me.Chk_9.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Chk_9.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Chk_9.P_Text = "Septiembre"
        Me.Chk_9.P_Transparent = False
        Me.Chk_9.P_ValidOk = False
        Me.Chk_9.Size = New System.Drawing.Size(93, 20)
        Me.Chk_9.TabIndex = 17
        '
        'Chk_8
        '
        Me.Chk_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_8.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Chk_8.Location = New System.Drawing.Point(540, 47)
        Me.Chk_8.Name = "Chk_8"
        Me.Chk_8.P_AsocitedChk = False
        Me.Chk_8.P_CurrentValue = CType(0, Short)
        Me.Chk_8.P_DBField = Nothing
        Me.Chk_8.P_DBFieldType = 0
        Me.Chk_8.P_DBId = 0
        Me.Chk_8.P_DbTable = Nothing
        Me.Chk_8.P_DefaultValue = CType(0, Short)
        Me.Chk_8.P_Enabled = True
        Me.Chk_8.P_IgnoreUpdates = False
        Me.Chk_8.P_IgnoreValidation = False
        Me.Chk_8.P_InitialValue = CType(0, Short)
        Me.Chk_8.P_LanguageId = 0
        Me.Chk_8.P_MaxLength = 0
        Me.Chk_8.P_NoSaveIfEmpty = False
        Me.Chk_8.P_NoSaveIfEmptyCaption = Nothing
        Me.Chk_8.P_NotifyErrors = True
        Me.Chk_8.P_SecurityId = 0
        Me.Chk_8.P_SetCaption = False
        Me.Chk_8.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Chk_8.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Chk_8.P_Text = "Agosto"
        Me.Chk_8.P_Transparent = False
        Me.Chk_8.P_ValidOk = False
        Me.Chk_8.Size = New System.Drawing.Size(93, 20)
        Me.Chk_8.TabIndex = 16
        '
        'Chk_7
        '
        Me.Chk_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_7.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Chk_7.Location = New System.Drawing.Point(540, 31)
        Me.Chk_7.Name = "Chk_7"
        Me.Chk_7.P_AsocitedChk = False
        Me.Chk_7.P_CurrentValue = CType(0, Short)
        Me.Chk_7.P_DBField = Nothing
        Me.Chk_7.P_DBFieldType = 0
        Me.Chk_7.P_DBId = 0
        Me.Chk_7.P_DbTable = Nothing
        Me.Chk_7.P_DefaultValue = CType(0, Short)
        Me.Chk_7.P_Enabled = True
        Me.Chk_7.P_IgnoreUpdates = False
        Me.Chk_7.P_IgnoreValidation = False
        Me.Chk_7.P_InitialValue = CType(0, Short)
        Me.Chk_7.P_LanguageId = 0
        Me.Chk_7.P_MaxLength = 0
        Me.Chk_7.P_NoSaveIfEmpty = False
        Me.Chk_7.P_NoSaveIfEmptyCaption = Nothing
        Me.Chk_7.P_NotifyErrors = True
        Me.Chk_7.P_SecurityId = 0
        Me.Chk_7.P_SetCaption = False
        Me.Chk_7.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Chk_7.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Chk_7.P_Text = "Julio"
        Me.Chk_7.P_Transparent = False
        Me.Chk_7.P_ValidOk = False
        Me.Chk_7.Size = New System.Drawing.Size(93, 20)
        Me.Chk_7.TabIndex = 15
        '
        'Chk_6
        '
        Me.Chk_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_6.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Chk_6.Location = New System.Drawing.Point(471, 63)
        Me.Chk_6.Name = "Chk_6"
        Me.Chk_6.P_AsocitedChk = False
        Me.Chk_6.P_CurrentValue = CType(0, Short)
        Me.Chk_6.P_DBField = Nothing
        Me.Chk_6.P_DBFieldType = 0
        Me.Chk_6.P_DBId = 0
        Me.Chk_6.P_DbTable = Nothing
        Me.Chk_6.P_DefaultValue = CType(0, Short)
        Me.Chk_6.P_Enabled = True
        Me.Chk_6.P_IgnoreUpdates = False
        Me.Chk_6.P_IgnoreValidation = False
        Me.Chk_6.P_InitialValue = CType(0, Short)
        Me.Chk_6.P_LanguageId = 0
        Me.Chk_6.P_MaxLength = 0
        Me.Chk_6.P_NoSaveIfEmpty = False
        Me.Chk_6.P_NoSaveIfEmptyCaption = Nothing
        Me.Chk_6.P_NotifyErrors = True
        Me.Chk_6.P_SecurityId = 0
        Me.Chk_6.P_SetCaption = False
        Me.Chk_6.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Chk_6.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Chk_6.P_Text = "Junio"
        Me.Chk_6.P_Transparent = False
        Me.Chk_6.P_ValidOk = False
        Me.Chk_6.Size = New System.Drawing.Size(58, 20)
        Me.Chk_6.TabIndex = 14
        '
        'Chk_5
        '
        Me.Chk_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Chk_5.Location = New System.Drawing.Point(471, 47)
        Me.Chk_5.Name = "Chk_5"
        Me.Chk_5.P_AsocitedChk = False
        Me.Chk_5.P_CurrentValue = CType(0, Short)
        Me.Chk_5.P_DBField = Nothing
        Me.Chk_5.P_DBFieldType = 0
        Me.Chk_5.P_DBId = 0
        Me.Chk_5.P_DbTable = Nothing
        Me.Chk_5.P_DefaultValue = CType(0, Short)
        Me.Chk_5.P_Enabled = True
        Me.Chk_5.P_IgnoreUpdates = False
        Me.Chk_5.P_IgnoreValidation = False
        Me.Chk_5.P_InitialValue = CType(0, Short)
        Me.Chk_5.P_LanguageId = 0
        Me.Chk_5.P_MaxLength = 0
        Me.Chk_5.P_NoSaveIfEmpty = False
        Me.Chk_5.P_NoSaveIfEmptyCaption = Nothing
        Me.Chk_5.P_NotifyErrors = True
        Me.Chk_5.P_SecurityId = 0
        Me.Chk_5.P_SetCaption = False
        Me.Chk_5.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Chk_5.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Chk_5.P_Text = "Mayo"
        Me.Chk_5.P_Transparent = False
        Me.Chk_5.P_ValidOk = False
        Me.Chk_5.Size = New System.Drawing.Size(58, 20)
        Me.Chk_5.TabIndex = 13
        '
        'Chk_4
        '
        Me.Chk_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Chk_4.Location = New System.Drawing.Point(471, 31)
        Me.Chk_4.Name = "Chk_4"
        Me.Chk_4.P_AsocitedChk = False
        Me.Chk_4.P_CurrentValue = CType(0, Short)
        Me.Chk_4.P_DBField = Nothing
        Me.Chk_4.P_DBFieldType = 0
        Me.Chk_4.P_DBId = 0
        Me.Chk_4.P_DbTable = Nothing
        Me.Chk_4.P_DefaultValue = CType(0, Short)
        Me.Chk_4.P_Enabled = True
        Me.Chk_4.P_IgnoreUpdates = False
        Me.Chk_4.P_IgnoreValidation = False
        Me.Chk_4.P_InitialValue = CType(0, Short)
        Me.Chk_4.P_LanguageId = 0
        Me.Chk_4.P_MaxLength = 0
        Me.Chk_4.P_NoSaveIfEmpty = False
        Me.Chk_4.P_NoSaveIfEmptyCaption = Nothing
        Me.Chk_4.P_NotifyErrors = True
        Me.Chk_4.P_SecurityId = 0
        Me.Chk_4.P_SetCaption = False
        Me.Chk_4.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Chk_4.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Chk_4.P_Text = "Abril"
        Me.Chk_4.P_Transparent = False
        Me.Chk_4.P_ValidOk = False
        Me.Chk_4.Size = New System.Drawing.Size(58, 20)
        Me.Chk_4.TabIndex = 12
        '
        'Chk_3
        '
        Me.Chk_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Chk_3.Location = New System.Drawing.Point(397, 63)
        Me.Chk_3.Name = "Chk_3"
        Me.Chk_3.P_AsocitedChk = False
        Me.Chk_3.P_CurrentValue = CType(0, Short)
        Me.Chk_3.P_DBField = Nothing
        Me.Chk_3.P_DBFieldType = 0
        Me.Chk_3.P_DBId = 0
        Me.Chk_3.P_DbTable = Nothing
        Me.Chk_3.P_DefaultValue = CType(0, Short)
        Me.Chk_3.P_Enabled = True
        Me.Chk_3.P_IgnoreUpdates = False
        Me.Chk_3.P_IgnoreValidation = False
        Me.Chk_3.P_InitialValue = CType(0, Short)
        Me.Chk_3.P_LanguageId = 0
        Me.Chk_3.P_MaxLength = 0
        Me.Chk_3.P_NoSaveIfEmpty = False
        Me.Chk_3.P_NoSaveIfEmptyCaption = Nothing
        Me.Chk_3.P_NotifyErrors = True
        Me.Chk_3.P_SecurityId = 0
        Me.Chk_3.P_SetCaption = False
        Me.Chk_3.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Chk_3.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Chk_3.P_Text = "Marzo"
        Me.Chk_3.P_Transparent = False
        Me.Chk_3.P_ValidOk = False
        Me.Chk_3.Size = New System.Drawing.Size(72, 20)
        Me.Chk_3.TabIndex = 11
        '
        'Chk_2
        '
        Me.Chk_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Chk_2.Location = New System.Drawing.Point(397, 47)
        Me.Chk_2.Name = "Chk_2"
        Me.Chk_2.P_AsocitedChk = False
        Me.Chk_2.P_CurrentValue = CType(0, Short)
        Me.Chk_2.P_DBField = Nothing
        Me.Chk_2.P_DBFieldType = 0
        Me.Chk_2.P_DBId = 0
        Me.Chk_2.P_DbTable = Nothing
        Me.Chk_2.P_DefaultValue = CType(0, Short)
        Me.Chk_2.P_Enabled = True
        Me.Chk_2.P_IgnoreUpdates = False
        Me.Chk_2.P_IgnoreValidation = False
        Me.Chk_2.P_InitialValue = CType(0, Short)
        Me.Chk_2.P_LanguageId = 0
        Me.Chk_2.P_MaxLength = 0
        Me.Chk_2.P_NoSaveIfEmpty = False
        Me.Chk_2.P_NoSaveIfEmptyCaption = Nothing
        Me.Chk_2.P_NotifyErrors = True
        Me.Chk_2.P_SecurityId = 0
        Me.Chk_2.P_SetCaption = False
        Me.Chk_2.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Chk_2.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Chk_2.P_Text = "Febrero"
        Me.Chk_2.P_Transparent = False
        Me.Chk_2.P_ValidOk = False
        Me.Chk_2.Size = New System.Drawing.Size(72, 20)
        Me.Chk_2.TabIndex = 10
        '
        'Chk_1
        '
        Me.Chk_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Chk_1.Location = New System.Drawing.Point(397, 31)
        Me.Chk_1.Name = "Chk_1"
        Me.Chk_1.P_AsocitedChk = False
        Me.Chk_1.P_CurrentValue = CType(0, Short)
        Me.Chk_1.P_DBField = Nothing
        Me.Chk_1.P_DBFieldType = 0
        Me.Chk_1.P_DBId = 0
        Me.Chk_1.P_DbTable = Nothing
        Me.Chk_1.P_DefaultValue = CType(0, Short)
        Me.Chk_1.P_Enabled = True
        Me.Chk_1.P_IgnoreUpdates = False
        Me.Chk_1.P_IgnoreValidation = False
        Me.Chk_1.P_InitialValue = CType(0, Short)
        Me.Chk_1.P_LanguageId = 0
        Me.Chk_1.P_MaxLength = 0
        Me.Chk_1.P_NoSaveIfEmpty = False
        Me.Chk_1.P_NoSaveIfEmptyCaption = Nothing
        Me.Chk_1.P_NotifyErrors = True
        Me.Chk_1.P_SecurityId = 0
        Me.Chk_1.P_SetCaption = False
        Me.Chk_1.P_StaticBackColor = System.Drawing.Color.Empty
        Me.Chk_1.P_StaticForeColor = System.Drawing.Color.Empty
        Me.Chk_1.P_Text = "Enero"
        Me.Chk_1.P_Transparent = False
        Me.Chk_1.P_ValidOk = False
        Me.Chk_1.Size = New System.Drawing.Size(72, 20)
        Me.Chk_1.TabIndex = 9
        '
        'chk_Meses
        '
        Me.chk_Meses.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_Meses.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Meses.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.chk_Meses.Location = New System.Drawing.Point(397, 10)
        Me.chk_Meses.Name = "chk_Meses"
        Me.chk_Meses.P_AsocitedChk = False
        Me.chk_Meses.P_CurrentValue = CType(0, Short)
        Me.chk_Meses.P_DBField = Nothing
        Me.chk_Meses.P_DBFieldType = 0
        Me.chk_Meses.P_DBId = 0
        Me.chk_Meses.P_DbTable = Nothing
        Me.chk_Meses.P_DefaultValue = CType(0, Short)
        Me.chk_Meses.P_Enabled = True
        Me.chk_Meses.P_IgnoreUpdates = False
        Me.chk_Meses.P_IgnoreValidation = False
        Me.chk_Meses.P_InitialValue = CType(0, Short)
        Me.chk_Meses.P_LanguageId = 0
        Me.chk_Meses.P_MaxLength = 0
        Me.chk_Meses.P_NoSaveIfEmpty = False
        Me.chk_Meses.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_Meses.P_NotifyErrors = True
        Me.chk_Meses.P_SecurityId = 0
        Me.chk_Meses.P_SetCaption = False
        Me.chk_Meses.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_Meses.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_Meses.P_Text = "Sólo los siguientes meses:"
        Me.chk_Meses.P_Transparent = False
        Me.chk_Meses.P_ValidOk = False
        Me.chk_Meses.Size = New System.Drawing.Size(187, 20)
        Me.chk_Meses.TabIndex = 8
        '
        'ET_C_Label2
        '
        Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label2.Location = New System.Drawing.Point(256, 38)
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
        Me.ET_C_Label2.P_Text = "....."
        Me.ET_C_Label2.P_Transparent = False
        Me.ET_C_Label2.P_ValidOk = False
        Me.ET_C_Label2.Size = New System.Drawing.Size(29, 15)
        Me.ET_C_Label2.TabIndex = 999
        Me.ET_C_Label2.TabStop = False
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label1.Location = New System.Drawing.Point(256, 13)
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
        Me.ET_C_Label1.P_Text = "....."
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(29, 15)
        Me.ET_C_Label1.TabIndex = 999
        Me.ET_C_Label1.TabStop = False
        '
        'txt_Hasta2
        '
        Me.txt_Hasta2.BackColor = System.Drawing.Color.White
        Me.txt_Hasta2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Hasta2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Hasta2.Location = New System.Drawing.Point(288, 35)
        Me.txt_Hasta2.Name = "txt_Hasta2"
        Me.txt_Hasta2.P_AllowFutureDates = True
        Me.txt_Hasta2.P_AllowPastDates = True
        Me.txt_Hasta2.P_AsocitedChk = False
        Me.txt_Hasta2.P_CurrentValue = New Date(2013, 4, 24, 0, 0, 0, 0)
        Me.txt_Hasta2.P_DayRangeBackward = 0
        Me.txt_Hasta2.P_DayRangeForward = 0
        Me.txt_Hasta2.P_DBField = Nothing
        Me.txt_Hasta2.P_DBFieldType = 0
        Me.txt_Hasta2.P_DBId = 0
        Me.txt_Hasta2.P_DbTable = Nothing
        Me.txt_Hasta2.P_DefaultValue = New Date(CType(0, Long))
        Me.txt_Hasta2.P_Enabled = True
        Me.txt_Hasta2.P_FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.txt_Hasta2.P_IgnoreUpdates = False
        Me.txt_Hasta2.P_IgnoreValidation = False
        Me.txt_Hasta2.P_InitialValue = Nothing
        Me.txt_Hasta2.P_LanguageId = 0
        Me.txt_Hasta2.P_MaxLength = 0
        Me.txt_Hasta2.P_NoSaveIfEmpty = False
        Me.txt_Hasta2.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_Hasta2.P_NotifyErrors = True
        Me.txt_Hasta2.P_SecurityId = 0
        Me.txt_Hasta2.P_SetCaption = False
        Me.txt_Hasta2.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_Hasta2.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_Hasta2.P_StrictDayRange = False
        Me.txt_Hasta2.P_ValidOk = False
        Me.txt_Hasta2.Size = New System.Drawing.Size(95, 20)
        Me.txt_Hasta2.TabIndex = 5
        '
        'txt_Hasta1
        '
        Me.txt_Hasta1.BackColor = System.Drawing.Color.White
        Me.txt_Hasta1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Hasta1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Hasta1.Location = New System.Drawing.Point(288, 10)
        Me.txt_Hasta1.Name = "txt_Hasta1"
        Me.txt_Hasta1.P_AllowFutureDates = True
        Me.txt_Hasta1.P_AllowPastDates = True
        Me.txt_Hasta1.P_AsocitedChk = False
        Me.txt_Hasta1.P_CurrentValue = New Date(2013, 4, 24, 0, 0, 0, 0)
        Me.txt_Hasta1.P_DayRangeBackward = 0
        Me.txt_Hasta1.P_DayRangeForward = 0
        Me.txt_Hasta1.P_DBField = Nothing
        Me.txt_Hasta1.P_DBFieldType = 0
        Me.txt_Hasta1.P_DBId = 0
        Me.txt_Hasta1.P_DbTable = Nothing
        Me.txt_Hasta1.P_DefaultValue = New Date(CType(0, Long))
        Me.txt_Hasta1.P_Enabled = True
        Me.txt_Hasta1.P_FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.txt_Hasta1.P_IgnoreUpdates = False
        Me.txt_Hasta1.P_IgnoreValidation = False
        Me.txt_Hasta1.P_InitialValue = Nothing
        Me.txt_Hasta1.P_LanguageId = 0
        Me.txt_Hasta1.P_MaxLength = 0
        Me.txt_Hasta1.P_NoSaveIfEmpty = False
        Me.txt_Hasta1.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_Hasta1.P_NotifyErrors = True
        Me.txt_Hasta1.P_SecurityId = 0
        Me.txt_Hasta1.P_SetCaption = False
        Me.txt_Hasta1.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_Hasta1.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_Hasta1.P_StrictDayRange = False
        Me.txt_Hasta1.P_ValidOk = False
        Me.txt_Hasta1.Size = New System.Drawing.Size(95, 20)
        Me.txt_Hasta1.TabIndex = 2
        '
        'txt_Annos
        '
        Me.txt_Annos.BackColor = System.Drawing.Color.White
        Me.txt_Annos.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Annos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Annos.Location = New System.Drawing.Point(157, 60)
        Me.txt_Annos.Name = "txt_Annos"
        Me.txt_Annos.P_AllowDuplicates = True
        Me.txt_Annos.P_AllowedChars = Nothing
        Me.txt_Annos.P_AsocitedChk = False
        Me.txt_Annos.P_CleanValue = CType(0, Short)
        Me.txt_Annos.P_CurrentValue = Nothing
        Me.txt_Annos.P_DBField = Nothing
        Me.txt_Annos.P_DBFieldType = 0
        Me.txt_Annos.P_DBId = 0
        Me.txt_Annos.P_DbTable = Nothing
        Me.txt_Annos.P_Decimals = CType(2, Short)
        Me.txt_Annos.P_DefaultValue = Nothing
        Me.txt_Annos.P_Enabled = True
        Me.txt_Annos.P_Format = CType(0, Short)
        Me.txt_Annos.P_IgnoreUpdates = False
        Me.txt_Annos.P_IgnoreValidation = False
        Me.txt_Annos.P_InitialValue = Nothing
        Me.txt_Annos.P_LanguageId = 0
        Me.txt_Annos.P_MaxLength = 0
        Me.txt_Annos.P_NoSaveIfEmpty = False
        Me.txt_Annos.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_Annos.P_NotifyErrors = True
        Me.txt_Annos.P_Readonly = False
        Me.txt_Annos.P_SecurityId = 0
        Me.txt_Annos.P_SetCaption = False
        Me.txt_Annos.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_Annos.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_Annos.P_ValidOk = False
        Me.txt_Annos.Size = New System.Drawing.Size(226, 20)
        Me.txt_Annos.TabIndex = 7
        '
        'txt_Desde2
        '
        Me.txt_Desde2.BackColor = System.Drawing.Color.White
        Me.txt_Desde2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Desde2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Desde2.Location = New System.Drawing.Point(157, 35)
        Me.txt_Desde2.Name = "txt_Desde2"
        Me.txt_Desde2.P_AllowFutureDates = True
        Me.txt_Desde2.P_AllowPastDates = True
        Me.txt_Desde2.P_AsocitedChk = False
        Me.txt_Desde2.P_CurrentValue = New Date(2013, 4, 24, 0, 0, 0, 0)
        Me.txt_Desde2.P_DayRangeBackward = 0
        Me.txt_Desde2.P_DayRangeForward = 0
        Me.txt_Desde2.P_DBField = Nothing
        Me.txt_Desde2.P_DBFieldType = 0
        Me.txt_Desde2.P_DBId = 0
        Me.txt_Desde2.P_DbTable = Nothing
        Me.txt_Desde2.P_DefaultValue = New Date(CType(0, Long))
        Me.txt_Desde2.P_Enabled = True
        Me.txt_Desde2.P_FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.txt_Desde2.P_IgnoreUpdates = False
        Me.txt_Desde2.P_IgnoreValidation = False
        Me.txt_Desde2.P_InitialValue = Nothing
        Me.txt_Desde2.P_LanguageId = 0
        Me.txt_Desde2.P_MaxLength = 0
        Me.txt_Desde2.P_NoSaveIfEmpty = False
        Me.txt_Desde2.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_Desde2.P_NotifyErrors = True
        Me.txt_Desde2.P_SecurityId = 0
        Me.txt_Desde2.P_SetCaption = False
        Me.txt_Desde2.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_Desde2.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_Desde2.P_StrictDayRange = False
        Me.txt_Desde2.P_ValidOk = False
        Me.txt_Desde2.Size = New System.Drawing.Size(95, 20)
        Me.txt_Desde2.TabIndex = 4
        '
        'txt_Desde1
        '
        Me.txt_Desde1.BackColor = System.Drawing.Color.White
        Me.txt_Desde1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Desde1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_Desde1.Location = New System.Drawing.Point(157, 10)
        Me.txt_Desde1.Name = "txt_Desde1"
        Me.txt_Desde1.P_AllowFutureDates = True
        Me.txt_Desde1.P_AllowPastDates = True
        Me.txt_Desde1.P_AsocitedChk = False
        Me.txt_Desde1.P_CurrentValue = New Date(2013, 4, 24, 0, 0, 0, 0)
        Me.txt_Desde1.P_DayRangeBackward = 0
        Me.txt_Desde1.P_DayRangeForward = 0
        Me.txt_Desde1.P_DBField = Nothing
        Me.txt_Desde1.P_DBFieldType = 0
        Me.txt_Desde1.P_DBId = 0
        Me.txt_Desde1.P_DbTable = Nothing
        Me.txt_Desde1.P_DefaultValue = New Date(CType(0, Long))
        Me.txt_Desde1.P_Enabled = True
        Me.txt_Desde1.P_FormatType = CType(18, C1.Win.C1Input.FormatTypeEnum)
        Me.txt_Desde1.P_IgnoreUpdates = False
        Me.txt_Desde1.P_IgnoreValidation = False
        Me.txt_Desde1.P_InitialValue = Nothing
        Me.txt_Desde1.P_LanguageId = 0
        Me.txt_Desde1.P_MaxLength = 0
        Me.txt_Desde1.P_NoSaveIfEmpty = False
        Me.txt_Desde1.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_Desde1.P_NotifyErrors = True
        Me.txt_Desde1.P_SecurityId = 0
        Me.txt_Desde1.P_SetCaption = False
        Me.txt_Desde1.P_StaticBackColor = System.Drawing.Color.Empty
        Me.txt_Desde1.P_StaticForeColor = System.Drawing.Color.Empty
        Me.txt_Desde1.P_StrictDayRange = False
        Me.txt_Desde1.P_ValidOk = False
        Me.txt_Desde1.Size = New System.Drawing.Size(95, 20)
        Me.txt_Desde1.TabIndex = 1
        '
        'chk_Annos
        '
        Me.chk_Annos.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_Annos.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Annos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.chk_Annos.Location = New System.Drawing.Point(21, 60)
        Me.chk_Annos.Name = "chk_Annos"
        Me.chk_Annos.P_AsocitedChk = False
        Me.chk_Annos.P_CurrentValue = CType(0, Short)
        Me.chk_Annos.P_DBField = Nothing
        Me.chk_Annos.P_DBFieldType = 0
        Me.chk_Annos.P_DBId = 0
        Me.chk_Annos.P_DbTable = Nothing
        Me.chk_Annos.P_DefaultValue = CType(0, Short)
        Me.chk_Annos.P_Enabled = True
        Me.chk_Annos.P_IgnoreUpdates = False
        Me.chk_Annos.P_IgnoreValidation = False
        Me.chk_Annos.P_InitialValue = CType(0, Short)
        Me.chk_Annos.P_LanguageId = 0
        Me.chk_Annos.P_MaxLength = 0
        Me.chk_Annos.P_NoSaveIfEmpty = False
        Me.chk_Annos.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_Annos.P_NotifyErrors = True
        Me.chk_Annos.P_SecurityId = 0
        Me.chk_Annos.P_SetCaption = False
        Me.chk_Annos.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_Annos.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_Annos.P_Text = "Sólo los años ......."
        Me.chk_Annos.P_Transparent = False
        Me.chk_Annos.P_ValidOk = False
        Me.chk_Annos.Size = New System.Drawing.Size(135, 20)
        Me.chk_Annos.TabIndex = 6
        '
        'chk_Intervalo2
        '
        Me.chk_Intervalo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_Intervalo2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Intervalo2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.chk_Intervalo2.Location = New System.Drawing.Point(21, 35)
        Me.chk_Intervalo2.Name = "chk_Intervalo2"
        Me.chk_Intervalo2.P_AsocitedChk = False
        Me.chk_Intervalo2.P_CurrentValue = CType(0, Short)
        Me.chk_Intervalo2.P_DBField = Nothing
        Me.chk_Intervalo2.P_DBFieldType = 0
        Me.chk_Intervalo2.P_DBId = 0
        Me.chk_Intervalo2.P_DbTable = Nothing
        Me.chk_Intervalo2.P_DefaultValue = CType(0, Short)
        Me.chk_Intervalo2.P_Enabled = True
        Me.chk_Intervalo2.P_IgnoreUpdates = False
        Me.chk_Intervalo2.P_IgnoreValidation = False
        Me.chk_Intervalo2.P_InitialValue = CType(0, Short)
        Me.chk_Intervalo2.P_LanguageId = 0
        Me.chk_Intervalo2.P_MaxLength = 0
        Me.chk_Intervalo2.P_NoSaveIfEmpty = False
        Me.chk_Intervalo2.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_Intervalo2.P_NotifyErrors = True
        Me.chk_Intervalo2.P_SecurityId = 0
        Me.chk_Intervalo2.P_SetCaption = False
        Me.chk_Intervalo2.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_Intervalo2.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_Intervalo2.P_Text = "Intervalo fechas 2"
        Me.chk_Intervalo2.P_Transparent = False
        Me.chk_Intervalo2.P_ValidOk = False
        Me.chk_Intervalo2.Size = New System.Drawing.Size(135, 20)
        Me.chk_Intervalo2.TabIndex = 3
        '
        'chk_Intervalo1
        '
        Me.chk_Intervalo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_Intervalo1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Intervalo1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.chk_Intervalo1.Location = New System.Drawing.Point(21, 10)
        Me.chk_Intervalo1.Name = "chk_Intervalo1"
        Me.chk_Intervalo1.P_AsocitedChk = False
        Me.chk_Intervalo1.P_CurrentValue = CType(0, Short)
        Me.chk_Intervalo1.P_DBField = Nothing
        Me.chk_Intervalo1.P_DBFieldType = 0
        Me.chk_Intervalo1.P_DBId = 0
        Me.chk_Intervalo1.P_DbTable = Nothing
        Me.chk_Intervalo1.P_DefaultValue = CType(0, Short)
        Me.chk_Intervalo1.P_Enabled = True
        Me.chk_Intervalo1.P_IgnoreUpdates = False
        Me.chk_Intervalo1.P_IgnoreValidation = False
        Me.chk_Intervalo1.P_InitialValue = CType(0, Short)
        Me.chk_Intervalo1.P_LanguageId = 0
        Me.chk_Intervalo1.P_MaxLength = 0
        Me.chk_Intervalo1.P_NoSaveIfEmpty = False
        Me.chk_Intervalo1.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_Intervalo1.P_NotifyErrors = True
        Me.chk_Intervalo1.P_SecurityId = 0
        Me.chk_Intervalo1.P_SetCaption = False
        Me.chk_Intervalo1.P_StaticBackColor = System.Drawing.Color.Empty
        Me.chk_Intervalo1.P_StaticForeColor = System.Drawing.Color.Empty
        Me.chk_Intervalo1.P_Text = "Intervalo fechas 1"
        Me.chk_Intervalo1.P_Transparent = False
        Me.chk_Intervalo1.P_ValidOk = False
        Me.chk_Intervalo1.Size = New System.Drawing.Size(135, 20)
        Me.chk_Intervalo1.TabIndex = 0
        '
        'DW_Consulta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Name = "DW_Consulta"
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
        Me.ShowIcon = False
        Me.Text = "Consultas e Informes"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents trv_Opciones As System.Windows.Forms.TreeView
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents lbl_Titulo As System.Windows.Forms.TextBox
    Friend WithEvents ET_C_Label2 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents txt_Hasta2 As TormeLio.ET_C_Date
    Friend WithEvents txt_Hasta1 As TormeLio.ET_C_Date
    Friend WithEvents txt_Annos As TormeLio.ET_C_TextBox
    Friend WithEvents txt_Desde2 As TormeLio.ET_C_Date
    Friend WithEvents txt_Desde1 As TormeLio.ET_C_Date
    Friend WithEvents chk_Annos As TormeLio.ET_C_CheckBox
    Friend WithEvents chk_Intervalo2 As TormeLio.ET_C_CheckBox
    Friend WithEvents chk_Intervalo1 As TormeLio.ET_C_CheckBox
    Friend WithEvents Chk_12 As TormeLio.ET_C_CheckBox
    Friend WithEvents Chk_11 As TormeLio.ET_C_CheckBox
    Friend WithEvents Chk_10 As TormeLio.ET_C_CheckBox
    Friend WithEvents Chk_9 As TormeLio.ET_C_CheckBox
    Friend WithEvents Chk_8 As TormeLio.ET_C_CheckBox
    Friend WithEvents Chk_7 As TormeLio.ET_C_CheckBox
    Friend WithEvents Chk_6 As TormeLio.ET_C_CheckBox
    Friend WithEvents Chk_5 As TormeLio.ET_C_CheckBox
    Friend WithEvents Chk_4 As TormeLio.ET_C_CheckBox
    Friend WithEvents Chk_3 As TormeLio.ET_C_CheckBox
    Friend WithEvents Chk_2 As TormeLio.ET_C_CheckBox
    Friend WithEvents Chk_1 As TormeLio.ET_C_CheckBox
    Friend WithEvents chk_Meses As TormeLio.ET_C_CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmd_Limpiar As TormeLio.ET_C_Button
    Friend WithEvents txt_Config As TormeLio.ET_C_DBTextBox
    Friend WithEvents cmd_Buscar As TormeLio.ET_C_Button
    Friend WithEvents ET_C_Label3 As TormeLio.ET_C_Label
    Friend WithEvents cmd_Cancelar As TormeLio.ET_C_Button
    Friend WithEvents cmd_Ok As TormeLio.ET_C_Button
    Friend WithEvents cmd_Load As TormeLio.ET_C_Button
    Friend WithEvents cmd_Save As TormeLio.ET_C_Button
    Friend WithEvents RdoTipoFecha As TormeLio.ET_C_Rdo
    Friend WithEvents ChkEstadoFactura As TormeLio.ET_C_CheckBox
End Class
