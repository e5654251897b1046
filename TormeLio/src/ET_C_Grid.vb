' Wraps the grid grd_Datos in a user control that loads rows from a DataTable held by the parent
' ET_F_BaseClass form, keeps the selected row and its id in step, writes cell edits back to that
' table, and re-raises grid activity as its own events. Columns are described either by the
' P_GrdFields list, which M_GrdReset2 hands to ET_C_Funciones, or by the older parallel arrays
' P_GrdColumns, P_GrdHeaders, P_GrdColumnStyles and P_GrdColumnWidths, which M_GrdReset reads.
' M_GrdReset must run before M_GrdRefresh, because it sets P_GrdTable, fills _GrdColOrder and sets
' the column types that the refresh reads. When P_GrdIdColumn is set, M_GrdReset hides grid column
' 1 for the id and starts data at column 2, and P_SelectedId follows the id of the current row.
' Edits pass through BeforeEdit, which keeps the old value, and then AfterEdit, where
' E_ControlValid handlers can reject the change before the table row is updated.
#Region " Options "

Option Explicit On 
Option Strict On

#End Region


Imports System.ComponentModel
Imports C1.Win.C1FlexGrid
Imports System.Drawing.Design

#Region " QueHace - Para que sirve "


#End Region

''' -----------------------------------------------------------------------------
''' Class	 : ET_C_Grid
''' 
''' -----------------------------------------------------------------------------
''' <summary>
''' Descripcion de ET_C_Grid
''' </summary>
''' <remarks>
''' </remarks>
<Drawing.ToolboxBitmap(GetType(ListBox))>
Partial Public Class ET_C_Grid : Inherits ET_C_BaseControl

#Region " Declaracion de variables "

    ''' <summary>
    ''' Raised at the end of Load in every run that is not in design mode, whether or not the grid
    ''' registered itself for auto refresh.
    ''' </summary>
    Public Delegate Sub E_SetUpEventHandler()
    Public Event E_SetUp As E_SetUpEventHandler

    ''' <summary>
    ''' Raised after M_GrdReset2 loads a table and at the end of every M_GrdRefresh that finds a
    ''' table name, each time followed by E_RowChange.
    ''' </summary>
    Public Delegate Sub E_GrdRefreshEventHandler()
    'Modificacion 28/11/2013 tiene que ser public 
    Public Event E_GrdRefresh As E_GrdRefreshEventHandler

    ''' <summary>
    ''' Raised by AfterEdit only when the value really changed. P_ValidOk is set True just before,
    ''' and a handler that sets it False makes AfterEdit put the old value back and cancel the edit.
    ''' </summary>
    Public Delegate Sub E_ControlValidEventHandler(nRow As Integer, nCol As Integer, cValue As String)
    Public Event E_ControlValid As E_ControlValidEventHandler

    ''' <summary>
    ''' Raised last in AfterEdit, after the table row has been updated, with the new value converted
    ''' to a string.
    ''' </summary>
    Public Delegate Sub E_ControlChangeEventHandler(nRow As Integer, nCol As Integer, cValue As String)
    Public Event E_ControlChange As E_ControlChangeEventHandler

    ''' <summary>
    ''' Raised when the selected grid row changes and after every reset or refresh.
    ''' </summary>
    Public Delegate Sub E_RowChangeEventHandler()
    Public Event E_RowChange As E_RowChangeEventHandler

    ''' <summary>
    ''' Raised when the grid adds a row, always followed by E_GrdDataRefresh.
    ''' </summary>
    Public Delegate Sub E_GrdRowAddedEventHandler()
    Public Event E_GrdRowAdded As E_GrdRowAddedEventHandler

    ''' <summary>
    ''' Raised when the grid deletes a row, always followed by E_GrdDataRefresh.
    ''' </summary>
    Public Delegate Sub E_GrdRowDeletedEventHandler()
    Public Event E_GrdRowDeleted As E_GrdRowDeletedEventHandler

    Public Delegate Sub E_GrdAfterEditEventHandler()
    Public Event E_GrdAfterEdit As E_GrdAfterEditEventHandler

    ''' <summary>
    ''' Shared notice that the grid contents changed: raised after a data refresh, a sort, a row add
    ''' or a row delete.
    ''' </summary>
    Public Delegate Sub E_GrdDataRefreshEventHandler()
    Public Event E_GrdDataRefresh As E_GrdDataRefreshEventHandler

    ''' <summary>
    ''' Not raised while E_ControlValid handlers are running, so edits those handlers start do not
    ''' reach subscribers.
    ''' </summary>
    Public Delegate Sub E_GrdBeforeEditEventHandler(sender As Object, e As RowColEventArgs)
    Public Event E_GrdBeforeEdit As E_GrdBeforeEditEventHandler

    Public Delegate Sub E_GrdMouseClickEventHandler(sender As Object, e As MouseEventArgs)
    Public Event E_GrdMouseClick As E_GrdMouseClickEventHandler

    Public Delegate Sub E_GrdMouseDoubleClickEventHandler(sender As Object, e As EventArgs)
    Public Event E_GrdMouseDoubleClick As E_GrdMouseDoubleClickEventHandler

    Public Delegate Sub E_GrdDragDropEventHandler(sender As Object, e As DragEventArgs)
    Public Event E_GrdDragDrop As E_GrdDragDropEventHandler

    Public Delegate Sub E_GrdAfterFilterEventHandler(sender As Object, e As EventArgs)
    Public Event E_GrdAfterFilter As E_GrdAfterFilterEventHandler

    ''' <summary>
    ''' Describes one column of the P_GrdFields list, and the designer's collection editor shows
    ''' each entry by its Caption through ToString.
    ''' </summary>
    <Serializable>
    Public Class GrdField
        Public Property Caption As String
        Public Property Field As String
        Public Property Format As String
        Public Property Width As Int16

        ''' <summary>
        ''' Design-time editor that shows every TiposGrid value in a drop-down list box for the
        ''' DataType property.
        ''' </summary>
        Public Class EditorTipos : Inherits UITypeEditor
            Private _editorService As System.Windows.Forms.Design.IWindowsFormsEditorService

            Public Overrides Function GetEditStyle(context As ITypeDescriptorContext) _
                    As Drawing.Design.UITypeEditorEditStyle
                Return UITypeEditorEditStyle.DropDown
            End Function

            Public Overrides Function EditValue(context As ITypeDescriptorContext,
                                                provider As IServiceProvider,
                                                value As Object) As Object
                ' The service comes from the property grid's context; DropDownControl below blocks
                ' until CloseDropDown is called or the user dismisses the list.
                _editorService = CType(provider.GetService(GetType(System.Windows.Forms.Design.IWindowsFormsEditorService)),
                    System.Windows.Forms.Design.IWindowsFormsEditorService)

                ' Uso un listBox porque listo x2
                Dim listBox As New System.Windows.Forms.ListBox()
                listBox.SelectionMode = SelectionMode.One
                ' Closing on the first selection makes one click choose the value.
                AddHandler listBox.SelectedValueChanged, AddressOf OnListBoxSelectedValueChanged

                ' Agrego los valores del enum
                For Each o As TiposGrid In System.Enum.GetValues(GetType(TiposGrid))
                    listBox.Items.Add(o)
                Next

                ' Muestro la drop down
                ' e inmediatamente se bloquea cuando en seleccionan un item.
                _editorService.DropDownControl(listBox)
                If listBox.SelectedItem Is Nothing Then
                    ' No selection, return the passed-in value as is.
                    Return value
                End If

                Return listBox.SelectedItem
            End Function

            Private Sub OnListBoxSelectedValueChanged(sender As Object, e As EventArgs)
                ' cierro la drop down al seleccionar.
                _editorService.CloseDropDown()
            End Sub

            Public Function GetPaintValueSupported() As Boolean
                Return True
            End Function
        End Class

        ''' <summary>
        ''' Column kinds offered for a GrdField. Setting DataType picks a default Format for the
        ''' date and number kinds.
        ''' </summary>
        Public Enum TiposGrid
            TipoObject
            TipoString
            TipoBoolean
            TipoDecimal
            TipoInteger
            TipoDate
            TipoDateTime
            TipoDateTimeSeconds
            TipoCombobox
            TipoRichText
        End Enum

        Private _DataType As TiposGrid
        <DefaultValue(TiposGrid.TipoObject)>
        <Editor(GetType(EditorTipos), GetType(UITypeEditor))>
        Public Property DataType As TiposGrid
            Get
                Return _DataType
            End Get
            Set(value As TiposGrid)
                ' Every set of DataType overwrites Format, so a custom Format only survives if it
                ' is assigned after DataType. Example: TipoDecimal sets "##,###,###,##0.00", which
                ' shows 1234567.5 as 1,234,567.50 under comma grouping. TipoString, TipoObject,
                ' TipoBoolean, TipoCombobox and TipoRichText clear Format.
                _DataType = value
                Select Case value
                    Case TiposGrid.TipoDateTime
                        Format = "dd/MM/yyyy HH:mm"
                    Case TiposGrid.TipoDate
                        Format = "dd/MM/yyyy"
                    Case TiposGrid.TipoDateTimeSeconds
                        Format = "dd/MM/yyyy HH:mm:ss"
                    Case TiposGrid.TipoDecimal
                        Format = "##,###,###,##0.00"
                    Case TiposGrid.TipoInteger
                        Format = "##,###,###,##0"
                    Case Else
                        Format = String.Empty
                End Select
            End Set
        End Property

        Public Property AllowEdit As Boolean
        ''' <summary>
        ''' Fields are visible unless this is cleared.
        ''' </summary>
        Public Property IsVisible As Boolean = True
        Public Property DataSourceName As String

        Public Overrides Function ToString() As String
            Return Caption
        End Function
    End Class

    ''' <summary>
    ''' Options handed to ET_C_Funciones.M_GrdReset2; this control only fills P_GrdIdColumn and
    ''' leaves AutoResize at False.
    ''' </summary>
    Public Class GrdConfig
        Public Property AutoResize As Boolean = False
        Public Property P_GrdIdColumn As String = String.Empty
    End Class

    ''' <summary>
    ''' Id of the current row, read from grid column 1. Zero makes M_GrdGetSelectedRow fall back to
    ''' returning Nothing on the table-search path.
    ''' </summary>
    Private _SelectedId As Integer = 0

    Private _GrdIdColumn As String
    Private _GrdColumns() As String
    Private _GrdHeaders() As String
    Private _GrdTable As String
    Private _GrdColumnStyles() As String
    Private _GrdColumnWidths() As Integer
    ''' <summary>
    ''' For each name in P_GrdColumns, the index of that column in the source DataTable. M_GrdReset
    ''' fills it and M_GrdRefresh uses it to copy cells, so its length must match P_GrdColumns.
    ''' </summary>
    Private _GrdColOrder() As Integer
    Private _GrdColumnImages() As Integer
    Private _CurrentRow As Integer
    Private _AutoRefresh As Boolean = True
    Private _AllowSorting As Boolean = True
    Private _AllowColDragging As Boolean = True
    ''' <summary>
    ''' True only while E_ControlValid handlers run inside AfterEdit, so that BeforeEdit does not
    ''' overwrite _CurrentValue with a value taken mid-validation.
    ''' </summary>
    Private _MeEstoyValidando_NoMeCambiesElValorPorFavor As Boolean
    Private _ValidOk As Boolean

    ''' <summary>
    ''' Cell value captured when an edit starts, with an empty cell stored as an empty string.
    ''' AfterEdit compares the new value with it and writes it back when validation fails.
    ''' </summary>
    Private _CurrentValue As Object
    Private _GrdImageList() As ImageList
    Private _GrdFields As New List(Of GrdField)

#End Region


#Region " Propiedades "

    ''' <summary>
    ''' Also drives the M_GrdReset layout: when set, grid column 1 holds the id and is hidden, and
    ''' AfterEdit uses that id to find the table row to update.
    ''' </summary>
    <ComponentModel.Browsable(True), ComponentModel.Description("Campo id del datatable cuyo valor se pondrá en P_SelectedId")>
    Public Property P_GrdIdColumn As String
        Get
            Return _GrdIdColumn
        End Get
        Set(value As String)
            _GrdIdColumn = value
        End Set
    End Property


    ''' <summary>
    ''' Paired by position with P_GrdColumnImages. M_GrdReset stops with message 13 if the two
    ''' lengths differ.
    ''' </summary>
    Public Property P_GrdImageList() As ImageList()
        Get
            Return _GrdImageList
        End Get
        Set(ByVal Value() As ImageList)
            _GrdImageList = Value
        End Set
    End Property

    ''' <summary>
    ''' Absolute grid column indexes, counting the row-header column and any id column, for columns
    ''' that show an image instead of a number.
    ''' </summary>
    Public Property P_GrdColumnImages() As Integer()
        Get
            Return _GrdColumnImages
        End Get
        Set(ByVal Value() As Integer)
            _GrdColumnImages = Value
        End Set
    End Property

    Public Property P_AllowColDragging() As Boolean
        Get
            Return _AllowColDragging
        End Get

        Set(ByVal Value As Boolean)
            _AllowColDragging = Value
        End Set
    End Property

    ''' <summary>
    ''' Grid row index of the current row. Row 0 is the header, so data rows start at 1 and -1 means
    ''' no row.
    ''' </summary>
    Public Property P_CurrentRow() As Integer
        Get
            Return _CurrentRow
        End Get

        Set(ByVal Value As Integer)
            _CurrentRow = Value
        End Set
    End Property

    Public Property P_SelectedId() As Integer
        Get
            Return _SelectedId
        End Get

        Set(ByVal Value As Integer)
            _SelectedId = Value
        End Set
    End Property

    Public Property P_AllowSorting() As Boolean
        Get
            Return _AllowSorting
        End Get

        Set(ByVal Value As Boolean)
            _AllowSorting = Value
        End Set
    End Property

    Public Property P_AutoRefresh() As Boolean
        Get
            Return _AutoRefresh
        End Get

        Set(ByVal Value As Boolean)
            _AutoRefresh = Value
        End Set
    End Property

    ''' <summary>
    ''' One code per entry of P_GrdColumns. The codes are listed where M_GrdReset applies them.
    ''' </summary>
    Public Property P_GrdColumnStyles() As String()
        Get
            Return _GrdColumnStyles
        End Get

        Set(ByVal Value() As String)
            _GrdColumnStyles = Value
        End Set
    End Property

    ''' <summary>
    ''' Name of the DataTable in the parent form's P_Data. M_GrdReset stores it upper-cased, and
    ''' M_GrdRefresh, M_GrdGetSelectedRow and AfterEdit look the table up by it.
    ''' </summary>
    Public Property P_GrdTable() As String
        Get
            Return _GrdTable
        End Get

        Set(ByVal Value As String)
            _GrdTable = Value
        End Set
    End Property

    Public Property P_GrdColumns() As String()
        Get
            Return _GrdColumns
        End Get

        Set(ByVal Value() As String)
            _GrdColumns = Value
        End Set
    End Property

    Public Property P_GrdHeaders() As String()
        Get
            Return _GrdHeaders
        End Get

        Set(ByVal Value() As String)
            ' The notice only appears at design time and only for a non-empty array, and the value
            ' is still stored and used.
            If DesignMode AndAlso Value IsNot Nothing AndAlso Value.Length > 0 Then _
                MessageBox.Show("Propiedad P_GrdHeaders deprecada. Use la propiedad P_GrdFields",
                                "QuaneDex", MessageBoxButtons.OK, MessageBoxIcon.Information)
            _GrdHeaders = Value
        End Set
    End Property

    Public Property P_GrdColumnWidths() As Integer()
        Get
            Return _GrdColumnWidths
        End Get

        Set(ByVal Value() As Integer)
            _GrdColumnWidths = Value
        End Set
    End Property

    ''' <summary>
    ''' Passes straight through to the inner grid's DropMode, so nothing is kept in this control.
    ''' </summary>
    Public Property P_DragDrop() As DropModeEnum
        Get
            Return grd_Datos.DropMode
        End Get

        Set(ByVal Value As DropModeEnum)
            grd_Datos.DropMode = Value
        End Set
    End Property

    ''' <summary>
    ''' Content serialization makes the designer write out the GrdField items themselves instead of
    ''' a reference to the list.
    ''' </summary>
    <Browsable(True), Description("Lista columnas a mostrar."),
     DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
     EditorBrowsable(EditorBrowsableState.Always)>
    Public Property P_GrdFields As List(Of GrdField)
        Get
            Return _GrdFields
        End Get
        Set(value As List(Of GrdField))
            _GrdFields = value
        End Set
    End Property

#End Region

#Region " Metodos "

    ''' <summary>
    ''' Uses the parent form's P_App.P_ExcelSaveMode when the parent is an ET_F_BaseClass, otherwise
    ''' mode 0.
    ''' </summary>
    Public Sub M_Excel()
        Dim nExcelMode As Int16 = 0
        Dim oForm As QuaneDex.ET_F_BaseClass = TryCast(ParentForm, QuaneDex.ET_F_BaseClass)
        If oForm IsNot Nothing Then
            nExcelMode = oForm.P_App.P_ExcelSaveMode
        End If
        With New ET_ControlsFunctions
            .M_ExportGrdToExcel(grd_Datos, nExcelMode, "")
        End With
    End Sub

    Public Sub M_Txt()
        Dim dlg As New SaveFileDialog
        With dlg
            .DefaultExt = "txt"
            .Filter = "TXT (*.txt)|*.txt"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' The first separator character splits columns and the second splits rows, so
                    ' each row is written as semicolon-separated values ending in a carriage
                    ' return.
                    grd_Datos.ClipSeparators = ";" & Chr(13)
                    grd_Datos.SaveGrid(.FileName, FileFormatEnum.TextCustom, FileFlags.AsDisplayed, System.Text.Encoding.Default)
                Catch ex As Exception
                    ' Any save error is reported through message 53 with the exception text, not
                    ' thrown to the caller.
                    TormeLioMsg.M_WinControlsMsg(53, ex.Message, "")
                End Try
            End If
        End With
    End Sub

    Public Sub M_Print()
        ' The control's Text serves as both the document name and the page header, and the page
        ' setup, preview and print dialogs all appear in turn.
        grd_Datos.PrintGrid(Me.Text, PrintGridFlags.FitToPageWidth Or PrintGridFlags.ShowPageSetupDialog Or
                            PrintGridFlags.ShowPreviewDialog Or PrintGridFlags.ShowPrintDialog, Me.Text, "")
    End Sub

    ''' <summary>
    ''' Applies a named cell style to one row, or to every row including header row 0 when nRow is
    ''' -1. Column Format values are saved first and written back afterwards, so they end up exactly
    ''' as they were before styling.
    ''' </summary>
    Public Sub M_SetStyle(ByVal cStyleName As String, Optional ByVal nRow As Integer = -1)
        Dim nNumFila, nNumColumna As Integer
        Dim nColumnas As Integer = grd_Datos.Cols.Count
        Dim aFormatos(nColumnas) As String

        ' Guarda los formatos
        For nNumColumna = 0 To nColumnas - 1
            aFormatos(nNumColumna) = grd_Datos.Cols(nNumColumna).Format
        Next nNumColumna

        If nRow = -1 Then
            For nNumFila = 0 To grd_Datos.Rows.Count - 1 Step 1
                _SetStyle(cStyleName, nNumFila)
            Next
        Else
            _SetStyle(cStyleName, nRow)
        End If

        ' restaura los formatos
        For nNumColumna = 0 To nColumnas - 1
            grd_Datos.Cols(nNumColumna).Format = aFormatos(nNumColumna)
        Next nNumColumna
    End Sub

    ''' <summary>
    ''' Styles columns 1 onward, leaving the row-header column 0 alone. A failure on any cell is
    ''' swallowed so the rest of the row is still styled.
    ''' </summary>
    Private Sub _SetStyle(ByVal cStyleName As String, ByVal nRow As Integer)
        Dim nNumColumna As Integer
        For nNumColumna = 1 To grd_Datos.Cols.Count - 1 Step 1
            Try
                grd_Datos.SetCellStyle(nRow, nNumColumna, cStyleName)
            Catch ex As Exception
            End Try
        Next nNumColumna
    End Sub

    ''' <summary>
    ''' P_GrdFields-based load. Styles are created first so the layout code can use them, and a
    ''' Nothing table changes nothing and raises no events.
    ''' </summary>
    Public Sub M_GrdReset2(ByRef dtData As DataTable)
        Dim oConfig As New GrdConfig
        oConfig.P_GrdIdColumn = P_GrdIdColumn

        ActualizaColores()
        If dtData IsNot Nothing Then
            ET_C_Funciones.M_GrdReset2(grd_Datos, dtData, _GrdFields, oConfig)
            RaiseEvent E_GrdRefresh()
            RaiseEvent E_RowChange()
        End If
    End Sub

    ''' <summary>
    ''' Array-based load: checks the configuration, maps column names to table indexes, builds the
    ''' grid columns with types, captions, widths and images, then calls M_GrdRefresh to fill the
    ''' cells.
    ''' </summary>
    <Obsolete>
    Public Sub M_GrdReset(ByVal cTable As String)
        Dim nColumns, nRows, i, nColWidths, nColDataTypes, nColHeaders,
            nColImages, nImageListCount, o, nTable, nCol, nColGrid As Integer
        Dim cColName As String
        Dim li_ok As Boolean
        ' A missing table name shows message 12 and leaves the grid untouched.
        If String.IsNullOrEmpty(cTable) Then
            TormeLioMsg.M_WinControlsMsg(12, Name, "")
            Exit Sub
        End If

        cTable = cTable.ToUpper
        P_GrdTable = cTable
        ' The parent must be an ET_F_BaseClass, whose P_Data holds the source table.
        Dim oForm As QuaneDex.ET_F_BaseClass = CType(ParentForm, QuaneDex.ET_F_BaseClass)

        nTable = oForm.P_Data.Tables.IndexOf(cTable)
        If nTable < 0 Then
            TormeLioMsg.M_WinControlsMsg(12, Name, "")
            Exit Sub
        End If

        Dim oTable As DataTable = oForm.P_Data.Tables(nTable)

        nColumns = 0
        If P_GrdColumns IsNot Nothing Then
            nColumns = P_GrdColumns.Length
        End If

        If nColumns = 0 Then
            TormeLioMsg.M_WinControlsMsg(10, Name, "")
            Exit Sub
        End If

        ' i counts data columns plus one for the id column. The grid gets i + 1 columns because
        ' column 0 is the row header. Example: three names and an id column give i = 4 and five
        ' grid columns, where 0 is the header, 1 is the hidden id and 2 to 4 are data.
        i = nColumns
        Dim nOffset As Integer = 0
        If Not String.IsNullOrEmpty(P_GrdIdColumn) Then
            i += 1
            nOffset = 1
        End If

        nColWidths = 0
        If P_GrdColumnWidths IsNot Nothing Then
            nColWidths = P_GrdColumnWidths.Length
        End If

        nColDataTypes = 0
        If P_GrdColumnStyles IsNot Nothing Then
            nColDataTypes = P_GrdColumnStyles.Length
        End If

        nColHeaders = 0
        If P_GrdHeaders IsNot Nothing Then
            nColHeaders = P_GrdHeaders.Length
        End If

        nColImages = 0
        If P_GrdColumnImages IsNot Nothing Then
            nColImages = P_GrdColumnImages.Length
        End If

        nImageListCount = 0
        If P_GrdImageList IsNot Nothing Then
            nImageListCount = P_GrdImageList.Length
        End If

        ' Each image column needs exactly one image list, matched by position.
        If nColImages <> nImageListCount Then
            TormeLioMsg.M_WinControlsMsg(13, Name, "")
            Exit Sub
        End If

        ActualizaColores()

        ' Every name in P_GrdColumns must exist in the table. The first missing one shows message
        ' 11 and stops before the grid's columns or rows are changed.
        ReDim _GrdColOrder(nColumns - 1)
        For nCol = 0 To nColumns - 1 Step 1
            cColName = P_GrdColumns(nCol)
            _GrdColOrder(nCol) = oTable.Columns.IndexOf(cColName)
            li_ok = (_GrdColOrder(nCol) > -1)
            If Not li_ok Then
                TormeLioMsg.M_WinControlsMsg(11, cColName, Name)
                Return
            End If
        Next

        P_CurrentRow = -1
        nRows = oTable.Rows.Count

        With grd_Datos
            ' Drawing stays off until M_GrdRefresh has filled the rows and switches it back on.
            .Redraw = False
            .Cols.Count = i + 1
            ' One extra row for header row 0.
            .Rows.Count = nRows + 1

            If nOffset = 1 Then
                .Cols(1).Visible = False
            End If

            ' Nombre columnas
            For nCol = 0 To nColumns - 1 Step 1
                .Cols(nCol + 1 + nOffset).Name = P_GrdColumns(nCol)
            Next

            ' Etiquetas columnas
            For nCol = 0 To nColHeaders - 1 Step 1
                .Cols(nCol + 1 + nOffset).Caption = P_GrdHeaders(nCol)
            Next

            ' All columns start read-only with the control-wide sort and drag settings, and the
            ' style codes below switch editing on where needed.
            For nCol = 0 To .Cols.Count - 1 Step 1
                .Cols(nCol).AllowEditing = False
                .Cols(nCol).AllowSorting = P_AllowSorting
                .Cols(nCol).AllowDragging = P_AllowColDragging
            Next

            'Asignación tipos de datos
            For nCol = 0 To nColDataTypes - 1 Step 1
                nColGrid = nCol + 1 + nOffset
                If P_GrdColumnStyles(nCol) = "X" Then
                    .Cols(nColGrid).DataType = GetType(System.Boolean)
                    .Cols(nColGrid).AllowEditing = True

                    'True = checkBox editable, false = checkBox solo mostrar (!editable)
                ElseIf P_GrdColumnStyles(nCol) = "x" Then
                    .Cols(nColGrid).DataType = GetType(System.Boolean)

                ElseIf P_GrdColumnStyles(nCol) = "I" Then
                    .Cols(nColGrid).Visible = False

                ElseIf P_GrdColumnStyles(nCol) = "E" Then
                    .Cols(nColGrid).AllowEditing = True

                ElseIf P_GrdColumnStyles(nCol) = "T" Then
                    .Cols(nColGrid).DataType = GetType(String)
                    .Cols(nColGrid).AllowEditing = True

                ElseIf P_GrdColumnStyles(nCol) = "t" Then
                    .Cols(nColGrid).DataType = GetType(String)

                ElseIf P_GrdColumnStyles(nCol) = "M" Then
                    .Cols(nColGrid).DataType = GetType(Double)
                    .Cols(nColGrid).Format = "##,###,###,##0.00"
                    .Cols(nColGrid).AllowEditing = True

                ElseIf P_GrdColumnStyles(nCol) = "m" Then
                    .Cols(nColGrid).DataType = GetType(Double)
                    .Cols(nColGrid).Format = "##,###,###,##0.00"

                ElseIf P_GrdColumnStyles(nCol) = "N" Then
                    .Cols(nColGrid).DataType = GetType(Int32)
                    .Cols(nColGrid).Format = "#,###,###,###,##0"
                    .Cols(nColGrid).AllowEditing = True

                ElseIf P_GrdColumnStyles(nCol) = "n" Then
                    .Cols(nColGrid).DataType = GetType(Int32)
                    .Cols(nColGrid).Format = "#,###,###,###,##0"

                ElseIf P_GrdColumnStyles(nCol) = "d" Then
                    .Cols(nColGrid).DataType = GetType(Date)
                    .Cols(nColGrid).Format = "dd/MM/yyyy"

                ElseIf P_GrdColumnStyles(nCol) = "D" Then
                    .Cols(nColGrid).DataType = GetType(Date)
                    .Cols(nColGrid).Format = "dd/MM/yyyy"
                    .Cols(nColGrid).AllowEditing = True

                ElseIf P_GrdColumnStyles(nCol) = "dt" Then
                    .Cols(nColGrid).DataType = GetType(Date)
                    .Cols(nColGrid).Format = "dd/MM/yyyy HH:mm"

                ElseIf P_GrdColumnStyles(nCol) = "DT" Then
                    .Cols(nColGrid).DataType = GetType(Date)
                    .Cols(nColGrid).Format = "dd/MM/yyyy HH:mm"
                    .Cols(nColGrid).AllowEditing = True
                End If

                ' Editable columns get a bold header using ET_HeaderBoldStyle1, which
                ' ActualizaColores creates.
                If .Cols(nColGrid).AllowEditing Then
                    .SetCellStyle(0, nColGrid, "ET_HeaderBoldStyle1")
                End If
            Next

            ' Starts on the first data row and takes its id from the first table row, so
            ' P_SelectedId is correct before any user click.
            If nRows > 0 Then
                P_CurrentRow = 1
                If Not String.IsNullOrEmpty(P_GrdIdColumn) Then
                    If oTable.Columns.IndexOf(P_GrdIdColumn) > -1 Then
                        P_SelectedId = CInt(oTable.Rows(0)(P_GrdIdColumn))
                    End If
                End If
            End If
            ' Without widths every column is auto-sized. Widths otherwise apply to data columns in
            ' order, skipping the id column.
            If nColWidths = 0 Then
                .AutoResize = True
            Else
                For nCol = 0 To nColWidths - 1 Step 1
                    .Cols(nCol + 1 + nOffset).Width = P_GrdColumnWidths(nCol)
                Next
            End If

            ' Gestion imágenes
            Dim _hsh_Imgs As New Hashtable
            ' Each image column turns into an integer column whose ImageMap maps a value n to
            ' image n of its paired list, shown without text. Example: a cell value of 2 shows
            ' Images(2).
            If nColImages > 0 Then
                For nCol = 0 To nColImages - 1 Step 1
                    .Cols(P_GrdColumnImages(nCol)).DataType = GetType(System.Int32)
                    ' A new map per column keeps one column's images out of another's.
                    _hsh_Imgs = New Hashtable
                    For o = 0 To P_GrdImageList(nCol).Images.Count - 1 Step 1
                        _hsh_Imgs.Add(o, P_GrdImageList(nCol).Images(o))
                    Next o

                    .Cols(P_GrdColumnImages(nCol)).ImageMap = _hsh_Imgs
                    .Cols(P_GrdColumnImages(nCol)).ImageAndText = False
                Next
            End If

            .ExtendLastCol = True

            .DrawMode = DrawModeEnum.OwnerDraw
            .Rows(0).TextAlign = TextAlignEnum.CenterCenter
        End With

        M_GrdRefresh()
    End Sub


    ''' <summary>
    ''' Copies every row of the table named by P_GrdTable into the grid, keeps the current row
    ''' within range, reselects it and updates P_SelectedId. Depends on the columns, types and
    ''' _GrdColOrder set up by M_GrdReset.
    ''' </summary>
    Public Sub M_GrdRefresh()
        Dim cTable As String
        Dim nColumns, i, nRow, nRows, nTable, nFirstDataCol As Integer
        Dim nColSel, nRowId As Integer


        cTable = P_GrdTable
        ' Does nothing until a table name has been set, normally by M_GrdReset.
        If String.IsNullOrEmpty(cTable) Then
            Exit Sub
        End If

        nColumns = P_GrdColumns.Length
        Dim oForm As QuaneDex.ET_F_BaseClass = CType(ParentForm, QuaneDex.ET_F_BaseClass)

        ' Holds the selected grid row index; it is discarded below when the table now has fewer
        ' rows than that index.
        nColSel = grd_Datos.RowSel
        nTable = -1

        nTable = oForm.P_Data.Tables.IndexOf(cTable)
        Dim oTable As DataTable = oForm.P_Data.Tables(nTable)
        nRows = oTable.Rows.Count
        nFirstDataCol = 0

        nRowId = 0
        If Not String.IsNullOrEmpty(P_GrdIdColumn) Then
            If nRows < nColSel Then
                nColSel = -1
            End If
            nFirstDataCol = 1

            If nColSel > 0 AndAlso grd_Datos.Rows(nColSel).Item(1) IsNot Nothing Then
                Try
                    nRowId = CInt(grd_Datos.Rows(nColSel).Item(1))
                Catch ex As Exception
                    nRowId = 0
                End Try
            End If
        End If

        With grd_Datos
            .BeginInit()
            .Redraw = False

            ' Row count follows the table exactly, so extra old rows are dropped and new ones
            ' added.
            .Rows.Count = nRows + 1

            ' ponemos los datos en el grid
            Dim idxDeletedRow As Integer
            ' An optional Q_Deleted boolean column marks rows shown with the DeletedItem style,
            ' and every other row gets Normal.
            idxDeletedRow = oTable.Columns.IndexOf("Q_Deleted")
            Dim styleRowDeleted As CellStyle
            Dim dominio As Object
            Dim dfecha As New Date(1900, 1, 1)
            Dim esFecha As Boolean
            Dim dominiosFecha As New List(Of Integer)

            ' Records which P_GrdColumns positions are date columns, and esFecha lets the cell
            ' loop skip the date check when there are none.
            For i = 1 To nColumns Step 1
                If .Cols(i + nFirstDataCol).DataType Is GetType(Date) Then
                    dominiosFecha.Add(i)
                    esFecha = True
                End If
            Next i

            ' si viene una fecha de 01/01/1900 vuelvo a ponerla a null.

            For nRow = 1 To nRows Step 1
                ' Grid column 1 always receives table column 0. With an id column that is the id
                ' the rest of the control reads, and without one the data loop below overwrites
                ' it.
                .Rows(nRow).Item(1) = oTable.Rows(nRow - 1).Item(0)

                styleRowDeleted = .Styles("Normal")
                If idxDeletedRow > -1 AndAlso CBool(oTable.Rows(nRow - 1).Item(idxDeletedRow)) Then
                    styleRowDeleted = .Styles("DeletedItem")
                End If
                .Rows(nRow).Style = styleRowDeleted

                For i = 1 To nColumns Step 1
                    ' _GrdColOrder picks the source column. Example: P_GrdColumns {"NAME","DATE"}
                    ' mapped to table indexes {3,5} with an id column puts table column 3 into
                    ' grid column 2 and table column 5 into grid column 3.
                    dominio = oTable.Rows(nRow - 1).Item(_GrdColOrder(i - 1))

                    If esFecha AndAlso dominiosFecha.IndexOf(i) > -1 _
                        AndAlso Not IsDBNull(dominio) AndAlso CDate(dominio) = dfecha Then
                        dominio = DBNull.Value
                    End If

                    .Rows(nRow).Item(i + nFirstDataCol) = dominio
                Next i
            Next nRow


            ' Clamps the current row: no data gives -1, a row past the end moves to the last row,
            ' and -1 with data moves to row 1. Example: row 8 selected and a refresh down to 5
            ' rows leaves row 5 current.
            If .Rows.Count = 1 Then
                P_CurrentRow = -1
            ElseIf P_CurrentRow > .Rows.Count - 1 Then
                P_CurrentRow = .Rows.Count - 1
            ElseIf P_CurrentRow = -1 Then
                P_CurrentRow = 1
            End If

            .EndInit()
            .Redraw = True
            .RowSel = P_CurrentRow
            ' Focuses the first data column, which is 2 when column 1 holds the hidden id and 1
            ' otherwise.
            If .RowSel > -1 Then
                ' buscar la primera columna que tenga valor
                Dim nStartCol As Integer = 2
                If String.IsNullOrEmpty(P_GrdIdColumn) Then
                    nStartCol = 1
                End If
                .Select(.RowSel, nStartCol)
            End If


            ' Keeps P_SelectedId matching the row that is now current.
            If Not String.IsNullOrEmpty(P_GrdIdColumn) Then
                If P_CurrentRow > -1 Then
                    P_SelectedId = CInt(.GetData(P_CurrentRow, 1))
                End If
            End If
        End With
        RaiseEvent E_GrdRefresh()
        RaiseEvent E_RowChange()
    End Sub


    ''' <summary>
    ''' Returns the DataRow for an id, or for P_SelectedId when nId is 0, or Nothing when nothing
    ''' matches. A bound grid is searched through its DataSource as a DataTable, and an unbound grid
    ''' through the parent form's table named by P_GrdTable.
    ''' </summary>
    Public Function M_GrdGetSelectedRow(Optional ByVal nId As Integer = 0) As DataRow
        Dim oRt As DataRow = Nothing
        If grd_Datos.DataSource IsNot Nothing Then
            If nId = 0 Then
                nId = P_SelectedId
            End If
            If P_GrdIdColumn IsNot Nothing AndAlso Not String.IsNullOrEmpty(P_GrdIdColumn) Then
                Dim oTable As DataTable = DirectCast(grd_Datos.DataSource, DataTable)
                ' The filter is built by concatenation, e.g. id column "ID" and 42 give "ID = 42",
                ' and a row is returned only when exactly one matches.
                Dim aRows() As DataRow = oTable.Select(P_GrdIdColumn + " = " + nId.ToString)

                If aRows.Length = 1 Then
                    oRt = aRows(0)
                End If
                oTable = Nothing

            End If
        Else
            Dim oForm As QuaneDex.ET_F_BaseClass = CType(ParentForm, QuaneDex.ET_F_BaseClass)

            If nId = 0 Then
                nId = P_SelectedId
            End If
            ' On this path an id of 0, a missing table name or a missing id column returns Nothing
            ' straight away.
            If nId = 0 OrElse String.IsNullOrEmpty(P_GrdTable) OrElse
                String.IsNullOrEmpty(P_GrdIdColumn) Then Return Nothing

            Dim nTable As Integer = oForm.P_Data.Tables.IndexOf(P_GrdTable)
            If nTable < 0 Then Return Nothing

            Dim oTable As DataTable = oForm.P_Data.Tables(nTable)

            With oTable
                ' Linear scan that stops at the first row whose id converts to nId.
                For nRow As Integer = 0 To .Rows.Count - 1 Step 1
                    If CInt(.Rows(nRow)(P_GrdIdColumn)) = nId Then
                        oRt = .Rows(nRow)
                        Exit For
                    End If
                Next
            End With
        End If

        Return oRt
    End Function


    ' te informa de que ha añadido una fila
    Private Sub grd_Datos_AfterAddRow(ByVal sender As Object, ByVal e As RowColEventArgs) Handles grd_Datos.AfterAddRow
        RaiseEvent E_GrdRowAdded()
        RaiseEvent E_GrdDataRefresh()
    End Sub


    '29/09/2013
    ' dispara cuando cambian los datos 

    Private Sub grd_Datos_AfterDataRefresh(sender As Object, e As ListChangedEventArgs) Handles grd_Datos.AfterDataRefresh
        RaiseEvent E_GrdDataRefresh()
    End Sub

    ' 29/09/2013
    ' despues de ordenar se dispara 

    Private Sub grd_Datos_AfterSort(sender As Object, e As SortColEventArgs) Handles grd_Datos.AfterSort
        RaiseEvent E_GrdDataRefresh()
    End Sub


    Private Sub grd_Datos_AfterDeleteRow(sender As Object, e As RowColEventArgs) Handles grd_Datos.AfterDeleteRow
        RaiseEvent E_GrdRowDeleted()
        RaiseEvent E_GrdDataRefresh()
    End Sub

    Private Sub grd_Datos_BeforeEdit(sender As Object, e As RowColEventArgs) Handles grd_Datos.BeforeEdit
        ' While validation is running the stored old value and the event are both left alone.
        If Not _MeEstoyValidando_NoMeCambiesElValorPorFavor Then
            Dim cValue As Object = grd_Datos.GetData(e.Row, e.Col)
            If cValue Is Nothing Then
                cValue = String.Empty
            End If

            _CurrentValue = cValue

            RaiseEvent E_GrdBeforeEdit(sender, e)
        End If
    End Sub


    ''' <summary>
    ''' Commits an edited cell: no change ends at once, E_ControlValid can reject it and restore the
    ''' old value, and otherwise the matching table row is updated, truncated to MaxLength, flagged
    ''' in Q_Updated and the form marked changed before E_GrdAfterEdit and E_ControlChange are
    ''' raised.
    ''' </summary>
    Private Sub grd_Datos_AfterEdit(sender As Object, e As RowColEventArgs) Handles grd_Datos.AfterEdit
        Dim nDataCol, nRowData, nRowId, nSaveStatusCol As Integer
        Dim cColName As String
        Dim oRta, oValue As Object

        Dim oForm As QuaneDex.ET_F_BaseClass = CType(ParentForm, QuaneDex.ET_F_BaseClass)

        oRta = grd_Datos.GetData(e.Row, e.Col)
        ' An unchanged value raises no events and touches no data.
        If Object.Equals(oRta, _CurrentValue) Then Return
        ' de urgencia no más
        P_ValidOk = True
        ' The flag covers only the validation event so BeforeEdit calls it triggers keep the
        ' original _CurrentValue.
        _MeEstoyValidando_NoMeCambiesElValorPorFavor = True
        RaiseEvent E_ControlValid(e.Row, e.Col, CStr(grd_Datos.GetData(e.Row, e.Col)))
        _MeEstoyValidando_NoMeCambiesElValorPorFavor = False
        If Not P_ValidOk Then
            grd_Datos.Item(e.Row, e.Col) = _CurrentValue
            e.Cancel = True
            Return
        End If

        '----------------------------------------------
        oValue = grd_Datos.GetData(e.Row, e.Col)

        ' The target table is the grid's DataSource when bound, otherwise the parent form's table
        ' named by P_GrdTable.
        Dim oTable As DataTable = Nothing
        If grd_Datos.DataSource IsNot Nothing Then
            oTable = DirectCast(grd_Datos.DataSource, DataTable)
        Else
            Dim nTable As Integer = oForm.P_Data.Tables.IndexOf(P_GrdTable)
            If nTable >= 0 Then
                oTable = oForm.P_Data.Tables(nTable)
            End If
        End If
        ' actualiza el dominio
        If Not String.IsNullOrEmpty(P_GrdIdColumn) AndAlso oTable IsNot Nothing Then
            ' The id is read from grid column 1, and the grid column's Name must equal the table
            ' column name for the update to happen.
            nRowId = CType(grd_Datos.GetData(e.Row, 1), Integer)
            cColName = grd_Datos.Cols(e.Col).Name
            nDataCol = oTable.Columns.IndexOf(cColName)

            If nDataCol > -1 Then
                nSaveStatusCol = oTable.Columns.IndexOf("Q_Updated")

                With oTable
                    For nRowData = 0 To .Rows.Count - 1 Step 1
                        ' Rows are matched on table column 0, so the id has to be the table's
                        ' first column.
                        If CInt(.Rows(nRowData).Item(0)) = nRowId Then
                            ' Text longer than the column's MaxLength is cut and written back to
                            ' the cell. Example: MaxLength 10 and 14 typed characters keep the
                            ' first 10.
                            If oTable.Columns(nDataCol).MaxLength > 0 AndAlso
                                    Convert.ToString(oValue).Length > oTable.Columns(nDataCol).MaxLength Then
                                oValue = oValue.ToString.Substring(0, oTable.Columns(nDataCol).MaxLength)
                                grd_Datos.Item(e.Row, e.Col) = oValue
                                grd_Datos.SetUserData(e.Row, e.Col, oValue)
                            End If

                            .Rows(nRowData).Item(nDataCol) = oValue
                            ' When present, Q_Updated records that this row was changed.
                            If nSaveStatusCol > -1 Then
                                .Rows(nRowData).Item(nSaveStatusCol) = True
                            End If

                            ' Marks the parent form as changed unless P_IgnoreUpdates is set.
                            If Not P_IgnoreUpdates Then
                                If Not oForm.P_Updated Then
                                    oForm.P_Updated = True
                                End If
                            End If
                            Exit For
                        End If
                    Next
                End With
            End If
        Else
            MessageBox.Show("No se ha especificado la propiedad P_GrdIdColumn o no se indicó la tabla origen",
                            "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        RaiseEvent E_GrdAfterEdit()

        ' ha cambiado y tras validarlo se han actualizado los datos
        RaiseEvent E_ControlChange(e.Row, e.Col, Convert.ToString(oValue))
    End Sub

    ''' <summary>
    ''' Creates the grid's two extra styles the first time a parent form exists. Normal and the bold
    ''' header take the user's label colour when P_UsrCgf is set. Later calls find the styles
    ''' already there and change nothing.
    ''' </summary>
    Friend Shadows Sub ActualizaColores()
        MyBase.ActualizaColores()
        If ParentForm Is Nothing Then Return
        If grd_Datos.Styles("ET_HeaderBoldStyle1") Is Nothing Then
            Dim oUsrCgf As ET_SysCfg.ET_UsrCfg = CType(ParentForm, QuaneDex.ET_F_BaseClass).P_UsrCgf
            With grd_Datos
                If oUsrCgf IsNot Nothing Then .Styles.Normal.ForeColor = oUsrCgf.P_ColorFCLbl
                With .Styles.Add("ET_HeaderBoldStyle1")
                    .Font = New Font("Verdana", 8, FontStyle.Bold)
                    If oUsrCgf IsNot Nothing Then
                        .ForeColor = oUsrCgf.P_ColorFCLbl
                    End If
                End With
            End With
        End If

        If grd_Datos.Styles("ET_RedStyle1") Is Nothing Then
            With grd_Datos
                ' Based on Normal, so it keeps the normal look apart from font and red text.
                With .Styles.Add("ET_RedStyle1", grd_Datos.Styles("Normal"))
                    .Font = New Font("Verdana", 8, FontStyle.Regular)
                    .ForeColor = Color.Red
                End With
            End With
        End If
    End Sub


    ' te carga el grid en el load
    Private Sub ET_C_Grid_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Design-time loads skip registration and E_SetUp.
        If DesignMode Then Exit Sub

        If P_AutoRefresh Then
            Dim oParentForm As QuaneDex.ET_F_BaseClass = TryCast(FindForm, QuaneDex.ET_F_BaseClass)
            Dim nGrds As Integer = 0

            If oParentForm IsNot Nothing Then
                ' Grows the parent form's _GrdsToRefresh array by one slot and stores this grid in
                ' it.
                nGrds = oParentForm._GrdsToRefresh.GetLength(0)

                ReDim Preserve oParentForm._GrdsToRefresh(nGrds)

                oParentForm._GrdsToRefresh(nGrds) = Me
            End If
        End If
        RaiseEvent E_SetUp()
    End Sub

    Private Sub grd_Datos_AfterFilter(sender As Object, e As EventArgs) Handles grd_Datos.AfterFilter
        RaiseEvent E_GrdAfterFilter(sender, e)
    End Sub

    Private Sub grd_Datos_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles grd_Datos.AfterRowColChange
        Dim nRow As Integer = grd_Datos.RowSel
        ' Only a real row change updates state and raises E_RowChange.
        If nRow = P_CurrentRow Then Return
        P_CurrentRow = nRow
        ' Header row 0 and out-of-range rows leave P_SelectedId alone, and an id that fails to
        ' convert also keeps the previous value.
        If Not String.IsNullOrEmpty(P_GrdIdColumn) AndAlso
            nRow > 0 AndAlso nRow < grd_Datos.Rows.Count Then

            Try
                P_SelectedId = CInt(grd_Datos.GetData(nRow, 1))
            Catch ex As Exception
            End Try
        End If
        RaiseEvent E_RowChange()
    End Sub

    Private Sub grd_Datos_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles grd_Datos.DoubleClick
        RaiseEvent E_GrdMouseDoubleClick(sender, e)
    End Sub

    Private Sub grd_Datos_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles grd_Datos.DragDrop
        RaiseEvent E_GrdDragDrop(sender, e)
    End Sub

    Private Sub grd_Datos_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles grd_Datos.MouseClick
        RaiseEvent E_GrdMouseClick(sender, e)
    End Sub

