' Shows, before saving, the records an import has read: seven lists (issued and received invoices,
' collections, payments, cash collections, intra-community operations and insurance operations)
' taken from one of three interface objects on the parent form. Each list is copied into its own
' DataTable, mostly by reading the property whose name matches each column. Each table is bound to
' a FlexGrid on its own tab, where rows with incidences turn red. A selected row maps back to its
' source object through the hidden id in grid column 0. Buttons open a detail form, export to
' Excel, save through the parent, or close.
Imports C1.Win.C1FlexGrid
Imports BrisaNex
Imports TormeLio
Imports QuaneDex
Imports CyriNex.Facturas
Imports CyriNex.wHelper
Imports System.Reflection

Public Class Inx_Importa1

    ''' <summary>
    ''' Parent form, set in E_Load from P_ParentForm; it supplies the interface objects and the
    ''' radio control that picks one, and btSave_Click calls its M_Save.
    ''' </summary>
    Private oInxImporta0 As Inx_Importa0
    ''' <summary>
    ''' Labels for the "accion" column, chosen by GetTextoAccion from a record's P_StatusComm;
    ''' strDesconocido covers any value outside edF_Status.
    ''' </summary>
    Private Const strAlta As String = "Alta"
    Private Const strModificacion As String = "Modif"
    Private Const strBaja As String = "Baja"
    Private Const strNoEnviar As String = "No enviar"
    Private Const strDesconocido As String = "?"

    ''' <summary>
    ''' Each DataTable field below is the grid-bound copy of the List field that follows it; the
    ''' list keeps the source objects, which the M_Get...Activa functions search by id. lstEmitidas
    ''' and lstRecibidas hold DataTables despite their prefix.
    ''' </summary>
    Private lstEmitidas As DataTable
    ''' <summary>
    ''' Taken from the interface in E_Load; it stays Nothing when the chosen interface option is not
    ''' handled, and the matching loader then skips it.
    ''' </summary>
    Private lstFacturasEmitidas As List(Of CyriNexClass.Facturas.Emitida)
    Private lstRecibidas As DataTable
    Private lstFacturasRecibidas As List(Of CyriNexClass.Facturas.Recibida)
    Private dtCobros As DataTable
    Private lstCobros As List(Of CyriNexClass.Facturas.CobroEmitida)
    Private dtPagos As DataTable
    Private lstPagos As List(Of CyriNexClass.Facturas.PagoRecibida)
    Private dtCobrosMetalico As DataTable
    Private lstCobrosMetalico As List(Of CyriNexClass.Facturas.CobroMetalico)
    Private dtOpIntracom As DataTable
    Private lstOpIntracom As List(Of CyriNexClass.Facturas.OpIntracomunitaria)
    Private dtOpSeguro As DataTable
    Private lstOpSeguro As List(Of CyriNexClass.Facturas.OpSeguro)

    ''' <summary>
    ''' Reverses the lock E_Load puts on the main window: its menu and toolbar are enabled again
    ''' when this form closes.
    ''' </summary>
    Private Sub Inx_Importa1_E_FormClosed() Handles Me.E_FormClosed

        Me.Visible = False

        _WinMain.MenuStrip1.Enabled = True
        _WinMain.ToolStrip1.Enabled = True

    End Sub

    ''' <summary>
    ''' Runs in a fixed order: resolve the parent and its interface, copy the seven lists, build one
    ''' DataTable per list, then lock the main window. Each Cargar... call only builds a table for a
    ''' list that is non-null and non-empty, so a tab whose list is empty keeps its designer caption
    ''' and gets no table.
    ''' </summary>
    Private Sub Inx_Importa1_E_Load() Handles Me.E_Load


        ' para la import
        oInxImporta0 = CType(Me.P_ParentForm, Inx_Importa0)
        Dim Interfaz As CyriNexClass.Interfaces.InxFacturas

        ' P_CurrentValue starts at 1: the values 1, 2 and 3 pick the three interface objects held
        ' by the parent. Any other value shows a message and leaves Interfaz as Nothing, so every
        ' list field stays unset and all seven tabs remain empty.
        Select Case oInxImporta0.RdoInterfaz.P_CurrentValue

            Case 1
                Interfaz = oInxImporta0.oVelvovex

            Case 2
                Interfaz = oInxImporta0.oAeat

            Case 3
                Interfaz = oInxImporta0.oCsv

            Case Else
                MessageBox.Show("Interfaz no implementado en Inx_Importa1_E_Load")
                Interfaz = Nothing

        End Select

        ' The field names do not all match the interface's: the cobros come from
        ' lstCobrosEmitidas, the pagos from lstPagosRecibidas, the intra-community operations from
        ' lstFacturasIntracom and the insurance operations from lstOperacionSeguro.
        If Not Interfaz Is Nothing Then
            lstFacturasEmitidas = Interfaz.lstFacturasEmitidas
            lstFacturasRecibidas = Interfaz.lstFacturasRecibidas
            lstCobros = Interfaz.lstCobrosEmitidas
            lstPagos = Interfaz.lstPagosRecibidas
            lstCobrosMetalico = Interfaz.lstCobrosMetalico
            lstOpIntracom = Interfaz.lstFacturasIntracom
            lstOpSeguro = Interfaz.lstOperacionSeguro
        End If

        CargarCursorFacturasEmitidas()
        CargarCursorFacturasRecibidas()
        CargarCursorCobrosEmitidas()
        CargarCursorPagosRecibidas()
        CargarCursorCobrosMetalico()
        CargarCursorOpIntracom()
        CargarCursorOpSeguros()

        ' The main window's menu and toolbar stay disabled until the E_FormClosed handler enables
        ' them again. With the control box removed, BtCancel and btSave are the visible ways to
        ' close, and TopMost keeps this form above the locked main window.
        _WinMain.MenuStrip1.Enabled = False
        _WinMain.ToolStrip1.Enabled = False

        Me.ControlBox = False
        Me.TopMost = True

        ' P_Text is indexed from zero while P_CurrentValue starts at 1, hence the minus one. With
        ' option 2 selected, P_Text(1) is appended to the title after a space.
        Me.Text &= Space(1) & oInxImporta0.RdoInterfaz.P_Text(oInxImporta0.RdoInterfaz.P_CurrentValue - 1)

    End Sub

    ''' <summary>
    ''' Builds the seven grid layouts and binds each one to its DataTable field. SetDataBinding
    ''' takes the table object held in the field when it runs, so the grids show data only if the
    ''' tables were built by the loaders in E_Load beforehand.
    ''' </summary>
    Private Sub Inx_Importa1_E_SetUp() Handles Me.E_SetUp

        ' grids
        ConfiguraGridEmitidas()
        ConfiguraGridRecibidas()
        ConfiguraGridCobrosEmitidas()
        ConfiguraGridPagos()
        ConfiguraGridCobrosMetalico()
        ConfiguraGridOpIntracom()
        ConfiguraGridOpSeguro()

        ' The tab frame is enabled only after every grid has been configured.
        ET_C_PageFrame1.Enabled = True

        ' hay un error del en M_Maximize que no puedo corregir ahora
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        M_Maximize()
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog

    End Sub

    ''' <summary>
    ''' Turns the Byte status held in P_StatusComm into the short text of the "accion" column.
    ''' Example: 11 matches edF_Status.Actualizar and gives "Modif", 9 gives "No enviar", and 0 or
    ''' 13 fall to Case Else and give "?".
    ''' </summary>
    Private Function GetTextoAccion(ByVal nStatus As Byte) As String

        Select Case nStatus

            Case edF_Status.Alta
                Return strAlta

            Case edF_Status.Actualizar
                Return strModificacion

            Case edF_Status.Baja
                Return strBaja

            Case edF_Status.NoEnviar
                Return strNoEnviar

            Case Else
                Return strDesconocido

        End Select

    End Function

#Region "Facturas emitidas"

    ''' <summary>
    ''' Builds the empty schema of the issued-invoice table, disposing any earlier table first.
    ''' Column 0 is the id that M_GetFacturaEmitidaActiva reads back. Every name other than accion,
    ''' factura_tipo and clave_operacion must equal a public property of the Emitida type, because
    ''' CargarCursorFacturasEmitidas fills those columns by reflection.
    ''' </summary>
    Private Sub CreaCursorFacturasEmitidas()

        If Not lstEmitidas Is Nothing Then
            lstEmitidas.Dispose()
        End If

        lstEmitidas = New DataTable("TMP_EMITIDAS")
        lstEmitidas.Columns.Add("ife_id", GetType(Integer))
        lstEmitidas.Columns.Add("accion", GetType(String))
        lstEmitidas.Columns.Add("ife_eminum", GetType(String))
        lstEmitidas.Columns.Add("ife_facdat", GetType(DateTime))
        lstEmitidas.Columns.Add("factura_tipo", GetType(String))
        lstEmitidas.Columns.Add("clave_operacion", GetType(String))
        lstEmitidas.Columns.Add("ife_factot", GetType(Decimal))
        lstEmitidas.Columns.Add("ife_recnif", GetType(String))
        lstEmitidas.Columns.Add("ife_recnom", GetType(String))
        lstEmitidas.Columns.Add("P_Incidencias", GetType(String))

        ' The table joins P_Data, the same data set that the collection and payment loaders pass
        ' to M_CargaDatosAdicionales.
        P_Data.Tables.Add(lstEmitidas)

    End Sub

    ''' <summary>
    ''' Fills the issued-invoice table from lstFacturasEmitidas, one DataRow per object, and puts
    ''' the count in the tab caption. Nothing happens for a null or empty list, so the table is not
    ''' created then. Example: 1234 invoices give "Facturas emitidas (1.234)" or "(1,234)",
    ''' depending on the culture's N0 group separator.
    ''' </summary>
    Private Sub CargarCursorFacturasEmitidas()

        If Not lstFacturasEmitidas Is Nothing AndAlso lstFacturasEmitidas.Count > 0 Then

            C1DockingTabPage1.CaptionText = "Facturas emitidas" & Space(1) & "(" & lstFacturasEmitidas.Count.ToString("N0") & ")"
            C1DockingTabPage1.Text = C1DockingTabPage1.CaptionText

            ' The property lookup uses the runtime type of the first element for every row, so all
            ' elements must share that type; each property is looked up again for every cell.
            Dim tipo As Type = lstFacturasEmitidas(0).GetType
            Dim px As PropertyInfo
            Dim nIncidencias As Integer

            ' The With block gives access to the main window's code lists, P_SysTipoEmit and
            ' P_SysTipoOp, which turn invoice codes into display texts.
            With _WinMain

                CreaCursorFacturasEmitidas()
                ' The incidence column's index is looked up once, because its position is the same
                ' for every row.
                nIncidencias = lstEmitidas.Columns.IndexOf("P_Incidencias")

                For Each rowObj As CyriNexClass.Facturas.Emitida In lstFacturasEmitidas

                    Dim row As DataRow = lstEmitidas.NewRow

                    ' Walks the table's own columns, so the schema from CreaCursorFacturasEmitidas
                    ' decides what is copied: three columns are computed and each of the others is
                    ' read from the object property with the same name.
                    For n As Integer = 0 To lstEmitidas.Columns.Count - 1

                        Select Case lstEmitidas.Columns(n).ColumnName

                            ' Continue For only moves to the next column; the other computed cases
                            ' reach the same point by leaving the Select.
                            Case "accion"
                                row("accion") = GetTextoAccion(rowObj.P_StatusComm)
                                Continue For

                            Case "factura_tipo"
                                ' Display text for the invoice type code ife_stf_id, looked up in
                                ' the main window's list.
                                row("factura_tipo") = .P_SysTipoEmit.M_GetText(rowObj.ife_stf_id)

                            Case "clave_operacion"
                                ' Only the first operation key, ife_sto_1, is shown in the grid.
                                row("clave_operacion") = .P_SysTipoOp.M_GetText(rowObj.ife_sto_1)

                            Case Else
                                ' GetProperty returns Nothing for a column with no matching public
                                ' property, so a new column must either match a property name
                                ' exactly or get its own Case.
                                px = tipo.GetProperty(lstEmitidas.Columns(n).ColumnName)
                                row(n) = px.GetValue(rowObj, BindingFlags.GetProperty, Nothing, Nothing, Nothing)

                        End Select

                    Next

                    ' Runs after all columns are filled, so it works on the P_Incidencias value
                    ' just copied; for example "Falta NIF" and "Importe 0" on two lines become
                    ' "Falta NIF Importe 0".
                    If Not String.IsNullOrEmpty(row(nIncidencias)) Then
                        ' reemplazamos los 'retornos' para que no provoquen saltos de linea
                        row(nIncidencias) = CStr(row(nIncidencias)).Replace(Environment.NewLine, Space(1))
                    End If


                    ' A row is added only after every cell is set, so the bound grid never sees a
                    ' half-filled row.
                    lstEmitidas.Rows.Add(row)

                Next

            End With

        End If

    End Sub

    ''' <summary>
    ''' Builds the issued-invoice grid by hand. AutoGenerateColumns is off, so only the columns
    ''' added here appear, and each binds to the table column with the same Name. The order of the
    ''' Cols.Add calls sets the display index that the Sort call and M_GetFacturaEmitidaActiva rely
    ''' on.
    ''' </summary>
    Private Sub ConfiguraGridEmitidas()

        Dim strCol As String

        With GrdFacturasEmitidas

            .BeginInit()

            ' Clearing the source, the columns and the rows first leaves exactly one fixed header
            ' row before the new columns are added.
            .DataSource = Nothing
            .SelectionMode = SelectionModeEnum.Row
            .AutoGenerateColumns = False
            .Cols.Count = 0
            .Rows.Count = 1
            .Rows.Fixed = 1
            .ExtendLastCol = True
            .AllowSorting = AllowSortingEnum.Free
            .Rows(0).DataType = GetType(String)
            .AllowFiltering = True ' activar el filtro

            ' columnas
            strCol = "ife_id"

            ' Column 0 carries the record id. It is hidden but must stay first, because
            ' M_GetFacturaEmitidaActiva reads cell 0 of the selected row.
            With .Cols.Add()
                .Name = strCol
                .Caption = strCol
                .Visible = False
                .DataType = GetType(Integer)
                .Visible = False
            End With

            strCol = "accion"

            ' A narrow column is enough for the short labels from GetTextoAccion, such as "Alta"
            ' or "Modif".
            With .Cols.Add()
                .Name = strCol
                .Caption = "Acción"
                .DataType = GetType(String)
                .WidthDisplay = 40
            End With

            strCol = "ife_eminum"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nº factura"
                .DataType = GetType(String)
                .WidthDisplay = 150
            End With

            strCol = "ife_facdat"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Fª factura"
                .DataType = GetType(DateTime)
                .WidthDisplay = 90
            End With

            strCol = "factura_tipo"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Tipo factura"
                .DataType = GetType(String)
                .WidthDisplay = 150
            End With

            strCol = "clave_operacion"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Clave operación"
                .DataType = GetType(String)
                .WidthDisplay = 150
            End With

            strCol = "ife_factot"

            ' N2 shows amounts with two decimals and group separators: 1234.5 appears as 1,234.50
            ' or 1.234,50 depending on the culture.
            With .Cols.Add()
                .Name = strCol
                .Caption = "Importe total"
                .DataType = GetType(Decimal)
                .Format = "N2"
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 110
            End With

            strCol = "ife_recnif"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nif receptor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 90
            End With

            strCol = "ife_recnom"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nombre receptor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 250
            End With

            strCol = "P_Incidencias"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Incidencias"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 250
            End With

            ' The grid binds to the table object held in lstEmitidas at this moment and stays on
            ' it, so CargarCursorFacturasEmitidas must have built the table before this call for
            ' any rows to show.
            .SetDataBinding(lstEmitidas, "", True)

            ' StyleInc is a copy of the Normal style with red text; ColoreaEmitidas switches each
            ' row between the two by name.
            Dim style As CellStyle = .Styles.Add("StyleInc", .Styles("Normal"))
            style.ForeColor = Color.Red

            ' The initial order is ascending on display column 2, which here is ife_eminum (0 is
            ' the id, 1 the accion and 2 the invoice number).
            .Sort(SortFlags.Ascending, 2)

            .EndInit()

            ' ocultamos columnas
            .Cols(0).Visible = False

        End With

    End Sub

    ''' <summary>
    ''' A data refresh and a user sort can both change which record sits in each grid row, so the
    ''' row colours are recomputed after either.
    ''' </summary>
    Private Sub GrdFacturasEmitidas_AfterDataRefresh(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles GrdFacturasEmitidas.AfterDataRefresh
        ColoreaEmitidas()
    End Sub

    Private Sub GrdFacturasEmitidas_AfterSort(sender As Object, e As SortColEventArgs) Handles GrdFacturasEmitidas.AfterSort
        ColoreaEmitidas()
    End Sub


    ''' <summary>
    ''' Marks issued-invoice rows that have incidences in red. SafeIndex 0 is the header row and is
    ''' skipped. A cell counts as empty when it is Nothing, DBNull or only whitespace, so "  " keeps
    ''' the Normal style while "Falta NIF" turns red. The column is found by name, so moving it in
    ''' ConfiguraGridEmitidas needs no change here.
    ''' </summary>
    Private Sub ColoreaEmitidas()

        Dim nIncidencias As Integer
        Dim row As Row

        With GrdFacturasEmitidas

            nIncidencias = .Cols.IndexOf("P_Incidencias")

            For Each row In .Rows

                If row.SafeIndex > 0 Then

                    If row(nIncidencias) Is Nothing OrElse IsDBNull(row(nIncidencias)) OrElse String.IsNullOrEmpty(CStr(row(nIncidencias)).TrimEnd) Then
                        row.Style = .Styles("Normal")
                    Else
                        row.Style = .Styles("StyleInc")
                    End If

                End If

            Next

        End With
    End Sub

    ''' <summary>
    ''' Returns the object behind the selected row. It reads the hidden id from cell 0 of row RowSel
    ''' and finds the first list item with that ife_id, or Nothing when none matches. Because it
    ''' matches by id and not by position, the result stays correct after sorting or filtering.
    ''' </summary>
    Public Function M_GetFacturaEmitidaActiva() As CyriNexClass.Facturas.Emitida
        Return lstFacturasEmitidas.Find(Function(x) x.ife_id = CInt(GrdFacturasEmitidas.Rows(GrdFacturasEmitidas.RowSel)(0)))
    End Function

    ''' <summary>
    ''' A double-click on a row does the same as the Open button, which picks its target form from
    ''' the active tab.
    ''' </summary>
    Private Sub GrdFacturasEmitidas_DoubleClick(sender As Object, e As EventArgs) Handles GrdFacturasEmitidas.DoubleClick

        ' emulamos el click del botón
        BtOpen.PerformClick()

    End Sub

