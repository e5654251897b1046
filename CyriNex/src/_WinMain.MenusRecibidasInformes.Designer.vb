Partial Class _WinMain
    Inherits QuaneDex.ET_F_Main

    Friend WithEvents mn_Cfg_Usuarios As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_Cfg_Textos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mn_FacturaRecibidaBuscar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_FacturaRecibidaNueva As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mn_Comunicaciones_ProcesoComBus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_Interfaces_ImportarDatosBus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mn_CobroMetalicoBuscar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_CobroMetalicoNuevo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mn_OpSeguroBuscar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_OpSeguroNuevo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mn_AgenciaViajesBuscar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_AgenciaViajesNuevo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_CobroFacturaEmitidaBuscar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_PagoFacturaRecibidaBuscar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_BienInversionBuscar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_OpIntracomBuscar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mn_BienInversionNueva As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mn_OpIntracomNueva As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_Informes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_InformesGenerales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bt_FacturasRecibidas_Bus As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bt_Enviar As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_Consultar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bt_Importar As System.Windows.Forms.ToolStripButton
    Friend WithEvents mn_Cfg_Update As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_Cfg_Conexiones As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_Cfg_About As System.Windows.Forms.ToolStripMenuItem
End Class
