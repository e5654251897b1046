' Shows a chosen subset of Facturas.CobroMetalico records from the parent Com_Envio form in a
' C1FlexGrid, and offers export to Excel or to a semicolon-separated text file. It also opens the
' selected record in an edit form. On setup, the code builds a DataTable, fills it by copying
' same-named properties from each record via reflection, and binds the grid to it, so table column
' names, record property names and grid column names must agree. P_DBId selects the subset, and
' the records come either from a params object, which also supplies an XmlResponse, or from a
' plain list whose records may first need loading. Rows with a non-blank error description are
' painted red after refreshes and sorts.
Imports QuaneDex
Imports TormeLio
Imports CyriNexClass
Public Class Com_EnvioMetalico
    Inherits ET_F_BaseClass

    ''' <summary>
    ''' Table bound to the grid; CreaCursorCobrosMetalico disposes and replaces it, so the fill and
    ''' grid code always work on the latest instance.
    ''' </summary>
    Dim dtCobrosMetalico As DataTable
    ''' <summary>
    ''' Response text for the chosen subset; set to empty for 600 in the params path and whenever
    ''' there is no params object.
    ''' </summary>
    Dim XmlResponse As String
    ''' <summary>
    ''' Parent form, set in E_Load; every lookup in the load code goes through its oComm, so it must
    ''' be set before E_SetUp runs.
    ''' </summary>
    Dim oComEnvio As Com_Envio
    ''' <summary>
    ''' Records currently shown; GetCobroMetalicoActiva searches it by icm_id, so it must hold the
    ''' same records that fill the table.
    ''' </summary>
    Dim lstMetalico As List(Of Facturas.CobroMetalico)

