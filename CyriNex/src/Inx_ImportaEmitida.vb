''' <summary>
''' Shows one issued invoice from the parent import window for viewing: its number, date and
''' incidents in text boxes and its VAT lines in a grid. On load, the parent window's active issued
''' invoice is stored, and its VAT lines are copied into an in-memory table that feeds the grid. The
''' setup handler fills the fields from that stored invoice. The close button only closes the form.
''' </summary>
Public Class Inx_ImportaEmitida


#Region "Propiedades"

    Dim oInxImporta1 As Inx_Importa1
    Dim lstEmitidasIva As DataTable
    ''' <summary>
    ''' Set once on load; both the VAT table and the setup fields read from it, so it must be
    ''' assigned before either runs.
    ''' </summary>
    Dim oFact As CyriNexClass.Facturas.Emitida

#End Region

#Region "Inicialización"

    Private Sub Inx_ImportaEmitida_E_Load() Handles MyBase.E_Load

        ' Recuperamos la ventana importar
        oInxImporta1 = Me.P_ParentForm

        ' Almacena en un objeto la factura que se está tratando
        oFact = oInxImporta1.M_GetFacturaEmitidaActiva
        ' Called only after oFact is set, because it iterates the invoice's VAT lines.
        CreaCursorFacturaEmitidaIva()

        '
        ' Propiedades del formulario
        '
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        ' With no control box, the close button is the form's own way to close.
        Me.ControlBox = False
        Me.TopMost = True

    End Sub

    Private Sub Inx_ImportaEmitida_E_SetUp() Handles MyBase.E_SetUp

        '
        ' Factura
        '
        ' Cuando se añade una factura por pantalla y se pasa a modificación, deshabilitar el número de factura
        TxtFacturaNumero.M_SetValue(oFact.ife_eminum, False)
        TxtFacturaFecha.M_SetValue(oFact.ife_facdat, False)
        TxtIncidencias.M_SetValue(oFact.P_Incidencias, True)

        ' Number and date are shown but cannot be edited.
        TxtFacturaNumero.P_Readonly = True
        TxtFacturaFecha.P_Enabled = False

    End Sub

#End Region

#Region "Tablas"

    Private Sub CreaCursorFacturaEmitidaIva()

        ' Frees any earlier table so a rebuild does not leave the old one behind.
        If lstEmitidasIva IsNot Nothing Then lstEmitidasIva.Dispose()

        lstEmitidasIva = New DataTable("TMP_IVA")
        lstEmitidasIva.Columns.Add("ifv_id", GetType(Integer))
        lstEmitidasIva.Columns.Add("ifv_sujeta", GetType(Boolean))
        lstEmitidasIva.Columns.Add("ifv_exenta", GetType(Boolean))
        lstEmitidasIva.Columns.Add("tiposerv", GetType(String))
        lstEmitidasIva.Columns.Add("tiponosujeto", GetType(String))
        lstEmitidasIva.Columns.Add("tipoexento", GetType(String))
        lstEmitidasIva.Columns.Add("tipoiva", GetType(String))
        lstEmitidasIva.Columns.Add("ifv_base", GetType(Decimal))
        lstEmitidasIva.Columns.Add("ifv_cuota", GetType(Decimal))
        lstEmitidasIva.Columns.Add("incidencias", GetType(String))

        ' Each VAT line becomes one row, and its type ids are turned into display text through the
        ' catalogues on _WinMain.
        For Each EmitidasIva As CyriNexClass.Facturas.Emitida.EmitidaIva In oFact.P_Ivas
            Dim lstEmitidasIvaRow As DataRow = lstEmitidasIva.NewRow()
            lstEmitidasIvaRow("ifv_id") = EmitidasIva.ifv_id
            lstEmitidasIvaRow("ifv_sujeta") = EmitidasIva.ifv_sujeta
            lstEmitidasIvaRow("ifv_exenta") = EmitidasIva.ifv_exenta
            lstEmitidasIvaRow("tiposerv") = _WinMain.P_SysTipoServ.M_GetText(EmitidasIva.ifv_stv_id)
            lstEmitidasIvaRow("tiponosujeto") = _WinMain.P_SysTipoNoSuj.M_GetText(EmitidasIva.ifv_stn_id)
            lstEmitidasIvaRow("tipoexento") = _WinMain.P_SysTipoExen.M_GetText(EmitidasIva.ifv_sts_id)
            lstEmitidasIvaRow("tipoiva") = _WinMain.P_SysTipoIva.M_GetText(EmitidasIva.ifv_stt_id)
            lstEmitidasIvaRow("ifv_base") = EmitidasIva.ifv_base
            lstEmitidasIvaRow("ifv_cuota") = EmitidasIva.ifv_cuota
            lstEmitidasIvaRow("incidencias") = EmitidasIva.P_Incidencias
            lstEmitidasIva.Rows.Add(lstEmitidasIvaRow)
        Next

        ' Binds the grid to the newly built table.
        GrdIvas.M_GrdReset2(lstEmitidasIva)

    End Sub

#End Region

#Region "Ok"

    Private Sub CmdCerrar_E_Click() Handles CmdCerrar.E_Click

        Me.Close()

    End Sub

#End Region

End Class
