' Shows, in a grid, the intracommunity operations of the parent send form that match the kind of
' AEAT submission given by P_DBId. Red rows mark operations that carry an error text. The load
' event stores the parent as a Com_Envio, and setup then runs three steps in order: build the
' lstEmitidas schema, fill it from lstOpIntracom by reflection, then define the grid columns and
' bind the grid to it. lstOpIntracom is kept after loading so that the open action can map the
' selected grid row back to its object by iop_id. Excel and CSV export work from the grid as it is
' displayed.
Imports TormeLio.ET_ControlsFunctions
Imports CyriNexClass.Facturas
Imports BrisaNex
Imports C1.Win.C1FlexGrid
Imports CyriNexClass.Aeat

Public Class Com_EnvioOpIntracomunitarias
    ''' <summary>
    ''' Table bound to GrdResultados. After "id", each column name must equal a public property name
    ''' of OpIntracomunitaria, because the rows are filled by looking properties up by column name.
    ''' </summary>
    Dim lstEmitidas As DataTable
    ''' <summary>
    ''' Filled from the DatosEnvio object that matches the submission kind, or emptied when there is
    ''' no such response.
    ''' </summary>
    Dim XmlResponse As String
    Dim oComEnvio As Com_Envio
    ''' <summary>
    ''' Operations shown in the grid. GetFacturaActiva searches this list, so it must stay the same
    ''' list the table rows were built from.
    ''' </summary>
    Dim lstOpIntracom As List(Of OpIntracomunitaria)

    Private Sub Com_EnvioOpIntracomunitarias_E_Load() Handles Me.E_Load
        ' CargarCursorOpIntracomunitarias reads oComEnvio.oComm, so the parent must be stored here
        ' before setup fills the table.
        oComEnvio = Me.P_ParentForm
    End Sub
    Private Sub Com_EnvioOpIntracomunitarias_E_SetUp() Handles Me.E_SetUp
        ' Stays disabled when no operation is loaded. The loader enables it only once there is at
        ' least one row.
        BtOpen.Enabled = False
        BtExcel.Enabled = True
        BtCsv.Enabled = True
        ' The table is created first so that the grid still binds to an empty schema when nothing
        ' is loaded. The grid is configured last because it binds to lstEmitidas.
        CreaCursorOpIntracomunitarias()
        CargarCursorOpIntracomunitarias()
        ConfiguraGridOpIntracom()
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
    End Sub
    Private Sub CreaCursorOpIntracomunitarias()
        ' Disposing and recreating the table gives an empty table with a fresh schema on every
        ' call.
        If lstEmitidas IsNot Nothing Then lstEmitidas.Dispose()

        lstEmitidas = New DataTable("TMP_OPINTRACOM")
        ' "id" is a display row counter rather than a property, which is why the fill loop starts
        ' at column 1.
        lstEmitidas.Columns.Add("id", GetType(Integer))
        lstEmitidas.Columns.Add("iop_id", GetType(Integer))
        lstEmitidas.Columns.Add("iop_eminum", GetType(String))
        lstEmitidas.Columns.Add("iop_facdat", GetType(Date))
        lstEmitidas.Columns.Add("iop_recnif", GetType(String))
        lstEmitidas.Columns.Add("iop_recnom", GetType(String))
        lstEmitidas.Columns.Add("aeatEstado", GetType(String))
        lstEmitidas.Columns.Add("aeatFechaPresentacion", GetType(Date))
        lstEmitidas.Columns.Add("aeatFechaUltimaModificacion", GetType(Date))
        lstEmitidas.Columns.Add("aeatErrorDescripcion", GetType(String))
    End Sub
    Private Sub CargarCursorOpIntracomunitarias()
        lstOpIntracom = Nothing
        ' There are two sources: the send parameters, which also carry the response XML, and the
        ' plain operation list, which has none.
        If oComEnvio.oComm.P_ParamsOpIntracom IsNot Nothing Then

            ' Se supone para low cost
            Select Case P_DBId
                ' Low cost keeps every operation with no status filter and has no response XML.
                Case ECommDB.AEATAltaLowCost
                    XmlResponse = String.Empty
                    lstOpIntracom = oComEnvio.oComm.P_ParamsOpIntracom.lstOpIntracom
                Case ECommDB.AEATAlta
                    If oComEnvio.oComm.P_ParamsOpIntracom.DatosEnvioAlta IsNot Nothing Then
                        XmlResponse = oComEnvio.oComm.P_ParamsOpIntracom.DatosEnvioAlta.XmlResponse
                    End If
                    If oComEnvio.oComm.P_ParamsOpIntracom.lstOpIntracom IsNot Nothing Then
                        ' Only operations whose P_StatusComm equals AltaOK are kept. For example,
                        ' if two of five operations have AltaOK, the grid shows two rows.
                        lstOpIntracom = oComEnvio.oComm.P_ParamsOpIntracom.lstOpIntracom.FindAll(Function(x) x.P_StatusComm = ECommDBBno2.AltaOK)
                    End If
                Case ECommDB.AEATModif
                    If oComEnvio.oComm.P_ParamsOpIntracom.DatosEnvioModif IsNot Nothing Then
                        XmlResponse = oComEnvio.oComm.P_ParamsOpIntracom.DatosEnvioModif.XmlResponse
                    End If
                    If oComEnvio.oComm.P_ParamsOpIntracom.lstOpIntracom IsNot Nothing Then
                        lstOpIntracom = oComEnvio.oComm.P_ParamsOpIntracom.lstOpIntracom.FindAll(Function(x) x.P_StatusComm = ECommDBBno2.ModifOK)
                    End If
                Case ECommDB.AEATBaja
                    If oComEnvio.oComm.P_ParamsOpIntracom.DatosEnvioBaja IsNot Nothing Then
                        XmlResponse = oComEnvio.oComm.P_ParamsOpIntracom.DatosEnvioBaja.XmlResponse
                    End If
                    If oComEnvio.oComm.P_ParamsOpIntracom.lstOpIntracom IsNot Nothing Then
                        lstOpIntracom = oComEnvio.oComm.P_ParamsOpIntracom.lstOpIntracom.FindAll(Function(x) x.P_StatusComm = ECommDBBno2.BajaOK)
                    End If
            End Select


        Else
            ' The plain list has no response, so XmlResponse is cleared before filtering.
            XmlResponse = String.Empty
            If oComEnvio.oComm.P_lstOpIntracom IsNot Nothing Then
                ' Se supone para standard
                Select Case P_DBId
                    Case ECommDB.AEATAltaLowCost
                        lstOpIntracom = oComEnvio.oComm.P_lstOpIntracom
                    Case ECommDB.AEATAlta
                        ' Si vamos mal cargados, los cargamos
                        lstOpIntracom = oComEnvio.oComm.P_lstOpIntracom.FindAll(Function(x) x.P_StatusComm = ECommDBBno2.AltaOK)
                    Case ECommDB.AEATModif
                        ' Si vamos mal cargados, los cargamos
                        lstOpIntracom = oComEnvio.oComm.P_lstOpIntracom.FindAll(Function(x) x.P_StatusComm = ECommDBBno2.ModifOK)
                    Case ECommDB.AEATBaja
                        ' Si vamos mal cargados, los cargamos
                        lstOpIntracom = oComEnvio.oComm.P_lstOpIntracom.FindAll(Function(x) x.P_StatusComm = ECommDBBno2.BajaOK)
                End Select

                ' CargaDatosFacturaEspejo
                If lstOpIntracom.Count > 0 AndAlso String.IsNullOrEmpty(lstOpIntracom(0).iop_eminum) Then

                    ' No hemos cargado las facturas emitidas
                    ' seleccinar facturas enviadas tienen que estar previamente cargadas
                    P_App.M_BarMessage("Cargando datos de facturas emitidas...")
                    ' Only the first operation's iop_eminum is checked. When it is empty, every
                    ' operation is assumed unloaded, and each one with P_IfmId = 0 loads its own
                    ' data.
                    For Each oOpIntracomunitaria As OpIntracomunitaria In lstOpIntracom
                        If oOpIntracomunitaria.P_IfmId = 0 Then oOpIntracomunitaria.M_Load()
                    Next
                    ' Clears the status bar message set before the loading loop.
                    P_App.M_BarMessage(String.Empty)
                End If

            End If
        End If


        ' trasladamos al cursor
        If lstOpIntracom IsNot Nothing AndAlso lstOpIntracom.Count > 0 Then
            ' The type of the first element is reused to look up properties for every row.
            Dim lr_objectType As Type = lstOpIntracom(0).GetType
            Dim lo_Prop As System.Reflection.PropertyInfo
            Dim oWinMain As _WinMain = _WinMain ' SINGLETON
            ' Enabled here because there is now at least one row that can be opened.
            BtOpen.Enabled = True

            ' Intento minimizar la inicializacion del cursor
            CreaCursorOpIntracomunitarias()
            For Each oOpInt As OpIntracomunitaria In lstOpIntracom
                Dim loRow As DataRow = lstEmitidas.NewRow
                ' The count is read before the row is added, so ids run 1, 2, 3 in list order. For
                ' example, the third operation gets id 3.
                loRow("id") = lstEmitidas.Rows.Count + 1
                ' The column ordinal is used both to get the property name and as the DataRow
                ' index, so the two stay aligned.
                For li As Integer = 1 To lstEmitidas.Columns.Count - 1
                    Dim ls_ColumnName As String = lstEmitidas.Columns(li).ColumnName
                    lo_Prop = lr_objectType.GetProperty(lstEmitidas.Columns(li).ColumnName)
                    loRow(li) = lo_Prop.GetValue(oOpInt, Reflection.BindingFlags.GetProperty, Nothing, Nothing, Nothing)
                Next
                ' añadimos fila al cursor
                lstEmitidas.Rows.Add(loRow)
            Next
        End If
    End Sub


    ''' <summary>
    ''' Columns are declared by hand with auto-generation turned off. Each Name matches a
    ''' lstEmitidas column, so binding maps the data onto these captions, types and widths.
    ''' </summary>
    Private Sub ConfiguraGridOpIntracom()
        Dim colcfg As String
        Dim oCol As C1.Win.C1FlexGrid.Column
        With GrdResultados

            .BeginInit()
            .DataSource = Nothing

            ' activamos selección por fila
            .SelectionMode = SelectionModeEnum.Row
            ' No queremos que se general las columnas automaticamente a partir del datasource (si no la hacemos manualmente)
            .AutoGenerateColumns = False
            .Cols.Count = 0
            ' Leaves only the single fixed header row before the columns are defined.
            .Rows.Count = 1
            .Rows.Fixed = 1
            .ExtendLastCol = True
            .AllowSorting = AllowSortingEnum.SingleColumn
            .Rows(0).DataType = GetType(String)
            .AllowDragging = AllowDraggingEnum.None
            .AllowResizing = AllowResizingEnum.None
            ' para poder filtrar (se ha de hacer autofiltropost after load
            .AllowFiltering = True

            ' columnas fijas y de agrupacion

            colcfg = "id"
            oCol = .Cols.Add()
            oCol.Name = colcfg
            oCol.Caption = "id"
            oCol.Visible = False
            oCol.DataType = GetType(Integer)

            oCol = Nothing

            colcfg = "iop_id"
            oCol = .Cols.Add()
            oCol.Name = colcfg
            oCol.Caption = colcfg
            oCol.Visible = False
            oCol.DataType = GetType(Integer)

            oCol = Nothing


            colcfg = "iop_eminum"
            oCol = .Cols.Add()
            oCol.Name = colcfg
            oCol.Caption = "Nº factura"
            oCol.DataType = GetType(String)
            oCol.AllowFiltering = 0 ' Evitamos OOR
            oCol.WidthDisplay = 90

            oCol = Nothing

            colcfg = "iop_facdat"
            oCol = .Cols.Add()
            oCol.Name = colcfg
            oCol.Caption = "Fª factura"
            oCol.DataType = GetType(Date)
            oCol.AllowFiltering = 0 ' Evitamos OOR
            oCol.WidthDisplay = 90

            oCol = Nothing

            colcfg = "iop_recnif"
            oCol = .Cols.Add()
            oCol.Name = colcfg
            oCol.Caption = "Nif receptor"
            oCol.DataType = GetType(String)
            oCol.AllowFiltering = 0 ' Evitamos OOR
            oCol.WidthDisplay = 100

            oCol = Nothing


            colcfg = "iop_recnom"
            oCol = .Cols.Add()
            oCol.Name = colcfg
            oCol.Caption = "Nombre receptor"
            oCol.DataType = GetType(String)
            oCol.AllowFiltering = 0 ' Evitamos OOR
            oCol.WidthDisplay = 250

            oCol = Nothing

            colcfg = "aeatEstado"
            oCol = .Cols.Add()
            oCol.Name = colcfg
            oCol.Caption = "Estado AEAT"
            oCol.DataType = GetType(String)
            oCol.AllowFiltering = 0 ' Evitamos OOR
            oCol.WidthDisplay = 250

            oCol = Nothing

            colcfg = "aeatFechaPresentacion"
            oCol = .Cols.Add()
            oCol.Name = colcfg
            oCol.Caption = "Fecha present."
            oCol.DataType = GetType(Date)
            oCol.AllowFiltering = 0 ' Evitamos OOR
            oCol.WidthDisplay = 150

            oCol = Nothing

            colcfg = "aeatFechaUltimaModificacion"
            oCol = .Cols.Add()
            oCol.Name = colcfg
            oCol.Caption = "Fecha últ. modif."
            oCol.DataType = GetType(Date)
            oCol.AllowFiltering = 0 ' Evitamos OOR
            oCol.WidthDisplay = 150

            oCol = Nothing

            colcfg = "aeatErrorDescripcion"
            oCol = .Cols.Add()
            oCol.Name = colcfg
            oCol.Caption = "Error AEAT"
            oCol.DataType = GetType(String)
            oCol.AllowFiltering = 0 ' Evitamos OOR
            oCol.WidthDisplay = 250

            oCol = Nothing

            ' Binding after the columns are declared keeps the manual captions and types in place.
            .SetDataBinding(lstEmitidas, String.Empty, True)

            Dim loStyle As C1.Win.C1FlexGrid.CellStyle
            ' StyleInc copies Normal and changes only the text colour to red. Colorea applies it
            ' to rows that have an error.
            loStyle = .Styles.Add("StyleInc", .Styles("Normal"))
            loStyle.ForeColor = Color.Red
            loStyle = Nothing

            ' Sorts descending on grid column index 2, so adding or moving columns above shifts
            ' which column this sorts by.
            .Sort(SortFlags.Descending, 2)
            .EndInit()
            ' Hides column 0 once initialization has ended.
            .Cols(0).Visible = False

        End With

    End Sub

    Private Sub GrdResultados_AfterDataRefresh(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles GrdResultados.AfterDataRefresh
        ' Styles are set per grid row, so they are reapplied whenever the data is refreshed.
        Colorea()
    End Sub

    Private Sub GrdResultados_AfterSort(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles GrdResultados.AfterSort
        ' A sort moves data between row positions, so the red marks must be recomputed.
        Colorea()
    End Sub

    Private Sub Colorea()
        With GrdResultados
            ' Colorear los que se han tratado
            Dim liColersaObs As Integer = .Cols.IndexOf("aeatErrorDescripcion")
            For Each loRow As C1.Win.C1FlexGrid.Row In .Rows
                ' Index 0 is the fixed header row and is left unstyled.
                If loRow.SafeIndex > 0 Then
                    ' DBNull, an empty string or whitespace only (for example "  ", which trims to
                    ' empty) gives Normal. Any other text turns the row red.
                    If IsDBNull(loRow(liColersaObs)) OrElse _
                        String.IsNullOrEmpty(CType(loRow.Item(liColersaObs), String).TrimEnd) Then
                        loRow.Style = .Styles("Normal")
                    Else
                        loRow.Style = .Styles("StyleInc")
                    End If
                End If
            Next
        End With
    End Sub


    Private Sub BtOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOpen.Click
        ' Opens the edit form for the iop_id of the selected operation.
        P_App.M_App_DoForm("Inv_OpIntracomEdi", "", GetFacturaActiva.iop_id, "", "", "", "", "", "", "", "", "", "")
    End Sub

    Private Function GetFacturaActiva() As CyriNexClass.Facturas.OpIntracomunitaria
        With GrdResultados
            ' The bound row behind the grid selection gives iop_id, which is then matched in
            ' lstOpIntracom. This works because the sort only reorders grid rows, not the bound
            ' data.
            With CType(.Rows(.RowSel).DataSource, DataRowView)
                Dim li_op_id As Integer = .Item("iop_id")
                Return lstOpIntracom.Find(Function(x) x.iop_id = li_op_id)

            End With
        End With

    End Function

    Private Sub BtExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtExcel.Click
        Dim loGe As New TormeLio.ET_ControlsFunctions


        ' Exports the whole grid using the application's configured Excel save mode.
        loGe.M_ExportGrdToExcel(GrdResultados, P_App.P_ExcelSaveMode, "")

        loGe = Nothing

    End Sub

    Private Sub GrdResultados_DoubleClick(sender As Object, e As System.EventArgs) Handles GrdResultados.DoubleClick
        ' Goes through the button, and PerformClick does nothing while BtOpen is disabled, so
        ' double-clicking an empty grid opens nothing.
        BtOpen.PerformClick()
    End Sub
    Private Sub BtCsv_Click(sender As Object, e As EventArgs) Handles BtCsv.Click
        Dim op As New SaveFileDialog
        op.DefaultExt = "txt"
        op.Filter = "TXT (*.txt)|*.txt"
        If op.ShowDialog() = DialogResult.OK Then
            Try
                ' The first character separates columns and the second separates rows, so the
                ' output has semicolon-separated fields with one line per grid row.
                Me.GrdResultados.ClipSeparators = ";" + Chr(13)
                ' AsDisplayed writes the formatted visible content, and the file is encoded with
                ' the system default encoding.
                Me.GrdResultados.SaveGrid(op.FileName, C1.Win.C1FlexGrid.FileFormatEnum.TextCustom, C1.Win.C1FlexGrid.FileFlags.AsDisplayed, System.Text.Encoding.Default)
            Catch ex As Exception
                ' Any save failure is reported in a message box and the form stays open.
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        op = Nothing
    End Sub
End Class
