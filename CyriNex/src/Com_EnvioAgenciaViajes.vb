' Lists travel-agency invoice records in a grid, takes them from the parent send form's
' communication object, and filters them by status according to P_DBId. The records are copied
' into a DataTable through reflection, the table is bound to a C1FlexGrid, and rows that carry an
' error description are painted red. From the grid the user can open the selected record, export
' to Excel or save a semicolon-separated text file. oComEnvio must already be assigned from the
' parent form when loading runs, because CargarCursorAgenciaViajes reads every source through it.
Imports CyriNexClass, CyriNexClass.EnumClass
Imports System.Reflection
Public Class Com_EnvioAgenciaViajes

    Private dtAgenciaViajes As DataTable
    Private XmlResponse As String
    ''' <summary>
    ''' Parent form, assigned in E_Load; all data loading reads oComm through it.
    ''' </summary>
    Private Shadows oComEnvio As Com_Envio
    ''' <summary>
    ''' The records behind the grid rows. GetAgenciaViajesActiva looks up the selected row here by
    ''' iav_id, so this list must match what the table was built from.
    ''' </summary>
    Private lstViajes As List(Of Facturas.AgenciaViajes)

#Region "Eventos load form"
    Private Sub Com_EnvioAgenciaViajes_E_Load() Handles Me.E_Load
        oComEnvio = Me.P_ParentForm
    End Sub

    Private Sub Com_EnvioAgenciaViajes_E_SetUp() Handles Me.E_SetUp
        ' Open stays disabled until the load finds at least one record and enables it.
        BtOpen.Enabled = False
        BtExcel.Enabled = True
        BtCsv.Enabled = True
        ' The table is created before loading so the grid binding always has a table, even when no
        ' records are found.
        CreaCursorAgenciaViajes()
        CargarCursorAgenciaViajes()
        ConfiguraGridAgenciaViajes()
        FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
    End Sub
#End Region

#Region "Carga agencia viajes"

    ''' <summary>
    ''' Every column after "id" must be named exactly like a public property of the record type,
    ''' because the load fills each one through GetProperty by column name. Any earlier table is
    ''' disposed and replaced, which drops its rows.
    ''' </summary>
    Private Sub CreaCursorAgenciaViajes()
        If Not IsNothing(dtAgenciaViajes) Then dtAgenciaViajes.Dispose()
        dtAgenciaViajes = New DataTable("TMP_AGENCIAVIAJES")
        dtAgenciaViajes.Columns.Add("id", GetType(System.Int32))
        dtAgenciaViajes.Columns.Add("iav_id", GetType(System.Int32))
        dtAgenciaViajes.Columns.Add("iav_year", GetType(System.Int32))
        dtAgenciaViajes.Columns.Add("iav_factot", GetType(System.Decimal))
        dtAgenciaViajes.Columns.Add("iav_recnif", GetType(System.String))
        dtAgenciaViajes.Columns.Add("iav_recnom", GetType(System.String))
        dtAgenciaViajes.Columns.Add("aeatEstado", GetType(System.String))
        dtAgenciaViajes.Columns.Add("aeatFechaPresentacion", GetType(System.DateTime))
        dtAgenciaViajes.Columns.Add("aeatFechaUltimaModificacion", GetType(System.DateTime))
        dtAgenciaViajes.Columns.Add("aeatErrorDescripcion", GetType(System.String))
    End Sub

    ''' <summary>
    ''' Records come from P_ParamsAgenciaViajes when it exists and from P_lstAgenciaViajes
    ''' otherwise. P_DBId 900 takes the whole list, while 90, 91 and 92 keep only Simulate, Update
    ''' or Delete items. Any other P_DBId leaves lstViajes Nothing, so the table stays empty.
    ''' </summary>
    Private Sub CargarCursorAgenciaViajes()
        ' Cleared first so a list from an earlier load cannot survive when no branch below assigns
        ' one.
        lstViajes = Nothing
        If Not IsNothing(oComEnvio.oComm.P_ParamsAgenciaViajes) Then
            Select Case P_DBId
                Case 900
                    XmlResponse = String.Empty
                    lstViajes = oComEnvio.oComm.P_ParamsAgenciaViajes.lstAgenciaViajes
                Case 90
                    If Not IsNothing(oComEnvio.oComm.P_ParamsAgenciaViajes.DatosEnvioAlta) Then XmlResponse = oComEnvio.oComm.P_ParamsAgenciaViajes.DatosEnvioAlta.XmlResponse
                    If Not IsNothing(oComEnvio.oComm.P_ParamsAgenciaViajes.lstAgenciaViajes) Then lstViajes = oComEnvio.oComm.P_ParamsAgenciaViajes.lstAgenciaViajes.FindAll(Function(x) x.P_StatusComm = Comm.StatusComm.Simulate)
                Case 91
                    If Not IsNothing(oComEnvio.oComm.P_ParamsAgenciaViajes.DatosEnvioModif) Then XmlResponse = oComEnvio.oComm.P_ParamsAgenciaViajes.DatosEnvioModif.XmlResponse
                    If Not IsNothing(oComEnvio.oComm.P_ParamsAgenciaViajes.lstAgenciaViajes) Then lstViajes = oComEnvio.oComm.P_ParamsAgenciaViajes.lstAgenciaViajes.FindAll(Function(x) x.P_StatusComm = Comm.StatusComm.Update)
                Case 92
                    If Not IsNothing(oComEnvio.oComm.P_ParamsAgenciaViajes.DatosEnvioBaja) Then XmlResponse = oComEnvio.oComm.P_ParamsAgenciaViajes.DatosEnvioBaja.XmlResponse
                    If Not IsNothing(oComEnvio.oComm.P_ParamsAgenciaViajes.lstAgenciaViajes) Then lstViajes = oComEnvio.oComm.P_ParamsAgenciaViajes.lstAgenciaViajes.FindAll(Function(x) x.P_StatusComm = Comm.StatusComm.Delete)
            End Select
        Else
            XmlResponse = String.Empty
            If Not IsNothing(oComEnvio.oComm.P_lstAgenciaViajes) Then
                Select Case P_DBId
                    Case 900
                        lstViajes = oComEnvio.oComm.P_lstAgenciaViajes
                    Case 90
                        lstViajes = oComEnvio.oComm.P_lstAgenciaViajes.FindAll(Function(x) x.P_StatusComm = Comm.StatusComm.Simulate)
                    Case 91
                        lstViajes = oComEnvio.oComm.P_lstAgenciaViajes.FindAll(Function(x) x.P_StatusComm = Comm.StatusComm.Update)
                    Case 92
                        lstViajes = oComEnvio.oComm.P_lstAgenciaViajes.FindAll(Function(x) x.P_StatusComm = Comm.StatusComm.Delete)
                End Select
                ' Only the first item's status is checked. After the 90, 91 or 92 filters that
                ' status is Simulate, Update or Delete, so this loading step runs only when it
                ' also equals Source. Items whose P_IfmId is 0 are loaded one by one, and the
                ' status bar shows progress meanwhile.
                If Not IsNothing(lstViajes) AndAlso lstViajes.Count > 0 Then
                    If lstViajes(0).P_StatusComm = Comm.StatusComm.Source Then
                        P_App.M_BarMessage("Cargando datos de agencia de viajes...")
                        For Each iav As Facturas.AgenciaViajes In lstViajes
                            If iav.P_IfmId = 0 Then iav.M_Load()
                        Next
                        P_App.M_BarMessage(String.Empty)
                    End If
                End If

            End If
        End If
        'Asigna datos a dt
        If Not IsNothing(lstViajes) AndAlso lstViajes.Count > 0 Then
            ' Properties are looked up on the runtime type of the first item and then read from
            ' every item.
            Dim tp = lstViajes(0).GetType()
            Dim pr As PropertyInfo
            With My.Forms._WinMain
                BtOpen.Enabled = True
                ' Rebuilt here so that reloading replaces rows instead of appending to them.
                CreaCursorAgenciaViajes()
                For Each iav As Facturas.AgenciaViajes In lstViajes
                    Dim dr As DataRow
                    dr = dtAgenciaViajes.NewRow
                    ' 1-based sequence taken from the row count before Add: the first row gets 1
                    ' and the third gets 3.
                    dr.Item("id") = dtAgenciaViajes.Rows.Count + 1
                    ' Starts at 1 because column 0 ("id") has no matching property and was filled
                    ' just above.
                    For col As Integer = 1 To dtAgenciaViajes.Columns.Count - 1 'Primera columna es id de prg
                        Dim cn As String = dtAgenciaViajes.Columns(col).ColumnName
                        pr = tp.GetProperty(dtAgenciaViajes.Columns(col).ColumnName)
                        dr.Item(col) = pr.GetValue(iav, BindingFlags.GetProperty, Nothing, Nothing, Nothing)
                    Next
                    dtAgenciaViajes.Rows.Add(dr)
                Next
            End With
        End If

    End Sub

    ''' <summary>
    ''' Columns are defined by hand with AutoGenerateColumns off. Each Name must equal a DataTable
    ''' column name for the binding to fill it, and only the header row is kept as fixed.
    ''' </summary>
    Private Sub ConfiguraGridAgenciaViajes()
        Dim cn As String
        With GrdResultados
            .BeginInit()
            .DataSource = Nothing
            .SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
            .AutoGenerateColumns = False
            .Cols.Count = 0
            .Rows.Count = 1
            .Rows.Fixed = 1
            .ExtendLastCol = True
            .AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.SingleColumn
            .Rows(0).DataType = GetType(System.String)
            .AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
            .AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
            .AllowFiltering = True
            'Primera columna es el id PRG
            cn = "id"
            With .Cols.Add()
                .Name = cn
                .Caption = "id"
                .Visible = False
                .DataType = GetType(System.Int32)
            End With
            cn = "iav_id"
            With .Cols.Add()
                .Name = cn
                .Caption = cn
                .Visible = False
                .DataType = GetType(System.Int32)
            End With
            cn = "iav_year"
            With .Cols.Add()
                .Name = cn
                .Caption = "Ejercicio"
                .DataType = GetType(System.Int32)
                .AllowFiltering = C1.Win.C1FlexGrid.AllowFiltering.Default
                .WidthDisplay = 90
            End With
            cn = "iav_factot"
            With .Cols.Add()
                .Name = cn
                .Caption = "Importe total"
                .DataType = GetType(System.Decimal)
                .Format = "N2"
                .AllowFiltering = C1.Win.C1FlexGrid.AllowFiltering.Default
                .WidthDisplay = 110
            End With
            cn = "iav_recnif"
            With .Cols.Add()
                .Name = cn
                .Caption = "Nif receptor"
                .DataType = GetType(System.String)
                .AllowFiltering = C1.Win.C1FlexGrid.AllowFiltering.Default
                .WidthDisplay = 100
            End With
            cn = "iav_recnom"
            With .Cols.Add()
                .Name = cn
                .Caption = "Nombre receptor"
                .DataType = GetType(System.String)
                .AllowFiltering = C1.Win.C1FlexGrid.AllowFiltering.Default
                .WidthDisplay = 250
            End With
            'Estado AEAT
            cn = "aeatEstado"
            With .Cols.Add()
                .Name = cn
                .Caption = "Estado AEAT"
                .DataType = GetType(System.String)
                .AllowFiltering = C1.Win.C1FlexGrid.AllowFiltering.Default
                .WidthDisplay = 250
            End With
            cn = "aeatFechaPresentacion"
            With .Cols.Add()
                .Name = cn
                .Caption = "Fecha present."
                .DataType = GetType(System.DateTime)
                .AllowFiltering = C1.Win.C1FlexGrid.AllowFiltering.Default
                .WidthDisplay = 150
            End With
            cn = "aeatFechaUltimaModificacion"
            With .Cols.Add()
                .Name = cn
                .Caption = "Fecha últ. modif."
                .DataType = GetType(System.DateTime)
                .AllowFiltering = C1.Win.C1FlexGrid.AllowFiltering.Default
                .WidthDisplay = 150
            End With
            'Codigo AEAT error
            cn = "aeatErrorDescripcion"
            With .Cols.Add()
                .Name = cn
                .Caption = "Error AEAT"
                .DataType = GetType(System.String)
                .AllowFiltering = C1.Win.C1FlexGrid.AllowFiltering.Default
                .WidthDisplay = 250
            End With

            .SetDataBinding(dtAgenciaViajes, "", True)
            ' Copy of the Normal style with red text, which Colorea applies to rows that have an
            ' error.
            With .Styles.Add("StyleInc", .Styles("Normal"))
                .ForeColor = Color.Red
            End With
            ' Column index 2 is iav_year (after id and iav_id), so rows start sorted newest year
            ' first.
            .Sort(C1.Win.C1FlexGrid.SortFlags.Descending, 2)
            .EndInit()
            ' Hidden again after EndInit so the internal id column stays out of view after
            ' binding.
            .Cols(0).Visible = False
        End With
    End Sub
#End Region

#Region "Eventos grid"
    ''' <summary>
    ''' Row styles are reapplied whenever the bound data is refreshed.
    ''' </summary>
    Private Sub GrdResultados_AfterDataRefresh(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles GrdResultados.AfterDataRefresh
        Colorea()
    End Sub

    ''' <summary>
    ''' Sorting moves rows, so the colouring is recomputed after each sort.
    ''' </summary>
    Private Sub GrdResultados_AfterSort(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles GrdResultados.AfterSort
        Colorea()
    End Sub

    ''' <summary>
    ''' Paints a data row red when its aeatErrorDescription is non-blank and resets it to Normal
    ''' otherwise. Whitespace-only text counts as blank because of TrimEnd, and SafeIndex &gt; 0
    ''' skips the header row.
    ''' </summary>
    Private Sub Colorea()
        With GrdResultados
            Dim ix As Integer = .Cols.IndexOf("aeatErrorDescripcion")
            For Each r As C1.Win.C1FlexGrid.Row In .Rows
                If r.SafeIndex > 0 Then
                    If IsDBNull(r.Item(ix)) OrElse String.IsNullOrEmpty(CStr(r.Item(ix)).TrimEnd) Then
                        r.Style = .Styles("Normal")
                    Else
                        r.Style = .Styles("StyleInc")
                    End If
                End If
            Next
        End With
    End Sub
#End Region

#Region "Eventos barra herramientas form"
    Private Sub BtOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOpen.Click
        ' Opens the edit form for the iav_id of the record behind the selected row.
        P_App.M_App_DoForm("Inv_AgenciaViajesEdi", "", Me.GetAgenciaViajesActiva.iav_id, "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Reads the hidden iav_id column from the DataRowView bound to the selected row, then returns
    ''' the first list item with that id, or Nothing when no item matches.
    ''' </summary>
    Private Function GetAgenciaViajesActiva() As Facturas.AgenciaViajes
        Dim dr As DataRowView
        dr = GrdResultados.Rows(GrdResultados.RowSel).DataSource
        Dim iav_id As Integer = CInt(dr("iav_id"))
        dr = Nothing
        Return lstViajes.Find(Function(x) x.iav_id = iav_id)
    End Function

    ''' <summary>
    ''' Hands the grid to the shared export helper using the application's configured Excel save
    ''' mode.
    ''' </summary>
    Private Sub BtExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtExcel.Click
        Dim cfc As New TormeLio.ET_ControlsFunctions
        With cfc
            .M_ExportGrdToExcel(GrdResultados, P_App.P_ExcelSaveMode, "")
        End With
        cfc = Nothing
    End Sub

    ''' <summary>
    ''' Reusing the Open button means a double-click does nothing while Open is disabled, since
    ''' PerformClick does not raise Click on a disabled button.
    ''' </summary>
    Private Sub GrdResultados_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdResultados.DoubleClick
        Me.BtOpen.PerformClick()
    End Sub

#End Region

    ''' <summary>
    ''' Saves the grid as displayed text. The first ClipSeparators character (";") separates columns
    ''' and the second (carriage return) separates rows, and the file uses the system's default ANSI
    ''' encoding. Write errors are shown in a message box instead of propagating.
    ''' </summary>
    Private Sub BtCsv_Click(sender As Object, e As EventArgs) Handles BtCsv.Click
        Dim op As New SaveFileDialog
        op.DefaultExt = "txt"
        op.Filter = "TXT (*.txt)|*.txt"
        If op.ShowDialog() = DialogResult.OK Then
            Try
                Me.GrdResultados.ClipSeparators = ";" + Chr(13)
                Me.GrdResultados.SaveGrid(op.FileName, C1.Win.C1FlexGrid.FileFormatEnum.TextCustom, C1.Win.C1FlexGrid.FileFlags.AsDisplayed, System.Text.Encoding.Default)
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        op = Nothing
    End Sub
End Class
