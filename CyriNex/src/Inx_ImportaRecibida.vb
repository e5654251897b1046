''' <summary>
''' Shows the received invoice that is active in the parent import form: its header fields and its
''' VAT lines. On load it takes the invoice from the parent, builds a table of the invoice's VAT
''' lines and binds it to the grid. Setup then copies the header values into the controls.
''' </summary>
Public Class Inx_ImportaRecibida

#Region "Variables"

    Private oInxImporta1 As Inx_Importa1


    Private lstRecibidaIva As DataTable

    Private oFact As CyriNexClass.Facturas.Recibida

#End Region

#Region "Eventos ET_"

    Private Sub Inx_ImportaRecibida_E_Load() Handles Me.E_Load
        'Es necesario.
        oInxImporta1 = CType(Me.P_ParentForm, Inx_Importa1)
        ' oFact must be set here, before the VAT table is built, because that table reads
        ' oFact.P_Ivas.
        oFact = oInxImporta1.M_GetFacturaRecibidaActiva

        CreaCursorFacturaRecibidaIva()
        Me.ControlBox = False
        Me.TopMost = True
    End Sub

    Private Sub Inx_ImportaRecibida_E_SetUp() Handles Me.E_SetUp

        TxtFacturaNumero.M_SetValue(oFact.ifr_eminum, False)
        TxtFacturaFecha.M_SetValue(oFact.ifr_facdat, False)
        TxtFacturaFechaOperacion.M_SetValue(oFact.ifr_facope, False)
        TxtFacturaFechaExpedicion.M_SetValue(oFact.ifr_facdex, False)

        ' The period is converted to Integer before it is set on the combo.
        CboFacturaPeriodo.M_SetValue(CInt(oFact.ifr_period), False)
        TxtFacturaEjercicio.M_SetValue(oFact.ifr_ejerci, False)

    End Sub

#End Region

#Region "Procedimientos"

    Private Sub CreaCursorFacturaRecibidaIva()

        ' Disposes any earlier table so that a repeated call replaces it.
        If lstRecibidaIva IsNot Nothing Then lstRecibidaIva.Dispose()

        lstRecibidaIva = New DataTable("TMP_IVA")
        lstRecibidaIva.Columns.Add("irv_id", GetType(Integer))
        lstRecibidaIva.Columns.Add("irv_invsuj", GetType(Boolean))
        lstRecibidaIva.Columns.Add("tipoiva", GetType(String))
        lstRecibidaIva.Columns.Add("irv_base", GetType(Decimal))
        lstRecibidaIva.Columns.Add("irv_cuota", GetType(Decimal))
        lstRecibidaIva.Columns.Add("incidencias", GetType(String))

        For Each oIva As CyriNexClass.Facturas.Recibida.RecibidaIva In oFact.P_Ivas
            Dim oRow1 As DataRow = lstRecibidaIva.NewRow
            oRow1("irv_id") = oIva.irv_id
            oRow1("irv_invsuj") = oIva.irv_invsuj
            ' Stores the VAT type's display text rather than its id, so the grid shows the name.
            oRow1("tipoiva") = _WinMain.P_SysTipoIva.M_GetText(oIva.irv_stt_id)
            oRow1("irv_base") = oIva.irv_base
            oRow1("irv_cuota") = oIva.irv_cuota
            oRow1("incidencias") = oIva.P_Incidencias
            lstRecibidaIva.Rows.Add(oRow1)
        Next

        ' Rellena el grid
        Me.GrdIvas.M_GrdReset2(lstRecibidaIva)

    End Sub

#End Region

#Region "Botones"

    Private Sub CmdCerrar_E_Click() Handles CmdCerrar.E_Click
        Me.Close()
    End Sub

#End Region

End Class
