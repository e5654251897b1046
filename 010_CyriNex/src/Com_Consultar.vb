<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Com_Consultar
    Inherits QuaneDex.ET_F_BaseClass

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CboConsulta As TormeLio.ET_C_CboTab
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents CmdConsultar As TormeLio.ET_C_Button
    Friend WithEvents ET_C_Label2 As TormeLio.ET_C_Label
    Friend WithEvents GrdResultados As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents BtExcel As ToolStripButton
    Friend WithEvents BtCsv As ToolStripButton
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents Thermo As ToolStripProgressBar
    Friend WithEvents txt_Mensaje As ToolStripLabel
    Friend WithEvents BtXml As ToolStripButton
    Friend WithEvents BtOpen As ToolStripButton
    Friend WithEvents LblModoEnvio As TormeLio.ET_C_Label
    Friend WithEvents BtRecoverCSV As ToolStripButton
    Friend WithEvents TxtEjercicio As TormeLio.ET_C_TextBox
    Friend WithEvents CboPeriodo As TormeLio.ET_C_CboTab
    Friend WithEvents LblFacturaPeriodo As TormeLio.ET_C_Label

    Private XmlResponse As String
    ''' <summary>
    ''' Declared WithEvents so Handles clauses bind to its events. Assigning a new instance moves
    ''' those handlers to it automatically.
    ''' </summary>
    Friend WithEvents oAeat As CyriNexClass.Aeat.ETAeat
    Private oRespuestaEmitidas As CyriNexClass.Aeat.ETAeat.ConsultarFacturasEmitidasParams
    Private oRespuestaRecibidas As CyriNexClass.Aeat.ETAeat.ConsultarFacturasRecibidasParams
    Private oRespuestaCobrosEmitidas As CyriNexClass.Aeat.ETAeat.ConsultarCobrosEmitidasParams
    Private oRespuestaPagosRecibidas As CyriNexClass.Aeat.ETAeat.ConsultarPagosRecibidasParams
    Private oRespuestaCobrosMetalico As CyriNexClass.Aeat.ETAeat.ConsultarCobrosMetalicoParams
    Private oRespuestaBienesInversion As CyriNexClass.Aeat.ETAeat.ConsultarBienesInversionParams
    Private oRespuestaOpIntracom As CyriNexClass.Aeat.ETAeat.ConsultarOpIntracomParams
    Private oRespuestaOpSeguros As CyriNexClass.Aeat.ETAeat.ConsultarOpSeguroParams
    Private oRespuestaAgenciaViajes As CyriNexClass.Aeat.ETAeat.ConsultarAgenciaViajesParams
    Private oIncid As CyriNexClass.Facturas.FacturaIncid

    Const K_MINID As Integer = 1000000

    Private lstEmitidas As DataTable
    Private lstCobrosEmitidas As DataTable
    Private lstPagosRecibidas As DataTable
    Private lstRecibidas As DataTable
    Private lstBienesInversion As DataTable
    Private lstOpIntracom As DataTable
    Private lstCobrosMetalico As DataTable
    Private lstOpSeguros As DataTable
    Private lstAgenciaViajes As DataTable
    Friend WithEvents oBackGroud As System.ComponentModel.BackgroundWorker
    Private nOpcionAsync As Integer

    ''' <summary>
    ''' InitializeComponent must run first. Until it does, the WithEvents control fields are
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer added no container-owned components. It
            ' is disposed only on an explicit Dispose, not from the finalizer, where managed
            ' objects may already be finalized.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form still releases its handle and controls even if
            ' disposing the component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
