' Shows the insurance operations of the parent Com_Envio form in a read-only grid that can be
' filtered, sorted and exported. On setup the code builds an empty DataTable, fills it from one of
' two lists on the parent's oComm, and then binds the grid to that table. The value of P_DBId
' decides which records are shown: 800 keeps the whole list, while 80, 81 and 82 keep only the
' items whose P_StatusComm is Simulate, Update or Delete. Rows that carry an error description are
' painted red. Such a row can be opened in another form, or the grid can be saved as Excel or
' semicolon-separated text.
Imports C1.Win.C1FlexGrid
Imports System.Reflection
Imports TormeLio
Imports CyriNexClass

Public Class Com_EnvioSeguros
    Inherits QuaneDex.ET_F_BaseClass

    Private dtSeguros As DataTable
    ''' <summary>
    ''' Holds the response text of the send data for cases 80 to 82 when that data exists, and is
    ''' left empty for case 800 and when records come from P_lstOpSeguros.
    ''' </summary>
    Private XmlResponse As String
    Private oComEnvio As Com_Envio
    ''' <summary>
    ''' The filtered operations behind the grid; GetOpSeguroActiva looks up the selected row's
    ''' ios_id here.
    ''' </summary>
    Private lstSeguros As List(Of Facturas.OpSeguro)

    Private Sub Com_EnvioOpSeguros_E_Load() Handles Me.E_Load
        ' CargarCursorOpSeguros reads oComEnvio.oComm, so this assignment must have run before
        ' setup loads the data.
        oComEnvio = P_ParentForm
    End Sub

    Private Sub Com_EnvioOpSeguros_E_SetUp() Handles Me.E_SetUp
        ' Open stays disabled until CargarCursorOpSeguros finds at least one operation.
        BtOpen.Enabled = False
        BtExcel.Enabled = True
        BtCsv.Enabled = True
        ' The order matters: the load step may replace dtSeguros with a new table, and the grid
        ' setup binds whichever table exists last.
        CreaCursorOpSeguros()
        CargarCursorOpSeguros()
        ConfiguraGridOpSeguros()
        Me.FormBorderStyle = FormBorderStyle.Sizable
    End Sub

    Private Sub CreaCursorOpSeguros()

        ' Disposes any earlier table so that repeated calls rebuild it from scratch.
        If Not (dtSeguros Is Nothing) Then
            dtSeguros.Dispose()
        End If
        dtSeguros = New DataTable("TMP_OPSEGUROS")
        ' Every column after id must have the same name as a public property of the list's element
        ' type, because the load loop copies values by reflection using the column name.
        dtSeguros.Columns.Add("id", GetType(Integer))
        dtSeguros.Columns.Add("ios_id", GetType(Integer))
        dtSeguros.Columns.Add("ios_year", GetType(Integer))
        dtSeguros.Columns.Add("ios_factot", GetType(Decimal))
        dtSeguros.Columns.Add("ios_recnif", GetType(String))
        dtSeguros.Columns.Add("ios_recnom", GetType(String))
        dtSeguros.Columns.Add("aeatEstado", GetType(String))
        dtSeguros.Columns.Add("aeatFechaPresentacion", GetType(Date))
        dtSeguros.Columns.Add("aeatFechaUltimaModificacion", GetType(Date))
        dtSeguros.Columns.Add("aeatErrorDescripcion", GetType(String))
    End Sub

    Private Sub CargarCursorOpSeguros()
        'reset de las op seleccionadas
        lstSeguros = Nothing
        ' There are two sources. P_ParamsOpSeguro is used when it is set; otherwise the code falls
        ' back to P_lstOpSeguros.
        If Not (oComEnvio.oComm.P_ParamsOpSeguro Is Nothing) Then
            'llegan aqui a traves de la fase F
            'si no tenemos seleccionadas recargamos
            Select Case Me.P_DBId
                Case 800
                    XmlResponse = String.Empty
                    'todos con estado OK
                    lstSeguros = oComEnvio.oComm.P_ParamsOpSeguro.lstOpSeguro

                Case 80
                    ' In cases 80 to 82, P_ParamsOpSeguro must really be an Aeat.ETAeat.Params, or
                    ' DirectCast throws.
                    If Not (DirectCast(oComEnvio.oComm.P_ParamsOpSeguro, Aeat.ETAeat.Params).DatosEnvioAlta Is Nothing) Then
                        XmlResponse = DirectCast(oComEnvio.oComm.P_ParamsOpSeguro, Aeat.ETAeat.Params).DatosEnvioAlta.XmlResponse
                    End If
                    'todos con estado OK y comunicacion OK
                    If Not (oComEnvio.oComm.P_ParamsOpSeguro.lstOpSeguro Is Nothing) Then
                        ' FindAll returns a new list, which may be empty. In that case the grid
                        ' stays empty and Open stays disabled.
                        lstSeguros = oComEnvio.oComm.P_ParamsOpSeguro.lstOpSeguro.FindAll(Function(x) x.P_StatusComm = EnumClass.Comm.StatusComm.Simulate)
                    End If

                Case 81
                    If Not (DirectCast(oComEnvio.oComm.P_ParamsOpSeguro, Aeat.ETAeat.Params).DatosEnvioModif Is Nothing) Then
                        XmlResponse = DirectCast(oComEnvio.oComm.P_ParamsOpSeguro, Aeat.ETAeat.Params).DatosEnvioModif.XmlResponse
                    End If
                    'todos con estado OK y comunicacion OK
                    If Not (oComEnvio.oComm.P_ParamsOpSeguro.lstOpSeguro Is Nothing) Then
                        lstSeguros = oComEnvio.oComm.P_ParamsOpSeguro.lstOpSeguro.FindAll(Function(x) x.P_StatusComm = EnumClass.Comm.StatusComm.Update)
                    End If

                Case 82
                    If Not (DirectCast(oComEnvio.oComm.P_ParamsOpSeguro, Aeat.ETAeat.Params).DatosEnvioBaja Is Nothing) Then
                        XmlResponse = DirectCast(oComEnvio.oComm.P_ParamsOpSeguro, Aeat.ETAeat.Params).DatosEnvioBaja.XmlResponse
                    End If
                    'todos con estado OK y comunicacion OK
                    If Not (oComEnvio.oComm.P_ParamsOpSeguro.lstOpSeguro Is Nothing) Then
                        lstSeguros = oComEnvio.oComm.P_ParamsOpSeguro.lstOpSeguro.FindAll(Function(x) x.P_StatusComm = EnumClass.Comm.StatusComm.Delete)
                    End If
            End Select

        Else
            ' The fallback source has no send data, so no response text is kept.
            XmlResponse = String.Empty
            If Not (oComEnvio.oComm.P_lstOpSeguros Is Nothing) Then
                'en list estan todos los seleccionados
                Select Case Me.P_DBId
                    Case 800
                        'todos con estado OK
                        lstSeguros = oComEnvio.oComm.P_lstOpSeguros

                    Case 80
                        'todos con estado OK y comunicacion OK
                        lstSeguros = oComEnvio.oComm.P_lstOpSeguros.FindAll(Function(x) x.P_StatusComm = EnumClass.Comm.StatusComm.Simulate)

                    Case 81
                        'todos con estado OK y comunicacion OK
                        lstSeguros = oComEnvio.oComm.P_lstOpSeguros.FindAll(Function(x) x.P_StatusComm = EnumClass.Comm.StatusComm.Update)

                    Case 82
                        'todos con estado OK y comunicacion OK
                        lstSeguros = oComEnvio.oComm.P_lstOpSeguros.FindAll(Function(x) x.P_StatusComm = EnumClass.Comm.StatusComm.Delete)

                End Select

                ' Loading only happens when the first selected item still has the Source status.
                ' Only items with P_IfmId of 0 call M_Load, so items that are already loaded are
                ' not reloaded.
                If lstSeguros.Count > 0 AndAlso lstSeguros(0).P_StatusComm = EnumClass.Comm.StatusComm.Source Then
                    'cargamos lss propiedades de cada factura ojo solo las que esten con estado ok
                    P_App.M_BarMessage("Cargando datos de op. seguros...")
                    For Each ln As Facturas.OpSeguro In lstSeguros
                        'cargamos las alineas con la op. de seguro
                        If ln.P_IfmId = 0 Then ln.M_Load()
                    Next
                    ' Clears the status bar message after loading.
                    P_App.M_BarMessage(String.Empty)
                End If
            End If
        End If

        If (Not (lstSeguros Is Nothing)) AndAlso (lstSeguros.Count > 0) Then
            Dim tipoListaElements As Type = lstSeguros(0).GetType
            Dim oProperties As PropertyInfo
            Dim WIN As _WinMain = _WinMain
            BtOpen.Enabled = True

            ' Rebuilds an empty table so that rows from an earlier load are not kept.
            CreaCursorOpSeguros()
            For Each fra As Facturas.OpSeguro In lstSeguros
                Dim row As DataRow = dtSeguros.NewRow
                ' A running number based on the rows already added, so the first row gets 1 and
                ' the third gets 3.
                row("id") = CInt(dtSeguros.Rows.Count + 1)
                ' Starts at column 1 to skip id. If a column has no matching property, GetProperty
                ' returns Nothing and GetValue throws.
                For i As Integer = 1 To dtSeguros.Columns.Count - 1
                    Dim strCol As String
                    strCol = dtSeguros.Columns(i).ColumnName
                    oProperties = tipoListaElements.GetProperty(dtSeguros.Columns(i).ColumnName)
                    row(i) = oProperties.GetValue(fra, BindingFlags.GetProperty, Nothing, Nothing, Nothing)
                Next
                dtSeguros.Rows.Add(row)
            Next
        End If

    End Sub

    Private Sub ConfiguraGridOpSeguros()

        Dim StrName As String
        With GrdResultados
            .BeginInit()

            'borramos el datasource para reasignar las columnas
            .DataSource = Nothing
            ' configuramos el grid
            'deshabilitamos la posibilidad de añadir nuevas filas.
            .SelectionMode = SelectionModeEnum.Row
            ' The columns are declared by hand below; their Name values must match the DataTable
            ' column names for binding to fill them.
            .AutoGenerateColumns = False
            ' Clearing the columns and keeping only the fixed header row makes it safe to run this
            ' setup again.
            .Cols.Count = 0
            .Rows.Count = 1
            .Rows.Fixed = 1
            .ExtendLastCol = True
            'Muy importante para el correcto funcionamiento de los C1DataSource
            .AllowSorting = AllowSortingEnum.SingleColumn
            .Rows(0).DataType = GetType(String)
            .AllowDragging = AllowDraggingEnum.None
            .AllowResizing = AllowResizingEnum.None
            .AllowFiltering = True

            '*********
            '* COL0 *
            '********* 
            StrName = "id"
            With .Cols.Add
                .Name = StrName
                .Caption = "id"
                .Visible = False
                .DataType = GetType(Integer)
            End With

            '*********
            '* ID OP SEGURO *
            '*********
            StrName = "ios_id"
            With .Cols.Add
                .Name = StrName
                .Caption = StrName
                .Visible = False
                .DataType = GetType(Integer)
            End With

            '*********
            '* EJERCICIO *
            '*********
            StrName = "ios_year"
            With .Cols.Add
                .Name = StrName
                .Caption = "Ejercicio"
                .DataType = GetType(Integer)
                ' Each visible column inherits the grid-wide filtering enabled above.
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 90
            End With

            '*********
            '* IMPORTE TOTAL *
            '*********
            StrName = "ios_factot"
            With .Cols.Add
                .Name = StrName
                .Caption = "Importe total"
                .DataType = GetType(Decimal)
                .Format = "N2"
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 110
            End With

            '*********
            '* RECNIF *
            '*********
            StrName = "ios_recnif"
            With .Cols.Add
                .Name = StrName
                .Caption = "Nif receptor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 100
            End With

            '*********
            '* RECNOM *
            '*********
            StrName = "ios_recnom"
            With .Cols.Add
                .Name = StrName
                .Caption = "Nombre receptor"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 250
            End With

            '*********
            '* ESTADO AEAT *
            '*********
            StrName = "aeatEstado"
            With .Cols.Add
                .Name = StrName
                .Caption = "Estado AEAT"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 250
            End With

            '*********
            '* FECPRE *
            '*********
            StrName = "aeatFechaPresentacion"
            With .Cols.Add
                .Name = StrName
                .Caption = "Fecha present."
                .DataType = GetType(Date)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 150
            End With

            '*********
            '* FECULTMOD *
            '*********
            StrName = "aeatFechaUltimaModificacion"
            With .Cols.Add
                .Name = StrName
                .Caption = "Fecha últ. modif."
                .DataType = GetType(Date)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 150
            End With

            '*********
            '* xmlError *
            '*********
            StrName = "aeatErrorDescripcion"
            With .Cols.Add
                .Name = StrName
                .Caption = "Error AEAT"
                .DataType = GetType(String)
                .AllowFiltering = AllowFiltering.Default
                .WidthDisplay = 250
            End With

            ' Añadimos una vista vacia en el DataSource
            .SetDataBinding(dtSeguros, "", True)

            'Creamos algunos estilos para utilizar con el Grid
            With .Styles.Add("StyleInc", .Styles("Normal"))
                .ForeColor = System.Drawing.Color.Red
            End With

            ' Column 2 is ios_year (id is 0 and ios_id is 1), so the newest year appears first.
            .Sort(SortFlags.Descending, 2)
            .EndInit()

            ' Hides the id column again after EndInit, in case binding has shown it.
            .Cols(0).Visible = False
        End With

    End Sub

    Private Sub GrdResultados_AfterDataRefresh(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles GrdResultados.AfterDataRefresh
        ' Sorting and refreshing rebuild the rows, so the colours are applied again after each of
        ' them.
        Colorea()
    End Sub

    Private Sub GrdResultados_AfterSort(sender As Object, e As SortColEventArgs) Handles GrdResultados.AfterSort
        Colorea()
    End Sub

    Private Sub Colorea()
        With GrdResultados
            Dim iIndError As Integer
            iIndError = .Cols.IndexOf("aeatErrorDescripcion")

            Dim r As Row
            For Each r In .Rows
                ' SafeIndex 0 is the fixed header row, so it is never recoloured.
                If r.SafeIndex > 0 Then
                    ' A description that is DBNull, empty or only trailing whitespace counts as no
                    ' error. For example, "   " keeps the Normal style, while any other text turns
                    ' the row red.
                    If IsDBNull(r.Item(iIndError)) OrElse String.IsNullOrEmpty(CType(r.Item(iIndError), String).TrimEnd) Then
                        r.Style = GrdResultados.Styles("Normal")
                    Else
                        r.Style = GrdResultados.Styles("StyleInc")
                    End If
                End If
            Next
        End With
    End Sub

    Private Sub BtOpen_Click(sender As Object, e As EventArgs) Handles BtOpen.Click
        ' Opens the edit form for the ios_id of the operation in the selected row.
        P_App.M_App_DoForm("Inv_OpSeguroEdi", String.Empty, GetOpSeguroActiva.ios_id, String.Empty, String.Empty,
                           String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)
    End Sub

    Private Function GetOpSeguroActiva() As Facturas.OpSeguro
        With Me.GrdResultados.Rows(GrdResultados.RowSel)
            ' Reads ios_id from the DataRowView behind the selected row, so the lookup still works
            ' after sorting or filtering has changed row positions.
            Dim iIdFra As Integer = CType(DirectCast(.DataSource, DataRowView)("ios_id"), Integer)
            GetOpSeguroActiva = Me.lstSeguros.Find(Function(x) x.ios_id = iIdFra)
        End With
    End Function

    Private Sub BtExcel_Click(sender As Object, e As EventArgs) Handles BtExcel.Click
        Dim oWF As New ET_ControlsFunctions
        ' Exports the grid as it is shown, using the application's Excel save mode.
        oWF.M_ExportGrdToExcel(Me.GrdResultados, Me.P_App.P_ExcelSaveMode, "")
    End Sub

    Private Sub GrdResultados_DoubleClick(sender As Object, e As EventArgs) Handles GrdResultados.DoubleClick
        ' PerformClick only raises Click when the button is enabled, so a double-click on an empty
        ' grid does nothing.
        BtOpen.PerformClick()
    End Sub
    Private Sub BtCsv_Click(sender As Object, e As EventArgs) Handles BtCsv.Click
        Dim op As New SaveFileDialog
        op.DefaultExt = "txt"
        op.Filter = "TXT (*.txt)|*.txt"
        If op.ShowDialog() = DialogResult.OK Then
            Try
                ' The first separator character goes between cells and the second between rows, so
                ' the file is semicolon-delimited with carriage-return line breaks.
                Me.GrdResultados.ClipSeparators = ";" + Chr(13)
                ' Saves the cells as displayed, in the system's default ANSI encoding.
                Me.GrdResultados.SaveGrid(op.FileName, C1.Win.C1FlexGrid.FileFormatEnum.TextCustom, C1.Win.C1FlexGrid.FileFlags.AsDisplayed, System.Text.Encoding.Default)
            Catch ex As Exception
                ' Any error while writing the file is shown to the user, with the form title as
                ' the caption, instead of being thrown.
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        op = Nothing
    End Sub
End Class