#End Region


    ''' <summary>
    ''' Always returns an empty string, so the grid adds no save check of its own.
    ''' </summary>
    Public Overrides Function M_OkToSave() As String
        Return String.Empty
    End Function

    Private Sub ET_C_Grid_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Design-time preview only: P_GrdFields is used when it has entries, otherwise the older
        ' arrays.
        If DesignMode Then
            With New ET_ControlsFunctions
                If _GrdFields IsNot Nothing AndAlso _GrdFields.Count > 0 Then
                    .GrdInitDesignMode(grd_Datos, _GrdFields)
                Else
                    .GrdOldInitDesignMode(grd_Datos, P_GrdHeaders, P_GrdColumnStyles, P_GrdColumnWidths)
                End If
            End With
        End If
    End Sub

    Public Sub M_RefrescaEstilo()
        ET_C_Funciones.M_RefrescaEstilo(grd_Datos)
    End Sub

    ''' <summary>
    ''' Turns off editing for the whole grid and clears AllowEdit on every entry of P_GrdFields.
    ''' </summary>
    Public Overrides Sub M_DisableControl()
        grd_Datos.AllowEditing = False
        For Each fld As GrdField In Me.P_GrdFields
            fld.AllowEdit = False
        Next
    End Sub
End Class

#Region " LO Q VI "


#End Region
