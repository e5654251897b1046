<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inx_ImportaHelp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inx_ImportaHelp))
        Dim ET_UsrCfg1 As ET_SysCfg.ET_UsrCfg = New ET_SysCfg.ET_UsrCfg()
        Me.ET_C_PageFrame1 = New TormeLio.ET_C_PageFrame()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.ET_C_Label8 = New TormeLio.ET_C_Label()
        Me.ET_C_Label7 = New TormeLio.ET_C_Label()
        Me.ET_C_Label6 = New TormeLio.ET_C_Label()
        Me.ET_C_Label5 = New TormeLio.ET_C_Label()
        Me.ET_C_Label4 = New TormeLio.ET_C_Label()
        Me.ET_C_Label3 = New TormeLio.ET_C_Label()
        Me.ET_C_Label2 = New TormeLio.ET_C_Label()
        Me.ET_C_Label1 = New TormeLio.ET_C_Label()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdEmitidas = New TormeLio.ET_C_Grid()
        Me.C1DockingTabPage3 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdRecibidas = New TormeLio.ET_C_Grid()
        Me.C1DockingTabPage4 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdCobros = New TormeLio.ET_C_Grid()
        Me.C1DockingTabPage5 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdPagos = New TormeLio.ET_C_Grid()
        Me.C1DockingTabPage6 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdMetalico = New TormeLio.ET_C_Grid()
        Me.C1DockingTabPage7 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GrdOpSeguro = New TormeLio.ET_C_Grid()
        Me.CmdExcel = New TormeLio.ET_C_Button()
        Me.ET_C_Label9 = New TormeLio.ET_C_Label()
        Me.ET_C_Label10 = New TormeLio.ET_C_Label()
        CType(Me.ET_C_PageFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ET_C_PageFrame1.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.C1DockingTabPage2.SuspendLayout()
        Me.C1DockingTabPage3.SuspendLayout()
        Me.C1DockingTabPage4.SuspendLayout()
        Me.C1DockingTabPage5.SuspendLayout()
        Me.C1DockingTabPage6.SuspendLayout()
        Me.C1DockingTabPage7.SuspendLayout()
        Me.SuspendLayout()
        '
        'ET_C_PageFrame1
        '
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage1)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage2)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage3)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage4)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage5)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage6)
        Me.ET_C_PageFrame1.Controls.Add(Me.C1DockingTabPage7)
        Me.ET_C_PageFrame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ET_C_PageFrame1.Location = New System.Drawing.Point(0, 0)
        Me.ET_C_PageFrame1.Name = "ET_C_PageFrame1"
        Me.ET_C_PageFrame1.SelectedIndex = 6
        Me.ET_C_PageFrame1.Size = New System.Drawing.Size(993, 478)
        Me.ET_C_PageFrame1.TabIndex = 0
        Me.ET_C_PageFrame1.TabsSpacing = 5
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.ET_C_Label10)
        Me.C1DockingTabPage1.Controls.Add(Me.ET_C_Label9)
        Me.C1DockingTabPage1.Controls.Add(Me.ET_C_Label8)
        Me.C1DockingTabPage1.Controls.Add(Me.ET_C_Label7)
        Me.C1DockingTabPage1.Controls.Add(Me.ET_C_Label6)
        Me.C1DockingTabPage1.Controls.Add(Me.ET_C_Label5)
        Me.C1DockingTabPage1.Controls.Add(Me.ET_C_Label4)
        Me.C1DockingTabPage1.Controls.Add(Me.ET_C_Label3)
        Me.C1DockingTabPage1.Controls.Add(Me.ET_C_Label2)
        Me.C1DockingTabPage1.Controls.Add(Me.ET_C_Label1)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(993, 454)
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = "General"
        '
        'ET_C_Label8
        '
        Me.ET_C_Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label8.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label8.Location = New System.Drawing.Point(12, 62)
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
        Me.ET_C_Label8.P_LanguageId = 0
        Me.ET_C_Label8.P_MaxLength = 0
        Me.ET_C_Label8.P_NoSaveIfEmpty = False
        Me.ET_C_Label8.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label8.P_NotifyErrors = True
        Me.ET_C_Label8.P_SecurityId = 0
        Me.ET_C_Label8.P_SetCaption = False
        Me.ET_C_Label8.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label8.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label8.P_Text = "Todos registros se incluirán en el mismo fichero."
        Me.ET_C_Label8.P_Transparent = False
        Me.ET_C_Label8.P_ValidOk = False
        Me.ET_C_Label8.Size = New System.Drawing.Size(973, 16)
        Me.ET_C_Label8.TabIndex = 999
        Me.ET_C_Label8.TabStop = False
        '
        'ET_C_Label7
        '
        Me.ET_C_Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label7.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label7.Location = New System.Drawing.Point(12, 217)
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
        Me.ET_C_Label7.P_LanguageId = 0
        Me.ET_C_Label7.P_MaxLength = 0
        Me.ET_C_Label7.P_NoSaveIfEmpty = False
        Me.ET_C_Label7.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label7.P_NotifyErrors = True
        Me.ET_C_Label7.P_SecurityId = 0
        Me.ET_C_Label7.P_SetCaption = False
        Me.ET_C_Label7.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label7.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label7.P_Text = "Los registros de desglose (IVA, rectificativa, etc) únicamente deben aparecer una " &
            "vez por factura."
        Me.ET_C_Label7.P_Transparent = False
        Me.ET_C_Label7.P_ValidOk = False
        Me.ET_C_Label7.Size = New System.Drawing.Size(973, 16)
        Me.ET_C_Label7.TabIndex = 999
        Me.ET_C_Label7.TabStop = False
        '
        'ET_C_Label6
        '
        Me.ET_C_Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label6.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label6.Location = New System.Drawing.Point(12, 195)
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
        Me.ET_C_Label6.P_LanguageId = 0
        Me.ET_C_Label6.P_MaxLength = 0
        Me.ET_C_Label6.P_NoSaveIfEmpty = False
        Me.ET_C_Label6.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label6.P_NotifyErrors = True
        Me.ET_C_Label6.P_SecurityId = 0
        Me.ET_C_Label6.P_SetCaption = False
        Me.ET_C_Label6.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label6.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label6.P_Text = "Los registros de cada factura deben estar consecutivamente."
        Me.ET_C_Label6.P_Transparent = False
        Me.ET_C_Label6.P_ValidOk = False
        Me.ET_C_Label6.Size = New System.Drawing.Size(973, 16)
        Me.ET_C_Label6.TabIndex = 999
        Me.ET_C_Label6.TabStop = False
        '
        'ET_C_Label5
        '
        Me.ET_C_Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label5.Location = New System.Drawing.Point(12, 173)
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
        Me.ET_C_Label5.P_Text = "Formato de los campos decimales sin separador de miles. El caracter separador de " &
            "decimal debe ser el punto."
        Me.ET_C_Label5.P_Transparent = False
        Me.ET_C_Label5.P_ValidOk = False
        Me.ET_C_Label5.Size = New System.Drawing.Size(973, 16)
        Me.ET_C_Label5.TabIndex = 999
        Me.ET_C_Label5.TabStop = False
        '
        'ET_C_Label4
        '
        Me.ET_C_Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label4.Location = New System.Drawing.Point(12, 151)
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
        Me.ET_C_Label4.P_Text = "Formato de los campos fecha yyyyMMdd."
        Me.ET_C_Label4.P_Transparent = False
        Me.ET_C_Label4.P_ValidOk = False
        Me.ET_C_Label4.Size = New System.Drawing.Size(973, 16)
        Me.ET_C_Label4.TabIndex = 999
        Me.ET_C_Label4.TabStop = False
        '
        'ET_C_Label3
        '
        Me.ET_C_Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label3.Location = New System.Drawing.Point(12, 85)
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
        Me.ET_C_Label3.P_Text = "Se requiere el encabecado con los nombres de los campos al principio de cada grup" &
            "o de datos."
        Me.ET_C_Label3.P_Transparent = False
        Me.ET_C_Label3.P_ValidOk = False
        Me.ET_C_Label3.Size = New System.Drawing.Size(973, 16)
        Me.ET_C_Label3.TabIndex = 999
        Me.ET_C_Label3.TabStop = False
        '
        'ET_C_Label2
        '
        Me.ET_C_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label2.Location = New System.Drawing.Point(12, 40)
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
        Me.ET_C_Label2.P_Text = "Formato del fichero, csv separado por tabulador o por | para una mejor visualizac" &
            "ión del fichero (se omitirán los tabuladores en este caso). "
        Me.ET_C_Label2.P_Transparent = False
        Me.ET_C_Label2.P_ValidOk = False
        Me.ET_C_Label2.Size = New System.Drawing.Size(973, 16)
        Me.ET_C_Label2.TabIndex = 999
        Me.ET_C_Label2.TabStop = False
        '
        'ET_C_Label1
        '
        Me.ET_C_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label1.Location = New System.Drawing.Point(12, 18)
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
        Me.ET_C_Label1.P_Text = "Fichero texto plano, con codificación del fichero ANSI"
        Me.ET_C_Label1.P_Transparent = False
        Me.ET_C_Label1.P_ValidOk = False
        Me.ET_C_Label1.Size = New System.Drawing.Size(973, 16)
        Me.ET_C_Label1.TabIndex = 999
        Me.ET_C_Label1.TabStop = False
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Controls.Add(Me.GrdEmitidas)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(993, 454)
        Me.C1DockingTabPage2.TabIndex = 1
        Me.C1DockingTabPage2.Text = "Facturas emitidas"
        '
        'GrdEmitidas
        '
        Me.GrdEmitidas.BackColor = System.Drawing.Color.White
        Me.GrdEmitidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdEmitidas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdEmitidas.Location = New System.Drawing.Point(0, 0)
        Me.GrdEmitidas.Name = "GrdEmitidas"
        Me.GrdEmitidas.P_AllowColDragging = True
        Me.GrdEmitidas.P_AllowSorting = True
        Me.GrdEmitidas.P_AsocitedChk = False
        Me.GrdEmitidas.P_AutoRefresh = True
        Me.GrdEmitidas.P_CurrentRow = 0
        Me.GrdEmitidas.P_CurrentValue = Nothing
        Me.GrdEmitidas.P_DBField = Nothing
        Me.GrdEmitidas.P_DBFieldType = 0
        Me.GrdEmitidas.P_DBId = 0
        Me.GrdEmitidas.P_DbTable = Nothing
        Me.GrdEmitidas.P_DefaultValue = Nothing
        Me.GrdEmitidas.P_DragDrop = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.GrdEmitidas.P_Enabled = True
        Me.GrdEmitidas.P_GrdColumnImages = Nothing
        Me.GrdEmitidas.P_GrdColumns = Nothing
        Me.GrdEmitidas.P_GrdColumnStyles = Nothing
        Me.GrdEmitidas.P_GrdColumnWidths = Nothing
        Me.GrdEmitidas.P_GrdFields.Add(CType(resources.GetObject("GrdEmitidas.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdEmitidas.P_GrdFields.Add(CType(resources.GetObject("GrdEmitidas.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdEmitidas.P_GrdFields.Add(CType(resources.GetObject("GrdEmitidas.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdEmitidas.P_GrdHeaders = Nothing
        Me.GrdEmitidas.P_GrdIdColumn = Nothing
        Me.GrdEmitidas.P_GrdImageList = Nothing
        Me.GrdEmitidas.P_GrdTable = Nothing
        Me.GrdEmitidas.P_IgnoreUpdates = False
        Me.GrdEmitidas.P_IgnoreValidation = False
        Me.GrdEmitidas.P_InitialValue = Nothing
        Me.GrdEmitidas.P_LanguageId = 0
        Me.GrdEmitidas.P_MaxLength = 0
        Me.GrdEmitidas.P_NoSaveIfEmpty = False
        Me.GrdEmitidas.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdEmitidas.P_NotifyErrors = True
        Me.GrdEmitidas.P_SecurityId = 0
        Me.GrdEmitidas.P_SelectedId = 0
        Me.GrdEmitidas.P_SetCaption = False
        Me.GrdEmitidas.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdEmitidas.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdEmitidas.P_ValidOk = False
        Me.GrdEmitidas.Size = New System.Drawing.Size(993, 454)
        Me.GrdEmitidas.TabIndex = 0
        '
        'C1DockingTabPage3
        '
        Me.C1DockingTabPage3.Controls.Add(Me.GrdRecibidas)
        Me.C1DockingTabPage3.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage3.Name = "C1DockingTabPage3"
        Me.C1DockingTabPage3.Size = New System.Drawing.Size(993, 454)
        Me.C1DockingTabPage3.TabIndex = 2
        Me.C1DockingTabPage3.Text = "Facturas recibidas"
        '
        'GrdRecibidas
        '
        Me.GrdRecibidas.BackColor = System.Drawing.Color.White
        Me.GrdRecibidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdRecibidas.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdRecibidas.Location = New System.Drawing.Point(0, 0)
        Me.GrdRecibidas.Name = "GrdRecibidas"
        Me.GrdRecibidas.P_AllowColDragging = True
        Me.GrdRecibidas.P_AllowSorting = True
        Me.GrdRecibidas.P_AsocitedChk = False
        Me.GrdRecibidas.P_AutoRefresh = True
        Me.GrdRecibidas.P_CurrentRow = 0
        Me.GrdRecibidas.P_CurrentValue = Nothing
        Me.GrdRecibidas.P_DBField = Nothing
        Me.GrdRecibidas.P_DBFieldType = 0
        Me.GrdRecibidas.P_DBId = 0
        Me.GrdRecibidas.P_DbTable = Nothing
        Me.GrdRecibidas.P_DefaultValue = Nothing
        Me.GrdRecibidas.P_DragDrop = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.GrdRecibidas.P_Enabled = True
        Me.GrdRecibidas.P_GrdColumnImages = Nothing
        Me.GrdRecibidas.P_GrdColumns = Nothing
        Me.GrdRecibidas.P_GrdColumnStyles = Nothing
        Me.GrdRecibidas.P_GrdColumnWidths = Nothing
        Me.GrdRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdRecibidas.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdRecibidas.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdRecibidas.P_GrdFields.Add(CType(resources.GetObject("GrdRecibidas.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdRecibidas.P_GrdHeaders = Nothing
        Me.GrdRecibidas.P_GrdIdColumn = Nothing
        Me.GrdRecibidas.P_GrdImageList = Nothing
        Me.GrdRecibidas.P_GrdTable = Nothing
        Me.GrdRecibidas.P_IgnoreUpdates = False
        Me.GrdRecibidas.P_IgnoreValidation = False
        Me.GrdRecibidas.P_InitialValue = Nothing
        Me.GrdRecibidas.P_LanguageId = 0
        Me.GrdRecibidas.P_MaxLength = 0
        Me.GrdRecibidas.P_NoSaveIfEmpty = False
        Me.GrdRecibidas.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdRecibidas.P_NotifyErrors = True
        Me.GrdRecibidas.P_SecurityId = 0
        Me.GrdRecibidas.P_SelectedId = 0
        Me.GrdRecibidas.P_SetCaption = False
        Me.GrdRecibidas.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdRecibidas.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdRecibidas.P_ValidOk = False
        Me.GrdRecibidas.Size = New System.Drawing.Size(993, 454)
        Me.GrdRecibidas.TabIndex = 1
        '
        'C1DockingTabPage4
        '
        Me.C1DockingTabPage4.Controls.Add(Me.GrdCobros)
        Me.C1DockingTabPage4.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage4.Name = "C1DockingTabPage4"
        Me.C1DockingTabPage4.Size = New System.Drawing.Size(993, 454)
        Me.C1DockingTabPage4.TabIndex = 3
        Me.C1DockingTabPage4.Text = "Cobros "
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
        Me.GrdCobros.P_DBId = 0
        Me.GrdCobros.P_DbTable = Nothing
        Me.GrdCobros.P_DefaultValue = Nothing
        Me.GrdCobros.P_DragDrop = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.GrdCobros.P_Enabled = True
        Me.GrdCobros.P_GrdColumnImages = Nothing
        Me.GrdCobros.P_GrdColumns = Nothing
        Me.GrdCobros.P_GrdColumnStyles = Nothing
        Me.GrdCobros.P_GrdColumnWidths = Nothing
        Me.GrdCobros.P_GrdFields.Add(CType(resources.GetObject("GrdCobros.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdCobros.P_GrdFields.Add(CType(resources.GetObject("GrdCobros.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdCobros.P_GrdFields.Add(CType(resources.GetObject("GrdCobros.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdCobros.P_GrdHeaders = Nothing
        Me.GrdCobros.P_GrdIdColumn = Nothing
        Me.GrdCobros.P_GrdImageList = Nothing
        Me.GrdCobros.P_GrdTable = Nothing
        Me.GrdCobros.P_IgnoreUpdates = False
        Me.GrdCobros.P_IgnoreValidation = False
        Me.GrdCobros.P_InitialValue = Nothing
        Me.GrdCobros.P_LanguageId = 0
        Me.GrdCobros.P_MaxLength = 0
        Me.GrdCobros.P_NoSaveIfEmpty = False
        Me.GrdCobros.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdCobros.P_NotifyErrors = True
        Me.GrdCobros.P_SecurityId = 0
        Me.GrdCobros.P_SelectedId = 0
        Me.GrdCobros.P_SetCaption = False
        Me.GrdCobros.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdCobros.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdCobros.P_ValidOk = False
        Me.GrdCobros.Size = New System.Drawing.Size(993, 454)
        Me.GrdCobros.TabIndex = 1
        '
        'C1DockingTabPage5
        '
        Me.C1DockingTabPage5.Controls.Add(Me.GrdPagos)
        Me.C1DockingTabPage5.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage5.Name = "C1DockingTabPage5"
        Me.C1DockingTabPage5.Size = New System.Drawing.Size(993, 454)
        Me.C1DockingTabPage5.TabIndex = 4
        Me.C1DockingTabPage5.Text = "Pagos"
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
        Me.GrdPagos.P_DBId = 0
        Me.GrdPagos.P_DbTable = Nothing
        Me.GrdPagos.P_DefaultValue = Nothing
        Me.GrdPagos.P_DragDrop = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.GrdPagos.P_Enabled = True
        Me.GrdPagos.P_GrdColumnImages = Nothing
        Me.GrdPagos.P_GrdColumns = Nothing
        Me.GrdPagos.P_GrdColumnStyles = Nothing
        Me.GrdPagos.P_GrdColumnWidths = Nothing
        Me.GrdPagos.P_GrdFields.Add(CType(resources.GetObject("GrdPagos.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdPagos.P_GrdFields.Add(CType(resources.GetObject("GrdPagos.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdPagos.P_GrdFields.Add(CType(resources.GetObject("GrdPagos.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdPagos.P_GrdHeaders = Nothing
        Me.GrdPagos.P_GrdIdColumn = Nothing
        Me.GrdPagos.P_GrdImageList = Nothing
        Me.GrdPagos.P_GrdTable = Nothing
        Me.GrdPagos.P_IgnoreUpdates = False
        Me.GrdPagos.P_IgnoreValidation = False
        Me.GrdPagos.P_InitialValue = Nothing
        Me.GrdPagos.P_LanguageId = 0
        Me.GrdPagos.P_MaxLength = 0
        Me.GrdPagos.P_NoSaveIfEmpty = False
        Me.GrdPagos.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdPagos.P_NotifyErrors = True
        Me.GrdPagos.P_SecurityId = 0
        Me.GrdPagos.P_SelectedId = 0
        Me.GrdPagos.P_SetCaption = False
        Me.GrdPagos.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdPagos.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdPagos.P_ValidOk = False
        Me.GrdPagos.Size = New System.Drawing.Size(993, 454)
        Me.GrdPagos.TabIndex = 2
        '
        'C1DockingTabPage6
        '
        Me.C1DockingTabPage6.Controls.Add(Me.GrdMetalico)
        Me.C1DockingTabPage6.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage6.Name = "C1DockingTabPage6"
        Me.C1DockingTabPage6.Size = New System.Drawing.Size(993, 454)
        Me.C1DockingTabPage6.TabIndex = 5
        Me.C1DockingTabPage6.Text = "Cobros en metálico"
        '
        'GrdMetalico
        '
        Me.GrdMetalico.BackColor = System.Drawing.Color.White
        Me.GrdMetalico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdMetalico.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdMetalico.Location = New System.Drawing.Point(0, 0)
        Me.GrdMetalico.Name = "GrdMetalico"
        Me.GrdMetalico.P_AllowColDragging = True
        Me.GrdMetalico.P_AllowSorting = True
        Me.GrdMetalico.P_AsocitedChk = False
        Me.GrdMetalico.P_AutoRefresh = True
        Me.GrdMetalico.P_CurrentRow = 0
        Me.GrdMetalico.P_CurrentValue = Nothing
        Me.GrdMetalico.P_DBField = Nothing
        Me.GrdMetalico.P_DBFieldType = 0
        Me.GrdMetalico.P_DBId = 0
        Me.GrdMetalico.P_DbTable = Nothing
        Me.GrdMetalico.P_DefaultValue = Nothing
        Me.GrdMetalico.P_DragDrop = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.GrdMetalico.P_Enabled = True
        Me.GrdMetalico.P_GrdColumnImages = Nothing
        Me.GrdMetalico.P_GrdColumns = Nothing
        Me.GrdMetalico.P_GrdColumnStyles = Nothing
        Me.GrdMetalico.P_GrdColumnWidths = Nothing
        Me.GrdMetalico.P_GrdFields.Add(CType(resources.GetObject("GrdMetalico.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdMetalico.P_GrdFields.Add(CType(resources.GetObject("GrdMetalico.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdMetalico.P_GrdFields.Add(CType(resources.GetObject("GrdMetalico.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdMetalico.P_GrdHeaders = Nothing
        Me.GrdMetalico.P_GrdIdColumn = Nothing
        Me.GrdMetalico.P_GrdImageList = Nothing
        Me.GrdMetalico.P_GrdTable = Nothing
        Me.GrdMetalico.P_IgnoreUpdates = False
        Me.GrdMetalico.P_IgnoreValidation = False
        Me.GrdMetalico.P_InitialValue = Nothing
        Me.GrdMetalico.P_LanguageId = 0
        Me.GrdMetalico.P_MaxLength = 0
        Me.GrdMetalico.P_NoSaveIfEmpty = False
        Me.GrdMetalico.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdMetalico.P_NotifyErrors = True
        Me.GrdMetalico.P_SecurityId = 0
        Me.GrdMetalico.P_SelectedId = 0
        Me.GrdMetalico.P_SetCaption = False
        Me.GrdMetalico.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdMetalico.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdMetalico.P_ValidOk = False
        Me.GrdMetalico.Size = New System.Drawing.Size(993, 454)
        Me.GrdMetalico.TabIndex = 2
        '
        'C1DockingTabPage7
        '
        Me.C1DockingTabPage7.Controls.Add(Me.GrdOpSeguro)
        Me.C1DockingTabPage7.Location = New System.Drawing.Point(0, 24)
        Me.C1DockingTabPage7.Name = "C1DockingTabPage7"
        Me.C1DockingTabPage7.Size = New System.Drawing.Size(993, 454)
        Me.C1DockingTabPage7.TabIndex = 6
        Me.C1DockingTabPage7.Text = "Operaciones de seguros"
        '
        'GrdOpSeguro
        '
        Me.GrdOpSeguro.BackColor = System.Drawing.Color.White
        Me.GrdOpSeguro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdOpSeguro.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdOpSeguro.Location = New System.Drawing.Point(0, 0)
        Me.GrdOpSeguro.Name = "GrdOpSeguro"
        Me.GrdOpSeguro.P_AllowColDragging = True
        Me.GrdOpSeguro.P_AllowSorting = True
        Me.GrdOpSeguro.P_AsocitedChk = False
        Me.GrdOpSeguro.P_AutoRefresh = True
        Me.GrdOpSeguro.P_CurrentRow = 0
        Me.GrdOpSeguro.P_CurrentValue = Nothing
        Me.GrdOpSeguro.P_DBField = Nothing
        Me.GrdOpSeguro.P_DBFieldType = 0
        Me.GrdOpSeguro.P_DBId = 0
        Me.GrdOpSeguro.P_DbTable = Nothing
        Me.GrdOpSeguro.P_DefaultValue = Nothing
        Me.GrdOpSeguro.P_DragDrop = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.GrdOpSeguro.P_Enabled = True
        Me.GrdOpSeguro.P_GrdColumnImages = Nothing
        Me.GrdOpSeguro.P_GrdColumns = Nothing
        Me.GrdOpSeguro.P_GrdColumnStyles = Nothing
        Me.GrdOpSeguro.P_GrdColumnWidths = Nothing
        Me.GrdOpSeguro.P_GrdFields.Add(CType(resources.GetObject("GrdOpSeguro.P_GrdFields"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdOpSeguro.P_GrdFields.Add(CType(resources.GetObject("GrdOpSeguro.P_GrdFields1"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdOpSeguro.P_GrdFields.Add(CType(resources.GetObject("GrdOpSeguro.P_GrdFields2"), TormeLio.ET_C_Grid.GrdField))
        Me.GrdOpSeguro.P_GrdHeaders = Nothing
        Me.GrdOpSeguro.P_GrdIdColumn = Nothing
        Me.GrdOpSeguro.P_GrdImageList = Nothing
        Me.GrdOpSeguro.P_GrdTable = Nothing
        Me.GrdOpSeguro.P_IgnoreUpdates = False
        Me.GrdOpSeguro.P_IgnoreValidation = False
        Me.GrdOpSeguro.P_InitialValue = Nothing
        Me.GrdOpSeguro.P_LanguageId = 0
        Me.GrdOpSeguro.P_MaxLength = 0
        Me.GrdOpSeguro.P_NoSaveIfEmpty = False
        Me.GrdOpSeguro.P_NoSaveIfEmptyCaption = Nothing
        Me.GrdOpSeguro.P_NotifyErrors = True
        Me.GrdOpSeguro.P_SecurityId = 0
        Me.GrdOpSeguro.P_SelectedId = 0
        Me.GrdOpSeguro.P_SetCaption = False
        Me.GrdOpSeguro.P_StaticBackColor = System.Drawing.Color.Empty
        Me.GrdOpSeguro.P_StaticForeColor = System.Drawing.Color.Empty
        Me.GrdOpSeguro.P_ValidOk = False
        Me.GrdOpSeguro.Size = New System.Drawing.Size(993, 454)
        Me.GrdOpSeguro.TabIndex = 3
        '
        'CmdExcel
        '
        Me.CmdExcel.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdExcel.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdExcel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CmdExcel.Location = New System.Drawing.Point(842, 1)
        Me.CmdExcel.Name = "CmdExcel"
        Me.CmdExcel.P_Cancel = False
        Me.CmdExcel.P_Enabled = True
        Me.CmdExcel.P_Image = Nothing
        Me.CmdExcel.P_ImageIndex = 0
        Me.CmdExcel.P_ImageNative = Nothing
        Me.CmdExcel.P_TabStop = False
        Me.CmdExcel.P_Text = "Exportar a excel"
        Me.CmdExcel.Size = New System.Drawing.Size(147, 22)
        Me.CmdExcel.TabIndex = 1
        Me.CmdExcel.TabStop = False
        '
        'ET_C_Label9
        '
        Me.ET_C_Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label9.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label9.Location = New System.Drawing.Point(12, 107)
        Me.ET_C_Label9.Name = "ET_C_Label9"
        Me.ET_C_Label9.P_AsocitedChk = False
        Me.ET_C_Label9.P_CurrentValue = Nothing
        Me.ET_C_Label9.P_DBField = Nothing
        Me.ET_C_Label9.P_DBFieldType = 0
        Me.ET_C_Label9.P_DBId = 0
        Me.ET_C_Label9.P_DbTable = Nothing
        Me.ET_C_Label9.P_DefaultValue = Nothing
        Me.ET_C_Label9.P_Enabled = True
        Me.ET_C_Label9.P_IgnoreUpdates = False
        Me.ET_C_Label9.P_IgnoreValidation = False
        Me.ET_C_Label9.P_InitialValue = Nothing
        Me.ET_C_Label9.P_LanguageId = 0
        Me.ET_C_Label9.P_MaxLength = 0
        Me.ET_C_Label9.P_NoSaveIfEmpty = False
        Me.ET_C_Label9.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label9.P_NotifyErrors = True
        Me.ET_C_Label9.P_SecurityId = 0
        Me.ET_C_Label9.P_SetCaption = False
        Me.ET_C_Label9.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label9.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label9.P_Text = "El orden de los campos puede diferir del indicado, excepto el de los dos primeros" &
            ", que ha de ser primero ID_CAB y después ID_XXX"
        Me.ET_C_Label9.P_Transparent = False
        Me.ET_C_Label9.P_ValidOk = False
        Me.ET_C_Label9.Size = New System.Drawing.Size(973, 16)
        Me.ET_C_Label9.TabIndex = 1000
        Me.ET_C_Label9.TabStop = False
        '
        'ET_C_Label10
        '
        Me.ET_C_Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ET_C_Label10.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_C_Label10.Location = New System.Drawing.Point(12, 129)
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
        Me.ET_C_Label10.P_LanguageId = 0
        Me.ET_C_Label10.P_MaxLength = 0
        Me.ET_C_Label10.P_NoSaveIfEmpty = False
        Me.ET_C_Label10.P_NoSaveIfEmptyCaption = Nothing
        Me.ET_C_Label10.P_NotifyErrors = True
        Me.ET_C_Label10.P_SecurityId = 0
        Me.ET_C_Label10.P_SetCaption = False
        Me.ET_C_Label10.P_StaticBackColor = System.Drawing.Color.Empty
        Me.ET_C_Label10.P_StaticForeColor = System.Drawing.Color.Empty
        Me.ET_C_Label10.P_Text = "El número de columnas de cada grupo, debe ser exactamente el mismo tanto en los n" &
            "ombres de campo, como en los registros, coincidiendo entre ambos."
        Me.ET_C_Label10.P_Transparent = False
        Me.ET_C_Label10.P_ValidOk = False
        Me.ET_C_Label10.Size = New System.Drawing.Size(973, 16)
        Me.ET_C_Label10.TabIndex = 1001
        Me.ET_C_Label10.TabStop = False
        '
        'Inx_ImportaHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(993, 478)
        Me.Controls.Add(Me.CmdExcel)
        Me.Controls.Add(Me.ET_C_PageFrame1)
        Me.Name = "Inx_ImportaHelp"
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
        Me.Text = "Ayuda para el formato de los ficheros"
        CType(Me.ET_C_PageFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ET_C_PageFrame1.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.C1DockingTabPage3.ResumeLayout(False)
        Me.C1DockingTabPage4.ResumeLayout(False)
        Me.C1DockingTabPage5.ResumeLayout(False)
        Me.C1DockingTabPage6.ResumeLayout(False)
        Me.C1DockingTabPage7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ET_C_PageFrame1 As TormeLio.ET_C_PageFrame
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdEmitidas As TormeLio.ET_C_Grid
    Friend WithEvents CmdExcel As TormeLio.ET_C_Button
    Friend WithEvents C1DockingTabPage3 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdRecibidas As TormeLio.ET_C_Grid
    Friend WithEvents ET_C_Label5 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label4 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label3 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label2 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label7 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label6 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label8 As TormeLio.ET_C_Label
    Friend WithEvents C1DockingTabPage4 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdCobros As TormeLio.ET_C_Grid
    Friend WithEvents C1DockingTabPage5 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdPagos As TormeLio.ET_C_Grid
    Friend WithEvents C1DockingTabPage6 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdMetalico As TormeLio.ET_C_Grid
    Friend WithEvents C1DockingTabPage7 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdOpSeguro As TormeLio.ET_C_Grid
    Friend WithEvents ET_C_Label9 As TormeLio.ET_C_Label
    Friend WithEvents ET_C_Label10 As TormeLio.ET_C_Label
End Class
