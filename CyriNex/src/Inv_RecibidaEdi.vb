' Declares the designer half of an editing form derived from ET_F_Edit: a component container and
' WithEvents fields for combo boxes, text boxes, labels, check boxes, grids, docking tab pages and
' a button. The constructor runs InitializeComponent, and Dispose releases the container before
' the base class cleans up.
Imports System.data.sqlclient
Imports CyriNexClass
Imports QuaneDex
Imports TormeLio

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Inv_RecibidaEdi
    Inherits ET_F_Edit

    ''' <summary>
    ''' Dispose checks this for Nothing before using it, so it may be left unset.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses on this class bind to these controls' events; assigning a
    ''' new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents CboRectificativaTipo As TormeLio.ET_C_CboDb
    Friend WithEvents TxtRectificativaCuotaRecargo As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label3 As TormeLio.ET_C_Label
    Friend WithEvents TxtRectificativaCuota As TormeLio.ET_C_TextBox
    Friend WithEvents LblRectificativaCuota As TormeLio.ET_C_Label
    Friend WithEvents TxtRectificativaBase As TormeLio.ET_C_TextBox
    Friend WithEvents LblRectificativaBase As TormeLio.ET_C_Label
    Friend WithEvents C1DockingTabPage5 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdAgrupadas As TormeLio.ET_C_GridCmd
    Friend WithEvents GrdComm As TormeLio.ET_C_GridCmd
    Friend WithEvents C1DockingTabPage6 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdPagos As TormeLio.ET_C_GridCmd
    Friend WithEvents C1DockingTabPage7 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GrdBienInversion As TormeLio.ET_C_GridCmd
    Friend WithEvents lblClaveOp2 As TormeLio.ET_C_Label
    Friend WithEvents CboClave2 As TormeLio.ET_C_CboDb
    Friend WithEvents lblClaveOp3 As TormeLio.ET_C_Label
    Friend WithEvents CboClave3 As TormeLio.ET_C_CboDb
    Friend WithEvents CboFacturaPeriodo As TormeLio.ET_C_CboTab
    Friend WithEvents TxtFacturaEjercicio As TormeLio.ET_C_TextBox
    Friend WithEvents LblFacturaPeriodo As TormeLio.ET_C_Label
    Friend WithEvents LblFacturaEjercicio As TormeLio.ET_C_Label
    Friend WithEvents TxtFacturaNumeroFin As TormeLio.ET_C_TextBox
    Friend WithEvents LblFacturaNumeroFin As TormeLio.ET_C_Label
    Friend WithEvents C1DockingTabPage8 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents TxtEntidadSucedidaNombre As TormeLio.ET_C_TextBox
    Friend WithEvents LblEntidadSucedidaNif As TormeLio.ET_C_Label
    Friend WithEvents LblEntidadSucedidaNombre As TormeLio.ET_C_Label
    Friend WithEvents TxtEntidadSucedidaNif As TormeLio.ET_C_TextBox
    Friend WithEvents TxtRefExterna As TormeLio.ET_C_TextBox
    Friend WithEvents ET_C_Label1 As TormeLio.ET_C_Label
    Friend WithEvents ChkRegPrevioGGEEoREDEMEoCompetencia As TormeLio.ET_C_CheckBox
    Friend WithEvents ChkFacturaSimplificadaArticulos72_73 As TormeLio.ET_C_CheckBox
    Friend WithEvents CmdValidaNif As TormeLio.ET_C_Button

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this method by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' The container is released only when disposing is True, as an explicit Dispose call
            ' passes, and not during finalization.
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