#End Region

#Region "Facturas Recibidas"

    ''' <summary>
    ''' Same layout as the issued-invoice table but with received-invoice names, plus ifr_faccuo,
    ''' the deductible amount. Names other than accion, factura_tipo and clave_operacion must match
    ''' properties of the Recibida type.
    ''' </summary>
    Private Sub CreaCursorFacturasRecibidas()

        If Not lstRecibidas Is Nothing Then
            lstRecibidas.Dispose()
        End If

        lstRecibidas = New DataTable("TMP_RECIBIDAS")
        lstRecibidas.Columns.Add("ifr_id", GetType(Integer))
        lstRecibidas.Columns.Add("accion", GetType(String))
        lstRecibidas.Columns.Add("ifr_eminum", GetType(String))
        lstRecibidas.Columns.Add("ifr_facdat", GetType(DateTime))
        lstRecibidas.Columns.Add("factura_tipo", GetType(String))
        lstRecibidas.Columns.Add("clave_operacion", GetType(String))
        lstRecibidas.Columns.Add("ifr_factot", GetType(Decimal))
        lstRecibidas.Columns.Add("ifr_faccuo", GetType(Decimal))
        lstRecibidas.Columns.Add("ifr_eminif", GetType(String))
        lstRecibidas.Columns.Add("ifr_eminom", GetType(String))
        lstRecibidas.Columns.Add("P_Incidencias", GetType(String))

        P_Data.Tables.Add(lstRecibidas)

    End Sub

    ''' <summary>
    ''' Mirrors CargarCursorFacturasEmitidas for received invoices. The type and key texts come from
    ''' P_SysTipoReci and P_SysTipoOpRe, using ifr_stc_id and ifr_stp_1, and the other columns are
    ''' filled by reflection on the first item's type. A null or empty list leaves both the tab and
    ''' the table untouched.
    ''' </summary>
    Private Sub CargarCursorFacturasRecibidas()

        If Not lstFacturasRecibidas Is Nothing AndAlso lstFacturasRecibidas.Count > 0 Then

            C1DockingTabPage2.CaptionText = "Facturas recibidas" & Space(1) & "(" & lstFacturasRecibidas.Count.ToString("N0") & ")"
            C1DockingTabPage2.Text = C1DockingTabPage2.CaptionText

            Dim tipo As Type = lstFacturasRecibidas(0).GetType
            Dim px As PropertyInfo
            Dim nIncidencias As Integer


            With _WinMain

                CreaCursorFacturasRecibidas()
                nIncidencias = lstRecibidas.Columns.IndexOf("P_Incidencias")

                For Each rowObj As CyriNexClass.Facturas.Recibida In lstFacturasRecibidas

                    Dim row As DataRow = lstRecibidas.NewRow

                    For n As Integer = 0 To lstRecibidas.Columns.Count - 1

                        Select Case lstRecibidas.Columns(n).ColumnName

                            Case "accion"
                                row("accion") = GetTextoAccion(rowObj.P_StatusComm)
                                Continue For

                            Case "factura_tipo"
                                row("factura_tipo") = .P_SysTipoReci.M_GetText(rowObj.ifr_stc_id)

                            Case "clave_operacion"
                                row("clave_operacion") = .P_SysTipoOpRe.M_GetText(rowObj.ifr_stp_1)

                            Case Else
                                px = tipo.GetProperty(lstRecibidas.Columns(n).ColumnName)
                                row(n) = px.GetValue(rowObj, BindingFlags.GetProperty, Nothing, Nothing, Nothing)

                        End Select


                    Next

                    ' Done after the column loop, so the cleaned text is the P_Incidencias value
                    ' just copied from the object.
                    If Not String.IsNullOrEmpty(row(nIncidencias)) Then
                        ' reemplazamos los 'retornos' para que no provoquen saltos de linea
                        row(nIncidencias) = CStr(row(nIncidencias)).Replace(Environment.NewLine, Space(1))
                    End If

                    lstRecibidas.Rows.Add(row)

                Next

            End With

        End If

    End Sub

    ''' <summary>
    ''' Mirrors ConfiguraGridEmitidas. Here the date column shows ifr_facdat under the caption "Fª
    ''' registro", and an extra two-decimal column shows ifr_faccuo.
    ''' </summary>
    Private Sub ConfiguraGridRecibidas()

        Dim strCol As String

        With GrdFacturasRecibidas

            .BeginInit()

            .DataSource = Nothing
            .SelectionMode = SelectionModeEnum.Row
            .AutoGenerateColumns = False
            .Cols.Count = 0
            .Rows.Count = 1
            .Rows.Fixed = 1
            .ExtendLastCol = True
            .AllowSorting = AllowSortingEnum.Free
            .Rows(0).DataType = GetType(String)
            .AllowFiltering = True ' activar el filtro

            ' columnas
            strCol = "ifr_id"

            With .Cols.Add()
                .Name = strCol
                .Caption = strCol
                .Visible = False
                .DataType = GetType(Integer)
                .Visible = False
            End With

            strCol = "accion"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Acción"
                .DataType = GetType(String)
                .WidthDisplay = 40
            End With

            strCol = "ifr_eminum"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nº factura"
                .DataType = GetType(String)
                .WidthDisplay = 150
            End With

            strCol = "ifr_facdat"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Fª registro"
                .DataType = GetType(DateTime)
                .WidthDisplay = 90
            End With

            strCol = "factura_tipo"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Tipo factura"
                .DataType = GetType(String)
                .WidthDisplay = 150
            End With

            strCol = "clave_operacion"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Clave operación"
                .DataType = GetType(String)
                .WidthDisplay = 150
            End With

            strCol = "ifr_factot"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Importe total"
                .DataType = GetType(Decimal)
                .Format = "N2"
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 110
            End With

            strCol = "ifr_faccuo"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Cuota decucible"
                .DataType = GetType(Decimal)
                .Format = "N2"
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 110
            End With

            strCol = "ifr_eminif"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nif emisor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 90
            End With

            strCol = "ifr_eminom"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nombre emisor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 250
            End With

            strCol = "P_Incidencias"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Incidencias"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 250
            End With

            .SetDataBinding(lstRecibidas, "", True)

            Dim style As CellStyle = .Styles.Add("StyleInc", .Styles("Normal"))
            style.ForeColor = Color.Red

            ' Ascending on display column 2, ifr_eminum, the invoice number.
            .Sort(SortFlags.Ascending, 2)

            .EndInit()

            ' ocultamos columnas
            .Cols(0).Visible = False

        End With


    End Sub

    Private Sub GrdFacturasRecibidas_AfterDataRefresh(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles GrdFacturasRecibidas.AfterDataRefresh
        ColoreaRecibidas()
    End Sub

    Private Sub GrdFacturasRecibidas_AfterSort(sender As Object, e As SortColEventArgs) Handles GrdFacturasRecibidas.AfterSort
        ColoreaRecibidas()
    End Sub


    ''' <summary>
    ''' Same rule as ColoreaEmitidas: the header row is skipped, an incidence that is Nothing,
    ''' DBNull or blank gives Normal, and any other text gives StyleInc.
    ''' </summary>
    Private Sub ColoreaRecibidas()

        Dim nIncidencias As Integer
        Dim row As Row

        With GrdFacturasRecibidas

            nIncidencias = .Cols.IndexOf("P_Incidencias")

            For Each row In .Rows

                If row.SafeIndex > 0 Then

                    If row(nIncidencias) Is Nothing OrElse IsDBNull(row(nIncidencias)) OrElse String.IsNullOrEmpty(CStr(row(nIncidencias)).TrimEnd) Then
                        row.Style = .Styles("Normal")
                    Else
                        row.Style = .Styles("StyleInc")
                    End If

                End If

            Next

        End With
    End Sub

    ''' <summary>
    ''' Same id lookup as for issued invoices: ifr_id is matched against cell 0 of the selected row,
    ''' with Nothing when no item matches.
    ''' </summary>
    Public Function M_GetFacturaRecibidaActiva() As CyriNexClass.Facturas.Recibida
        Return lstFacturasRecibidas.Find(Function(x) x.ifr_id = CInt(GrdFacturasRecibidas.Rows(GrdFacturasRecibidas.RowSel)(0)))
    End Function

    Private Sub GrdFacturasRecibidas_DoubleClick(sender As Object, e As EventArgs) Handles GrdFacturasRecibidas.DoubleClick

        ' emulamos el click del botón
        BtOpen.PerformClick()

    End Sub

#End Region

#Region "Cobros"

    ''' <summary>
    ''' Schema for collections on issued invoices. Only ice_id, ice_total, ice_datope and
    ''' P_Incidencias are read from the CobroEmitida object itself. The ife_ columns and
    ''' factura_tipo come from the invoice it links to.
    ''' </summary>
    Private Sub CreaCursorCobrosEmitidas()

        If Not dtCobros Is Nothing Then
            dtCobros.Dispose()
        End If

        dtCobros = New DataTable("TMP_COBROSEMITIDAS")
        dtCobros.Columns.Add("ice_id", GetType(Integer))
        dtCobros.Columns.Add("accion", GetType(String))
        dtCobros.Columns.Add("ice_total", GetType(Decimal))
        dtCobros.Columns.Add("ice_datope", GetType(DateTime))
        dtCobros.Columns.Add("ife_eminum", GetType(String))
        dtCobros.Columns.Add("ife_facdat", GetType(DateTime))
        dtCobros.Columns.Add("factura_tipo", GetType(String))
        dtCobros.Columns.Add("ife_factot", GetType(Decimal))
        dtCobros.Columns.Add("ife_recnif", GetType(String))
        dtCobros.Columns.Add("ife_recnom", GetType(String))
        dtCobros.Columns.Add("P_Incidencias", GetType(String))

    End Sub

    ''' <summary>
    ''' Builds one row per collection. When the linked invoice lacks its issuer name, that invoice
    ''' is completed first. As with the invoices, the caption and the table change only when the
    ''' list has items.
    ''' </summary>
    Private Sub CargarCursorCobrosEmitidas()

        If Not lstCobros Is Nothing AndAlso lstCobros.Count > 0 Then

            Dim tipo As Type = lstCobros(0).GetType
            Dim px As PropertyInfo

            With _WinMain

                C1DockingTabPage3.CaptionText = "Cobros" & Space(1) & "(" & lstCobros.Count.ToString("N0") & ")"
                C1DockingTabPage3.Text = C1DockingTabPage3.CaptionText

                CreaCursorCobrosEmitidas()

                For Each rowObj As CyriNexClass.Facturas.CobroEmitida In lstCobros

                    Dim row As DataRow = dtCobros.NewRow

                    ' datos adicionales
                    If String.IsNullOrEmpty(rowObj.P_FacturaEmitida.ife_eminom) Then
                        rowObj.P_FacturaEmitida.M_CargaDatosAdicionales(P_Data)
                    End If

                    ' Each case that copies an invoice field ends with Continue For, so the
                    ' reflection branch handles only the columns that belong to the CobroEmitida
                    ' type.
                    For n As Integer = 0 To dtCobros.Columns.Count - 1

                        Select Case dtCobros.Columns(n).ColumnName

                            Case "accion"
                                row("accion") = GetTextoAccion(rowObj.P_StatusComm)
                                Continue For

                            Case "ife_eminum"
                                row(n) = rowObj.P_FacturaEmitida.ife_eminum
                                Continue For

                            Case "ife_facdat"
                                row(n) = rowObj.P_FacturaEmitida.ife_facdat
                                Continue For

                            Case "factura_tipo"
                                ' The type text uses the linked invoice's ife_stf_id and the same
                                ' list as the issued-invoice tab, so both tabs show the same
                                ' wording.
                                row("factura_tipo") = .P_SysTipoEmit.M_GetText(rowObj.P_FacturaEmitida.ife_stf_id)
                                Continue For

                            Case "ife_factot"
                                row(n) = rowObj.P_FacturaEmitida.ife_factot
                                Continue For

                            Case "ife_recnif"
                                row(n) = rowObj.P_FacturaEmitida.ife_recnif
                                Continue For

                            Case "ife_recnom"
                                row(n) = rowObj.P_FacturaEmitida.ife_recnom
                                Continue For

                            Case "ife_eminif"
                                row(n) = rowObj.P_FacturaEmitida.ife_eminif
                                Continue For

                            Case "ife_eminom"
                                row(n) = rowObj.P_FacturaEmitida.ife_eminom
                                Continue For

                            Case Else
                                px = tipo.GetProperty(dtCobros.Columns(n).ColumnName)
                                row(n) = px.GetValue(rowObj, BindingFlags.GetProperty, Nothing, Nothing, Nothing)

                        End Select

                    Next

                    dtCobros.Rows.Add(row)

                Next

            End With

        End If

    End Sub

#End Region

#Region "Grid Cobros"

    ''' <summary>
    ''' Grid for collections. Unlike the invoice grids, it turns off dragging and resizing. It shows
    ''' the collection date before the amount, although the table holds them the other way round,
    ''' because the display order comes from the order of the Cols.Add calls.
    ''' </summary>
    Private Sub ConfiguraGridCobrosEmitidas()

        Dim strCol As String

        With GrdCobrosEmitidas

            .BeginInit()

            .DataSource = Nothing
            .SelectionMode = SelectionModeEnum.Row
            .AutoGenerateColumns = False
            .Cols.Count = 0
            .Rows.Count = 1
            .Rows.Fixed = 1
            .ExtendLastCol = True
            .AllowSorting = AllowSortingEnum.Free
            .Rows(0).DataType = GetType(String)

            .AllowDragging = AllowDraggingEnum.None
            .AllowResizing = AllowResizingEnum.None

            .AllowFiltering = True ' activar el filtro

            ' columnas
            strCol = "ice_id"

            With .Cols.Add()
                .Name = strCol
                .Caption = strCol
                .Visible = False
                .DataType = GetType(Integer)
            End With

            strCol = "accion"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Acción"
                .DataType = GetType(String)
                .WidthDisplay = 40
            End With

            strCol = "ice_datope"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Fª cobro"
                .DataType = GetType(DateTime)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 90
            End With

            strCol = "ice_total"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Imp. cobro"
                .DataType = GetType(Decimal)
                .Format = "N2"
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 90
            End With

            strCol = "ife_eminum"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nº factura"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 90
            End With

            strCol = "ife_facdat"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Fª factura"
                .DataType = GetType(DateTime)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 90
            End With

            strCol = "ife_factot"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Importe total"
                .DataType = GetType(Decimal)
                .Format = "N2"
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 110
            End With

            strCol = "ife_recnif"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nif receptor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 100
            End With

            strCol = "ife_recnom"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nombre receptor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 250
            End With

            strCol = "P_Incidencias"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Incidencias"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 250
            End With

            .SetDataBinding(dtCobros, "", True)

            Dim style As CellStyle = .Styles.Add("StyleInc", .Styles("Normal"))
            style.ForeColor = Color.Red

            ' Descending on display column 2, ice_datope, so the most recent collections come
            ' first.
            .Sort(SortFlags.Descending, 2)

            .EndInit()


            ' ocultamos columnas
            .Cols(0).Visible = False

        End With


    End Sub

    Private Sub GrdCobrosEmitidas_AfterDataRefresh(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles GrdCobrosEmitidas.AfterDataRefresh
        ColoreaCobrosEmitidas()
    End Sub

    Private Sub GrdCobrosEmitidas_AfterSort(sender As Object, e As SortColEventArgs) Handles GrdCobrosEmitidas.AfterSort
        ColoreaCobrosEmitidas()
    End Sub

    ''' <summary>
    ''' Same colouring rule: the header is skipped, a DBNull or blank incidence gives Normal, and
    ''' any other text gives StyleInc.
    ''' </summary>
    Private Sub ColoreaCobrosEmitidas()

        Dim nIncidencias As Integer
        Dim row As Row

        With GrdCobrosEmitidas

            nIncidencias = .Cols.IndexOf("P_Incidencias")

            For Each row In .Rows

                If row.SafeIndex > 0 Then

                    If IsDBNull(row(nIncidencias)) OrElse String.IsNullOrEmpty(CStr(row(nIncidencias)).TrimEnd) Then
                        row.Style = .Styles("Normal")
                    Else
                        row.Style = .Styles("StyleInc")
                    End If

                End If

            Next

        End With
    End Sub

    ''' <summary>
    ''' Returns the CobroEmitida whose ice_id equals the hidden id in the selected row, or Nothing
    ''' when no item matches.
    ''' </summary>
    Public Function M_GetCobroEmitidaActiva() As CyriNexClass.Facturas.CobroEmitida
        Return lstCobros.Find(Function(x) x.ice_id = CInt(GrdCobrosEmitidas.Rows(GrdCobrosEmitidas.RowSel)(0)))
    End Function

    Private Sub GrdCobrosEmitidas_DoubleClick(sender As Object, e As EventArgs) Handles GrdCobrosEmitidas.DoubleClick

        ' emulamos el click del botón
        BtOpen.PerformClick()

    End Sub


#End Region

#Region "Pagos"
    ''' <summary>
    ''' Schema for payments on received invoices. Like the collections table, it mixes fields of the
    ''' payment (icr_) with fields of its linked invoice (ifr_). The invoice date column here is
    ''' ifr_facdex, not ifr_facdat.
    ''' </summary>
    Private Sub CreaCursorPagosRecibidas()

        If Not dtPagos Is Nothing Then
            dtPagos.Dispose()
        End If

        dtPagos = New DataTable("TMP_PAGOSRECIBIDAS")
        dtPagos.Columns.Add("icr_id", GetType(Integer))
        dtPagos.Columns.Add("accion", GetType(String))
        dtPagos.Columns.Add("icr_datope", GetType(DateTime))
        dtPagos.Columns.Add("icr_total", GetType(Decimal))
        dtPagos.Columns.Add("ifr_eminum", GetType(String))
        dtPagos.Columns.Add("ifr_facdex", GetType(DateTime))
        dtPagos.Columns.Add("factura_tipo", GetType(String))
        dtPagos.Columns.Add("ifr_factot", GetType(Decimal))
        dtPagos.Columns.Add("ifr_eminif", GetType(String))
        dtPagos.Columns.Add("ifr_eminom", GetType(String))
        dtPagos.Columns.Add("P_Incidencias", GetType(String))

    End Sub

    ''' <summary>
    ''' Mirrors CargarCursorCobrosEmitidas for payments. The linked P_FacturaRecibida is completed
    ''' through M_CargaDatosAdicionales when ifr_eminom is empty, and its fields then fill the ifr_
    ''' columns. Reflection on the PagoRecibida type fills icr_id, icr_datope, icr_total and
    ''' P_Incidencias.
    ''' </summary>
    Private Sub CargarCursorPagosRecibidas()

        If Not lstPagos Is Nothing AndAlso lstPagos.Count > 0 Then

            Dim tipo As Type = lstPagos(0).GetType
            Dim px As PropertyInfo

            With _WinMain

                C1DockingTabPage4.CaptionText = "Pagos" & Space(1) & "(" & lstPagos.Count.ToString("N0") & ")"
                C1DockingTabPage4.Text = C1DockingTabPage4.CaptionText

                CreaCursorPagosRecibidas()

                For Each rowObj As CyriNexClass.Facturas.PagoRecibida In lstPagos

                    Dim row As DataRow = dtPagos.NewRow


                    ' datos adicionales
                    If String.IsNullOrEmpty(rowObj.P_FacturaRecibida.ifr_eminom) Then
                        rowObj.P_FacturaRecibida.M_CargaDatosAdicionales(P_Data)
                    End If

                    For n As Integer = 0 To dtPagos.Columns.Count - 1

                        Select Case dtPagos.Columns(n).ColumnName

                            Case "accion"
                                row("accion") = GetTextoAccion(rowObj.P_StatusComm)
                                Continue For

                            Case "ifr_eminum"
                                row(n) = rowObj.P_FacturaRecibida.ifr_eminum
                                Continue For

                            Case "ifr_facdex"
                                row(n) = rowObj.P_FacturaRecibida.ifr_facdex
                                Continue For

                            Case "factura_tipo"
                                ' Uses the received-invoice type list, P_SysTipoReci, with the
                                ' linked invoice's ifr_stc_id.
                                row("factura_tipo") = .P_SysTipoReci.M_GetText(rowObj.P_FacturaRecibida.ifr_stc_id)
                                Continue For

                            Case "ifr_factot"
                                row(n) = rowObj.P_FacturaRecibida.ifr_factot
                                Continue For

                            Case "ifr_eminif"
                                row(n) = rowObj.P_FacturaRecibida.ifr_eminif
                                Continue For

                            Case "ifr_eminom"
                                row(n) = rowObj.P_FacturaRecibida.ifr_eminom
                                Continue For

                            Case Else
                                px = tipo.GetProperty(dtPagos.Columns(n).ColumnName)
                                row(n) = px.GetValue(rowObj, BindingFlags.GetProperty, Nothing, Nothing, Nothing)

                        End Select

                    Next

                    dtPagos.Rows.Add(row)

                Next

            End With

        End If

    End Sub

#End Region

#Region "Grid pagos"

    ''' <summary>
    ''' Same setup as the collections grid, with the payment date and amount first and the issuer's
    ''' NIF and name in place of the receiver's.
    ''' </summary>
    Private Sub ConfiguraGridPagos()

        Dim strCol As String

        With GrdPagosRecibidas

            .BeginInit()

            .DataSource = Nothing
            .SelectionMode = SelectionModeEnum.Row
            .AutoGenerateColumns = False
            .Cols.Count = 0
            .Rows.Count = 1
            .Rows.Fixed = 1
            .ExtendLastCol = True
            .AllowSorting = AllowSortingEnum.Free
            .Rows(0).DataType = GetType(String)
            .AllowDragging = AllowDraggingEnum.None
            .AllowResizing = AllowResizingEnum.None
            .AllowFiltering = True ' activar el filtro

            ' columnas
            strCol = "icr_id"

            With .Cols.Add()
                .Name = strCol
                .Caption = strCol
                .Visible = False
                .DataType = GetType(Integer)
            End With

            strCol = "accion"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Acción"
                .DataType = GetType(String)
                .WidthDisplay = 40
            End With

            strCol = "icr_datope"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Fª pago"
                .DataType = GetType(DateTime)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 90
            End With

            strCol = "icr_total"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Imp. pago"
                .DataType = GetType(Decimal)
                .Format = "N2"
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 110
            End With

            strCol = "ifr_eminum"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nº factura"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 90
            End With

            strCol = "ifr_facdex"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Fª factura"
                .DataType = GetType(DateTime)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 90
            End With

            strCol = "ifr_factot"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Importe total"
                .DataType = GetType(Decimal)
                .Format = "N2"
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 110
            End With

            strCol = "ifr_eminif"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nif emisor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 100
            End With

            strCol = "ifr_eminom"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nombre emisor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 250
            End With

            strCol = "P_Incidencias"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Incidencias"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 250
            End With

            .SetDataBinding(dtPagos, "", True)

            Dim style As CellStyle = .Styles.Add("StyleInc", .Styles("Normal"))
            style.ForeColor = Color.Red

            ' Descending on display column 2, icr_datope, so the newest payment comes first.
            .Sort(SortFlags.Descending, 2)

            .EndInit()

            ' ocultamos columnas
            .Cols(0).Visible = False

        End With

    End Sub

    Private Sub GrdPagosRecibidas_AfterDataRefresh(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles GrdPagosRecibidas.AfterDataRefresh
        ColoreaPagosRecibidas()
    End Sub

    Private Sub GrdPagosRecibidas_AfterSort(sender As Object, e As SortColEventArgs) Handles GrdPagosRecibidas.AfterSort
        ColoreaPagosRecibidas()
    End Sub

    ''' <summary>
    ''' Same colouring rule as the other grids: the header is skipped, a DBNull or blank incidence
    ''' stays Normal, and any other text turns red.
    ''' </summary>
    Private Sub ColoreaPagosRecibidas()

        Dim nIncidencias As Integer
        Dim row As Row

        With GrdPagosRecibidas

            nIncidencias = .Cols.IndexOf("P_Incidencias")

            For Each row In .Rows

                If row.SafeIndex > 0 Then

                    If IsDBNull(row(nIncidencias)) OrElse String.IsNullOrEmpty(CStr(row(nIncidencias)).TrimEnd) Then
                        row.Style = .Styles("Normal")
                    Else
                        row.Style = .Styles("StyleInc")
                    End If

                End If

            Next

        End With
    End Sub

    ''' <summary>
    ''' Looks up the PagoRecibida whose icr_id equals hidden cell 0 of the selected row, or returns
    ''' Nothing when none matches.
    ''' </summary>
    Public Function M_GetPagoRecibidaActiva() As CyriNexClass.Facturas.PagoRecibida
        Return lstPagos.Find(Function(x) x.icr_id = CInt(GrdPagosRecibidas.Rows(GrdPagosRecibidas.RowSel)(0)))
    End Function

    Private Sub GrdPagosRecibidas_DoubleClick(sender As Object, e As EventArgs) Handles GrdPagosRecibidas.DoubleClick

        ' emulamos el click del botón
        BtOpen.PerformClick()

    End Sub

#End Region

#Region "COBROS EN METALICO"
    ''' <summary>
    ''' Schema for cash collections. Apart from accion, every column is filled by reflection, so
    ''' each name must be a public property of CobroMetalico. icm_year is typed Short to match the
    ''' grid's Ejercicio column.
    ''' </summary>
    Private Sub CreaCursorCobrosMetalico()

        If Not dtCobrosMetalico Is Nothing Then
            dtCobrosMetalico.Dispose()
        End If

        dtCobrosMetalico = New DataTable("TMP_COBROSMETALICO")
        dtCobrosMetalico.Columns.Add("icm_id", GetType(Integer))
        dtCobrosMetalico.Columns.Add("accion", GetType(String))
        dtCobrosMetalico.Columns.Add("icm_eminif", GetType(String))
        dtCobrosMetalico.Columns.Add("icm_eminum", GetType(String))
        dtCobrosMetalico.Columns.Add("icm_year", GetType(Short))
        dtCobrosMetalico.Columns.Add("icm_factot", GetType(Decimal))
        dtCobrosMetalico.Columns.Add("icm_recnif", GetType(String))
        dtCobrosMetalico.Columns.Add("icm_recnom", GetType(String))
        dtCobrosMetalico.Columns.Add("P_Incidencias", GetType(String))

    End Sub

    ''' <summary>
    ''' The simplest loader: only accion is computed, no extra invoice data are loaded, and the
    ''' incidence text is copied as it is.
    ''' </summary>
    Private Sub CargarCursorCobrosMetalico()

        If Not lstCobrosMetalico Is Nothing AndAlso lstCobrosMetalico.Count > 0 Then

            Dim tipo As Type = lstCobrosMetalico(0).GetType
            Dim px As PropertyInfo

            With _WinMain

                C1DockingTabPage5.CaptionText = "Cobros en Metálico" & Space(1) & "(" & lstCobrosMetalico.Count.ToString("N0") & ")"
                C1DockingTabPage5.Text = C1DockingTabPage5.CaptionText

                CreaCursorCobrosMetalico()

                For Each rowObj As CyriNexClass.Facturas.CobroMetalico In lstCobrosMetalico

                    Dim row As DataRow = dtCobrosMetalico.NewRow

                    For n As Integer = 0 To dtCobrosMetalico.Columns.Count - 1

                        Select Case dtCobrosMetalico.Columns(n).ColumnName

                            Case "accion"
                                row("accion") = GetTextoAccion(rowObj.P_StatusComm)
                                Continue For

                            Case Else
                                px = tipo.GetProperty(dtCobrosMetalico.Columns(n).ColumnName)
                                row(n) = px.GetValue(rowObj, BindingFlags.GetProperty, Nothing, Nothing, Nothing)

                        End Select

                    Next

                    dtCobrosMetalico.Rows.Add(row)

                Next

            End With

        End If

    End Sub
#End Region

#Region "Grid de Cobro en metalico"
    ''' <summary>
    ''' Builds the cash-collection grid. icm_eminum is in the table but has no grid column, so with
    ''' AutoGenerateColumns off it is not displayed. The "Imp. cobro" column shows icm_factot with
    ''' two decimals.
    ''' </summary>
    Private Sub ConfiguraGridCobrosMetalico()

        Dim strCol As String

        With GrdMetalico

            .BeginInit()

            .DataSource = Nothing
            .SelectionMode = SelectionModeEnum.Row
            .AutoGenerateColumns = False
            .Cols.Count = 0
            .Rows.Count = 1
            .Rows.Fixed = 1
            .ExtendLastCol = True
            .AllowSorting = AllowSortingEnum.Free
            .Rows(0).DataType = GetType(String)
            .AllowDragging = AllowDraggingEnum.None
            .AllowResizing = AllowResizingEnum.None
            .AllowFiltering = True ' activar el filtro

            ' columnas
            strCol = "icm_id"

            With .Cols.Add()
                .Name = strCol
                .Caption = strCol
                .Visible = False
                .DataType = GetType(Integer)
            End With

            strCol = "accion"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Acción"
                .DataType = GetType(String)
                .WidthDisplay = 40
            End With

            strCol = "icm_eminif"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nif Emisor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 90
            End With

            strCol = "icm_year"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Ejercicio"
                .DataType = GetType(Short)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 70
            End With

            strCol = "icm_factot"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Imp. cobro"
                .DataType = GetType(Decimal)
                .Format = "N2"
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 90
            End With

            strCol = "icm_recnif"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nif receptor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 100
            End With

            strCol = "icm_recnom"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nombre receptor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 250
            End With

            strCol = "P_Incidencias"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Incidencias"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 250
            End With

            .SetDataBinding(dtCobrosMetalico, "", True)

            Dim style As CellStyle = .Styles.Add("StyleInc", .Styles("Normal"))
            style.ForeColor = Color.Red

            ' Descending on display column 2, which here is icm_eminif, the issuer's NIF.
            .Sort(SortFlags.Descending, 2)

            .EndInit()

            ' ocultamos columnas
            .Cols(0).Visible = False

        End With


    End Sub

    Private Sub GrdMetalico_AfterDataRefresh(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles GrdMetalico.AfterDataRefresh
        ColoreaCobrosMetalico()
    End Sub

    Private Sub GrdMetalico_AfterSort(sender As Object, e As SortColEventArgs) Handles GrdMetalico.AfterSort
        ColoreaCobrosMetalico()
    End Sub

    ''' <summary>
    ''' Applies the same incidence rule and colours as the other grids.
    ''' </summary>
    Private Sub ColoreaCobrosMetalico()

        Dim nIncidencias As Integer
        Dim row As Row

        With GrdMetalico

            nIncidencias = .Cols.IndexOf("P_Incidencias")

            For Each row In .Rows

                If row.SafeIndex > 0 Then

                    If IsDBNull(row(nIncidencias)) OrElse String.IsNullOrEmpty(CStr(row(nIncidencias)).TrimEnd) Then
                        row.Style = .Styles("Normal")
                    Else
                        row.Style = .Styles("StyleInc")
                    End If

                End If

            Next

        End With

    End Sub
    ''' <summary>
    ''' Finds the CobroMetalico whose icm_id equals cell 0 of the selected row, or returns Nothing
    ''' if none does.
    ''' </summary>
    Public Function M_GetCobroMetalicoActiva() As CyriNexClass.Facturas.CobroMetalico
        Return lstCobrosMetalico.Find(Function(x) x.icm_id = CInt(GrdMetalico.Rows(GrdMetalico.RowSel)(0)))
    End Function

    Private Sub GrdMetalico_DoubleClick(sender As Object, e As EventArgs) Handles GrdMetalico.DoubleClick

        ' emulamos el click del botón
        BtOpen.PerformClick()

    End Sub

#End Region

#Region "OPERACIONES INTRACOMUNITARIAS"

    ''' <summary>
    ''' Fills the intra-community table, with every column other than accion filled by reflection.
    ''' The four aeat columns added in CreaCursorOpIntracom must therefore also exist as properties
    ''' of OpIntracomunitaria.
    ''' </summary>
    Private Sub CargarCursorOpIntracom()

        If Not lstOpIntracom Is Nothing AndAlso lstOpIntracom.Count > 0 Then

            Dim tipo As Type = lstOpIntracom(0).GetType
            Dim px As PropertyInfo

            With _WinMain

                C1DockingTabPage6.CaptionText = "Op. Intracomunitarias" & Space(1) & "(" & lstOpIntracom.Count.ToString("N0") & ")"
                C1DockingTabPage6.Text = C1DockingTabPage6.CaptionText

                CreaCursorOpIntracom()

                For Each rowObj As CyriNexClass.Facturas.OpIntracomunitaria In lstOpIntracom

                    Dim row As DataRow = dtOpIntracom.NewRow

                    For n As Integer = 0 To dtOpIntracom.Columns.Count - 1

                        Select Case dtOpIntracom.Columns(n).ColumnName

                            Case "accion"
                                row("accion") = GetTextoAccion(rowObj.P_StatusComm)
                                Continue For

                            Case Else
                                px = tipo.GetProperty(dtOpIntracom.Columns(n).ColumnName)
                                row(n) = px.GetValue(rowObj, BindingFlags.GetProperty, Nothing, Nothing, Nothing)

                        End Select

                    Next

                    dtOpIntracom.Rows.Add(row)

                Next

            End With

        End If

    End Sub

    ''' <summary>
    ''' Grid for intra-community operations. It has no Acción column, so display column 2 is
    ''' iop_recnif, and the table's four aeat columns are not shown.
    ''' </summary>
    Private Sub ConfiguraGridOpIntracom()

        Dim strCol As String

        With GrdOpIntracom

            .BeginInit()

            .DataSource = Nothing
            .SelectionMode = SelectionModeEnum.Row
            .AutoGenerateColumns = False
            .Cols.Count = 0
            .Rows.Count = 1
            .Rows.Fixed = 1
            .ExtendLastCol = True
            .AllowSorting = AllowSortingEnum.Free
            .Rows(0).DataType = GetType(String)
            .AllowFiltering = True ' activar el filtro

            ' columnas
            strCol = "iop_id"

            With .Cols.Add()
                .Name = strCol
                .Caption = strCol
                .Visible = False
                .DataType = GetType(Integer)
            End With

            strCol = "iop_facdat"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Fª inicio"
                .DataType = GetType(DateTime)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 90
            End With

            strCol = "iop_recnif"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nif receptor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 110
            End With

            strCol = "iop_recnom"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nombre receptor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 250
            End With

            strCol = "iop_descri"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Descripcion de los bienes"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 200
            End With

            strCol = "iop_docs"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Facturas y documentos"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 150
            End With

            strCol = "iop_eminif"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nif emisor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 100
            End With

            strCol = "iop_eminom"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nombre emisor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 250
            End With

            strCol = "iop_eminum"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Número de factura"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 150
            End With

            strCol = "P_Incidencias"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Incidencias"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 250
            End With

            .SetDataBinding(dtOpIntracom, "", True)

            Dim style As CellStyle = .Styles.Add("StyleInc", .Styles("Normal"))
            style.ForeColor = Color.Red

            ' Descending on iop_recnif, the third displayed column.
            .Sort(SortFlags.Descending, 2)

            .EndInit()

            ' ocultamos columnas
            .Cols(0).Visible = False

        End With

    End Sub


    ''' <summary>
    ''' The columns are the iop_ fields of the operation, four aeat fields holding a state, two
    ''' dates and an error text, and P_Incidencias. This table has no accion column.
    ''' </summary>
    Private Sub CreaCursorOpIntracom()

        If Not dtOpIntracom Is Nothing Then
            dtOpIntracom.Dispose()
        End If

        dtOpIntracom = New DataTable("TMP_OPINTRACOM")

        dtOpIntracom.Columns.Add("iop_id", GetType(Integer))
        dtOpIntracom.Columns.Add("iop_facdat", GetType(DateTime))
        dtOpIntracom.Columns.Add("iop_recnif", GetType(String))
        dtOpIntracom.Columns.Add("iop_recnom", GetType(String))
        dtOpIntracom.Columns.Add("iop_descri", GetType(String))
        dtOpIntracom.Columns.Add("iop_docs", GetType(String))
        dtOpIntracom.Columns.Add("iop_eminif", GetType(String))
        dtOpIntracom.Columns.Add("iop_eminom", GetType(String))
        dtOpIntracom.Columns.Add("iop_eminum", GetType(String))

        dtOpIntracom.Columns.Add("aeatEstado", GetType(String))
        dtOpIntracom.Columns.Add("aeatFechaPresentacion", GetType(DateTime))
        dtOpIntracom.Columns.Add("aeatFechaUltimaModificacion", GetType(DateTime))
        dtOpIntracom.Columns.Add("aeatErrorDescripcion", GetType(String))

        dtOpIntracom.Columns.Add("P_Incidencias", GetType(String))

    End Sub

    Private Sub GrdOpIntracom_AfterDataRefresh(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles GrdOpIntracom.AfterDataRefresh
        ColoreaOpIntracom()
    End Sub

    Private Sub GrdOpIntracom_AfterSort(sender As Object, e As SortColEventArgs) Handles GrdOpIntracom.AfterSort
        ColoreaOpIntracom()
    End Sub

    ''' <summary>
    ''' Applies the same incidence colouring as the other grids.
    ''' </summary>
    Private Sub ColoreaOpIntracom()

        Dim nIncidencias As Integer
        Dim row As Row

        With GrdOpIntracom

            nIncidencias = .Cols.IndexOf("P_Incidencias")

            For Each row In .Rows

                If row.SafeIndex > 0 Then

                    If IsDBNull(row(nIncidencias)) OrElse String.IsNullOrEmpty(CStr(row(nIncidencias)).TrimEnd) Then
                        row.Style = .Styles("Normal")
                    Else
                        row.Style = .Styles("StyleInc")
                    End If

                End If

            Next

        End With
    End Sub

    ''' <summary>
    ''' Finds the OpIntracomunitaria whose iop_id equals cell 0 of the selected row, or returns
    ''' Nothing if none does.
    ''' </summary>
    Public Function M_GetOpIntracomActiva() As CyriNexClass.Facturas.OpIntracomunitaria
        Return lstOpIntracom.Find(Function(x) x.iop_id = CInt(GrdOpIntracom.Rows(GrdOpIntracom.RowSel)(0)))
    End Function

    Private Sub GrdOpIntracom_DoubleClick(sender As Object, e As EventArgs) Handles GrdOpIntracom.DoubleClick

        ' emulamos el click del botón
        BtOpen.PerformClick()

    End Sub

#End Region

#Region "Op. Seguros"

    ''' <summary>
    ''' Schema for insurance operations. Like the two invoice tables, it is registered in P_Data.
    ''' </summary>
    Private Sub CreaCursorOpSeguros()

        If Not dtOpSeguro Is Nothing Then
            dtOpSeguro.Dispose()
        End If

        dtOpSeguro = New DataTable("TMP_OPSEGUROS")

        dtOpSeguro.Columns.Add("ios_id", GetType(Integer))
        dtOpSeguro.Columns.Add("accion", GetType(String))
        dtOpSeguro.Columns.Add("ios_recnif", GetType(String))
        dtOpSeguro.Columns.Add("ios_recnom", GetType(String))
        dtOpSeguro.Columns.Add("ios_year", GetType(Short))
        dtOpSeguro.Columns.Add("ios_factot", GetType(Decimal))

        dtOpSeguro.Columns.Add("P_Incidencias", GetType(String))

        P_Data.Tables.Add(dtOpSeguro)

    End Sub

    ''' <summary>
    ''' Mirrors the invoice loaders: the caption shows the count, accion comes from GetTextoAccion,
    ''' and the rest comes from reflection on the OpSeguro type. Line breaks in the incidences are
    ''' replaced by spaces once the row is filled.
    ''' </summary>
    Private Sub CargarCursorOpSeguros()

        If Not lstOpSeguro Is Nothing AndAlso lstOpSeguro.Count > 0 Then

            C1DockingTabPage7.CaptionText = "Op. Seguros" & Space(1) & "(" & lstOpSeguro.Count.ToString("N0") & ")"
            C1DockingTabPage7.Text = C1DockingTabPage7.CaptionText

            Dim tipo As Type = lstOpSeguro(0).GetType
            Dim px As PropertyInfo
            Dim nIncidencias As Integer

            With _WinMain

                CreaCursorOpSeguros()
                nIncidencias = dtOpSeguro.Columns.IndexOf("P_Incidencias")

                For Each rowObj As CyriNexClass.Facturas.OpSeguro In lstOpSeguro

                    Dim row As DataRow = dtOpSeguro.NewRow

                    For n As Integer = 0 To dtOpSeguro.Columns.Count - 1

                        Select Case dtOpSeguro.Columns(n).ColumnName

                            ' There is no Continue For here; the Select simply ends and the loop
                            ' goes on, with the same result as in the other loaders.
                            Case "accion"
                                row("accion") = GetTextoAccion(rowObj.P_StatusComm)

                            Case Else
                                px = tipo.GetProperty(dtOpSeguro.Columns(n).ColumnName)
                                row(n) = px.GetValue(rowObj, BindingFlags.GetProperty, Nothing, Nothing, Nothing)

                        End Select

                    Next

                    If Not String.IsNullOrEmpty(row(nIncidencias)) Then
                        ' reemplazamos los 'retornos' para que no provoquen saltos de linea
                        row(nIncidencias) = CStr(row(nIncidencias)).Replace(Environment.NewLine, Space(1))
                    End If

                    dtOpSeguro.Rows.Add(row)

                Next

            End With

        End If

    End Sub

    ''' <summary>
    ''' Grid for insurance operations, showing the receiver's NIF and name, the fiscal year as a
    ''' Short and the total with two decimals.
    ''' </summary>
    Private Sub ConfiguraGridOpSeguro()

        Dim strCol As String

        With GrdOpSeguros

            .BeginInit()

            .DataSource = Nothing
            .SelectionMode = SelectionModeEnum.Row
            .AutoGenerateColumns = False
            .Cols.Count = 0
            .Rows.Count = 1
            .Rows.Fixed = 1
            .ExtendLastCol = True
            .AllowSorting = AllowSortingEnum.Free
            .Rows(0).DataType = GetType(String)
            .AllowFiltering = True ' activar el filtro

            ' columnas
            strCol = "ios_id"

            With .Cols.Add()
                .Name = strCol
                .Caption = strCol
                .Visible = False
                .DataType = GetType(Integer)
            End With

            strCol = "accion"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Acción"
                .DataType = GetType(String)
                .WidthDisplay = 40
            End With

            strCol = "ios_recnif"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nif receptor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 110
            End With

            strCol = "ios_recnom"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Nombre receptor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 250
            End With

            strCol = "ios_year"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Ejercicio"
                .DataType = GetType(Short)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 50
            End With

            strCol = "ios_factot"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Total"
                .DataType = GetType(Decimal)
                .AllowFiltering = AllowFiltering.Default
                .Format = "N2"
                .WidthDisplay = 80
            End With

            strCol = "P_Incidencias"

            With .Cols.Add()
                .Name = strCol
                .Caption = "Incidencias"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 250
            End With

            ' String.Empty as the data member works like the "" used by the other grids: the table
            ' itself is the bound list.
            .SetDataBinding(dtOpSeguro, String.Empty, True)

            Dim style As CellStyle = .Styles.Add("StyleInc", .Styles("Normal"))
            style.ForeColor = Color.Red

            ' Descending on display column 2, ios_recnif.
            .Sort(SortFlags.Descending, 2)

            .EndInit()

            ' ocultamos columnas
            .Cols(0).Visible = False

        End With

    End Sub

    Private Sub GrdOpSeguros_AfterDataRefresh(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles GrdOpSeguros.AfterDataRefresh
        ColoreaOpSeguros()
    End Sub

    Private Sub GrdOpSeguros_AfterSort(sender As Object, e As SortColEventArgs) Handles GrdOpSeguros.AfterSort
        ColoreaOpSeguros()
    End Sub

    ''' <summary>
    ''' Applies the same incidence colouring as the other grids.
    ''' </summary>
    Private Sub ColoreaOpSeguros()

        Dim nIncidencias As Integer
        Dim row As Row

        With GrdOpSeguros

            nIncidencias = .Cols.IndexOf("P_Incidencias")

            For Each row In .Rows

                If row.SafeIndex > 0 Then

                    If IsDBNull(row(nIncidencias)) OrElse String.IsNullOrEmpty(CStr(row(nIncidencias)).TrimEnd) Then
                        row.Style = .Styles("Normal")
                    Else
                        row.Style = .Styles("StyleInc")
                    End If

                End If

            Next

        End With

    End Sub

    ''' <summary>
    ''' Finds the OpSeguro whose ios_id equals cell 0 of the selected row, or returns Nothing if
    ''' none does.
    ''' </summary>
    Public Function M_GetOpSegurosActiva() As CyriNexClass.Facturas.OpSeguro
        Return lstOpSeguro.Find(Function(x) x.ios_id = CInt(GrdOpSeguros.Rows(GrdOpSeguros.RowSel)(0)))
    End Function

    Private Sub GrdOpSeguros_DoubleClick(sender As Object, e As EventArgs) Handles GrdOpSeguros.DoubleClick

        ' emulamos el click del botón
        BtOpen.PerformClick()

    End Sub

#End Region

    ''' <summary>
    ''' Closes without saving; the parent's M_Save is called only from btSave.
    ''' </summary>
    Private Sub BtCancel_Click(sender As Object, e As EventArgs) Handles BtCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Chooses the detail form by tab index 0 to 3. Each form opens only when its grid has at least
    ''' one data row; Rows.Count includes the header, so a count of 1 means the grid is empty. Tabs
    ''' 4 to 6 match no case, so Open and double-click do nothing there.
    ''' </summary>
    Private Sub BtOpen_Click(sender As Object, e As EventArgs) Handles BtOpen.Click

        Select Case ET_C_PageFrame1.SelectedIndex

            Case 0

                ' Only the form name differs between the cases; the other arguments are empty
                ' strings and P_DBId.
                If GrdFacturasEmitidas.Rows.Count > 1 Then
                    ' pasamos los id's de los elementos 'origenOrigen1','origenOrigen2' para obtener su ficha
                    P_App.M_App_DoModalForm("Inx_ImportaEmitida", String.Empty, P_DBId, "", "", "", "", "", "", "", "", "", "")
                End If

            Case 1

                If GrdFacturasRecibidas.Rows.Count > 1 Then
                    ' pasamos los id's de los elementos 'origenOrigen1','origenOrigen2' para obtener su ficha
                    P_App.M_App_DoModalForm("Inx_ImportaRecibida", String.Empty, P_DBId, "", "", "", "", "", "", "", "", "", "")
                End If

            Case 2

                If GrdCobrosEmitidas.Rows.Count > 1 Then
                    ' pasamos los id's de los elementos 'origenOrigen1','origenOrigen2' para obtener su ficha
                    P_App.M_App_DoModalForm("Inx_ImportaCobro", String.Empty, P_DBId, "", "", "", "", "", "", "", "", "", "")
                End If

            Case 3
                If GrdPagosRecibidas.Rows.Count > 1 Then
                    'pasamos los id's de los elementos 'origenOrigen1','origenOrigen2' para obtener su ficha
                    P_App.M_App_DoModalForm("Inx_ImportaPago", String.Empty, P_DBId, "", "", "", "", "", "", "", "", "", "")
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Exports the grid that matches the selected tab, indexes 0 to 6 in tab order; any other index
    ''' exports nothing. The export uses the application's P_ExcelSaveMode.
    ''' </summary>
    Private Sub BtExcel_Click(sender As Object, e As EventArgs) Handles BtExcel.Click

        Dim grd As C1.Win.C1FlexGrid.C1FlexGrid

        Select Case ET_C_PageFrame1.SelectedIndex
            Case 0
                grd = GrdFacturasEmitidas
            Case 1
                grd = GrdFacturasRecibidas
            Case 2
                grd = GrdCobrosEmitidas
            Case 3
                grd = GrdPagosRecibidas
            Case 4
                grd = GrdMetalico
            Case 5
                grd = GrdOpIntracom
            Case 6
                grd = GrdOpSeguros
            Case Else
                grd = Nothing
        End Select

        If Not grd Is Nothing Then
            Dim oCtlFun As New ET_ControlsFunctions
            oCtlFun.M_ExportGrdToExcel(grd, P_App.P_ExcelSaveMode, "")
            oCtlFun = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Saving is left to the parent form, which holds the interface data shown here; this form
    ''' closes right after M_Save returns.
    ''' </summary>
    Private Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.Click
        oInxImporta0.M_Save()
        Me.Close()
    End Sub

End Class

Namespace wHelper

    ''' <summary>
    ''' Action that the import leaves on a record, its P_StatusComm: the Inv_Comm part it will get
    ''' (ifm_001001, Sys_Tab2 1001).
    ''' </summary>
    Public Enum edF_Status As Byte
        ''' <summary>
        ''' GetTextoAccion labels each value: 9 "No enviar", 10 "Alta", 11 "Modif", 12 "Baja". A
        ''' status outside 9 to 12 shows as "?".
        ''' </summary>
        NoEnviar = 9
        Alta = 10
        Actualizar = 11
        Baja = 12
    End Enum

End Namespace
