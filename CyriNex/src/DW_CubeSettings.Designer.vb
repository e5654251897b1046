<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DW_CubeSettings
    Inherits QuaneDex.ET_F_BaseClass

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
        Me.components = New System.ComponentModel.Container()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Medidas")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ranking Filas")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ranking Columnas")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DW_CubeSettings))
        Me.cmd_Ok = New TormeLio.ET_C_Button()
        Me.cmd_Cancel = New TormeLio.ET_C_Button()
        Me.trv_Opciones = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel_Filas = New System.Windows.Forms.Panel()
        Me.rdo_Fila = New System.Windows.Forms.Panel()
        Me.rdo_Fila3 = New System.Windows.Forms.RadioButton()
        Me.rdo_Fila2 = New System.Windows.Forms.RadioButton()
        Me.rdo_Fila1 = New System.Windows.Forms.RadioButton()
        Me.ET_C_Label4 = New TormeLio.ET_C_Label()
        Me.ET_C_Label3 = New TormeLio.ET_C_Label()
        Me.ET_C_Label2 = New TormeLio.ET_C_Label()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.chk_FilaFooter = New TormeLio.ET_C_CheckBox()
        Me.cbo_FilaMedida = New TormeLio.ET_C_CboDb()
        Me.txt_FilaNombre = New TormeLio.ET_C_TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.grd_Filas = New TormeLio.ET_C_Grid()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel_Cols = New System.Windows.Forms.Panel()
        Me.rdo_Col = New System.Windows.Forms.Panel()
        Me.rdo_Col3 = New System.Windows.Forms.RadioButton()
        Me.rdo_Col2 = New System.Windows.Forms.RadioButton()
        Me.rdo_Col1 = New System.Windows.Forms.RadioButton()
        Me.ET_C_Label5 = New TormeLio.ET_C_Label()
        Me.ET_C_Label6 = New TormeLio.ET_C_Label()
        Me.ET_C_Label7 = New TormeLio.ET_C_Label()
        Me.ET_C_Label8 = New TormeLio.ET_C_Label()
        Me.chk_ColFooter = New TormeLio.ET_C_CheckBox()
        Me.cbo_ColMedida = New TormeLio.ET_C_CboDb()
        Me.txt_ColNombre = New TormeLio.ET_C_TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.grd_Cols = New TormeLio.ET_C_Grid()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel_Medidas = New System.Windows.Forms.Panel()
        Me.rdo_Style = New System.Windows.Forms.Panel()
        Me.rdo_Style3 = New System.Windows.Forms.RadioButton()
        Me.rdo_Style2 = New System.Windows.Forms.RadioButton()
        Me.rdo_Style1 = New System.Windows.Forms.RadioButton()
        Me.ET_C_Label10 = New TormeLio.ET_C_Label()
        Me.ET_C_Label11 = New TormeLio.ET_C_Label()
        Me.ET_C_Label12 = New TormeLio.ET_C_Label()
        Me.chk_MedidaVisible = New TormeLio.ET_C_CheckBox()
        Me.txt_MedidaNombre = New TormeLio.ET_C_TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.grd_Medidas = New TormeLio.ET_C_Grid()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.cmd_None = New TormeLio.ET_C_Button()
        Me.cmd_All = New TormeLio.ET_C_Button()
        Me.Panel_Filas.SuspendLayout()
        Me.rdo_Fila.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel_Cols.SuspendLayout()
        Me.rdo_Col.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel_Medidas.SuspendLayout()
        Me.rdo_Style.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmd_Ok
        '
        Me.cmd_Ok.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Ok.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Ok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Ok.Location = New System.Drawing.Point(104, 260)
        Me.cmd_Ok.Name = "cmd_Ok"
        Me.cmd_Ok.P_Cancel = False
        Me.cmd_Ok.P_Enabled = True
        Me.cmd_Ok.P_Image = Nothing
        Me.cmd_Ok.P_ImageIndex = 0
        Me.cmd_Ok.P_ImageNative = Nothing
        Me.cmd_Ok.P_TabStop = False
        Me.cmd_Ok.P_Text = "Aceptar"
        Me.cmd_Ok.Size = New System.Drawing.Size(185, 22)
        Me.cmd_Ok.TabIndex = 0
        Me.cmd_Ok.TabStop = False
        '
        'cmd_Cancel
        '
        Me.cmd_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_Cancel.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Cancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_Cancel.Location = New System.Drawing.Point(387, 262)
        Me.cmd_Cancel.Name = "cmd_Cancel"
        Me.cmd_Cancel.P_Cancel = False
        Me.cmd_Cancel.P_Enabled = True
        Me.cmd_Cancel.P_Image = Nothing
        Me.cmd_Cancel.P_ImageIndex = 0
        Me.cmd_Cancel.P_ImageNative = Nothing
        Me.cmd_Cancel.P_TabStop = False
        Me.cmd_Cancel.P_Text = "Cancelar"
        Me.cmd_Cancel.Size = New System.Drawing.Size(185, 22)
        Me.cmd_Cancel.TabIndex = 1
        Me.cmd_Cancel.TabStop = False
        '
        'trv_Opciones
        '
        Me.trv_Opciones.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trv_Opciones.HideSelection = False
        Me.trv_Opciones.HotTracking = True
        Me.trv_Opciones.ImageIndex = 0
        Me.trv_Opciones.ImageList = Me.ImageList1
        Me.trv_Opciones.Location = New System.Drawing.Point(4, 19)
        Me.trv_Opciones.Name = "trv_Opciones"
        TreeNode1.Name = "Nodo0"
        TreeNode1.Text = "Medidas"
        TreeNode2.Name = "Nodo1"
        TreeNode2.Text = "Ranking Filas"
        TreeNode3.Name = "Nodo2"
        TreeNode3.Text = "Ranking Columnas"
        Me.trv_Opciones.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3})
        Me.trv_Opciones.SelectedImageIndex = 0
        Me.trv_Opciones.ShowLines = False
        Me.trv_Opciones.ShowPlusMinus = False
        Me.trv_Opciones.ShowRootLines = False
        Me.trv_Opciones.Size = New System.Drawing.Size(139, 204)
        Me.trv_Opciones.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Magenta
        Me.ImageList1.Images.SetKeyName(0, "bmp_Properties.bmp")
        '
        'Panel_Filas
        '
        Me.Panel_Filas.Controls.Add(Me.rdo_Fila)
        Me.Panel_Filas.Controls.Add(Me.ET_C_Label4)
        Me.Panel_Filas.Controls.Add(Me.ET_C_Label3)
        Me.Panel_Filas.Controls.Add(Me.ET_C_Label2)
        Me.Panel_Filas.Controls.Add(Me.ET_C_Label1)
        Me.Panel_Filas.Controls.Add(Me.chk_FilaFooter)
        Me.Panel_Filas.Controls.Add(Me.cbo_FilaMedida)
        Me.Panel_Filas.Controls.Add(Me.txt_FilaNombre)
        Me.Panel_Filas.Controls.Add(Me.Panel2)
        Me.Panel_Filas.Controls.Add(Me.Panel3)
        Me.Panel_Filas.Location = New System.Drawing.Point(143, 5)
        Me.Panel_Filas.Name = "Panel_Filas"
        Me.Panel_Filas.Size = New System.Drawing.Size(532, 238)
        Me.Panel_Filas.TabIndex = 3
        Me.Panel_Filas.Visible = False
        '
        'rdo_Fila
        '
        Me.rdo_Fila.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rdo_Fila.Controls.Add(Me.rdo_Fila3)
        Me.rdo_Fila.Controls.Add(Me.rdo_Fila2)
        Me.rdo_Fila.Controls.Add(Me.rdo_Fila1)
        Me.rdo_Fila.Location = New System.Drawing.Point(255, 73)
        Me.rdo_Fila.Name = "rdo_Fila"
        Me.rdo_Fila.Size = New System.Drawing.Size(265, 64)
        Me.rdo_Fila.TabIndex = 1
        '
        'rdo_Fila3
        '
        Me.rdo_Fila3.AutoSize = True
        Me.rdo_Fila3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdo_Fila3.Location = New System.Drawing.Point(8, 42)
        Me.rdo_Fila3.Name = "rdo_Fila3"
        Me.rdo_Fila3.Size = New System.Drawing.Size(255, 17)
        Me.rdo_Fila3.TabIndex = 2
        Me.rdo_Fila3.Text = "Descendente por el campo seleccionado"
        Me.rdo_Fila3.UseVisualStyleBackColor = True
        '
        'rdo_Fila2
        '
        Me.rdo_Fila2.AutoSize = True
        Me.rdo_Fila2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdo_Fila2.Location = New System.Drawing.Point(8, 23)
        Me.rdo_Fila2.Name = "rdo_Fila2"
        Me.rdo_Fila2.Size = New System.Drawing.Size(247, 17)
        Me.rdo_Fila2.TabIndex = 1
        Me.rdo_Fila2.Text = "Ascendente por el campo seleccionado"
        Me.rdo_Fila2.UseVisualStyleBackColor = True
        '
        'rdo_Fila1
        '
        Me.rdo_Fila1.AutoSize = True
        Me.rdo_Fila1.Checked = True
        Me.rdo_Fila1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdo_Fila1.Location = New System.Drawing.Point(8, 4)
        Me.rdo_Fila1.Name = "rdo_Fila1"
        Me.rdo_Fila1.Size = New System.Drawing.Size(120, 17)
        Me.rdo_Fila1.TabIndex = 0
        Me.rdo_Fila1.TabStop = True
        Me.rdo_Fila1.Text = "Orden Alfabético"
        Me.rdo_Fila1.UseVisualStyleBackColor = True
        '
        'ET_C_Label4
        '
        Me.ET_C_Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label4.Location = New System.Drawing.Point(255, 141)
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
        Me.ET_C_Label4.P_MaxLength = 0
        Me.ET_C_Label4.P_NoSaveIfEmpty = False
        Me.ET_C_Label4.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label4.P_SecurityId = 0
        Me.ET_C_Label4.P_SetCaption = False
        Me.ET_C_Label4.P_Text = "Campo de ordenación:"
        Me.ET_C_Label4.P_Transparent = False
        Me.ET_C_Label4.P_ValidOk = False
        Me.ET_C_Label4.Size = New System.Drawing.Size(192, 15)
        Me.ET_C_Label4.TabIndex = 7
        '
        'ET_C_Label3
        '
        Me.ET_C_Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label3.Location = New System.Drawing.Point(255, 57)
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
        Me.ET_C_Label3.P_MaxLength = 0
        Me.ET_C_Label3.P_NoSaveIfEmpty = False
        Me.ET_C_Label3.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label3.P_SecurityId = 0
        Me.ET_C_Label3.P_SetCaption = False
        Me.ET_C_Label3.P_Text = "Orden de los resultados:"
        Me.ET_C_Label3.P_Transparent = False
        Me.ET_C_Label3.P_ValidOk = False
        Me.ET_C_Label3.Size = New System.Drawing.Size(262, 15)
        Me.ET_C_Label3.TabIndex = 6
        '
        'ET_C_Label2
        '
        Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label2.Location = New System.Drawing.Point(255, 3)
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
        Me.ET_C_Label2.P_MaxLength = 0
        Me.ET_C_Label2.P_NoSaveIfEmpty = False
        Me.ET_C_Label2.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label2.P_SecurityId = 0
        Me.ET_C_Label2.P_SetCaption = False
        Me.ET_C_Label2.P_Text = "Configuración de la dimensión seleccionada:"
        Me.ET_C_Label2.P_Transparent = False
        Me.ET_C_Label2.P_ValidOk = False
        Me.ET_C_Label2.Size = New System.Drawing.Size(262, 15)
        Me.ET_C_Label2.TabIndex = 5
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label1.Location = New System.Drawing.Point(18, 3)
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
        Me.ET_C_Label1.P_MaxLength = 0
        Me.ET_C_Label1.P_NoSaveIfEmpty = False
        Me.ET_C_Label1.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label1.P_SecurityId = 0
        Me.ET_C_Label1.P_SetCaption = False
        Me.ET_C_Label1.P_Text = "Dimensiones disponibles:"
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(151, 15)
        Me.ET_C_Label1.TabIndex = 4
        '
        'chk_FilaFooter
        '
        Me.chk_FilaFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_FilaFooter.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_FilaFooter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.chk_FilaFooter.Location = New System.Drawing.Point(255, 194)
        Me.chk_FilaFooter.Name = "chk_FilaFooter"
        Me.chk_FilaFooter.P_AsocitedChk = False
        Me.chk_FilaFooter.P_CurrentValue = CType(0, Short)
        Me.chk_FilaFooter.P_DBField = Nothing
        Me.chk_FilaFooter.P_DBFieldType = 0
        Me.chk_FilaFooter.P_DBId = 0
        Me.chk_FilaFooter.P_DbTable = Nothing
        Me.chk_FilaFooter.P_DefaultValue = CType(0, Short)
        Me.chk_FilaFooter.P_Enabled = True
        Me.chk_FilaFooter.P_IgnoreUpdates = False
        Me.chk_FilaFooter.P_IgnoreValidation = False
        Me.chk_FilaFooter.P_InitialValue = CType(0, Short)
        Me.chk_FilaFooter.P_MaxLength = 0
        Me.chk_FilaFooter.P_NoSaveIfEmpty = False
        Me.chk_FilaFooter.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_FilaFooter.P_SecurityId = 0
        Me.chk_FilaFooter.P_SetCaption = False
        Me.chk_FilaFooter.P_Text = "La fila de Totales debe estar visible"
        Me.chk_FilaFooter.P_Transparent = False
        Me.chk_FilaFooter.P_ValidOk = False
        Me.chk_FilaFooter.Size = New System.Drawing.Size(204, 20)
        Me.chk_FilaFooter.TabIndex = 3
        '
        'cbo_FilaMedida
        '
        Me.cbo_FilaMedida.BackColor = System.Drawing.Color.White
        Me.cbo_FilaMedida.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_FilaMedida.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cbo_FilaMedida.Location = New System.Drawing.Point(255, 159)
        Me.cbo_FilaMedida.Name = "cbo_FilaMedida"
        Me.cbo_FilaMedida.P_AddEmptyValue = False
        Me.cbo_FilaMedida.P_AsocitedChk = False
        Me.cbo_FilaMedida.P_CurrentText = Nothing
        Me.cbo_FilaMedida.P_CurrentValue = Nothing
        Me.cbo_FilaMedida.P_DBComboTable = Nothing
        Me.cbo_FilaMedida.P_DBField = Nothing
        Me.cbo_FilaMedida.P_DBFieldType = 0
        Me.cbo_FilaMedida.P_DBId = 0
        Me.cbo_FilaMedida.P_DbTable = Nothing
        Me.cbo_FilaMedida.P_DefaultValue = Nothing
        Me.cbo_FilaMedida.P_Enabled = True
        Me.cbo_FilaMedida.P_IgnoreUpdates = False
        Me.cbo_FilaMedida.P_IgnoreValidation = False
        Me.cbo_FilaMedida.P_InitialValue = Nothing
        Me.cbo_FilaMedida.P_ManualReset = False
        Me.cbo_FilaMedida.P_MaxLength = 0
        Me.cbo_FilaMedida.P_NoSaveIfEmpty = False
        Me.cbo_FilaMedida.P_NoSaveIfEmptyCaption = Nothing
        Me.cbo_FilaMedida.P_SecurityId = 0
        Me.cbo_FilaMedida.P_SetCaption = False
        Me.cbo_FilaMedida.P_SourceOkToAdd = False
        Me.cbo_FilaMedida.P_SourceSQL = "select tb2_code,tb2_name from SYS_TAB2 where tb2_id=-999"
        Me.cbo_FilaMedida.P_ValidOk = False
        Me.cbo_FilaMedida.Size = New System.Drawing.Size(265, 21)
        Me.cbo_FilaMedida.TabIndex = 2
        '
        'txt_FilaNombre
        '
        Me.txt_FilaNombre.BackColor = System.Drawing.Color.White
        Me.txt_FilaNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_FilaNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_FilaNombre.Location = New System.Drawing.Point(257, 19)
        Me.txt_FilaNombre.Name = "txt_FilaNombre"
        Me.txt_FilaNombre.P_AllowDuplicates = True
        Me.txt_FilaNombre.P_AllowedChars = Nothing
        Me.txt_FilaNombre.P_AsocitedChk = False
        Me.txt_FilaNombre.P_CleanValue = CType(0, Short)
        Me.txt_FilaNombre.P_CurrentValue = Nothing
        Me.txt_FilaNombre.P_DBField = Nothing
        Me.txt_FilaNombre.P_DBFieldType = 0
        Me.txt_FilaNombre.P_DBId = 0
        Me.txt_FilaNombre.P_DbTable = Nothing
        Me.txt_FilaNombre.P_Decimals = CType(2, Short)
        Me.txt_FilaNombre.P_DefaultValue = Nothing
        Me.txt_FilaNombre.P_Enabled = False
        Me.txt_FilaNombre.P_Format = CType(0, Short)
        Me.txt_FilaNombre.P_IgnoreUpdates = False
        Me.txt_FilaNombre.P_IgnoreValidation = False
        Me.txt_FilaNombre.P_InitialValue = Nothing
        Me.txt_FilaNombre.P_MaxLength = 0
        Me.txt_FilaNombre.P_NoSaveIfEmpty = False
        Me.txt_FilaNombre.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_FilaNombre.P_Readonly = False
        Me.txt_FilaNombre.P_SecurityId = 0
        Me.txt_FilaNombre.P_SetCaption = False
        Me.txt_FilaNombre.P_ValidOk = False
        Me.txt_FilaNombre.Size = New System.Drawing.Size(265, 20)
        Me.txt_FilaNombre.TabIndex = 1
        Me.txt_FilaNombre.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.grd_Filas)
        Me.Panel2.Location = New System.Drawing.Point(11, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(227, 208)
        Me.Panel2.TabIndex = 0
        '
        'grd_Filas
        '
        Me.grd_Filas.BackColor = System.Drawing.Color.White
        Me.grd_Filas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grd_Filas.Location = New System.Drawing.Point(8, 8)
        Me.grd_Filas.Name = "grd_Filas"
        Me.grd_Filas.P_AllowColDragging = True
        Me.grd_Filas.P_AllowSorting = True
        Me.grd_Filas.P_AsocitedChk = False
        Me.grd_Filas.P_AutoRefresh = False
        Me.grd_Filas.P_CurrentRow = 0
        Me.grd_Filas.P_CurrentValue = Nothing
        Me.grd_Filas.P_DBField = Nothing
        Me.grd_Filas.P_DBFieldType = 0
        Me.grd_Filas.P_DBId = 0
        Me.grd_Filas.P_DbTable = Nothing
        Me.grd_Filas.P_DefaultValue = Nothing
        Me.grd_Filas.P_DragDrop = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.grd_Filas.P_Enabled = True
        Me.grd_Filas.P_GrdColumnImages = Nothing
        Me.grd_Filas.P_GrdColumns = New String() {"c_name"}
        Me.grd_Filas.P_GrdColumnStyles = New String() {"t"}
        Me.grd_Filas.P_GrdColumnWidths = New Integer() {50}
        Me.grd_Filas.P_GrdHeaders = New String() {"Dimensión Filas"}
        Me.grd_Filas.P_GrdIdColumn = "n_rank"
        Me.grd_Filas.P_GrdImageList = Nothing
        Me.grd_Filas.P_GrdTable = Nothing
        Me.grd_Filas.P_IgnoreUpdates = False
        Me.grd_Filas.P_IgnoreValidation = False
        Me.grd_Filas.P_InitialValue = Nothing
        Me.grd_Filas.P_MaxLength = 0
        Me.grd_Filas.P_NoSaveIfEmpty = False
        Me.grd_Filas.P_NoSaveIfEmptyCaption = Nothing
        Me.grd_Filas.P_SecurityId = 0
        Me.grd_Filas.P_SelectedId = 0
        Me.grd_Filas.P_SetCaption = False
        Me.grd_Filas.P_ValidOk = False
        Me.grd_Filas.Size = New System.Drawing.Size(214, 194)
        Me.grd_Filas.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(248, 12)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(280, 208)
        Me.Panel3.TabIndex = 10
        '
        'Panel_Cols
        '
        Me.Panel_Cols.Controls.Add(Me.rdo_Col)
        Me.Panel_Cols.Controls.Add(Me.ET_C_Label5)
        Me.Panel_Cols.Controls.Add(Me.ET_C_Label6)
        Me.Panel_Cols.Controls.Add(Me.ET_C_Label7)
        Me.Panel_Cols.Controls.Add(Me.ET_C_Label8)
        Me.Panel_Cols.Controls.Add(Me.chk_ColFooter)
        Me.Panel_Cols.Controls.Add(Me.cbo_ColMedida)
        Me.Panel_Cols.Controls.Add(Me.txt_ColNombre)
        Me.Panel_Cols.Controls.Add(Me.Panel6)
        Me.Panel_Cols.Controls.Add(Me.Panel7)
        Me.Panel_Cols.Location = New System.Drawing.Point(143, 5)
        Me.Panel_Cols.Name = "Panel_Cols"
        Me.Panel_Cols.Size = New System.Drawing.Size(532, 238)
        Me.Panel_Cols.TabIndex = 2
        Me.Panel_Cols.Visible = False
        '
        'rdo_Col
        '
        Me.rdo_Col.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rdo_Col.Controls.Add(Me.rdo_Col3)
        Me.rdo_Col.Controls.Add(Me.rdo_Col2)
        Me.rdo_Col.Controls.Add(Me.rdo_Col1)
        Me.rdo_Col.Location = New System.Drawing.Point(255, 73)
        Me.rdo_Col.Name = "rdo_Col"
        Me.rdo_Col.Size = New System.Drawing.Size(265, 64)
        Me.rdo_Col.TabIndex = 1
        '
        'rdo_Col3
        '
        Me.rdo_Col3.AutoSize = True
        Me.rdo_Col3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdo_Col3.Location = New System.Drawing.Point(8, 42)
        Me.rdo_Col3.Name = "rdo_Col3"
        Me.rdo_Col3.Size = New System.Drawing.Size(255, 17)
        Me.rdo_Col3.TabIndex = 2
        Me.rdo_Col3.Text = "Descendente por el campo seleccionado"
        Me.rdo_Col3.UseVisualStyleBackColor = True
        '
        'rdo_Col2
        '
        Me.rdo_Col2.AutoSize = True
        Me.rdo_Col2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdo_Col2.Location = New System.Drawing.Point(8, 23)
        Me.rdo_Col2.Name = "rdo_Col2"
        Me.rdo_Col2.Size = New System.Drawing.Size(247, 17)
        Me.rdo_Col2.TabIndex = 1
        Me.rdo_Col2.Text = "Ascendente por el campo seleccionado"
        Me.rdo_Col2.UseVisualStyleBackColor = True
        '
        'rdo_Col1
        '
        Me.rdo_Col1.AutoSize = True
        Me.rdo_Col1.Checked = True
        Me.rdo_Col1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdo_Col1.Location = New System.Drawing.Point(8, 4)
        Me.rdo_Col1.Name = "rdo_Col1"
        Me.rdo_Col1.Size = New System.Drawing.Size(120, 17)
        Me.rdo_Col1.TabIndex = 0
        Me.rdo_Col1.TabStop = True
        Me.rdo_Col1.Text = "Orden Alfabético"
        Me.rdo_Col1.UseVisualStyleBackColor = True
        '
        'ET_C_Label5
        '
        Me.ET_C_Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label5.Location = New System.Drawing.Point(255, 141)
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
        Me.ET_C_Label5.P_MaxLength = 0
        Me.ET_C_Label5.P_NoSaveIfEmpty = False
        Me.ET_C_Label5.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label5.P_SecurityId = 0
        Me.ET_C_Label5.P_SetCaption = False
        Me.ET_C_Label5.P_Text = "Campo de ordenación:"
        Me.ET_C_Label5.P_Transparent = False
        Me.ET_C_Label5.P_ValidOk = False
        Me.ET_C_Label5.Size = New System.Drawing.Size(192, 15)
        Me.ET_C_Label5.TabIndex = 7
        '
        'ET_C_Label6
        '
        Me.ET_C_Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label6.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label6.Location = New System.Drawing.Point(255, 57)
        Me.ET_C_Label6.Name = "ET_C_Label6"
        Me.ET_C_Label6.P_AsocitedChk = False
        Me.ET_C_Label6.P_CurrentValue = Nothing
        Me.ET_C_Label6.P_DBField = Nothing
        Me.ET_C_Label6.P_DBFieldType = 0
        Me.ET_C_Label6.P_DBId = 0
        Me.ET_C_Label6.P_DbTable = Nothing
        Me.ET_C_Label6.P_DefaultValue = Nothing
        Me.ET_C_Label6.P_Enabled = True
        Me.ET_C_Label6.P_IgnoreUpdates = False
        Me.ET_C_Label6.P_IgnoreValidation = False
        Me.ET_C_Label6.P_InitialValue = Nothing
        Me.ET_C_Label6.P_MaxLength = 0
        Me.ET_C_Label6.P_NoSaveIfEmpty = False
        Me.ET_C_Label6.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label6.P_SecurityId = 0
        Me.ET_C_Label6.P_SetCaption = False
        Me.ET_C_Label6.P_Text = "Orden de los resultados:"
        Me.ET_C_Label6.P_Transparent = False
        Me.ET_C_Label6.P_ValidOk = False
        Me.ET_C_Label6.Size = New System.Drawing.Size(262, 15)
        Me.ET_C_Label6.TabIndex = 6
        '
        'ET_C_Label7
        '
        Me.ET_C_Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label7.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label7.Location = New System.Drawing.Point(255, 3)
        Me.ET_C_Label7.Name = "ET_C_Label7"
        Me.ET_C_Label7.P_AsocitedChk = False
        Me.ET_C_Label7.P_CurrentValue = Nothing
        Me.ET_C_Label7.P_DBField = Nothing
        Me.ET_C_Label7.P_DBFieldType = 0
        Me.ET_C_Label7.P_DBId = 0
        Me.ET_C_Label7.P_DbTable = Nothing
        Me.ET_C_Label7.P_DefaultValue = Nothing
        Me.ET_C_Label7.P_Enabled = True
        Me.ET_C_Label7.P_IgnoreUpdates = False
        Me.ET_C_Label7.P_IgnoreValidation = False
        Me.ET_C_Label7.P_InitialValue = Nothing
        Me.ET_C_Label7.P_MaxLength = 0
        Me.ET_C_Label7.P_NoSaveIfEmpty = False
        Me.ET_C_Label7.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label7.P_SecurityId = 0
        Me.ET_C_Label7.P_SetCaption = False
        Me.ET_C_Label7.P_Text = "Configuración de la dimensión seleccionada:"
        Me.ET_C_Label7.P_Transparent = False
        Me.ET_C_Label7.P_ValidOk = False
        Me.ET_C_Label7.Size = New System.Drawing.Size(262, 15)
        Me.ET_C_Label7.TabIndex = 5
        '
        'ET_C_Label8
        '
        Me.ET_C_Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label8.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label8.Location = New System.Drawing.Point(18, 3)
        Me.ET_C_Label8.Name = "ET_C_Label8"
        Me.ET_C_Label8.P_AsocitedChk = False
        Me.ET_C_Label8.P_CurrentValue = Nothing
        Me.ET_C_Label8.P_DBField = Nothing
        Me.ET_C_Label8.P_DBFieldType = 0
        Me.ET_C_Label8.P_DBId = 0
        Me.ET_C_Label8.P_DbTable = Nothing
        Me.ET_C_Label8.P_DefaultValue = Nothing
        Me.ET_C_Label8.P_Enabled = True
        Me.ET_C_Label8.P_IgnoreUpdates = False
        Me.ET_C_Label8.P_IgnoreValidation = False
        Me.ET_C_Label8.P_InitialValue = Nothing
        Me.ET_C_Label8.P_MaxLength = 0
        Me.ET_C_Label8.P_NoSaveIfEmpty = False
        Me.ET_C_Label8.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label8.P_SecurityId = 0
        Me.ET_C_Label8.P_SetCaption = False
        Me.ET_C_Label8.P_Text = "Dimensiones disponibles:"
        Me.ET_C_Label8.P_Transparent = False
        Me.ET_C_Label8.P_ValidOk = False
        Me.ET_C_Label8.Size = New System.Drawing.Size(151, 15)
        Me.ET_C_Label8.TabIndex = 0
        '
        'chk_ColFooter
        '
        Me.chk_ColFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_ColFooter.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_ColFooter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.chk_ColFooter.Location = New System.Drawing.Point(255, 194)
        Me.chk_ColFooter.Name = "chk_ColFooter"
        Me.chk_ColFooter.P_AsocitedChk = False
        Me.chk_ColFooter.P_CurrentValue = CType(0, Short)
        Me.chk_ColFooter.P_DBField = Nothing
        Me.chk_ColFooter.P_DBFieldType = 0
        Me.chk_ColFooter.P_DBId = 0
        Me.chk_ColFooter.P_DbTable = Nothing
        Me.chk_ColFooter.P_DefaultValue = CType(0, Short)
        Me.chk_ColFooter.P_Enabled = True
        Me.chk_ColFooter.P_IgnoreUpdates = False
        Me.chk_ColFooter.P_IgnoreValidation = False
        Me.chk_ColFooter.P_InitialValue = CType(0, Short)
        Me.chk_ColFooter.P_MaxLength = 0
        Me.chk_ColFooter.P_NoSaveIfEmpty = False
        Me.chk_ColFooter.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_ColFooter.P_SecurityId = 0
        Me.chk_ColFooter.P_SetCaption = False
        Me.chk_ColFooter.P_Text = "La fila de Totales debe estar visible"
        Me.chk_ColFooter.P_Transparent = False
        Me.chk_ColFooter.P_ValidOk = False
        Me.chk_ColFooter.Size = New System.Drawing.Size(204, 20)
        Me.chk_ColFooter.TabIndex = 3
        '
        'cbo_ColMedida
        '
        Me.cbo_ColMedida.BackColor = System.Drawing.Color.White
        Me.cbo_ColMedida.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_ColMedida.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cbo_ColMedida.Location = New System.Drawing.Point(255, 159)
        Me.cbo_ColMedida.Name = "cbo_ColMedida"
        Me.cbo_ColMedida.P_AddEmptyValue = False
        Me.cbo_ColMedida.P_AsocitedChk = False
        Me.cbo_ColMedida.P_CurrentText = Nothing
        Me.cbo_ColMedida.P_CurrentValue = Nothing
        Me.cbo_ColMedida.P_DBComboTable = Nothing
        Me.cbo_ColMedida.P_DBField = Nothing
        Me.cbo_ColMedida.P_DBFieldType = 0
        Me.cbo_ColMedida.P_DBId = 0
        Me.cbo_ColMedida.P_DbTable = Nothing
        Me.cbo_ColMedida.P_DefaultValue = Nothing
        Me.cbo_ColMedida.P_Enabled = True
        Me.cbo_ColMedida.P_IgnoreUpdates = False
        Me.cbo_ColMedida.P_IgnoreValidation = False
        Me.cbo_ColMedida.P_InitialValue = Nothing
        Me.cbo_ColMedida.P_ManualReset = False
        Me.cbo_ColMedida.P_MaxLength = 0
        Me.cbo_ColMedida.P_NoSaveIfEmpty = False
        Me.cbo_ColMedida.P_NoSaveIfEmptyCaption = Nothing
        Me.cbo_ColMedida.P_SecurityId = 0
        Me.cbo_ColMedida.P_SetCaption = False
        Me.cbo_ColMedida.P_SourceOkToAdd = False
        Me.cbo_ColMedida.P_SourceSQL = "select tb2_code,tb2_name from SYS_TAB2 where tb2_id=-999"
        Me.cbo_ColMedida.P_ValidOk = False
        Me.cbo_ColMedida.Size = New System.Drawing.Size(265, 21)
        Me.cbo_ColMedida.TabIndex = 2
        '
        'txt_ColNombre
        '
        Me.txt_ColNombre.BackColor = System.Drawing.Color.White
        Me.txt_ColNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ColNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_ColNombre.Location = New System.Drawing.Point(255, 19)
        Me.txt_ColNombre.Name = "txt_ColNombre"
        Me.txt_ColNombre.P_AllowDuplicates = True
        Me.txt_ColNombre.P_AllowedChars = Nothing
        Me.txt_ColNombre.P_AsocitedChk = False
        Me.txt_ColNombre.P_CleanValue = CType(0, Short)
        Me.txt_ColNombre.P_CurrentValue = Nothing
        Me.txt_ColNombre.P_DBField = Nothing
        Me.txt_ColNombre.P_DBFieldType = 0
        Me.txt_ColNombre.P_DBId = 0
        Me.txt_ColNombre.P_DbTable = Nothing
        Me.txt_ColNombre.P_Decimals = CType(2, Short)
        Me.txt_ColNombre.P_DefaultValue = Nothing
        Me.txt_ColNombre.P_Enabled = False
        Me.txt_ColNombre.P_Format = CType(0, Short)
        Me.txt_ColNombre.P_IgnoreUpdates = False
        Me.txt_ColNombre.P_IgnoreValidation = False
        Me.txt_ColNombre.P_InitialValue = Nothing
        Me.txt_ColNombre.P_MaxLength = 0
        Me.txt_ColNombre.P_NoSaveIfEmpty = False
        Me.txt_ColNombre.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_ColNombre.P_Readonly = False
        Me.txt_ColNombre.P_SecurityId = 0
        Me.txt_ColNombre.P_SetCaption = False
        Me.txt_ColNombre.P_ValidOk = False
        Me.txt_ColNombre.Size = New System.Drawing.Size(265, 20)
        Me.txt_ColNombre.TabIndex = 1
        Me.txt_ColNombre.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.grd_Cols)
        Me.Panel6.Location = New System.Drawing.Point(11, 12)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(227, 208)
        Me.Panel6.TabIndex = 0
        '
        'grd_Cols
        '
        Me.grd_Cols.BackColor = System.Drawing.Color.White
        Me.grd_Cols.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grd_Cols.Location = New System.Drawing.Point(8, 8)
        Me.grd_Cols.Name = "grd_Cols"
        Me.grd_Cols.P_AllowColDragging = True
        Me.grd_Cols.P_AllowSorting = True
        Me.grd_Cols.P_AsocitedChk = False
        Me.grd_Cols.P_AutoRefresh = False
        Me.grd_Cols.P_CurrentRow = 0
        Me.grd_Cols.P_CurrentValue = Nothing
        Me.grd_Cols.P_DBField = Nothing
        Me.grd_Cols.P_DBFieldType = 0
        Me.grd_Cols.P_DBId = 0
        Me.grd_Cols.P_DbTable = Nothing
        Me.grd_Cols.P_DefaultValue = Nothing
        Me.grd_Cols.P_DragDrop = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.grd_Cols.P_Enabled = True
        Me.grd_Cols.P_GrdColumnImages = Nothing
        Me.grd_Cols.P_GrdColumns = New String() {"c_name"}
        Me.grd_Cols.P_GrdColumnStyles = New String() {"t"}
        Me.grd_Cols.P_GrdColumnWidths = New Integer() {60}
        Me.grd_Cols.P_GrdHeaders = New String() {"Dimensión Columnas"}
        Me.grd_Cols.P_GrdIdColumn = "n_row"
        Me.grd_Cols.P_GrdImageList = Nothing
        Me.grd_Cols.P_GrdTable = Nothing
        Me.grd_Cols.P_IgnoreUpdates = False
        Me.grd_Cols.P_IgnoreValidation = False
        Me.grd_Cols.P_InitialValue = Nothing
        Me.grd_Cols.P_MaxLength = 0
        Me.grd_Cols.P_NoSaveIfEmpty = False
        Me.grd_Cols.P_NoSaveIfEmptyCaption = Nothing
        Me.grd_Cols.P_SecurityId = 0
        Me.grd_Cols.P_SelectedId = 0
        Me.grd_Cols.P_SetCaption = False
        Me.grd_Cols.P_ValidOk = False
        Me.grd_Cols.Size = New System.Drawing.Size(214, 194)
        Me.grd_Cols.TabIndex = 0
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Location = New System.Drawing.Point(248, 12)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(280, 208)
        Me.Panel7.TabIndex = 1
        '
        'Panel_Medidas
        '
        Me.Panel_Medidas.Controls.Add(Me.rdo_Style)
        Me.Panel_Medidas.Controls.Add(Me.ET_C_Label10)
        Me.Panel_Medidas.Controls.Add(Me.ET_C_Label11)
        Me.Panel_Medidas.Controls.Add(Me.ET_C_Label12)
        Me.Panel_Medidas.Controls.Add(Me.chk_MedidaVisible)
        Me.Panel_Medidas.Controls.Add(Me.txt_MedidaNombre)
        Me.Panel_Medidas.Controls.Add(Me.Panel5)
        Me.Panel_Medidas.Controls.Add(Me.Panel8)
        Me.Panel_Medidas.Location = New System.Drawing.Point(143, 5)
        Me.Panel_Medidas.Name = "Panel_Medidas"
        Me.Panel_Medidas.Size = New System.Drawing.Size(532, 238)
        Me.Panel_Medidas.TabIndex = 1
        '
        'rdo_Style
        '
        Me.rdo_Style.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rdo_Style.Controls.Add(Me.rdo_Style3)
        Me.rdo_Style.Controls.Add(Me.rdo_Style2)
        Me.rdo_Style.Controls.Add(Me.rdo_Style1)
        Me.rdo_Style.Location = New System.Drawing.Point(255, 149)
        Me.rdo_Style.Name = "rdo_Style"
        Me.rdo_Style.Size = New System.Drawing.Size(265, 64)
        Me.rdo_Style.TabIndex = 3
        '
        'rdo_Style3
        '
        Me.rdo_Style3.AutoSize = True
        Me.rdo_Style3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdo_Style3.Location = New System.Drawing.Point(8, 42)
        Me.rdo_Style3.Name = "rdo_Style3"
        Me.rdo_Style3.Size = New System.Drawing.Size(170, 17)
        Me.rdo_Style3.TabIndex = 2
        Me.rdo_Style3.Text = "Porcentaje de la columna"
        Me.rdo_Style3.UseVisualStyleBackColor = True
        '
        'rdo_Style2
        '
        Me.rdo_Style2.AutoSize = True
        Me.rdo_Style2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdo_Style2.Location = New System.Drawing.Point(8, 23)
        Me.rdo_Style2.Name = "rdo_Style2"
        Me.rdo_Style2.Size = New System.Drawing.Size(139, 17)
        Me.rdo_Style2.TabIndex = 1
        Me.rdo_Style2.Text = "Porcentaje de la fila"
        Me.rdo_Style2.UseVisualStyleBackColor = True
        '
        'rdo_Style1
        '
        Me.rdo_Style1.AutoSize = True
        Me.rdo_Style1.Checked = True
        Me.rdo_Style1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdo_Style1.Location = New System.Drawing.Point(8, 4)
        Me.rdo_Style1.Name = "rdo_Style1"
        Me.rdo_Style1.Size = New System.Drawing.Size(106, 17)
        Me.rdo_Style1.TabIndex = 0
        Me.rdo_Style1.TabStop = True
        Me.rdo_Style1.Text = "Valor absoluto"
        Me.rdo_Style1.UseVisualStyleBackColor = True
        '
        'ET_C_Label10
        '
        Me.ET_C_Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label10.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label10.Location = New System.Drawing.Point(255, 133)
        Me.ET_C_Label10.Name = "ET_C_Label10"
        Me.ET_C_Label10.P_AsocitedChk = False
        Me.ET_C_Label10.P_CurrentValue = Nothing
        Me.ET_C_Label10.P_DBField = Nothing
        Me.ET_C_Label10.P_DBFieldType = 0
        Me.ET_C_Label10.P_DBId = 0
        Me.ET_C_Label10.P_DbTable = Nothing
        Me.ET_C_Label10.P_DefaultValue = Nothing
        Me.ET_C_Label10.P_Enabled = True
        Me.ET_C_Label10.P_IgnoreUpdates = False
        Me.ET_C_Label10.P_IgnoreValidation = False
        Me.ET_C_Label10.P_InitialValue = Nothing
        Me.ET_C_Label10.P_MaxLength = 0
        Me.ET_C_Label10.P_NoSaveIfEmpty = False
        Me.ET_C_Label10.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label10.P_SecurityId = 0
        Me.ET_C_Label10.P_SetCaption = False
        Me.ET_C_Label10.P_Text = "Mostrar esta medida como:"
        Me.ET_C_Label10.P_Transparent = False
        Me.ET_C_Label10.P_ValidOk = False
        Me.ET_C_Label10.Size = New System.Drawing.Size(262, 15)
        Me.ET_C_Label10.TabIndex = 6
        '
        'ET_C_Label11
        '
        Me.ET_C_Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label11.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label11.Location = New System.Drawing.Point(255, 3)
        Me.ET_C_Label11.Name = "ET_C_Label11"
        Me.ET_C_Label11.P_AsocitedChk = False
        Me.ET_C_Label11.P_CurrentValue = Nothing
        Me.ET_C_Label11.P_DBField = Nothing
        Me.ET_C_Label11.P_DBFieldType = 0
        Me.ET_C_Label11.P_DBId = 0
        Me.ET_C_Label11.P_DbTable = Nothing
        Me.ET_C_Label11.P_DefaultValue = Nothing
        Me.ET_C_Label11.P_Enabled = True
        Me.ET_C_Label11.P_IgnoreUpdates = False
        Me.ET_C_Label11.P_IgnoreValidation = False
        Me.ET_C_Label11.P_InitialValue = Nothing
        Me.ET_C_Label11.P_MaxLength = 0
        Me.ET_C_Label11.P_NoSaveIfEmpty = False
        Me.ET_C_Label11.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label11.P_SecurityId = 0
        Me.ET_C_Label11.P_SetCaption = False
        Me.ET_C_Label11.P_Text = "Configuración de la dimensión seleccionada:"
        Me.ET_C_Label11.P_Transparent = False
        Me.ET_C_Label11.P_ValidOk = False
        Me.ET_C_Label11.Size = New System.Drawing.Size(262, 15)
        Me.ET_C_Label11.TabIndex = 5
        '
        'ET_C_Label12
        '
        Me.ET_C_Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label12.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.ET_C_Label12.Location = New System.Drawing.Point(18, 3)
        Me.ET_C_Label12.Name = "ET_C_Label12"
        Me.ET_C_Label12.P_AsocitedChk = False
        Me.ET_C_Label12.P_CurrentValue = Nothing
        Me.ET_C_Label12.P_DBField = Nothing
        Me.ET_C_Label12.P_DBFieldType = 0
        Me.ET_C_Label12.P_DBId = 0
        Me.ET_C_Label12.P_DbTable = Nothing
        Me.ET_C_Label12.P_DefaultValue = Nothing
        Me.ET_C_Label12.P_Enabled = True
        Me.ET_C_Label12.P_IgnoreUpdates = False
        Me.ET_C_Label12.P_IgnoreValidation = False
        Me.ET_C_Label12.P_InitialValue = Nothing
        Me.ET_C_Label12.P_MaxLength = 0
        Me.ET_C_Label12.P_NoSaveIfEmpty = False
        Me.ET_C_Label12.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label12.P_SecurityId = 0
        Me.ET_C_Label12.P_SetCaption = False
        Me.ET_C_Label12.P_Text = "Medidas disponibles:"
        Me.ET_C_Label12.P_Transparent = False
        Me.ET_C_Label12.P_ValidOk = False
        Me.ET_C_Label12.Size = New System.Drawing.Size(126, 15)
        Me.ET_C_Label12.TabIndex = 4
        '
        'chk_MedidaVisible
        '
        Me.chk_MedidaVisible.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chk_MedidaVisible.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_MedidaVisible.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.chk_MedidaVisible.Location = New System.Drawing.Point(255, 60)
        Me.chk_MedidaVisible.Name = "chk_MedidaVisible"
        Me.chk_MedidaVisible.P_AsocitedChk = False
        Me.chk_MedidaVisible.P_CurrentValue = CType(0, Short)
        Me.chk_MedidaVisible.P_DBField = Nothing
        Me.chk_MedidaVisible.P_DBFieldType = 0
        Me.chk_MedidaVisible.P_DBId = 0
        Me.chk_MedidaVisible.P_DbTable = Nothing
        Me.chk_MedidaVisible.P_DefaultValue = CType(0, Short)
        Me.chk_MedidaVisible.P_Enabled = True
        Me.chk_MedidaVisible.P_IgnoreUpdates = False
        Me.chk_MedidaVisible.P_IgnoreValidation = False
        Me.chk_MedidaVisible.P_InitialValue = CType(0, Short)
        Me.chk_MedidaVisible.P_MaxLength = 0
        Me.chk_MedidaVisible.P_NoSaveIfEmpty = False
        Me.chk_MedidaVisible.P_NoSaveIfEmptyCaption = Nothing
        Me.chk_MedidaVisible.P_SecurityId = 0
        Me.chk_MedidaVisible.P_SetCaption = False
        Me.chk_MedidaVisible.P_Text = "Esta medida debe estar visible"
        Me.chk_MedidaVisible.P_Transparent = False
        Me.chk_MedidaVisible.P_ValidOk = False
        Me.chk_MedidaVisible.Size = New System.Drawing.Size(204, 20)
        Me.chk_MedidaVisible.TabIndex = 2
        '
        'txt_MedidaNombre
        '
        Me.txt_MedidaNombre.BackColor = System.Drawing.Color.White
        Me.txt_MedidaNombre.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_MedidaNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txt_MedidaNombre.Location = New System.Drawing.Point(255, 19)
        Me.txt_MedidaNombre.Name = "txt_MedidaNombre"
        Me.txt_MedidaNombre.P_AllowDuplicates = True
        Me.txt_MedidaNombre.P_AllowedChars = Nothing
        Me.txt_MedidaNombre.P_AsocitedChk = False
        Me.txt_MedidaNombre.P_CleanValue = CType(0, Short)
        Me.txt_MedidaNombre.P_CurrentValue = Nothing
        Me.txt_MedidaNombre.P_DBField = Nothing
        Me.txt_MedidaNombre.P_DBFieldType = 0
        Me.txt_MedidaNombre.P_DBId = 0
        Me.txt_MedidaNombre.P_DbTable = Nothing
        Me.txt_MedidaNombre.P_Decimals = CType(2, Short)
        Me.txt_MedidaNombre.P_DefaultValue = Nothing
        Me.txt_MedidaNombre.P_Enabled = False
        Me.txt_MedidaNombre.P_Format = CType(0, Short)
        Me.txt_MedidaNombre.P_IgnoreUpdates = False
        Me.txt_MedidaNombre.P_IgnoreValidation = False
        Me.txt_MedidaNombre.P_InitialValue = Nothing
        Me.txt_MedidaNombre.P_MaxLength = 0
        Me.txt_MedidaNombre.P_NoSaveIfEmpty = False
        Me.txt_MedidaNombre.P_NoSaveIfEmptyCaption = Nothing
        Me.txt_MedidaNombre.P_Readonly = False
        Me.txt_MedidaNombre.P_SecurityId = 0
        Me.txt_MedidaNombre.P_SetCaption = False
        Me.txt_MedidaNombre.P_ValidOk = False
        Me.txt_MedidaNombre.Size = New System.Drawing.Size(265, 20)
        Me.txt_MedidaNombre.TabIndex = 1
        Me.txt_MedidaNombre.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.grd_Medidas)
        Me.Panel5.Location = New System.Drawing.Point(11, 12)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(227, 208)
        Me.Panel5.TabIndex = 0
        '
        'grd_Medidas
        '
        Me.grd_Medidas.BackColor = System.Drawing.Color.White
        Me.grd_Medidas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grd_Medidas.Location = New System.Drawing.Point(8, 8)
        Me.grd_Medidas.Name = "grd_Medidas"
        Me.grd_Medidas.P_AllowColDragging = True
        Me.grd_Medidas.P_AllowSorting = True
        Me.grd_Medidas.P_AsocitedChk = False
        Me.grd_Medidas.P_AutoRefresh = False
        Me.grd_Medidas.P_CurrentRow = 0
        Me.grd_Medidas.P_CurrentValue = Nothing
        Me.grd_Medidas.P_DBField = Nothing
        Me.grd_Medidas.P_DBFieldType = 0
        Me.grd_Medidas.P_DBId = 0
        Me.grd_Medidas.P_DbTable = Nothing
        Me.grd_Medidas.P_DefaultValue = Nothing
        Me.grd_Medidas.P_DragDrop = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.grd_Medidas.P_Enabled = True
        Me.grd_Medidas.P_GrdColumnImages = Nothing
        Me.grd_Medidas.P_GrdColumns = New String() {"l_visible", "c_name"}
        Me.grd_Medidas.P_GrdColumnStyles = New String() {"X"}
        Me.grd_Medidas.P_GrdColumnWidths = New Integer() {24}
        Me.grd_Medidas.P_GrdHeaders = New String() {"...", "Medida"}
        Me.grd_Medidas.P_GrdIdColumn = "n_row"
        Me.grd_Medidas.P_GrdImageList = Nothing
        Me.grd_Medidas.P_GrdTable = Nothing
        Me.grd_Medidas.P_IgnoreUpdates = False
        Me.grd_Medidas.P_IgnoreValidation = False
        Me.grd_Medidas.P_InitialValue = Nothing
        Me.grd_Medidas.P_MaxLength = 0
        Me.grd_Medidas.P_NoSaveIfEmpty = False
        Me.grd_Medidas.P_NoSaveIfEmptyCaption = Nothing
        Me.grd_Medidas.P_SecurityId = 0
        Me.grd_Medidas.P_SelectedId = 0
        Me.grd_Medidas.P_SetCaption = False
        Me.grd_Medidas.P_ValidOk = False
        Me.grd_Medidas.Size = New System.Drawing.Size(214, 194)
        Me.grd_Medidas.TabIndex = 0
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.cmd_None)
        Me.Panel8.Controls.Add(Me.cmd_All)
        Me.Panel8.Location = New System.Drawing.Point(248, 12)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(280, 208)
        Me.Panel8.TabIndex = 1
        '
        'cmd_None
        '
        Me.cmd_None.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_None.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_None.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_None.Location = New System.Drawing.Point(153, 69)
        Me.cmd_None.Name = "cmd_None"
        Me.cmd_None.P_Cancel = False
        Me.cmd_None.P_Enabled = True
        Me.cmd_None.P_Image = Nothing
        Me.cmd_None.P_ImageIndex = 0
        Me.cmd_None.P_ImageNative = Nothing
        Me.cmd_None.P_TabStop = False
        Me.cmd_None.P_Text = "Desmarcar todas"
        Me.cmd_None.Size = New System.Drawing.Size(117, 22)
        Me.cmd_None.TabIndex = 1
        Me.cmd_None.TabStop = False
        '
        'cmd_All
        '
        Me.cmd_All.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmd_All.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_All.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.cmd_All.Location = New System.Drawing.Point(6, 69)
        Me.cmd_All.Name = "cmd_All"
        Me.cmd_All.P_Cancel = False
        Me.cmd_All.P_Enabled = True
        Me.cmd_All.P_Image = Nothing
        Me.cmd_All.P_ImageIndex = 0
        Me.cmd_All.P_ImageNative = Nothing
        Me.cmd_All.P_TabStop = False
        Me.cmd_All.P_Text = "Marcar todas"
        Me.cmd_All.Size = New System.Drawing.Size(117, 22)
        Me.cmd_All.TabIndex = 0
        Me.cmd_All.TabStop = False
        '
        'DW_CubeSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(676, 297)
        Me.Controls.Add(Me.Panel_Filas)
        Me.Controls.Add(Me.trv_Opciones)
        Me.Controls.Add(Me.cmd_Cancel)
        Me.Controls.Add(Me.cmd_Ok)
        Me.Controls.Add(Me.Panel_Medidas)
        Me.Controls.Add(Me.Panel_Cols)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Name = "DW_CubeSettings"
        Me.Text = "Configurar cubo"
        Me.Panel_Filas.ResumeLayout(False)
        Me.rdo_Fila.ResumeLayout(False)
        Me.rdo_Fila.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel_Cols.ResumeLayout(False)
        Me.rdo_Col.ResumeLayout(False)
        Me.rdo_Col.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel_Medidas.ResumeLayout(False)
        Me.rdo_Style.ResumeLayout(False)
        Me.rdo_Style.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmd_Ok As TormeLio.ET_C_Button
    Friend WithEvents cmd_Cancel As TormeLio.ET_C_Button
    Friend WithEvents trv_Opciones As System.Windows.Forms.TreeView
    Friend WithEvents Panel_Filas As System.Windows.Forms.Panel
    Friend WithEvents rdo_Fila As System.Windows.Forms.Panel
    Friend WithEvents rdo_Fila3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Fila2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Fila1 As System.Windows.Forms.RadioButton
    Friend WithEvents ET_C_Label4 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label3 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label2 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents chk_FilaFooter As TormeLio.ET_C_CheckBox
    Friend WithEvents cbo_FilaMedida As TormeLio.ET_C_CboDb
    Friend WithEvents txt_FilaNombre As TormeLio.ET_C_TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents grd_Filas As TormeLio.ET_C_Grid
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel_Cols As System.Windows.Forms.Panel
    Friend WithEvents rdo_Col As System.Windows.Forms.Panel
    Friend WithEvents rdo_Col3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Col2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Col1 As System.Windows.Forms.RadioButton
    Friend WithEvents ET_C_Label5 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label6 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label7 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label8 As TormeLio.ET_C_Label
    Friend WithEvents chk_ColFooter As TormeLio.ET_C_CheckBox
    Friend WithEvents cbo_ColMedida As TormeLio.ET_C_CboDb
    Friend WithEvents txt_ColNombre As TormeLio.ET_C_TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents grd_Cols As TormeLio.ET_C_Grid
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Medidas As System.Windows.Forms.Panel
    Friend WithEvents rdo_Style As System.Windows.Forms.Panel
    Friend WithEvents rdo_Style3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Style2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Style1 As System.Windows.Forms.RadioButton
    Friend WithEvents ET_C_Label10 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label11 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label12 As TormeLio.ET_C_Label
    Friend WithEvents chk_MedidaVisible As TormeLio.ET_C_CheckBox
    Friend WithEvents txt_MedidaNombre As TormeLio.ET_C_TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents grd_Medidas As TormeLio.ET_C_Grid
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents cmd_None As TormeLio.ET_C_Button
    Friend WithEvents cmd_All As TormeLio.ET_C_Button
End Class
