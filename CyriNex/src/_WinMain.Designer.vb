Partial Class _WinMain
    Inherits QuaneDex.ET_F_Main

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_WinMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_File_Company = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_File_Save = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_File_SaveRetain = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_File_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_File_Quit = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Edit_Undo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Edit_Redo = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_Edit_Cut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Edit_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Edit_Paste = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_Edit_Select = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Facturas = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_FacturaEmitidaBuscar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_CobroFacturaEmitidaBuscar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_FacturaEmitidaNueva = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_BienInversionBuscar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_BienInversionNueva = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_OpIntracomBuscar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_OpIntracomNueva = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_FacturaRecibidaBuscar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_PagoFacturaRecibidaBuscar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_FacturaRecibidaNueva = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_CobroMetalicoBuscar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_CobroMetalicoNuevo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_OpSeguroBuscar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_OpSeguroNuevo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_AgenciaViajesBuscar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_AgenciaViajesNuevo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Interfaces = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Interfaces_ImportarDatos = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_Interfaces_ImportarDatosBus = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Comunicaciones = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Comunicaciones_Configurar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_Comunicaciones_Enviar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Comunicaciones_Consultar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_Comunicaciones_ProcesoComBus = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Informes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_InformesGenerales = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfiguraciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Cfg_Colores = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Cfg_Grupos = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Cfg_Usuarios = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_Cfg_EmpresaPropiaBus = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Cfg_Tablas = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Cfg_Param = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Cfg_Textos = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_Cfg_DB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Cfg_Conexiones = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Cfg_Update = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Cfg_About = New System.Windows.Forms.ToolStripMenuItem()
        Me.VentanaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_VentanaCascada = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_VentanaHorizontal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_VentanaVertical = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.mn_VentanaMaximizar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.bt_FacturasEmitidas_Bus = New System.Windows.Forms.ToolStripButton()
        Me.bt_FacturasRecibidas_Bus = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.bt_Importar = New System.Windows.Forms.ToolStripButton()
        Me.bt_Enviar = New System.Windows.Forms.ToolStripButton()
        Me.bt_Consultar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.bt_Save = New System.Windows.Forms.ToolStripButton()
        Me.bt_Print = New System.Windows.Forms.ToolStripButton()
        Me.bt_Fin = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Thermo = New System.Windows.Forms.ToolStripProgressBar()
        Me.txt_Mensaje = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivoToolStripMenuItem, Me.EditarToolStripMenuItem, Me.mn_Facturas, Me.mn_Interfaces, Me.mn_Comunicaciones, Me.mn_Informes, Me.ConfiguraciónToolStripMenuItem, Me.VentanaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(804, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ArchivoToolStripMenuItem
        '
        Me.ArchivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn_File_Company, Me.ToolStripSeparator5, Me.mn_File_Save, Me.mn_File_SaveRetain, Me.toolStripSeparator1, Me.mn_File_Print, Me.toolStripSeparator2, Me.mn_File_Quit})
        Me.ArchivoToolStripMenuItem.Name = "ArchivoToolStripMenuItem"
        Me.ArchivoToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.ArchivoToolStripMenuItem.Tag = "1"
        Me.ArchivoToolStripMenuItem.Text = "&Archivo"
        '
        'mn_File_Company
        '
        Me.mn_File_Company.Name = "mn_File_Company"
        Me.mn_File_Company.Size = New System.Drawing.Size(198, 22)
        Me.mn_File_Company.Tag = "101"
        Me.mn_File_Company.Text = "Cambiar de Empresa"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(195, 6)
        '
        'mn_File_Save
        '
        Me.mn_File_Save.Image = CType(resources.GetObject("mn_File_Save.Image"), System.Drawing.Image)
        Me.mn_File_Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_File_Save.Name = "mn_File_Save"
        Me.mn_File_Save.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mn_File_Save.Size = New System.Drawing.Size(198, 22)
        Me.mn_File_Save.Tag = "102"
        Me.mn_File_Save.Text = "&Guardar y cerrar"
        '
        'mn_File_SaveRetain
        '
        Me.mn_File_SaveRetain.Name = "mn_File_SaveRetain"
        Me.mn_File_SaveRetain.Size = New System.Drawing.Size(198, 22)
        Me.mn_File_SaveRetain.Tag = "103"
        Me.mn_File_SaveRetain.Text = "G&uardar"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(195, 6)
        '
        'mn_File_Print
        '
        Me.mn_File_Print.Image = CType(resources.GetObject("mn_File_Print.Image"), System.Drawing.Image)
        Me.mn_File_Print.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_File_Print.Name = "mn_File_Print"
        Me.mn_File_Print.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mn_File_Print.Size = New System.Drawing.Size(198, 22)
        Me.mn_File_Print.Tag = "104"
        Me.mn_File_Print.Text = "&Imprimir"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(195, 6)
        '
        'mn_File_Quit
        '
        Me.mn_File_Quit.Name = "mn_File_Quit"
        Me.mn_File_Quit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.mn_File_Quit.Size = New System.Drawing.Size(198, 22)
        Me.mn_File_Quit.Tag = "105"
        Me.mn_File_Quit.Text = "&Finalizar"
        '
        'EditarToolStripMenuItem
        '
        Me.EditarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn_Edit_Undo, Me.mn_Edit_Redo, Me.toolStripSeparator3, Me.mn_Edit_Cut, Me.mn_Edit_Copy, Me.mn_Edit_Paste, Me.toolStripSeparator4, Me.mn_Edit_Select})
        Me.EditarToolStripMenuItem.Name = "EditarToolStripMenuItem"
        Me.EditarToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.EditarToolStripMenuItem.Tag = "2"
        Me.EditarToolStripMenuItem.Text = "&Editar"
        '
        'mn_Edit_Undo
        '
        Me.mn_Edit_Undo.Name = "mn_Edit_Undo"
        Me.mn_Edit_Undo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.mn_Edit_Undo.Size = New System.Drawing.Size(163, 22)
        Me.mn_Edit_Undo.Tag = "201"
        Me.mn_Edit_Undo.Text = "&Deshacer"
        '
        'mn_Edit_Redo
        '
        Me.mn_Edit_Redo.Name = "mn_Edit_Redo"
        Me.mn_Edit_Redo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.mn_Edit_Redo.Size = New System.Drawing.Size(163, 22)
        Me.mn_Edit_Redo.Tag = "202"
        Me.mn_Edit_Redo.Text = "&Rehacer"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(160, 6)
        '
        'mn_Edit_Cut
        '
        Me.mn_Edit_Cut.Image = CType(resources.GetObject("mn_Edit_Cut.Image"), System.Drawing.Image)
        Me.mn_Edit_Cut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_Edit_Cut.Name = "mn_Edit_Cut"
        Me.mn_Edit_Cut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mn_Edit_Cut.Size = New System.Drawing.Size(163, 22)
        Me.mn_Edit_Cut.Tag = "203"
        Me.mn_Edit_Cut.Text = "Cor&tar"
        '
        'mn_Edit_Copy
        '
        Me.mn_Edit_Copy.Image = CType(resources.GetObject("mn_Edit_Copy.Image"), System.Drawing.Image)
        Me.mn_Edit_Copy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_Edit_Copy.Name = "mn_Edit_Copy"
        Me.mn_Edit_Copy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mn_Edit_Copy.Size = New System.Drawing.Size(163, 22)
        Me.mn_Edit_Copy.Tag = "204"
        Me.mn_Edit_Copy.Text = "&Copiar"
        '
        'mn_Edit_Paste
        '
        Me.mn_Edit_Paste.Image = CType(resources.GetObject("mn_Edit_Paste.Image"), System.Drawing.Image)
        Me.mn_Edit_Paste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_Edit_Paste.Name = "mn_Edit_Paste"
        Me.mn_Edit_Paste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.mn_Edit_Paste.Size = New System.Drawing.Size(163, 22)
        Me.mn_Edit_Paste.Tag = "205"
        Me.mn_Edit_Paste.Text = "&Pegar"
        '
        'toolStripSeparator4
        '
        Me.toolStripSeparator4.Name = "toolStripSeparator4"
        Me.toolStripSeparator4.Size = New System.Drawing.Size(160, 6)
        '
        'mn_Edit_Select
        '
        Me.mn_Edit_Select.Name = "mn_Edit_Select"
        Me.mn_Edit_Select.Size = New System.Drawing.Size(163, 22)
        Me.mn_Edit_Select.Tag = "206"
        Me.mn_Edit_Select.Text = "&Seleccionar todo"
        '
        'mn_Facturas
        '
        Me.mn_Facturas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn_FacturaEmitidaBuscar, Me.mn_CobroFacturaEmitidaBuscar, Me.mn_FacturaEmitidaNueva, Me.ToolStripSeparator17, Me.mn_BienInversionBuscar, Me.mn_BienInversionNueva, Me.ToolStripSeparator18, Me.mn_OpIntracomBuscar, Me.mn_OpIntracomNueva, Me.ToolStripSeparator8, Me.mn_FacturaRecibidaBuscar, Me.mn_PagoFacturaRecibidaBuscar, Me.mn_FacturaRecibidaNueva, Me.ToolStripSeparator12, Me.mn_CobroMetalicoBuscar, Me.mn_CobroMetalicoNuevo, Me.ToolStripSeparator15, Me.mn_OpSeguroBuscar, Me.mn_OpSeguroNuevo, Me.ToolStripSeparator16, Me.mn_AgenciaViajesBuscar, Me.mn_AgenciaViajesNuevo})
        Me.mn_Facturas.Name = "mn_Facturas"
        Me.mn_Facturas.Size = New System.Drawing.Size(63, 20)
        Me.mn_Facturas.Tag = "5"
        Me.mn_Facturas.Text = "Facturas"
        '
        'mn_FacturaEmitidaBuscar
        '
        Me.mn_FacturaEmitidaBuscar.Image = My.Resources.Resources.invoice1
        Me.mn_FacturaEmitidaBuscar.Name = "mn_FacturaEmitidaBuscar"
        Me.mn_FacturaEmitidaBuscar.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.mn_FacturaEmitidaBuscar.Size = New System.Drawing.Size(250, 22)
        Me.mn_FacturaEmitidaBuscar.Tag = "501"
        Me.mn_FacturaEmitidaBuscar.Text = "Buscar Facturas Emitidas"
        '
        'mn_CobroFacturaEmitidaBuscar
        '
        Me.mn_CobroFacturaEmitidaBuscar.Name = "mn_CobroFacturaEmitidaBuscar"
        Me.mn_CobroFacturaEmitidaBuscar.Size = New System.Drawing.Size(250, 22)
        Me.mn_CobroFacturaEmitidaBuscar.Tag = "505"
        Me.mn_CobroFacturaEmitidaBuscar.Text = "Buscar Cobros "
        '
        'mn_FacturaEmitidaNueva
        '
        Me.mn_FacturaEmitidaNueva.Name = "mn_FacturaEmitidaNueva"
        Me.mn_FacturaEmitidaNueva.Size = New System.Drawing.Size(250, 22)
        Me.mn_FacturaEmitidaNueva.Tag = "502"
        Me.mn_FacturaEmitidaNueva.Text = "Nueva Factura Emitida"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(247, 6)
        '
        'mn_BienInversionBuscar
        '
        Me.mn_BienInversionBuscar.Name = "mn_BienInversionBuscar"
        Me.mn_BienInversionBuscar.Size = New System.Drawing.Size(250, 22)
        Me.mn_BienInversionBuscar.Tag = "507"
        Me.mn_BienInversionBuscar.Text = "Buscar Bienes de Inversión"
        '
        'mn_BienInversionNueva
        '
        Me.mn_BienInversionNueva.Name = "mn_BienInversionNueva"
        Me.mn_BienInversionNueva.Size = New System.Drawing.Size(250, 22)
        Me.mn_BienInversionNueva.Tag = "508"
        Me.mn_BienInversionNueva.Text = "Nuevo Bien de Inversión"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(247, 6)
        '
        'mn_OpIntracomBuscar
        '
        Me.mn_OpIntracomBuscar.Name = "mn_OpIntracomBuscar"
        Me.mn_OpIntracomBuscar.Size = New System.Drawing.Size(250, 22)
        Me.mn_OpIntracomBuscar.Tag = "509"
        Me.mn_OpIntracomBuscar.Text = "Buscar Op. Intracomunitaria"
        '
        'mn_OpIntracomNueva
        '
        Me.mn_OpIntracomNueva.Name = "mn_OpIntracomNueva"
        Me.mn_OpIntracomNueva.Size = New System.Drawing.Size(250, 22)
        Me.mn_OpIntracomNueva.Tag = "510"
        Me.mn_OpIntracomNueva.Text = "Nueva Op. Intracomunitaria"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(247, 6)
        '
        'mn_FacturaRecibidaBuscar
        '
        Me.mn_FacturaRecibidaBuscar.Image = My.Resources.Resources.invoice2
        Me.mn_FacturaRecibidaBuscar.Name = "mn_FacturaRecibidaBuscar"
        Me.mn_FacturaRecibidaBuscar.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.mn_FacturaRecibidaBuscar.Size = New System.Drawing.Size(250, 22)
        Me.mn_FacturaRecibidaBuscar.Tag = "503"
        Me.mn_FacturaRecibidaBuscar.Text = "Buscar Facturas Recibidas"
        '
        'mn_PagoFacturaRecibidaBuscar
        '
        Me.mn_PagoFacturaRecibidaBuscar.Name = "mn_PagoFacturaRecibidaBuscar"
        Me.mn_PagoFacturaRecibidaBuscar.Size = New System.Drawing.Size(250, 22)
        Me.mn_PagoFacturaRecibidaBuscar.Tag = "506"
        Me.mn_PagoFacturaRecibidaBuscar.Text = "Buscar Pagos"
        '
        'mn_FacturaRecibidaNueva
        '
        Me.mn_FacturaRecibidaNueva.Name = "mn_FacturaRecibidaNueva"
        Me.mn_FacturaRecibidaNueva.Size = New System.Drawing.Size(250, 22)
        Me.mn_FacturaRecibidaNueva.Tag = "504"
        Me.mn_FacturaRecibidaNueva.Text = "Nueva Factura Recibida"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(247, 6)
        '
        'mn_CobroMetalicoBuscar
        '
        Me.mn_CobroMetalicoBuscar.Name = "mn_CobroMetalicoBuscar"
        Me.mn_CobroMetalicoBuscar.Size = New System.Drawing.Size(250, 22)
        Me.mn_CobroMetalicoBuscar.Tag = "511"
        Me.mn_CobroMetalicoBuscar.Text = "Buscar Cobros en Metálico"
        '
        'mn_CobroMetalicoNuevo
        '
        Me.mn_CobroMetalicoNuevo.Name = "mn_CobroMetalicoNuevo"
        Me.mn_CobroMetalicoNuevo.Size = New System.Drawing.Size(250, 22)
        Me.mn_CobroMetalicoNuevo.Tag = "512"
        Me.mn_CobroMetalicoNuevo.Text = "Nuevo Cobro en Metálico"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(247, 6)
        '
        'mn_OpSeguroBuscar
        '
        Me.mn_OpSeguroBuscar.Name = "mn_OpSeguroBuscar"
        Me.mn_OpSeguroBuscar.Size = New System.Drawing.Size(250, 22)
        Me.mn_OpSeguroBuscar.Tag = "513"
        Me.mn_OpSeguroBuscar.Text = "Buscar Op. Seguros"
        '
        'mn_OpSeguroNuevo
        '
        Me.mn_OpSeguroNuevo.Name = "mn_OpSeguroNuevo"
        Me.mn_OpSeguroNuevo.Size = New System.Drawing.Size(250, 22)
        Me.mn_OpSeguroNuevo.Tag = "514"
        Me.mn_OpSeguroNuevo.Text = "Nueva Op. Seguro"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(247, 6)
        '
        'mn_AgenciaViajesBuscar
        '
        Me.mn_AgenciaViajesBuscar.Name = "mn_AgenciaViajesBuscar"
        Me.mn_AgenciaViajesBuscar.Size = New System.Drawing.Size(250, 22)
        Me.mn_AgenciaViajesBuscar.Tag = "515"
        Me.mn_AgenciaViajesBuscar.Text = "Buscar Agencia de Viajes"
        '
        'mn_AgenciaViajesNuevo
        '
        Me.mn_AgenciaViajesNuevo.Name = "mn_AgenciaViajesNuevo"
        Me.mn_AgenciaViajesNuevo.Size = New System.Drawing.Size(250, 22)
        Me.mn_AgenciaViajesNuevo.Tag = "516"
        Me.mn_AgenciaViajesNuevo.Text = "Nueva Agencia de Viajes"
        '
        'mn_Interfaces
        '
        Me.mn_Interfaces.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn_Interfaces_ImportarDatos, Me.ToolStripSeparator14, Me.mn_Interfaces_ImportarDatosBus})
        Me.mn_Interfaces.Name = "mn_Interfaces"
        Me.mn_Interfaces.Size = New System.Drawing.Size(70, 20)
        Me.mn_Interfaces.Tag = "6"
        Me.mn_Interfaces.Text = "Interfaces"
        '
        'mn_Interfaces_ImportarDatos
        '
        Me.mn_Interfaces_ImportarDatos.Image = My.Resources.Resources.import
        Me.mn_Interfaces_ImportarDatos.Name = "mn_Interfaces_ImportarDatos"
        Me.mn_Interfaces_ImportarDatos.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.mn_Interfaces_ImportarDatos.Size = New System.Drawing.Size(238, 22)
        Me.mn_Interfaces_ImportarDatos.Tag = "601"
        Me.mn_Interfaces_ImportarDatos.Text = "Importar Datos"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(235, 6)
        '
        'mn_Interfaces_ImportarDatosBus
        '
        Me.mn_Interfaces_ImportarDatosBus.Name = "mn_Interfaces_ImportarDatosBus"
        Me.mn_Interfaces_ImportarDatosBus.Size = New System.Drawing.Size(238, 22)
        Me.mn_Interfaces_ImportarDatosBus.Tag = "602"
        Me.mn_Interfaces_ImportarDatosBus.Text = "Buscar proceso de importación"
        '
        'mn_Comunicaciones
        '
        Me.mn_Comunicaciones.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn_Comunicaciones_Configurar, Me.ToolStripSeparator6, Me.mn_Comunicaciones_Enviar, Me.mn_Comunicaciones_Consultar, Me.ToolStripSeparator11, Me.mn_Comunicaciones_ProcesoComBus})
        Me.mn_Comunicaciones.Name = "mn_Comunicaciones"
        Me.mn_Comunicaciones.Size = New System.Drawing.Size(108, 20)
        Me.mn_Comunicaciones.Tag = "7"
        Me.mn_Comunicaciones.Text = "Comunicaciones"
        '
        'mn_Comunicaciones_Configurar
        '
        Me.mn_Comunicaciones_Configurar.Name = "mn_Comunicaciones_Configurar"
        Me.mn_Comunicaciones_Configurar.Size = New System.Drawing.Size(264, 22)
        Me.mn_Comunicaciones_Configurar.Tag = "701"
        Me.mn_Comunicaciones_Configurar.Text = "Configurar Comunicaciones"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(261, 6)
        '
        'mn_Comunicaciones_Enviar
        '
        Me.mn_Comunicaciones_Enviar.Image = My.Resources.Resources.AeatAlvirio
        Me.mn_Comunicaciones_Enviar.Name = "mn_Comunicaciones_Enviar"
        Me.mn_Comunicaciones_Enviar.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mn_Comunicaciones_Enviar.Size = New System.Drawing.Size(264, 22)
        Me.mn_Comunicaciones_Enviar.Tag = "702"
        Me.mn_Comunicaciones_Enviar.Text = "Enviar datos pendientes"
        '
        'mn_Comunicaciones_Consultar
        '
        Me.mn_Comunicaciones_Consultar.Image = My.Resources.Resources.reports_stack
        Me.mn_Comunicaciones_Consultar.Name = "mn_Comunicaciones_Consultar"
        Me.mn_Comunicaciones_Consultar.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.mn_Comunicaciones_Consultar.Size = New System.Drawing.Size(264, 22)
        Me.mn_Comunicaciones_Consultar.Tag = "703"
        Me.mn_Comunicaciones_Consultar.Text = "Consultar Datos Informados"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(261, 6)
        '
        'mn_Comunicaciones_ProcesoComBus
        '
        Me.mn_Comunicaciones_ProcesoComBus.Name = "mn_Comunicaciones_ProcesoComBus"
        Me.mn_Comunicaciones_ProcesoComBus.Size = New System.Drawing.Size(264, 22)
        Me.mn_Comunicaciones_ProcesoComBus.Tag = "704"
        Me.mn_Comunicaciones_ProcesoComBus.Text = "Buscar Proceso de Comunicación"
        '
        'mn_Informes
        '
        Me.mn_Informes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn_InformesGenerales})
        Me.mn_Informes.Name = "mn_Informes"
        Me.mn_Informes.Size = New System.Drawing.Size(118, 20)
        Me.mn_Informes.Tag = "1000"
        Me.mn_Informes.Text = "Informes y listados"
        '
        'mn_InformesGenerales
        '
        Me.mn_InformesGenerales.Name = "mn_InformesGenerales"
        Me.mn_InformesGenerales.Size = New System.Drawing.Size(230, 22)
        Me.mn_InformesGenerales.Tag = "1001"
        Me.mn_InformesGenerales.Text = "Informes y Listados Generales"
        '
        'ConfiguraciónToolStripMenuItem
        '
        Me.ConfiguraciónToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn_Cfg_Colores, Me.mn_Cfg_Grupos, Me.mn_Cfg_Usuarios, Me.ToolStripSeparator27, Me.mn_Cfg_EmpresaPropiaBus, Me.mn_Cfg_Tablas, Me.mn_Cfg_Param, Me.mn_Cfg_Textos, Me.ToolStripSeparator9, Me.mn_Cfg_DB, Me.mn_Cfg_Conexiones, Me.mn_Cfg_Update, Me.mn_Cfg_About})
        Me.ConfiguraciónToolStripMenuItem.Name = "ConfiguraciónToolStripMenuItem"
        Me.ConfiguraciónToolStripMenuItem.Size = New System.Drawing.Size(95, 20)
        Me.ConfiguraciónToolStripMenuItem.Tag = "8"
        Me.ConfiguraciónToolStripMenuItem.Text = "C&onfiguración"
        '
        'mn_Cfg_Colores
        '
        Me.mn_Cfg_Colores.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mn_Cfg_Colores.Name = "mn_Cfg_Colores"
        Me.mn_Cfg_Colores.Size = New System.Drawing.Size(227, 22)
        Me.mn_Cfg_Colores.Tag = "803"
        Me.mn_Cfg_Colores.Text = "&Colores"
        '
        'mn_Cfg_Grupos
        '
        Me.mn_Cfg_Grupos.Name = "mn_Cfg_Grupos"
        Me.mn_Cfg_Grupos.Size = New System.Drawing.Size(227, 22)
        Me.mn_Cfg_Grupos.Tag = "801"
        Me.mn_Cfg_Grupos.Text = "Grupos de usuarios"
        '
        'mn_Cfg_Usuarios
        '
        Me.mn_Cfg_Usuarios.Name = "mn_Cfg_Usuarios"
        Me.mn_Cfg_Usuarios.Size = New System.Drawing.Size(227, 22)
        Me.mn_Cfg_Usuarios.Tag = "802"
        Me.mn_Cfg_Usuarios.Text = "Usuarios"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(224, 6)
        '
        'mn_Cfg_EmpresaPropiaBus
        '
        Me.mn_Cfg_EmpresaPropiaBus.Name = "mn_Cfg_EmpresaPropiaBus"
        Me.mn_Cfg_EmpresaPropiaBus.Size = New System.Drawing.Size(227, 22)
        Me.mn_Cfg_EmpresaPropiaBus.Tag = "810"
        Me.mn_Cfg_EmpresaPropiaBus.Text = "Empresas Propias"
        '
        'mn_Cfg_Tablas
        '
        Me.mn_Cfg_Tablas.Name = "mn_Cfg_Tablas"
        Me.mn_Cfg_Tablas.Size = New System.Drawing.Size(227, 22)
        Me.mn_Cfg_Tablas.Tag = "805"
        Me.mn_Cfg_Tablas.Text = "Tablas auxiliares"
        '
        'mn_Cfg_Param
        '
        Me.mn_Cfg_Param.Name = "mn_Cfg_Param"
        Me.mn_Cfg_Param.Size = New System.Drawing.Size(227, 22)
        Me.mn_Cfg_Param.Tag = "806"
        Me.mn_Cfg_Param.Text = "Pa&rámetros del sistema"
        '
        'mn_Cfg_Textos
        '
        Me.mn_Cfg_Textos.Name = "mn_Cfg_Textos"
        Me.mn_Cfg_Textos.Size = New System.Drawing.Size(227, 22)
        Me.mn_Cfg_Textos.Tag = "811"
        Me.mn_Cfg_Textos.Text = "Textos y mensajes"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(224, 6)
        '
        'mn_Cfg_DB
        '
        Me.mn_Cfg_DB.Name = "mn_Cfg_DB"
        Me.mn_Cfg_DB.Size = New System.Drawing.Size(227, 22)
        Me.mn_Cfg_DB.Tag = "807"
        Me.mn_Cfg_DB.Text = "Conexión a la base de datos"
        '
        'mn_Cfg_Conexiones
        '
        Me.mn_Cfg_Conexiones.Name = "mn_Cfg_Conexiones"
        Me.mn_Cfg_Conexiones.Size = New System.Drawing.Size(227, 22)
        Me.mn_Cfg_Conexiones.Tag = "811"
        Me.mn_Cfg_Conexiones.Text = "Conexiones predeterminadas"
        '
        'mn_Cfg_Update
        '
        Me.mn_Cfg_Update.Name = "mn_Cfg_Update"
        Me.mn_Cfg_Update.Size = New System.Drawing.Size(227, 22)
        Me.mn_Cfg_Update.Tag = "812"
        Me.mn_Cfg_Update.Text = "Actualizar"
        '
        'mn_Cfg_About
        '
        Me.mn_Cfg_About.Name = "mn_Cfg_About"
        Me.mn_Cfg_About.Size = New System.Drawing.Size(227, 22)
        Me.mn_Cfg_About.Text = "Acerca de"
        '
        'VentanaToolStripMenuItem
        '
        Me.VentanaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn_VentanaCascada, Me.mn_VentanaHorizontal, Me.mn_VentanaVertical, Me.ToolStripSeparator30, Me.mn_VentanaMaximizar, Me.ToolStripSeparator13})
        Me.VentanaToolStripMenuItem.Name = "VentanaToolStripMenuItem"
        Me.VentanaToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.VentanaToolStripMenuItem.Tag = "3"
        Me.VentanaToolStripMenuItem.Text = "&Ventana"
        '
        'mn_VentanaCascada
        '
        Me.mn_VentanaCascada.Name = "mn_VentanaCascada"
        Me.mn_VentanaCascada.Size = New System.Drawing.Size(207, 22)
        Me.mn_VentanaCascada.Tag = "301"
        Me.mn_VentanaCascada.Text = "&Cascada"
        '
        'mn_VentanaHorizontal
        '
        Me.mn_VentanaHorizontal.Name = "mn_VentanaHorizontal"
        Me.mn_VentanaHorizontal.Size = New System.Drawing.Size(207, 22)
        Me.mn_VentanaHorizontal.Tag = "302"
        Me.mn_VentanaHorizontal.Text = "&Organizar horizontal"
        '
        'mn_VentanaVertical
        '
        Me.mn_VentanaVertical.Name = "mn_VentanaVertical"
        Me.mn_VentanaVertical.Size = New System.Drawing.Size(207, 22)
        Me.mn_VentanaVertical.Tag = "303"
        Me.mn_VentanaVertical.Text = "Organizar &vertical"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(204, 6)
        '
        'mn_VentanaMaximizar
        '
        Me.mn_VentanaMaximizar.Name = "mn_VentanaMaximizar"
        Me.mn_VentanaMaximizar.Size = New System.Drawing.Size(207, 22)
        Me.mn_VentanaMaximizar.Tag = "304"
        Me.mn_VentanaMaximizar.Text = "Maximizar ventana activa"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(204, 6)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bt_FacturasEmitidas_Bus, Me.bt_FacturasRecibidas_Bus, Me.ToolStripSeparator20, Me.bt_Importar, Me.bt_Enviar, Me.bt_Consultar, Me.ToolStripSeparator19, Me.bt_Save, Me.bt_Print, Me.bt_Fin, Me.ToolStripSeparator10, Me.Thermo, Me.txt_Mensaje})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(804, 25)
        Me.ToolStrip1.TabIndex = 8
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'bt_FacturasEmitidas_Bus
        '
        Me.bt_FacturasEmitidas_Bus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_FacturasEmitidas_Bus.Image = My.Resources.Resources.invoice1
        Me.bt_FacturasEmitidas_Bus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_FacturasEmitidas_Bus.Name = "bt_FacturasEmitidas_Bus"
        Me.bt_FacturasEmitidas_Bus.Size = New System.Drawing.Size(23, 22)
        Me.bt_FacturasEmitidas_Bus.Tag = "501"
        Me.bt_FacturasEmitidas_Bus.Text = "Buscar Facturas Emitidas"
        '
        'bt_FacturasRecibidas_Bus
        '
        Me.bt_FacturasRecibidas_Bus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_FacturasRecibidas_Bus.Image = My.Resources.Resources.invoice2
        Me.bt_FacturasRecibidas_Bus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_FacturasRecibidas_Bus.Name = "bt_FacturasRecibidas_Bus"
        Me.bt_FacturasRecibidas_Bus.Size = New System.Drawing.Size(23, 22)
        Me.bt_FacturasRecibidas_Bus.Tag = "503"
        Me.bt_FacturasRecibidas_Bus.Text = "Buscar Facturas Recibidas"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        '
        'bt_Importar
        '
        Me.bt_Importar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Importar.Image = My.Resources.Resources.import
        Me.bt_Importar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Importar.Name = "bt_Importar"
        Me.bt_Importar.Size = New System.Drawing.Size(23, 22)
        Me.bt_Importar.Tag = "601"
        Me.bt_Importar.Text = "Importar Datos Externos (Ctrl + I)"
        '
        'bt_Enviar
        '
        Me.bt_Enviar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Enviar.Image = My.Resources.Resources.AeatAlvirio
        Me.bt_Enviar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Enviar.Name = "bt_Enviar"
        Me.bt_Enviar.Size = New System.Drawing.Size(23, 22)
        Me.bt_Enviar.Tag = "702"
        Me.bt_Enviar.Text = "Enviar Datos Pendientes (Ctrl + A)"
        '
        'bt_Consultar
        '
        Me.bt_Consultar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Consultar.Image = My.Resources.Resources.reports_stack
        Me.bt_Consultar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Consultar.Name = "bt_Consultar"
        Me.bt_Consultar.Size = New System.Drawing.Size(23, 22)
        Me.bt_Consultar.Tag = "703"
        Me.bt_Consultar.Text = "Consultar Datos Informados (Ctrl + D)"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 25)
        '
        'bt_Save
        '
        Me.bt_Save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Save.Image = CType(resources.GetObject("bt_Save.Image"), System.Drawing.Image)
        Me.bt_Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Save.Name = "bt_Save"
        Me.bt_Save.Size = New System.Drawing.Size(23, 22)
        Me.bt_Save.Text = "Guardar"
        '
        'bt_Print
        '
        Me.bt_Print.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Print.Enabled = False
        Me.bt_Print.Image = My.Resources.Resources.printer
        Me.bt_Print.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Print.Name = "bt_Print"
        Me.bt_Print.Size = New System.Drawing.Size(23, 22)
        Me.bt_Print.Text = "Imprimir"
        '
        'bt_Fin
        '
        Me.bt_Fin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Fin.Image = My.Resources.Resources._Exit
        Me.bt_Fin.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Fin.Name = "bt_Fin"
        Me.bt_Fin.Size = New System.Drawing.Size(23, 22)
        Me.bt_Fin.Text = "Finalizar"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'Thermo
        '
        Me.Thermo.Name = "Thermo"
        Me.Thermo.Size = New System.Drawing.Size(200, 22)
        Me.Thermo.Visible = False
        '
        'txt_Mensaje
        '
        Me.txt_Mensaje.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Mensaje.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.txt_Mensaje.Name = "txt_Mensaje"
        Me.txt_Mensaje.Size = New System.Drawing.Size(106, 22)
        Me.txt_Mensaje.Text = "Mensaje Invisible"
        Me.txt_Mensaje.Visible = False
        '
        '_WinMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(804, 409)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "_WinMain"
        Me.P_App_HasCompanys = True
        Me.P_App_HasDataBase = True
        Me.P_App_HasSysParams = True
        Me.Text = "CyriNex"
        Me.Controls.SetChildIndex(Me.MenuStrip1, 0)
        Me.Controls.SetChildIndex(Me.ToolStrip1, 0)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
