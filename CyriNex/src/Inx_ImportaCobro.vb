''' <summary>
''' Displays one collection record from the parent import form, together with the number, date and
''' issuer data of its issued invoice. The load handler takes the active record from the parent
''' form, and the setup handler copies the invoice and collection fields into the controls. Each
''' combo rebuilds its item source from a `_WinMain` table when it is reset.
''' </summary>
Public Class Inx_ImportaCobro

    Private oInxImporta1 As Inx_Importa1
    Private oCobro As CyriNexClass.Facturas.CobroEmitida

    Private Sub Inx_ImportaCobro_E_Load() Handles Me.E_Load

        ' `CType` throws if the parent form is not an `Inx_Importa1`.
        oInxImporta1 = CType(Me.P_ParentForm, Inx_Importa1)
        ' `E_SetUp` reads `oCobro`, so this must run before setup fills the controls.
        oCobro = oInxImporta1.M_GetCobroEmitidaActiva

        'Pintamos el formulario
        Me.ControlBox = False
        Me.TopMost = True

    End Sub
    Private Sub CmdCerrar_E_Click() Handles CmdCerrar.E_Click

        Me.Close()

    End Sub

    Private Sub Inx_ImportaCobro_E_SetUp() Handles Me.E_SetUp

        TxtFacturaNumero.M_SetValue(oCobro.P_FacturaEmitida.ife_eminum, True)
        TxtFacturaFecha.M_SetValue(oCobro.P_FacturaEmitida.ife_facdat, True)
        TxtEmisorPais.M_SetValue(oCobro.P_FacturaEmitida.ife_ge1_em)
        CboEmisorTipoDocumentoEx.M_SetValue(oCobro.P_FacturaEmitida.ife_std_em, True)
        TxtEmisorNif.M_SetValue(oCobro.P_FacturaEmitida.ife_eminif, True)

        TxtCobroFechaOperacion.M_SetValue(oCobro.ice_datope, True)
        TxtCobroImporte.M_SetValue(oCobro.ice_total, True)
        TxtCobroNumero.M_SetValue(oCobro.ice_eminum, True)
        CboCobroMedio.M_SetValue(oCobro.ice_stm_id, True)
        TxtCobroCuenta.M_SetValue(oCobro.ice_accoun, True)
        TxtIncidencias.M_SetValue(oCobro.P_Incidencias, True)

    End Sub

    Private Sub CboMedio_E_ResetCombo() Handles CboCobroMedio.E_ResetCombo

        'Volvemos a calcular el source
        CboCobroMedio.M_ResetCombo(_WinMain.P_SysTipoMedio.M_GetDatatable(Nothing), 1)

    End Sub
    Private Sub CboEmisorTipoDoc_E_ResetCombo() Handles CboEmisorTipoDocumentoEx.E_ResetCombo

        'Volvemos a calcular el source
        CboEmisorTipoDocumentoEx.M_ResetCombo(_WinMain.P_SysTipoDoc.M_GetDatatable, 1)

    End Sub
End Class