#Region "Metodos"

    Private Sub Com_EnvioMetalico_E_Load() Handles Me.E_Load
        oComEnvio = P_ParentForm

    End Sub

    ''' <summary>
    ''' Order matters: create the table, fill it (which recreates it when records exist), then bind
    ''' the grid to whatever table results. BtOpen starts disabled and only the load enables it,
    ''' when at least one record is found.
    ''' </summary>
    Private Sub Com_EnvioMetalico_E_SetUp() Handles Me.E_SetUp

        Me.BtOpen.Enabled = False
        Me.BtExcel.Enabled = True
        Me.BtCsv.Enabled = True

        CreaCursorCobrosMetalico()
        CargarCursorCobrosMetalico()
        ConfiguraGridCobrosMetalico()

        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
    End Sub

    Private Sub CreaCursorCobrosMetalico()

        ' The load calls this again, so any earlier table is disposed before it is replaced.
        If dtCobrosMetalico IsNot Nothing Then dtCobrosMetalico.Dispose()

        dtCobrosMetalico = New DataTable("TMP_METALICO")
        ' Column 0 "id" is a running row number rather than a record property; the fill loop
        ' starts at index 1 for that reason, and every later column name must equal a public
        ' property of the record type.
        dtCobrosMetalico.Columns.Add("id", GetType(Integer))
        dtCobrosMetalico.Columns.Add("icm_id", GetType(Integer))
        dtCobrosMetalico.Columns.Add("icm_year", GetType(Integer))
        dtCobrosMetalico.Columns.Add("icm_factot", GetType(Decimal))
        dtCobrosMetalico.Columns.Add("icm_recnif", GetType(String))
        dtCobrosMetalico.Columns.Add("icm_recnom", GetType(String))

        dtCobrosMetalico.Columns.Add("aeatEstado", GetType(String))
        dtCobrosMetalico.Columns.Add("aeatFechaPresentacion", GetType(Date))
        dtCobrosMetalico.Columns.Add("aeatFechaUltimaModificacion", GetType(Date))
        dtCobrosMetalico.Columns.Add("aeatErrorDescripcion", GetType(String))

    End Sub

    Private Sub CargarCursorCobrosMetalico()

        Dim rType As System.Type
        Dim pInfo As Reflection.PropertyInfo

        ' Cleared first so that, in the params path, a P_DBId with no matching branch leaves no
        ' list and the table stays empty.
        lstMetalico = Nothing

        If oComEnvio.oComm.P_ParamsCobrosMetalico IsNot Nothing Then

            ' 600 keeps all records; 60, 61 and 62 keep only records whose P_StatusComm is
            ' Simulate, Update or Delete respectively.
            Select Case Me.P_DBId
                Case 600 'todos

                    XmlResponse = String.Empty
                    lstMetalico = oComEnvio.oComm.P_ParamsCobrosMetalico.lstCobrosMetalico

                Case 60 'altas
                    ' The cast reaches the per-operation send data; when that data is missing,
                    ' XmlResponse keeps its previous value.
                    If CType(oComEnvio.oComm.P_ParamsCobrosMetalico, Aeat.ETAeat.Params).DatosEnvioAlta IsNot Nothing Then
                        XmlResponse = CType(oComEnvio.oComm.P_ParamsCobrosMetalico, Aeat.ETAeat.Params).DatosEnvioAlta.XmlResponse
                    End If
                    If oComEnvio.oComm.P_ParamsCobrosMetalico.lstCobrosMetalico IsNot Nothing Then
                        ' FindAll returns a new list, which may be empty; the later Count check
                        ' handles that.
                        lstMetalico = oComEnvio.oComm.P_ParamsCobrosMetalico.lstCobrosMetalico.FindAll(Function(x) x.P_StatusComm = EnumClass.Comm.StatusComm.Simulate)
                    End If

                Case 61 'modificaciones
                    If CType(oComEnvio.oComm.P_ParamsCobrosMetalico, Aeat.ETAeat.Params).DatosEnvioModif IsNot Nothing Then
                        XmlResponse = CType(oComEnvio.oComm.P_ParamsCobrosMetalico, Aeat.ETAeat.Params).DatosEnvioModif.XmlResponse
                    End If
                    If oComEnvio.oComm.P_ParamsCobrosMetalico.lstCobrosMetalico IsNot Nothing Then
                        lstMetalico = oComEnvio.oComm.P_ParamsCobrosMetalico.lstCobrosMetalico.FindAll(Function(x) x.P_StatusComm = EnumClass.Comm.StatusComm.Update)
                    End If

                Case 62 'bajas
                    If CType(oComEnvio.oComm.P_ParamsCobrosMetalico, Aeat.ETAeat.Params).DatosEnvioBaja IsNot Nothing Then
                        XmlResponse = CType(oComEnvio.oComm.P_ParamsCobrosMetalico, Aeat.ETAeat.Params).DatosEnvioBaja.XmlResponse
                    End If
                    If oComEnvio.oComm.P_ParamsCobrosMetalico.lstCobrosMetalico IsNot Nothing Then
                        lstMetalico = oComEnvio.oComm.P_ParamsCobrosMetalico.lstCobrosMetalico.FindAll(Function(x) x.P_StatusComm = EnumClass.Comm.StatusComm.Delete)
                    End If

            End Select

        Else

            XmlResponse = String.Empty
            If oComEnvio.oComm.P_lstCobrosMetalico IsNot Nothing Then

                Select Case Me.P_DBId
                    Case 600 'todos

                        lstMetalico = oComEnvio.oComm.P_lstCobrosMetalico

                    Case 60 'altas

                        lstMetalico = oComEnvio.oComm.P_lstCobrosMetalico.FindAll(Function(x) x.P_StatusComm = EnumClass.Comm.StatusComm.Simulate)

                    Case 61 'modificaciones

                        lstMetalico = oComEnvio.oComm.P_lstCobrosMetalico.FindAll(Function(x) x.P_StatusComm = EnumClass.Comm.StatusComm.Update)

                    Case 62 'bajas

                        lstMetalico = oComEnvio.oComm.P_lstCobrosMetalico.FindAll(Function(x) x.P_StatusComm = EnumClass.Comm.StatusComm.Delete)

                End Select

                ' Only the first record's status is checked; when it is Source, every record with
                ' P_IfmId equal to 0 is loaded through M_Load, and the others are kept as they
                ' are. The status bar shows a message during the loop and is cleared afterwards.
                If lstMetalico.Count > 0 AndAlso lstMetalico(0).P_StatusComm = EnumClass.Comm.StatusComm.Source Then

                    P_App.M_BarMessage("Cargando datos de cobros en metálico...")
                    For Each o As Facturas.CobroMetalico In lstMetalico
                        If o.P_IfmId = 0 Then o.M_Load()
                    Next
                    P_App.M_BarMessage(String.Empty)

                End If

            End If

        End If

        ' With no records, the empty table from setup stays bound and BtOpen stays disabled.
        If lstMetalico IsNot Nothing AndAlso lstMetalico.Count > 0 Then

            ' The property lookup uses the first record's type for every record in the list.
            rType = lstMetalico(0).GetType()
            With CyriNex._WinMain

                Me.BtOpen.Enabled = True

                ' Recreated so that a repeated load starts from an empty table instead of
                ' appending to old rows.
                CreaCursorCobrosMetalico()
                For Each o As Facturas.CobroMetalico In lstMetalico
                    With dtCobrosMetalico
                        Dim row As DataRow = .NewRow

                        ' 1-based position: the first record gets 0 + 1 = 1, because the row is
                        ' counted only after it is added.
                        row.Item("id") = dtCobrosMetalico.Rows.Count + 1

                        ' Each column after "id" reads the property of the same name; for example,
                        ' column "icm_factot" receives o.icm_factot.
                        For i As Integer = 1 To dtCobrosMetalico.Columns.Count - 1
                            Dim fld As String = dtCobrosMetalico.Columns(i).ColumnName
                            pInfo = rType.GetProperty(dtCobrosMetalico.Columns(i).ColumnName)
                            row.Item(i) = pInfo.GetValue(o, Reflection.BindingFlags.GetProperty, Nothing, Nothing, Nothing)
                        Next
                        .Rows.Add(row)
                    End With
                Next

            End With
        End If


    End Sub

    Private Sub ConfiguraGridCobrosMetalico()
        Dim fldName As String
        Dim csRed As C1.Win.C1FlexGrid.CellStyle

        With Me.GrdResultados

            ' BeginInit and EndInit wrap all the layout changes so they are applied together.
            .BeginInit()

            .DataSource = Nothing

            .SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row

            ' With auto-generation off, only the columns added below are shown, and each is
            ' matched to the table by its Name.
            .AutoGenerateColumns = False

            .Cols.Count = 0
            ' Leaves a single fixed header row above the data.
            .Rows.Count = 1
            .Rows.Fixed = 1
            .ExtendLastCol = True
            .AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.SingleColumn
            .Rows(0).DataType = GetType(String)

            .AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
            .AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None

            .AllowFiltering = True

            fldName = "id"
            With .Cols.Add
                .Name = fldName
                .Caption = "id"
                .Visible = False
                .DataType = GetType(Integer)
            End With
            fldName = "icm_id"
            With .Cols.Add
                .Name = fldName
                .Caption = fldName
                .Visible = False
                .DataType = GetType(Integer)
            End With
            fldName = "icm_year"
            With .Cols.Add
                .Name = fldName
                .Caption = "Ejercicio"
                .DataType = GetType(Integer)
                .AllowFiltering = 0
                .WidthDisplay = 90
            End With
            fldName = "icm_factot"
            With .Cols.Add
                .Name = fldName
                .Caption = "Importe total"
                .DataType = GetType(Decimal)
                .Format = "N2"
                .AllowFiltering = 0
                .WidthDisplay = 110
            End With
            fldName = "icm_recnif"
            With .Cols.Add
                .Name = fldName
                .Caption = "Nif receptor"
                .DataType = GetType(String)
                .AllowFiltering = 0
                .WidthDisplay = 100
            End With
            fldName = "icm_recnom"
            With .Cols.Add
                .Name = fldName
                .Caption = "Nombre receptor"
                .DataType = GetType(String)
                .AllowFiltering = 0
                .WidthDisplay = 250
            End With

            fldName = "aeatEstado"
            With .Cols.Add
                .Name = fldName
                .Caption = "Estado AEAT"
                .DataType = GetType(String)
                .AllowFiltering = 0
                .WidthDisplay = 250
            End With
            fldName = "aeatFechaPresentacion"
            With .Cols.Add
                .Name = fldName
                .Caption = "Fecha present."
                .DataType = GetType(Date)
                .AllowFiltering = 0
                .WidthDisplay = 150
            End With
            fldName = "aeatFechaUltimaModificacion"
            With .Cols.Add
                .Name = fldName
                .Caption = "Fecha últ. modif."
                .DataType = GetType(Date)
                .AllowFiltering = 0
                .WidthDisplay = 150
            End With
            fldName = "aeatErrorDescripcion"
            With .Cols.Add
                .Name = fldName
                .Caption = "Error AEAT"
                .DataType = GetType(String)
                .AllowFiltering = 0
                .WidthDisplay = 250
            End With

            .SetDataBinding(dtCobrosMetalico, "", True)

            ' Red copy of the Normal style; Colorea looks it up by the name "StyleInc".
            csRed = .Styles.Add("StyleInc", .Styles("Normal"))
            csRed.ForeColor = Drawing.Color.Red
            csRed = Nothing

            ' Initial order is descending on the column at index 2.
            .Sort(C1.Win.C1FlexGrid.SortFlags.Descending, 2)
            .EndInit()

            .Cols(0).Visible = False 'es incremento

        End With


    End Sub

    Private Sub GrdResultados_AfterDataRefresh(sender As Object, e As ComponentModel.ListChangedEventArgs) Handles GrdResultados.AfterDataRefresh
        Colorea()
    End Sub

    Private Sub GrdResultados_AfterSort(sender As Object, e As C1.Win.C1FlexGrid.SortColEventArgs) Handles GrdResultados.AfterSort
        Colorea()
    End Sub

    ''' <summary>
    ''' Reapplied after every data refresh and sort, so each row's colour reflects the row now shown
    ''' in that position.
    ''' </summary>
    Private Sub Colorea()

        Dim fldErrorDesc As Integer

        With Me.GrdResultados

            ' The error column is found by name, so the result does not depend on column order.
            fldErrorDesc = .Cols.IndexOf("aeatErrorDescripcion")

            For Each row As C1.Win.C1FlexGrid.Row In .Rows
                ' SafeIndex 0 is the header row, which is skipped.
                If row.SafeIndex > 0 Then
                    ' Null or text that is empty after TrimEnd gives Normal; for example, "   "
                    ' trims to "" and stays Normal, while any other text turns the row red.
                    If IsDBNull(row.Item(fldErrorDesc)) OrElse String.IsNullOrEmpty(CType(row.Item(fldErrorDesc), String).TrimEnd) Then
                        row.Style = .Styles("Normal")
                    Else
                        row.Style = .Styles("StyleInc")
                    End If
                End If
            Next

        End With

    End Sub

    Private Sub BtOpen_Click(sender As Object, e As EventArgs) Handles BtOpen.Click

        ' Opens the edit form with the selected record's icm_id; the remaining arguments are
        ' passed as empty strings.
        Me.P_App.M_App_DoForm("Inv_CobroMetalicoEdi", "", GetCobroMetalicoActiva.icm_id, "", "", "", "", "", "", "", "", "", "")


    End Sub

    Private Function GetCobroMetalicoActiva() As Facturas.CobroMetalico

        Dim lRowView As DataRowView
        Dim lId As Integer

        ' The selected grid row is mapped back through its DataRowView to icm_id, because after
        ' sorting a grid position no longer matches a list position.
        lRowView = CType(Me.GrdResultados.Rows(Me.GrdResultados.RowSel).DataSource, DataRowView)
        lId = CInt(lRowView.Item("icm_id"))

        ' List.Find returns Nothing when no record has that icm_id.
        Return lstMetalico.Find(Function(x) x.icm_id = lId)

    End Function

    Private Sub BtExcel_Click(sender As Object, e As EventArgs) Handles BtExcel.Click

        Dim o As New ET_ControlsFunctions

        ' The export uses the application's configured Excel save mode.
        o.M_ExportGrdToExcel(Me.GrdResultados, Me.P_App.P_ExcelSaveMode, "")

    End Sub
#End Region

    Private Sub GrdResultados_DoubleClick(sender As Object, e As EventArgs) Handles GrdResultados.DoubleClick

        ' Double-click reuses the button's handler; PerformClick does nothing while BtOpen is
        ' disabled, so a grid with no records opens nothing.
        Me.BtOpen.PerformClick()

    End Sub
    Private Sub BtCsv_Click(sender As Object, e As EventArgs) Handles BtCsv.Click
        Dim op As New SaveFileDialog
        op.DefaultExt = "txt"
        op.Filter = "TXT (*.txt)|*.txt"
        If op.ShowDialog() = DialogResult.OK Then
            Try
                ' In ClipSeparators, the first character separates columns and the second
                ' separates rows, so each grid row becomes one line of semicolon-separated values.
                Me.GrdResultados.ClipSeparators = ";" + Chr(13)
                ' AsDisplayed writes cell text as formatted on screen, so amounts appear with two
                ' decimals (N2). Encoding.Default is the system's ANSI code page.
                Me.GrdResultados.SaveGrid(op.FileName, C1.Win.C1FlexGrid.FileFormatEnum.TextCustom, C1.Win.C1FlexGrid.FileFlags.AsDisplayed, System.Text.Encoding.Default)
            Catch ex As Exception
                ' Any failure while writing the file is reported in a message box rather than
                ' thrown.
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        op = Nothing
    End Sub
End Class
