''' <summary>
''' Shows a received payment taken from the parent import form, along with its invoice and issuer
''' data when an invoice is linked. Load fetches the active payment before SetUp copies it into the
''' fields, so SetUp depends on Load having run first. The two combos refill from system tables
''' whenever they are reset.
''' </summary>
Public Class Inx_ImportaPago
    Inherits QuaneDex.ET_F_BaseClass

    Private oInxImporta1 As Inx_Importa1
    Private oPago As CyriNexClass.Facturas.PagoRecibida

    Private Sub Inx_ImportaPago_E_Load() Handles Me.E_Load
        ' The parent must be an Inx_Importa1, because the next line calls its active-payment
        ' method.
        oInxImporta1 = P_ParentForm
        oPago = oInxImporta1.M_GetPagoRecibidaActiva()
        ' With the title-bar controls removed, CmdCerrar is the visible way to close the form.
        ControlBox = False
        TopMost = True
    End Sub

    'Cerrar
    Private Sub CmdCerrar_E_Click() Handles CmdCerrar.E_Click
        Close()
    End Sub

    Private Sub Inx_ImportaPago_E_SetUp() Handles Me.E_SetUp
        ' A payment may have no linked invoice, in which case the invoice and issuer fields keep
        ' their defaults.
        If oPago.P_FacturaRecibida IsNot Nothing Then
            TxtFacturaNumero.M_SetValue(oPago.P_FacturaRecibida.ifr_eminum, True)
            TxtFacturaFecha.M_SetValue(oPago.P_FacturaRecibida.ifr_facdex, True)
            ' Unlike the neighbouring fields, the country value is set without the True flag.
            TxtEmisorPais.M_SetValue(oPago.P_FacturaRecibida.ifr_ge1_em)
            CboEmisorTipoDocumentoEx.M_SetValue(oPago.P_FacturaRecibida.ifr_std_em, True)
            TxtEmisorNif.M_SetValue(oPago.P_FacturaRecibida.ifr_eminif, True)
            TxtFacturaEmisorNombre.M_SetValue(oPago.P_FacturaRecibida.ifr_eminom, True)
        End If
        TxtPagoFechaOperacion.M_SetValue(oPago.icr_datope, True)
        TxtPagoImporte.M_SetValue(oPago.icr_total, True)
        TxtPagoNumero.M_SetValue(oPago.icr_eminum, True)
        CboPagoMedio.M_SetValue(oPago.icr_stm_id, True)
        TxtPagoCuenta.M_SetValue(oPago.icr_accoun, True)
        TxtIncidencias.M_SetValue(oPago.P_Incidencias, True)
    End Sub

    Private Sub CboMedio_E_ResetCombo() Handles CboPagoMedio.E_ResetCombo
        CboPagoMedio.M_ResetCombo(_WinMain.P_SysTipoMedio.M_GetDatatable(Nothing), 1)
    End Sub

    Private Sub CboEmisorTipoDoc_E_ResetCombo() Handles CboEmisorTipoDocumentoEx.E_ResetCombo
        CboEmisorTipoDocumentoEx.M_ResetCombo(_WinMain.P_SysTipoDoc.M_GetDatatable(), 1)
    End Sub

End Class
