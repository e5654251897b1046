Imports System.Data.SqlClient
Imports CyriNexClass
Imports CyriNexClass.Aeat

''' <summary>
''' Enviar datos pendientes: carga por libro lo pendiente de comunicar de la empresa activa, lo
''' envía a la agencia de su configuración (Sys_CommCfg) y muestra lo enviado y las respuestas. Los
''' formularios de detalle (Com_EnvioMetalico, Com_EnvioSeguros, Com_EnvioAgenciaViajes y
''' Com_EnvioOpIntracomunitarias) leen los registros y las respuestas de oComm.
''' </summary>
Public Class Com_Envio

    ''' <summary>
    ''' oComm is created in setup and disposed when the form closes. Every load, send and record
    ''' list in this form goes through it, and WithEvents routes its messages to oComm_E_Message.
    ''' </summary>
    Public WithEvents oComm As Aeat.ETAeat

    ''' <summary>
    ''' Rebuilt by CreaCursorEnvio on every load. It holds one row per book that has pending records
    ''' or failed to load, and it is the data source of GrdEnvio.
    ''' </summary>
    Private dtEnvio As DataTable
    ''' <summary>
    ''' Keyed by book number. It keeps the result of the last send of each book so BtXml_Click can
    ''' show the request and response. It is cleared on every load, so XML from an earlier send is
    ''' no longer reachable after BtBuscar.
    ''' </summary>
    Private ReadOnly oEnvios As New Dictionary(Of Integer, Aeat.ETAeat.Params)
    ''' <summary>
    ''' Collects the non-information messages that oComm raises during a load or a send.
    ''' MuestraErrores shows them together in one box and then empties the buffer.
    ''' </summary>
    Private ReadOnly sbErrores As New Text.StringBuilder

    ' Libros en el orden de la tabla 2001 (tipos de comunicación); 10 son los inmuebles adicionales.
    Private ReadOnly aLibros() As String = {"", "Facturas emitidas", "Facturas recibidas", "Cobros de facturas emitidas", "Pagos de facturas recibidas",
                                            "Operaciones intracomunitarias", "Cobros en metálico", "Bienes de inversión", "Operaciones de seguros",
                                            "Agencias de viajes", "Inmuebles adicionales"}
    ''' <summary>
    ''' Index 0 is empty so that agency codes 1 to 5 index the array directly. The range check in
    ''' setup keeps any other code away from it.
    ''' </summary>
    Private ReadOnly aAgencias() As String = {"", "AEAT", "Navarra", "Araba", "Bizkaia", "Gipuzkoa"}

#Region "Metodos"

    ''' <summary>
    ''' Runs when the form is set up. It creates the connector, turns on every preparation flag,
    ''' shows the configured agency and mode, and then loads the pending data.
    ''' </summary>
    Private Sub Com_Envio_E_SetUp() Handles Me.E_SetUp

        ' Created before CargaPendientes because every load call in CargaLibro goes through oComm.
        oComm = New Aeat.ETAeat(P_Data, P_App.P_EmpresaActiva, Me.Handle)
        ' Se envía todo lo pendiente: altas, modificaciones y bajas de cada libro.
        For Each pInfo As Reflection.PropertyInfo In GetType(Aeat.ETAeat.PreparaDatos).GetProperties
            ' Reflection sets each public property of PreparaDatos on oComm's instance to True.
            ' This loop does not need to name the properties one by one.
            pInfo.SetValue(oComm.P_PreparaDatos, True, Nothing)
        Next

        ' The code reads position 0 of the returned list as the mode and position 1 as the agency
        ' code.
        Dim lst As List(Of Object) = P_Data.M_DBSQLExecReader("select scc_mode, scc_agenci from Sys_CommCfg where scc_acy_id = @loacyid", {New SqlParameter("loacyid", P_App.P_EmpresaActiva)})
        ' A missing configuration, a list with fewer than two values, or an agency code outside 1
        ' to 5 all lead to the warning text instead of indexing aAgencias.
        If lst IsNot Nothing AndAlso lst.Count > 1 AndAlso CInt(lst(1)) >= 1 AndAlso CInt(lst(1)) <= 5 Then
            ' Mode 1 is shown as real sending; any other mode value is shown as test mode.
            LblModoEnvio.Text = "Agencia: " & aAgencias(CInt(lst(1))) & "    Modo: " & If(CInt(lst(0)) = 1, "Real", "Pruebas") & "    Empresa: " & P_App.P_EmpresaActivaNombre
        Else
            LblModoEnvio.Text = "Debe configurar las comunicaciones de la empresa activa."
        End If

        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        ' Loads once on setup. Later reloads come only from BtBuscar.
        CargaPendientes()

    End Sub

    Private Sub Com_Envio_E_FormClosing() Handles Me.E_FormClosing
        If oComm IsNot Nothing Then oComm.Dispose()
    End Sub

    ''' <summary>
    ''' Information messages go straight to the status bar as progress. Any other message type is
    ''' buffered and shown after the load or send finishes, so one box sums up the whole run.
    ''' </summary>
    Private Sub oComm_E_Message(cMessage As String, MessageType As EventLogEntryType) Handles oComm.E_Message
        If MessageType = EventLogEntryType.Information Then
            P_App.M_BarMessage(cMessage)
        Else
            sbErrores.AppendLine(cMessage)
        End If
    End Sub

    Private Sub CreaCursorEnvio()

        ' The previous table is disposed before a new one replaces it. ConfiguraGridEnvio, called
        ' right after in CargaPendientes, rebinds the grid to the new table.
        If dtEnvio IsNot Nothing Then dtEnvio.Dispose()

        dtEnvio = New DataTable("TMP_ENVIO")
        dtEnvio.Columns.Add("libro", GetType(Integer))
        dtEnvio.Columns.Add("nombre", GetType(String))
        dtEnvio.Columns.Add("altas", GetType(Integer))
        dtEnvio.Columns.Add("modif", GetType(Integer))
        dtEnvio.Columns.Add("bajas", GetType(Integer))
        ' "enviado" is set False for every row. "errores", "csv" and "mensaje" stay DBNull until a
        ' send or a load failure fills them, and other code tests "mensaje" for null to tell
        ' sendable rows apart.
        dtEnvio.Columns.Add("enviado", GetType(Boolean))
        dtEnvio.Columns.Add("errores", GetType(Integer))
        dtEnvio.Columns.Add("csv", GetType(String))
        dtEnvio.Columns.Add("mensaje", GetType(String))

    End Sub

    ''' <summary>Carga lo pendiente de cada libro y deja una fila por libro con algo que enviar.</summary>
    Private Sub CargaPendientes()

        Me.Cursor = Cursors.WaitCursor
        sbErrores.Clear()
        oEnvios.Clear()
        CreaCursorEnvio()

        ' Runs over books 1 to 10. Index 0 of aLibros is only a placeholder.
        For nLibro As Integer = 1 To aLibros.Length - 1
            Dim row As DataRow = dtEnvio.NewRow
            row("libro") = nLibro
            row("nombre") = aLibros(nLibro)
            row("enviado") = False
            Try
                Dim aCuentas() As Integer = CargaLibro(nLibro)
                row("altas") = aCuentas(0)
                row("modif") = aCuentas(1)
                row("bajas") = aCuentas(2)
                ' A book with no pending records gets no row. For example, counts {0,0,0} add
                ' nothing, while {2,0,1} add a row.
                If aCuentas.Sum() > 0 Then dtEnvio.Rows.Add(row)
            Catch ex As Exception
                ' A book whose load throws still gets a row, with the exception text and null
                ' counts. Because "mensaje" is set, M_EnviarPendientes skips the row and Colorea
                ' paints it red.
                row("mensaje") = ex.Message
                dtEnvio.Rows.Add(row)
            End Try
        Next

        P_App.M_BarMessage(String.Empty)
        ConfiguraGridEnvio()
        ' Sending is enabled only when at least one row loaded without an error message.
        BtEnviar.Enabled = dtEnvio.Select("mensaje is null").Length > 0
        ' Stays off because oEnvios was just cleared and there is no XML to show until a send.
        BtXml.Enabled = False
        Me.Cursor = Cursors.Default
        ' Called last, after the cursor is restored, so the box lists every message gathered
        ' during the loop.
        MuestraErrores()

    End Sub

    ''' <summary>Carga los pendientes de un libro y devuelve altas, modificaciones y bajas.</summary>
    Private Function CargaLibro(nLibro As Integer) As Integer()
        Dim acy As Integer = P_App.P_EmpresaActiva
        ' Each case runs oComm's load for one book and returns its three counters in the order
        ' altas, modificaciones, bajas. CargaPendientes relies on that order to fill its columns.
        ' Case Else handles book 10 and would also take any other number.
        With oComm
            Select Case nLibro
                Case 1
                    .CargaFacturasEmitidasPendientes(acy)
                    Return {.P_FacturasEmitidasAltas, .P_FacturasEmitidasModif, .P_FacturasEmitidasBaja}
                Case 2
                    .CargaFacturasRecibidasPendientes(acy)
                    Return {.P_FacturasRecibidasAltas, .P_FacturasRecibidasModif, .P_FacturasRecibidasBaja}
                Case 3
                    .CargaCobrosFacturasEmitidasPendientes(acy)
                    Return {.P_CobrosEmitidasAltas, .P_CobrosEmitidasModif, .P_CobrosEmitidasBaja}
                Case 4
                    .CargaPagosFacturasRecibidasPendientes(acy)
                    Return {.P_PagosRecibidasAltas, .P_PagosRecibidasModif, .P_PagosRecibidasBaja}
                Case 5
                    .CargaOpIntracomPendientes(acy)
                    Return {.P_OpIntracomAltas, .P_OpIntracomModif, .P_OpIntracomBaja}
                Case 6
                    .CargaCobrosMetalicoPendientes(acy)
                    Return {.P_CobrosMetalicoAltas, .P_CobrosMetalicoModif, .P_CobrosMetalicoBaja}
                Case 7
                    .CargaBienesInversionPendientes(acy)
                    Return {.P_BienesInversionAltas, .P_BienesInversionModif, .P_BienesInversionBaja}
                Case 8
                    .CargaOpSeguroPendientes(acy)
                    Return {.P_OpSegurosAltas, .P_OpSegurosModif, .P_OpSegurosBaja}
                Case 9
                    .CargaAgenciaViajesPendientes(acy)
                    Return {.P_AgenciaViajesAltas, .P_AgenciaViajesModif, .P_AgenciaViajesBaja}
                Case Else
                    .CargaInmueblesPendientes(acy)
                    Return {.P_InmueblesAltas, .P_InmueblesModif, .P_InmueblesBaja}
            End Select
        End With
    End Function

    Private Function EnviaLibro(nLibro As Integer) As Aeat.ETAeat.Params
        Dim acy As Integer = P_App.P_EmpresaActiva
        ' Uses the same numbering as CargaLibro. Exceptions are not caught here;
        ' M_EnviarPendientes catches them and writes the text into the book's row.
        Select Case nLibro
            Case 1 : Return oComm.M_EnviarFacturasEmitidas(acy)
            Case 2 : Return oComm.M_EnviarFacturasRecibidas(acy)
            Case 3 : Return oComm.M_EnviarCobrosEmitidas(acy)
            Case 4 : Return oComm.M_EnviarPagosRecibidas(acy)
            Case 5 : Return oComm.M_EnviarOpIntracom(acy)
            Case 6 : Return oComm.M_EnviarCobrosMetalico(acy)
            Case 7 : Return oComm.M_EnviarBienesInversion(acy)
            Case 8 : Return oComm.M_EnviarOpSeguro(acy)
            Case 9 : Return oComm.M_EnviarAgenciaViajes(acy)
            Case Else : Return oComm.M_EnviarInmuebles(acy)
        End Select
    End Function

    ''' <summary>
    ''' Read after a send to count rejected records. A Nothing list becomes an empty list, so Count
    ''' returns 0 instead of throwing.
    ''' </summary>
    Private Function RegistrosLibro(nLibro As Integer) As IEnumerable(Of Facturas.InvRegistro)
        Dim lst As IEnumerable(Of Facturas.InvRegistro)
        Select Case nLibro
            Case 1 : lst = oComm.P_lstFacturasEmitidas
            Case 2 : lst = oComm.P_lstFacturasRecibidas
            Case 3 : lst = oComm.P_lstCobrosEmitidas
            Case 4 : lst = oComm.P_lstPagosRecibidas
            Case 5 : lst = oComm.P_lstOpIntracom
            Case 6 : lst = oComm.P_lstCobrosMetalico
            Case 7 : lst = oComm.P_lstBienesInversion
            Case 8 : lst = oComm.P_lstOpSeguros
            Case 9 : lst = oComm.P_lstAgenciaViajes
            Case Else : lst = oComm.P_lstInmuebles
        End Select
        Return If(lst, New List(Of Facturas.InvRegistro))
    End Function

    ''' <summary>
    ''' Keeps the alta, modificación and baja results that are not Nothing, in that order. An empty
    ''' list means none of the three was sent.
    ''' </summary>
    Private Function DatosEnvios(oParams As Aeat.ETAeat.Params) As List(Of Aeat.ETAeat.DatosEnvio)
        Dim lst As New List(Of Aeat.ETAeat.DatosEnvio)
        For Each o As Aeat.ETAeat.DatosEnvio In {oParams.DatosEnvioAlta, oParams.DatosEnvioModif, oParams.DatosEnvioBaja}
            If o IsNot Nothing Then lst.Add(o)
        Next
        Return lst
    End Function

    ''' <summary>
    ''' Columns are built by hand because AutoGenerateColumns is off. Their names must match the
    ''' DataTable columns, since the binding, Colorea and OperacionActiva all look columns up by
    ''' name.
    ''' </summary>
    Private Sub ConfiguraGridEnvio()
        Dim csRed As C1.Win.C1FlexGrid.CellStyle

        With Me.GrdEnvio

            .BeginInit()
            .DataSource = Nothing
            .AutoGenerateColumns = False
            .Cols.Count = 0
            .Rows.Count = 1
            .Rows.Fixed = 1
            .ExtendLastCol = True
            .Rows(0).DataType = GetType(String)
            .AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None

            ' Each entry holds the name, caption, type and width. A width of 0 hides the column,
            ' so "libro" is bound but not shown.
            For Each aCol() As Object In {New Object() {"libro", "libro", GetType(Integer), 0},
                                          New Object() {"nombre", "Libro", GetType(String), 230},
                                          New Object() {"altas", "Altas", GetType(Integer), 70},
                                          New Object() {"modif", "Modificaciones", GetType(Integer), 100},
                                          New Object() {"bajas", "Bajas", GetType(Integer), 70},
                                          New Object() {"enviado", "Enviado", GetType(Boolean), 70},
                                          New Object() {"errores", "Con errores", GetType(Integer), 90},
                                          New Object() {"csv", "CSV", GetType(String), 170},
                                          New Object() {"mensaje", "Respuesta", GetType(String), 250}}
                With .Cols.Add
                    .Name = CStr(aCol(0))
                    .Caption = CStr(aCol(1))
                    .DataType = CType(aCol(2), System.Type)
                    .Visible = CInt(aCol(3)) > 0
                    .WidthDisplay = CInt(aCol(3))
                End With
            Next

            .SetDataBinding(dtEnvio, "", True)

            ' StyleInc is a copy of Normal with red text. Colorea switches rows between these two
            ' styles.
            csRed = .Styles.Add("StyleInc", .Styles("Normal"))
            csRed.ForeColor = Drawing.Color.Red
            csRed = Nothing

            .EndInit()

        End With

        ' The detail button stays off when no book has pending data or load errors.
        BtDetalle.Enabled = dtEnvio.Rows.Count > 0
        Colorea()

    End Sub

    ''' <summary>Los libros con registros rechazados o con el envío fallido se muestran en rojo.</summary>
    Private Sub Colorea()
        With Me.GrdEnvio
            For Each row As C1.Win.C1FlexGrid.Row In .Rows
                ' SafeIndex 0 is the fixed header row, which has no DataRowView behind it.
                If row.SafeIndex > 0 Then
                    Dim lRowView As DataRowView = CType(row.DataSource, DataRowView)
                    ' A row turns red when errores is above 0 or mensaje is set. A book sent with
                    ' no rejected records and no error text keeps the normal style.
                    If (Not IsDBNull(lRowView("errores")) AndAlso CInt(lRowView("errores")) > 0) OrElse Not IsDBNull(lRowView("mensaje")) Then
                        row.Style = .Styles("StyleInc")
                    Else
                        row.Style = .Styles("Normal")
                    End If
                End If
            Next
        End With
    End Sub

    Private Sub GrdEnvio_AfterSort(sender As Object, e As C1.Win.C1FlexGrid.SortColEventArgs) Handles GrdEnvio.AfterSort
        ' Styles are applied per grid row and a sort moves the rows, so the colours are applied
        ' again.
        Colorea()
    End Sub

    Private Function FilaActiva() As DataRowView
        ' Returns Nothing when the selection is on the header or there is none, for example RowSel
        ' -1. Callers check for Nothing before using the result.
        If Me.GrdEnvio.RowSel < Me.GrdEnvio.Rows.Fixed Then Return Nothing
        Return CType(Me.GrdEnvio.Rows(Me.GrdEnvio.RowSel).DataSource, DataRowView)
    End Function

    ''' <summary>0 todo el libro; 1, 2 y 3 las altas, modificaciones o bajas, según la columna activa.</summary>
    Private Function OperacionActiva() As Integer
        If Me.GrdEnvio.ColSel < 0 Then Return 0
        ' IndexOf gives -1 for any other column, so adding 1 yields 0 for the whole book. "altas"
        ' gives 1, "modif" 2 and "bajas" 3.
        Return Array.IndexOf({"altas", "modif", "bajas"}, Me.GrdEnvio.Cols(Me.GrdEnvio.ColSel).Name) + 1
    End Function

    Private Sub BtBuscar_Click(sender As Object, e As EventArgs) Handles BtBuscar.Click
        CargaPendientes()
    End Sub

    Private Sub BtEnviar_Click(sender As Object, e As EventArgs) Handles BtEnviar.Click

        ' Nothing is sent unless the user answers Yes.
        If MessageBox.Show("¿Enviar a la agencia tributaria los datos pendientes?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return

        Me.Cursor = Cursors.WaitCursor
        sbErrores.Clear()
        M_EnviarPendientes()
        P_App.M_BarMessage(String.Empty)
        ' Disabled after one run. BtBuscar reloads the data and enables it again.
        BtEnviar.Enabled = False
        BtXml.Enabled = oEnvios.Count > 0
        Colorea()
        Me.Cursor = Cursors.Default
        MuestraErrores()

    End Sub

    ''' <summary>Envía cada libro cargado y deja en su fila lo enviado, los rechazos, el CSV y la respuesta.</summary>
    Public Sub M_EnviarPendientes()

        For Each row As DataRow In dtEnvio.Rows
            ' Rows that already carry a message came from a failed load and are not sent.
            If Not IsDBNull(row("mensaje")) Then Continue For
            Dim nLibro As Integer = CInt(row("libro"))
            Dim oParams As Aeat.ETAeat.Params = Nothing
            Try
                oParams = EnviaLibro(nLibro)
            Catch ex As Exception
                ' When the send throws, oParams stays Nothing and the row keeps the exception
                ' text.
                row("mensaje") = ex.Message
            End Try
            If oParams IsNot Nothing Then
                ' Stored even when nothing was sent, so the XML lookup works per book. A later
                ' send of the same book replaces the entry.
                oEnvios(nLibro) = oParams
                ' Counts the book's records that came back with a non-empty aeatErrorDescription.
                row("errores") = RegistrosLibro(nLibro).Count(Function(x) Not String.IsNullOrEmpty(x.aeatErrorDescripcion))
                Dim lstEnvios As List(Of Aeat.ETAeat.DatosEnvio) = DatosEnvios(oParams)
                row("enviado") = lstEnvios.Count > 0
                ' Non-empty CSV codes are joined with spaces. For example, an alta CSV "A1", an
                ' empty modificación CSV and a baja CSV "B2" give "A1 B2".
                row("csv") = String.Join(" ", lstEnvios.Where(Function(x) Not String.IsNullOrEmpty(x.Csv)).Select(Function(x) x.Csv))
                ' Each result with an error description adds "code description". Trim removes the
                ' leading space left by an empty code.
                Dim cRespuesta As String = String.Join(" ", lstEnvios.Where(Function(x) Not String.IsNullOrEmpty(x.errDescription)).Select(Function(x) (x.errCode & " " & x.errDescription).Trim))
                If lstEnvios.Count = 0 Then cRespuesta = "No enviado"
                ' An empty answer leaves mensaje as DBNull, so the row stays normal unless some
                ' records were rejected.
                If Not String.IsNullOrEmpty(cRespuesta) Then row("mensaje") = cRespuesta
            ElseIf IsDBNull(row("mensaje")) Then
                row("mensaje") = "No enviado"
            End If
        Next

    End Sub

    Private Sub MuestraErrores()
        If sbErrores.Length > 0 Then
            MessageBox.Show(sbErrores.ToString, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            sbErrores.Clear()
        End If
    End Sub

    Private Sub BtDetalle_Click(sender As Object, e As EventArgs) Handles BtDetalle.Click

        Dim lRowView As DataRowView = FilaActiva()
        If lRowView Is Nothing Then Return
        Dim nOperacion As Integer = OperacionActiva()

        ' Detalle de todo el libro (600) o de sus altas, modificaciones y bajas (60, 61 y 62).
        Select Case CInt(lRowView("libro"))
            Case 5
                ' Here the argument comes from ECommDB values rather than numbers. With nOperacion
                ' 0 (whole book) the first element, AEATAltaLowCost, is used.
                Me.P_App.M_App_DoForm("Com_EnvioOpIntracomunitarias", "", {ECommDB.AEATAltaLowCost, ECommDB.AEATAlta, ECommDB.AEATModif, ECommDB.AEATBaja}(nOperacion))
            Case 6
                Me.P_App.M_App_DoForm("Com_EnvioMetalico", "", {600, 60, 61, 62}(nOperacion))
            Case 8
                Me.P_App.M_App_DoForm("Com_EnvioSeguros", "", {800, 80, 81, 82}(nOperacion))
            Case 9
                Me.P_App.M_App_DoForm("Com_EnvioAgenciaViajes", "", {900, 90, 91, 92}(nOperacion))
            Case Else
                ' Books without their own detail form (1 to 4, 7 and 10) open the XML view
                ' instead. That view does nothing until the book has been sent.
                BtXml.PerformClick()
        End Select

    End Sub

    ''' <summary>Muestra el Xml enviado y el recibido del libro activo (de la operación activa, o el primero).</summary>
    Private Sub BtXml_Click(sender As Object, e As EventArgs) Handles BtXml.Click

        Dim lRowView As DataRowView = FilaActiva()
        ' A book not sent since the last load has no entry in oEnvios, so nothing is shown.
        If lRowView Is Nothing OrElse Not oEnvios.ContainsKey(CInt(lRowView("libro"))) Then Return
        Dim nLibro As Integer = CInt(lRowView("libro"))
        Dim oParams As Aeat.ETAeat.Params = oEnvios(nLibro)
        Dim nOperacion As Integer = OperacionActiva()
        ' Index 0 is Nothing, so a whole-book selection falls through to the first available
        ' result below.
        Dim oDatos As Aeat.ETAeat.DatosEnvio = {Nothing, oParams.DatosEnvioAlta, oParams.DatosEnvioModif, oParams.DatosEnvioBaja}(nOperacion)
        ' Also covers a selected operation that was not sent. For example, the Bajas column on a
        ' book that only sent altas shows the altas XML.
        If oDatos Is Nothing Then oDatos = DatosEnvios(oParams).FirstOrDefault
        If oDatos Is Nothing Then Return

        ' The number encodes book and operation. Book 2 with the modificaciones column gives 2 *
        ' 10 + 2 = 22; book 6 as a whole gives 60.
        Me.P_App.M_App_DoForm("Com_XmlShow", "", nLibro * 10 + nOperacion, oDatos.XmlRequest, oDatos.XmlResponse)

    End Sub

    Private Sub GrdEnvio_DoubleClick(sender As Object, e As EventArgs) Handles GrdEnvio.DoubleClick
        ' PerformClick raises Click only when the button can be selected, so the double click does
        ' nothing while BtDetalle is disabled.
        Me.BtDetalle.PerformClick()
    End Sub

#End Region

End Class
