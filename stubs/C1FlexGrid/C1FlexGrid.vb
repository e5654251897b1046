' Stand-in for ComponentOne C1FlexGrid, written from the project's calls: the grid control.
' The grid keeps its own model of rows and columns (indexes count the fixed ones, row 0 being the
' header row with the captions) and shows it through a DataGridView in virtual mode hosted inside.
' Fixed row 0 is drawn as the DataGridView's column headers; fixed columns are frozen columns.

Imports System.ComponentModel
Imports System.Globalization

''' <summary>The grid the project's screens put on their forms.</summary>
Public Class C1FlexGrid
    Inherits C1FlexGridBase
End Class

''' <summary>Everything of the grid: model, binding, sorting, styles, editing and events.</summary>
Partial Public Class C1FlexGridBase
    Inherits ScrollableControl
    Implements ISupportInitialize

    Friend WithEvents View As FlexView
    Private ReadOnly _rows As RowCollection
    Private ReadOnly _cols As ColumnCollection
    Private ReadOnly _styles As CellStyleCollection
    Private ReadOnly _tree As GridTree

    Private _initCount, _updateCount As Integer
    Private _redraw As Boolean = True
    Private _layoutDirty, _paintDirty, _syncing As Boolean
    Private _customRows As New HashSet(Of Integer)
    Private _templateHeight As Integer = -1

    Private _dataSource As Object
    Private _dataMember As String = String.Empty
    Private _list As IList
    Private _bindingList As IBindingList
    Private _props As PropertyDescriptorCollection
    Private _sortColumn As Column

    Private _curRow As Integer = -1
    Private _curCol As Integer = -1
    Private _raisingRowCol As Boolean

    Private _allowEditing As Boolean = True
    Private _allowSorting As AllowSortingEnum = AllowSortingEnum.SingleColumn
    Private _allowResizing As AllowResizingEnum = CType(1, AllowResizingEnum)
    Private _extendLastCol As Boolean
    Private _selectionMode As SelectionModeEnum = CType(0, SelectionModeEnum)
    Private _drawMode As DrawModeEnum = CType(0, DrawModeEnum)
    Private _columnInfo As String = String.Empty

    Private _editor As Control
    Private _editRow, _editCol As Integer

    Public Event AfterAddRow(sender As Object, e As RowColEventArgs)
    Public Event AfterDeleteRow(sender As Object, e As RowColEventArgs)
    Public Event BeforeEdit(sender As Object, e As RowColEventArgs)
    Public Event AfterEdit(sender As Object, e As RowColEventArgs)
    Public Event AfterDataRefresh(sender As Object, e As ListChangedEventArgs)
    Public Event AfterFilter(sender As Object, e As EventArgs)
    Public Event AfterRowColChange(sender As Object, e As RangeEventArgs)
    Public Event AfterSort(sender As Object, e As SortColEventArgs)
    Public Event OwnerDrawCell(sender As Object, e As OwnerDrawCellEventArgs)

    Public Sub New()
        _rows = New RowCollection(Me)
        _cols = New ColumnCollection(Me)
        _styles = New CellStyleCollection(Me)
        _tree = New GridTree(Me)
        SetStyle(ControlStyles.Selectable, True)
        View = New FlexView With {.Dock = DockStyle.Fill}
        _initCount = 1
        ' A new grid here has only the one row, whereas a new C1FlexGrid starts with 50 rows; the
        ' ten columns match its default.
        _rows.Count = 1
        _cols.Count = 10
        _initCount = 0
        Controls.Add(View)
        SyncView()
    End Sub

#Region "Properties"
    Public ReadOnly Property Rows As RowCollection
        Get
            Return _rows
        End Get
    End Property

    Public ReadOnly Property Cols As ColumnCollection
        Get
            Return _cols
        End Get
    End Property

    Public ReadOnly Property Styles As CellStyleCollection
        Get
            Return _styles
        End Get
    End Property

    Public ReadOnly Property Tree As GridTree
        Get
            Return _tree
        End Get
    End Property

    Public Property AllowEditing As Boolean
        Get
            Return _allowEditing
        End Get
        Set(value As Boolean)
            _allowEditing = value
            LayoutChanged()
        End Set
    End Property

    Public Property AllowSorting As AllowSortingEnum
        Get
            Return _allowSorting
        End Get
        Set(value As AllowSortingEnum)
            _allowSorting = value
            LayoutChanged()
        End Set
    End Property

    Public Property AllowResizing As AllowResizingEnum
        Get
            Return _allowResizing
        End Get
        Set(value As AllowResizingEnum)
            _allowResizing = value
            LayoutChanged()
        End Set
    End Property

    Public Property AllowDragging As AllowDraggingEnum
    Public Property AllowFiltering As Boolean
    Public Property AllowMerging As AllowMergingEnum
    Public Property AutoGenerateColumns As Boolean = True
    Public Property AutoResize As Boolean
    Public Property DragMode As DragModeEnum
    Public Property DropMode As DropModeEnum
    Public Property HighLight As HighLightEnum
    Public Property VisualStyle As VisualStyle

    ''' <summary>Style settings saved by a designer; they are taken and not applied.</summary>
    Public Property StyleInfo As String

    ''' <summary>Column separator then row separator, for SaveGrid with FileFormatEnum.TextCustom.</summary>
    Public Property ClipSeparators As String = vbTab & vbCr

    Public Property ExtendLastCol As Boolean
        Get
            Return _extendLastCol
        End Get
        Set(value As Boolean)
            _extendLastCol = value
            LayoutChanged()
        End Set
    End Property

    Public Property SelectionMode As SelectionModeEnum
        Get
            Return _selectionMode
        End Get
        Set(value As SelectionModeEnum)
            _selectionMode = value
            LayoutChanged()
        End Set
    End Property

    Public Property DrawMode As DrawModeEnum
        Get
            Return _drawMode
        End Get
        Set(value As DrawModeEnum)
            _drawMode = value
            RepaintCells()
        End Set
    End Property

    ''' <summary>
    ''' Column layout as a designer writes it: "count,fixed,...,Columns:0{Width:14;Name:"x";}" with
    ''' one entry per column separated by tabs. Count, fixed count, width, name, caption and
    ''' visibility are applied.
    ''' </summary>
    Public Property ColumnInfo As String
        Get
            Return _columnInfo
        End Get
        Set(value As String)
            _columnInfo = If(value, String.Empty)
            ApplyColumnInfo(_columnInfo)
        End Set
    End Property


    ''' <summary>While False, changes are gathered and shown when it is set back to True.</summary>
    Public Property Redraw As Boolean
        Get
            Return _redraw
        End Get
        Set(value As Boolean)
            _redraw = value
            If value Then FlushUpdates()
        End Set
    End Property

    ''' <summary>The column the grid was last sorted by, or Nothing.</summary>
    Public ReadOnly Property SortColumn As Column
        Get
            If _sortColumn IsNot Nothing AndAlso _cols.IndexOfColumn(_sortColumn) < 0 Then _sortColumn = Nothing
            Return _sortColumn
        End Get
    End Property

    ''' <summary>The cursor row, or -1.</summary>
    Friend Property Row As Integer
        Get
            Return _curRow
        End Get
        Set(value As Integer)
            [Select](value, _curCol)
        End Set
    End Property

    ''' <summary>The cursor column, or -1.</summary>
    Friend Property Col As Integer
        Get
            Return _curCol
        End Get
        Set(value As Integer)
            [Select](_curRow, value)
        End Set
    End Property

    ''' <summary>The selected row (selection covers one row at a time), or -1.</summary>
    Public Property RowSel As Integer
        Get
            Return _curRow
        End Get
        Set(value As Integer)
            ' Setting RowSel moves the cursor row here. In C1FlexGrid it moves only the far end of
            ' the selected range, and Row stays where it was.
            [Select](value, _curCol)
        End Set
    End Property

    Public Property ColSel As Integer
        Get
            Return _curCol
        End Get
        Set(value As Integer)
            ' Like RowSel, setting ColSel moves the cursor column. In C1FlexGrid it only extends
            ' the selection from Col.
            [Select](_curRow, value)
        End Set
    End Property

    Default Public Property Item(row As Integer, col As Integer) As Object
        Get
            Return GetCellValue(_rows(row), _cols(col))
        End Get
        Set(value As Object)
            SetCellValue(_rows(row), _cols(col), value)
        End Set
    End Property

    Default Public Property Item(row As Integer, colName As String) As Object
        Get
            Return GetCellValue(_rows(row), ColumnByName(colName, True))
        End Get
        Set(value As Object)
            SetCellValue(_rows(row), ColumnByName(colName, True), value)
        End Set
    End Property

    Public Overrides Property AllowDrop As Boolean
        Get
            Return MyBase.AllowDrop
        End Get
        Set(value As Boolean)
            MyBase.AllowDrop = value
            If View IsNot Nothing Then View.AllowDrop = value
        End Set
    End Property
#End Region

#Region "Init and update"
    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        _initCount += 1
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
        If _initCount > 0 Then _initCount -= 1
        FlushUpdates()
        If _initCount = 0 AndAlso _refreshPending Then
            _refreshPending = False
            RaiseEvent AfterDataRefresh(Me, New ListChangedEventArgs(ListChangedType.Reset, -1))
        End If
    End Sub

    Public Sub BeginUpdate()
        _updateCount += 1
    End Sub

    Public Sub EndUpdate()
        If _updateCount > 0 Then _updateCount -= 1
        FlushUpdates()
    End Sub

    Private ReadOnly Property Updating As Boolean
        Get
            Return _initCount > 0 OrElse _updateCount > 0 OrElse Not _redraw
        End Get
    End Property

    Private Sub FlushUpdates()
        If Updating Then Return
        If _layoutDirty Then
            SyncView()
        ElseIf _paintDirty Then
            _paintDirty = False
            View.Invalidate()
        End If
    End Sub

    ''' <summary>Rows, columns or their settings changed: the view is rebuilt now or at the end of the update.</summary>
    Friend Sub LayoutChanged()
        _layoutDirty = True
        If Not Updating AndAlso View IsNot Nothing Then SyncView()
    End Sub

    ''' <summary>Only values or styles changed: the view is repainted.</summary>
    Friend Sub RepaintCells()
        If Updating OrElse View Is Nothing Then
            _paintDirty = True
        Else
            View.Invalidate()
        End If
    End Sub

    Friend Sub StyleChangedInternal(style As CellStyle)
        If _styles Is Nothing OrElse View Is Nothing Then Return
        If style Is _styles.Normal OrElse style Is _styles.Fixed Then
            LayoutChanged()
        Else
            RepaintCells()
        End If
    End Sub

    Friend Sub ColumnRemoved(col As Column)
        If col Is _sortColumn Then _sortColumn = Nothing
        For Each oRow As Row In _rows.List
            oRow.Values.Remove(col)
            oRow.CellStyles.Remove(col)
            oRow.Checks.Remove(col)
            oRow.CellUserData.Remove(col)
        Next
        col.Grid = Nothing
    End Sub

    Friend Sub ColumnNamesChanged()
        If _props IsNot Nothing Then MapColumns()
    End Sub

    Protected Overrides Sub OnFontChanged(e As EventArgs)
        MyBase.OnFontChanged(e)
        LayoutChanged()
    End Sub

    Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
        MyBase.OnContextMenuStripChanged(e)
        View.ContextMenuStrip = ContextMenuStrip
    End Sub

    Protected Overrides Sub OnGotFocus(e As EventArgs)
        MyBase.OnGotFocus(e)
        If View.CanFocus Then View.Focus()
    End Sub
#End Region

#Region "Cells"
    ''' <summary>The column with that name (case-insensitive); Nothing or an error when there is none.</summary>
    Friend Function ColumnByName(name As String, throwIfMissing As Boolean) As Column
        If name IsNot Nothing Then
            For Each oCol As Column In _cols.List
                If String.Equals(oCol.Name, name, StringComparison.OrdinalIgnoreCase) Then Return oCol
            Next
        End If
        If throwIfMissing Then Throw New ArgumentException("No existe la columna '" & name & "'.")
        Return Nothing
    End Function

    Private ReadOnly Property HeaderRow As Row
        Get
            If _rows.Fixed > 0 AndAlso _rows.List.Count > 0 Then Return _rows.List(0)
            Return Nothing
        End Get
    End Property

    Friend Function GetCellValue(row As Row, col As Column) As Object
        If row Is HeaderRow Then Return col.Caption
        If row.BoundItem IsNot Nothing AndAlso col.BoundField IsNot Nothing Then
            Return col.BoundField.GetValue(row.BoundItem)
        End If
        Dim oValue As Object = Nothing
        row.Values.TryGetValue(col, oValue)
        Return oValue
    End Function

    Friend Sub SetCellValue(row As Row, col As Column, value As Object)
        If row Is HeaderRow Then
            col.Caption = If(value Is Nothing OrElse IsDBNull(value), String.Empty, value.ToString)
            Return
        End If
        If row.BoundItem IsNot Nothing AndAlso col.BoundField IsNot Nothing Then
            Dim oField As PropertyDescriptor = col.BoundField
            Dim oValue As Object = Nothing
            If Not TryCoerce(value, oField.PropertyType, oValue) Then oValue = value
            If oValue Is Nothing AndAlso TypeOf row.BoundItem Is DataRowView Then oValue = DBNull.Value
            oField.SetValue(row.BoundItem, oValue)
            If TypeOf row.BoundItem Is DataRowView Then DirectCast(row.BoundItem, DataRowView).EndEdit()
        Else
            Dim oValue As Object = Nothing
            If Not TryCoerce(value, col.DataType, oValue) Then oValue = value
            If oValue Is Nothing Then
                row.Values.Remove(col)
            Else
                row.Values(col) = oValue
            End If
        End If
        RepaintCells()
    End Sub

    ''' <summary>
    ''' Converts a value to a column type: Nothing and DBNull stay as they are, empty text becomes
    ''' Nothing, text is read in the current culture. False when it cannot be converted.
    ''' </summary>
    Friend Shared Function TryCoerce(value As Object, type As Type, ByRef result As Object) As Boolean
        result = value
        If value Is Nothing OrElse IsDBNull(value) Then Return True
        If type Is Nothing OrElse type Is GetType(Object) Then Return True
        type = If(Nullable.GetUnderlyingType(type), type)
        If type.IsInstanceOfType(value) Then Return True
        Try
            Dim oCulture As CultureInfo = CultureInfo.CurrentCulture
            If TypeOf value Is String Then
                Dim cText As String = DirectCast(value, String).Trim()
                If cText.Length = 0 AndAlso type IsNot GetType(String) Then
                    result = Nothing
                    Return True
                End If
                Select Case Type.GetTypeCode(type)
                    Case TypeCode.Boolean
                        Select Case cText.ToUpperInvariant()
                            Case "TRUE", "1", "-1", "S", "SI", "SÍ", "Y", "YES", "V", "VERDADERO"
                                result = True
                            Case "FALSE", "0", "N", "NO", "F", "FALSO"
                                result = False
                            Case Else
                                Return False
                        End Select
                        Return True
                    Case TypeCode.DateTime
                        result = DateTime.Parse(cText, oCulture)
                        Return True
                    Case TypeCode.Decimal, TypeCode.Double, TypeCode.Single
                        result = Convert.ChangeType(Decimal.Parse(cText, NumberStyles.Any, oCulture), type, oCulture)
                        Return True
                    Case TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Byte, TypeCode.SByte, TypeCode.UInt16, TypeCode.UInt32, TypeCode.UInt64
                        result = Convert.ChangeType(Decimal.Parse(cText, NumberStyles.Any, oCulture), type, oCulture)
                        Return True
                End Select
            End If
            If type.IsEnum Then
                result = [Enum].ToObject(type, value)
                Return True
            End If
            If type Is GetType(String) Then
                result = value.ToString()
                Return True
            End If
            result = Convert.ChangeType(value, type, oCulture)
            Return True
        Catch ex As Exception
            result = value
            Return False
        End Try
    End Function

    Public Function GetData(row As Integer, col As Integer) As Object
        Return GetCellValue(_rows(row), _cols(col))
    End Function

    Public Sub SetUserData(row As Integer, col As Integer, userData As Object)
        _rows(row).CellUserData(_cols(col)) = userData
    End Sub

    ''' <summary>Gives a cell a named style; a name not yet in Styles is added, based on Normal.</summary>
    Public Sub SetCellStyle(row As Integer, col As Integer, styleName As String)
        Dim oStyle As CellStyle = _styles(styleName)
        If oStyle Is Nothing Then oStyle = _styles.Add(styleName)
        _rows(row).CellStyles(_cols(col)) = oStyle
        If row = 0 AndAlso _rows.Fixed > 0 Then LayoutChanged() Else RepaintCells()
    End Sub

    ''' <summary>Puts a check box in a cell (None takes it away).</summary>
    Public Sub SetCellCheck(row As Integer, col As Integer, check As CheckEnum)
        Dim oRow As Row = _rows(row)
        If check = CheckEnum.None Then
            oRow.Checks.Remove(_cols(col))
        Else
            oRow.Checks(_cols(col)) = check
        End If
        RepaintCells()
    End Sub

    ''' <summary>The cell's check box, or for a Boolean column the state of its value.</summary>
    Public Function GetCellCheck(row As Integer, col As Integer) As CheckEnum
        Dim oRow As Row = _rows(row)
        Dim oCol As Column = _cols(col)
        Dim nCheck As CheckEnum
        If oRow.Checks.TryGetValue(oCol, nCheck) Then Return nCheck
        If oCol.DataType Is GetType(Boolean) AndAlso oRow IsNot HeaderRow Then
            Return If(ToBool(GetCellValue(oRow, oCol)), CheckEnum.Checked, CheckEnum.Unchecked)
        End If
        Return CheckEnum.None
    End Function

    Private Shared Function ToBool(value As Object) As Boolean
        If value Is Nothing OrElse IsDBNull(value) Then Return False
        If TypeOf value Is Boolean Then Return DirectCast(value, Boolean)
        Dim oResult As Object = Nothing
        If TryCoerce(value, GetType(Boolean), oResult) AndAlso TypeOf oResult Is Boolean Then Return DirectCast(oResult, Boolean)
        Return False
    End Function

    ''' <summary>Inserts an unbound row at rowIndex holding items from column colIndex on.</summary>
    Public Function AddItem(items As Object(), rowIndex As Integer, colIndex As Integer) As Row
        BeginUpdate()
        Try
            Dim oRow As Row = _rows.InsertRow(rowIndex)
            If items IsNot Nothing Then
                For i As Integer = 0 To items.Length - 1
                    If colIndex + i >= _cols.Count Then Exit For
                    SetCellValue(oRow, _cols(colIndex + i), items(i))
                Next
            End If
            Return oRow
        Finally
            EndUpdate()
        End Try
    End Function

    ''' <summary>Empties the cells: values (captions included), styles, check boxes and user data.</summary>
    Public Sub Clear(flags As ClearFlags)
        ' The flags are not read, so every kind of cell data is cleared whatever is passed.
        ' C1FlexGrid clears only what the ClearFlags name, such as content, style or user data.
        For Each oRow As Row In _rows.List
            oRow.Values.Clear()
            oRow.CellStyles.Clear()
            oRow.Checks.Clear()
            oRow.CellUserData.Clear()
            oRow.Style = Nothing
        Next
        For Each oCol As Column In _cols.List
            oCol.Caption = String.Empty
        Next
        LayoutChanged()
    End Sub

    ''' <summary>Text a cell shows: formatted with the column's Format, mapped through its DataMap.</summary>
    Friend Function GetCellText(row As Row, col As Column) As String
        Dim oValue As Object = GetCellValue(row, col)
        If oValue Is Nothing OrElse IsDBNull(oValue) Then Return String.Empty
        If row Is HeaderRow Then Return oValue.ToString()
        If col.DataMap IsNot Nothing Then
            Dim oText As Object = MapLookup(col.DataMap, oValue)
            If oText IsNot Nothing Then Return oText.ToString()
        End If
        If TypeOf oValue Is String Then
            Dim cText As String = DirectCast(oValue, String)
            If col.Editor IsNot Nothing AndAlso cText.StartsWith("{\rtf", StringComparison.Ordinal) Then Return RtfToText(cText)
            Return cText
        End If
        If col.Format.Length > 0 AndAlso TypeOf oValue Is IFormattable Then
            Try
                Return DirectCast(oValue, IFormattable).ToString(col.Format, CultureInfo.CurrentCulture)
            Catch ex As FormatException
            End Try
        End If
        If TypeOf oValue Is Date Then
            Dim dValue As Date = DirectCast(oValue, Date)
            If dValue.TimeOfDay = TimeSpan.Zero Then Return dValue.ToString("d", CultureInfo.CurrentCulture)
            Return dValue.ToString(CultureInfo.CurrentCulture)
        End If
        Return Convert.ToString(oValue, CultureInfo.CurrentCulture)
    End Function

    Private Shared Function MapLookup(map As IDictionary, value As Object) As Object
        If map.Contains(value) Then Return map(value)
        For Each oEntry As DictionaryEntry In map
            If oEntry.Key IsNot Nothing AndAlso String.Equals(oEntry.Key.ToString, value.ToString) Then Return oEntry.Value
        Next
        Return Nothing
    End Function

    Private Shared _rtfBox As RichTextBox
    Private Shared ReadOnly _rtfCache As New Dictionary(Of String, String)

    Private Shared Function RtfToText(rtf As String) As String
        Dim cText As String = Nothing
        If _rtfCache.TryGetValue(rtf, cText) Then Return cText
        Try
            If _rtfBox Is Nothing Then _rtfBox = New RichTextBox()
            _rtfBox.Rtf = rtf
            cText = _rtfBox.Text.Replace(vbLf, " ").Trim()
        Catch ex As Exception
            cText = rtf
        End Try
        If _rtfCache.Count > 500 Then _rtfCache.Clear()
        _rtfCache(rtf) = cText
        Return cText
    End Function
#End Region

#Region "Binding"
    Friend ReadOnly Property IsBound As Boolean
        Get
            Return _list IsNot Nothing
        End Get
    End Property

    ''' <summary>
    ''' A DataTable, DataView or list. With AutoGenerateColumns the columns are made from its
    ''' fields; otherwise each column shows the field of the same name.
    ''' </summary>
    Public Property DataSource As Object
        Get
            Return _dataSource
        End Get
        Set(value As Object)
            SetDataBinding(value, String.Empty, False)
        End Set
    End Property

    Public Sub SetDataBinding(dataSource As Object, dataMember As String, hold As Boolean)
        If _bindingList IsNot Nothing Then RemoveHandler _bindingList.ListChanged, AddressOf OnListChanged
        _bindingList = Nothing
        _list = Nothing
        _props = Nothing
        _dataSource = dataSource
        _dataMember = If(dataMember, String.Empty)
        BeginUpdate()
        Try
            If dataSource Is Nothing Then
                ' Unbound again: the data rows go, the fixed rows and the columns stay.
                If _rows.List.Count > _rows.Fixed Then _rows.List.RemoveRange(_rows.Fixed, _rows.List.Count - _rows.Fixed)
                For Each oCol As Column In _cols.List
                    oCol.BoundField = Nothing
                Next
                LayoutChanged()
                Return
            End If

            _list = ResolveList(dataSource, _dataMember)
            If _list Is Nothing Then Throw New ArgumentException("El origen de datos no es una lista.")
            _props = ItemProperties(_list)
            _bindingList = TryCast(_list, IBindingList)
            If _bindingList IsNot Nothing Then AddHandler _bindingList.ListChanged, AddressOf OnListChanged

            If AutoGenerateColumns AndAlso Not hold Then
                _cols.Count = _cols.Fixed
                For Each oProp As PropertyDescriptor In _props
                    Dim oCol As Column = _cols.Add()
                    oCol.Name = oProp.Name
                    oCol.Caption = oProp.DisplayName
                Next
            End If
            MapColumns()
            LoadRows()
            If AutoResize Then AutoSizeColumns()
            LayoutChanged()
        Finally
            EndUpdate()
        End Try
        RaiseDataRefresh(New ListChangedEventArgs(ListChangedType.Reset, -1))
    End Sub

    Private _refreshPending As Boolean

    ''' <summary>Between BeginInit and EndInit the event waits for EndInit, so handlers see the finished setup.</summary>
    Private Sub RaiseDataRefresh(e As ListChangedEventArgs)
        If _initCount > 0 Then
            _refreshPending = True
        Else
            RaiseEvent AfterDataRefresh(Me, e)
        End If
    End Sub

    ''' <summary>The list behind a data source: a DataTable gives its DefaultView, a DataSet the table named by dataMember.</summary>
    Private Shared Function ResolveList(dataSource As Object, dataMember As String) As IList
        If TypeOf dataSource Is DataSet AndAlso Not String.IsNullOrEmpty(dataMember) Then
            Return DirectCast(dataSource, DataSet).Tables(dataMember).DefaultView
        End If
        If TypeOf dataSource Is IListSource Then Return DirectCast(dataSource, IListSource).GetList()
        Return TryCast(dataSource, IList)
    End Function

    ''' <summary>The fields of the list's items.</summary>
    Private Shared Function ItemProperties(list As IList) As PropertyDescriptorCollection
        If TypeOf list Is ITypedList Then Return DirectCast(list, ITypedList).GetItemProperties(Nothing)
        For Each oInterface As Type In list.GetType().GetInterfaces()
            If oInterface.IsGenericType AndAlso oInterface.GetGenericTypeDefinition() Is GetType(IList(Of )) Then
                Return TypeDescriptor.GetProperties(oInterface.GetGenericArguments()(0))
            End If
        Next
        If list.Count > 0 AndAlso list(0) IsNot Nothing Then Return TypeDescriptor.GetProperties(list(0))
        Return New PropertyDescriptorCollection(Nothing)
    End Function

    Private Sub MapColumns()
        For i As Integer = 0 To _cols.Count - 1
            Dim oCol As Column = _cols.List(i)
            oCol.BoundField = Nothing
            If i >= _cols.Fixed AndAlso _props IsNot Nothing AndAlso oCol.Name.Length > 0 Then
                oCol.BoundField = _props.Find(oCol.Name, True)
                If oCol.BoundField IsNot Nothing AndAlso oCol.DataType Is Nothing Then
                    Dim oType As Type = oCol.BoundField.PropertyType
                    oCol.DataType = If(Nullable.GetUnderlyingType(oType), oType)
                End If
            End If
        Next
    End Sub

    ''' <summary>Makes one data row per item of the bound list, keeping the rows of items still there.</summary>
    Private Sub LoadRows()
        Dim oOld As New Dictionary(Of Object, Row)
        For i As Integer = _rows.Fixed To _rows.List.Count - 1
            Dim oRow As Row = _rows.List(i)
            If oRow.BoundItem IsNot Nothing AndAlso Not oOld.ContainsKey(oRow.BoundItem) Then oOld(oRow.BoundItem) = oRow
        Next
        If _rows.List.Count > _rows.Fixed Then _rows.List.RemoveRange(_rows.Fixed, _rows.List.Count - _rows.Fixed)
        For Each oItem As Object In _list
            Dim oRow As Row = Nothing
            If oItem Is Nothing OrElse Not oOld.TryGetValue(oItem, oRow) Then
                oRow = New Row(Me) With {.BoundItem = oItem}
            End If
            _rows.List.Add(oRow)
        Next
        If SortColumn IsNot Nothing Then SortRows(_sortColumn, _sortColumn.SortOrder = SortFlags.Descending)
        MarkFilteredRows()
    End Sub

    Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
        Select Case e.ListChangedType
            Case ListChangedType.ItemChanged
                RepaintCells()
            Case ListChangedType.PropertyDescriptorAdded, ListChangedType.PropertyDescriptorDeleted, ListChangedType.PropertyDescriptorChanged
                _props = ItemProperties(_list)
                MapColumns()
                RepaintCells()
            Case Else
                LoadRows()
                LayoutChanged()
        End Select
        RaiseDataRefresh(e)
    End Sub
#End Region

#Region "Sorting, sizing, selection"
    ''' <summary>
    ''' Sorts the data rows by a column. With SortFlags.UseColSort the column's own Sort gives the
    ''' order. Fixed rows stay on top; rows with equal values keep their order.
    ''' </summary>
    Public Sub Sort(flags As SortFlags, col As Integer)
        Dim oCol As Column = _cols(col)
        Dim nOrder As SortFlags = flags
        If (flags And SortFlags.UseColSort) <> 0 Then nOrder = oCol.SortOrder
        Dim lDescending As Boolean = (nOrder And SortFlags.Descending) <> 0
        SortRows(oCol, lDescending)
        oCol.SortOrder = If(lDescending, SortFlags.Descending, SortFlags.Ascending)
        _sortColumn = oCol
        LayoutChanged()
        RepaintCells()
    End Sub

    Private Sub SortRows(col As Column, descending As Boolean)
        Dim nFixed As Integer = Math.Min(_rows.Fixed, _rows.List.Count)
        Dim oData As List(Of Row) = _rows.List.GetRange(nFixed, _rows.List.Count - nFixed)
        Dim aKeys(oData.Count - 1) As Object
        For i As Integer = 0 To oData.Count - 1
            aKeys(i) = GetCellValue(oData(i), col)
        Next
        Dim oComparer As New ValueComparer()
        Dim oOrder As IEnumerable(Of Integer) = Enumerable.Range(0, oData.Count)
        If descending Then
            oOrder = oOrder.OrderByDescending(Function(i) aKeys(i), oComparer)
        Else
            oOrder = oOrder.OrderBy(Function(i) aKeys(i), oComparer)
        End If
        Dim oSorted As List(Of Row) = oOrder.Select(Function(i) oData(i)).ToList()
        _rows.List.RemoveRange(nFixed, oData.Count)
        _rows.List.AddRange(oSorted)
    End Sub

    ''' <summary>Empty values first, then numbers, dates and texts in their own order.</summary>
    Private Class ValueComparer
        Implements IComparer(Of Object)

        Public Function Compare(x As Object, y As Object) As Integer Implements IComparer(Of Object).Compare
            Dim lNullX As Boolean = x Is Nothing OrElse IsDBNull(x)
            Dim lNullY As Boolean = y Is Nothing OrElse IsDBNull(y)
            If lNullX OrElse lNullY Then Return If(lNullX, 0, 1) - If(lNullY, 0, 1)
            If x.GetType() Is y.GetType() AndAlso TypeOf x Is IComparable Then
                If TypeOf x Is String Then Return String.Compare(DirectCast(x, String), DirectCast(y, String), StringComparison.CurrentCultureIgnoreCase)
                Return DirectCast(x, IComparable).CompareTo(y)
            End If
            If IsNumber(x) AndAlso IsNumber(y) Then Return Convert.ToDouble(x).CompareTo(Convert.ToDouble(y))
            Return String.Compare(x.ToString, y.ToString, StringComparison.CurrentCultureIgnoreCase)
        End Function

        Private Shared Function IsNumber(value As Object) As Boolean
            Select Case Type.GetTypeCode(value.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function
    End Class

    ''' <summary>Widens or narrows a column to its widest text (header included) plus extraSpace.</summary>
    Public Sub AutoSizeCol(col As Integer, extraSpace As Integer)
        Dim oCol As Column = _cols(col)
        Dim nWidth As Integer = 0
        Dim nLast As Integer = Math.Min(_rows.Count - 1, 2000)
        For r As Integer = 0 To nLast
            Dim oRow As Row = _rows.List(r)
            Dim cText As String = GetCellText(oRow, oCol)
            If cText.Length = 0 Then Continue For
            Dim oFont As Font = Nothing, oFore, oBack As Color
            ResolveStyle(oRow, oCol, r, col, oFont, oFore, oBack)
            nWidth = Math.Max(nWidth, TextRenderer.MeasureText(cText, oFont).Width)
        Next
        oCol.Width = nWidth + extraSpace + 8
    End Sub

    Private Sub AutoSizeColumns()
        For c As Integer = _cols.Fixed To _cols.Count - 1
            If _cols.List(c).Visible Then AutoSizeCol(c, 0)
        Next
    End Sub

    Public Overloads Sub [Select](row As Integer, col As Integer)
        [Select](row, col, True)
    End Sub

    ''' <summary>Moves the cursor to a cell; a header or missing row leaves no cell selected.</summary>
    Public Overloads Sub [Select](row As Integer, col As Integer, show As Boolean)
        If _layoutDirty AndAlso Not Updating Then SyncView()
        Dim nOldRow As Integer = _curRow, nOldCol As Integer = _curCol
        _curRow = If(row >= _rows.Count, -1, row)
        _curCol = If(col >= _cols.Count, -1, col)
        ' The show argument is not read. Setting the DataGridView's current cell scrolls that cell
        ' into view, so the cell comes into sight even when show is False. C1FlexGrid scrolls only
        ' when show is True.
        If Not Updating Then ShowCursor()
        If (nOldRow <> _curRow OrElse nOldCol <> _curCol) AndAlso Not _raisingRowCol Then RaiseRowColChange()
    End Sub

    Private Sub RaiseRowColChange()
        _raisingRowCol = True
        Try
            RaiseEvent AfterRowColChange(Me, New RangeEventArgs())
        Finally
            _raisingRowCol = False
        End Try
    End Sub
#End Region

#Region "View"
    ''' <summary>Rows of the model drawn as the view's column headers (0 or 1).</summary>
    Private ReadOnly Property HeaderRows As Integer
        Get
            Return If(_rows.Fixed > 0 AndAlso _rows.List.Count > 0, 1, 0)
        End Get
    End Property

    Private Enum CellKind
        Text
        Check
        Image
        Map
    End Enum

    Private Function KindOf(col As Column, index As Integer) As CellKind
        If index < _cols.Fixed Then Return CellKind.Text
        If col.ImageMap IsNot Nothing Then Return CellKind.Image
        If col.DataType Is GetType(Boolean) Then Return CellKind.Check
        If col.DataMap IsNot Nothing Then Return CellKind.Map
        Return CellKind.Text
    End Function

    Private Shared Function KindOf(col As DataGridViewColumn) As CellKind
        If TypeOf col Is DataGridViewCheckBoxColumn Then Return CellKind.Check
        If TypeOf col Is DataGridViewImageColumn Then Return CellKind.Image
        If TypeOf col Is DataGridViewComboBoxColumn Then Return CellKind.Map
        Return CellKind.Text
    End Function

    Private Shared Function NewViewColumn(kind As CellKind) As DataGridViewColumn
        Select Case kind
            Case CellKind.Check
                Return New DataGridViewCheckBoxColumn()
            Case CellKind.Image
                Return New DataGridViewImageColumn() With {.ImageLayout = DataGridViewImageCellLayout.Zoom}
            Case CellKind.Map
                Return New DataGridViewComboBoxColumn() With {.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing, .FlatStyle = FlatStyle.Flat}
            Case Else
                Return New DataGridViewTextBoxColumn() With {.ValueType = GetType(String)}
        End Select
    End Function

    ''' <summary>Brings the hosted DataGridView in line with the model.</summary>
    Private Sub SyncView()
        If _syncing Then Return
        _syncing = True
        _layoutDirty = False
        _paintDirty = False
        Dim nOldRow As Integer = _curRow, nOldCol As Integer = _curCol
        Dim v As FlexView = View
        Dim nFirstRow As Integer = -1
        Try
            If v.RowCount > 0 Then nFirstRow = v.FirstDisplayedScrollingRowIndex
            If v.IsCurrentCellInEditMode Then v.CancelEdit()
            v.CurrentCell = Nothing
        Catch ex As Exception
        End Try
        Try
            v.ReadOnly = Not _allowEditing
            v.AllowUserToResizeColumns = _allowResizing <> AllowResizingEnum.None
            ' Users can never resize rows here, even when AllowResizing names rows. C1FlexGrid
            ' lets users drag row heights for its row-resizing settings.
            v.AllowUserToResizeRows = False
            v.SelectionMode = If(_selectionMode = SelectionModeEnum.Row, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.CellSelect)
            ' Only Row gives a full-row selection, and a single cell or row is always all that is
            ' selected. C1FlexGrid's range modes, such as CellRange, RowRange and ListBox, select
            ' several cells or rows.
            v.MultiSelect = False

            Dim oNormal As CellStyle = _styles.Normal
            v.DefaultCellStyle.Font = oNormal.Font
            v.DefaultCellStyle.ForeColor = oNormal.ForeColor
            v.DefaultCellStyle.BackColor = oNormal.BackColor
            v.BackgroundColor = SystemColors.AppWorkspace
            v.GridColor = SystemColors.ControlDark
            v.CellBorderStyle = If(oNormal.Border.Drawn, DataGridViewCellBorderStyle.Single, DataGridViewCellBorderStyle.None)

            ' Columns
            Dim nCols As Integer = _cols.Count
            For c As Integer = v.Columns.Count - 1 To nCols Step -1
                v.Columns.RemoveAt(c)
            Next
            Dim nLastVisible As Integer = -1
            For c As Integer = 0 To nCols - 1
                If _cols.List(c).Visible AndAlso _cols.List(c).Width <> 0 Then nLastVisible = c
            Next
            For c As Integer = 0 To nCols - 1
                Dim oCol As Column = _cols.List(c)
                Dim nKind As CellKind = KindOf(oCol, c)
                If c >= v.Columns.Count OrElse KindOf(v.Columns(c)) <> nKind Then
                    Dim oNew As DataGridViewColumn = NewViewColumn(nKind)
                    If c < v.Columns.Count Then v.Columns.RemoveAt(c)
                    v.Columns.Insert(c, oNew)
                End If
                Dim vc As DataGridViewColumn = v.Columns(c)
                vc.SortMode = DataGridViewColumnSortMode.Programmatic
                vc.MinimumWidth = 2
                If nKind = CellKind.Map Then
                    Dim oCombo As DataGridViewComboBoxColumn = DirectCast(vc, DataGridViewComboBoxColumn)
                    oCombo.Items.Clear()
                    For Each oEntry As DictionaryEntry In oCol.DataMap
                        oCombo.Items.Add(If(oEntry.Value Is Nothing, String.Empty, oEntry.Value.ToString))
                    Next
                End If
                vc.Visible = oCol.Visible AndAlso oCol.Width <> 0
                If _extendLastCol AndAlso c = nLastVisible AndAlso c >= _cols.Fixed Then
                    vc.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    vc.MinimumWidth = Math.Max(2, oCol.WidthDisplay)
                Else
                    vc.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                    vc.Width = Math.Max(2, oCol.WidthDisplay)
                End If
                vc.ReadOnly = c < _cols.Fixed OrElse Not oCol.AllowEditing
                vc.Frozen = c < _cols.Fixed
                vc.HeaderText = oCol.Caption
                vc.HeaderCell.SortGlyphDirection = If(oCol Is _sortColumn AndAlso Not FilterGlyphShown(c), If(oCol.SortOrder = SortFlags.Descending, SortOrder.Descending, SortOrder.Ascending), SortOrder.None)
                Dim oHead As Row = HeaderRow
                If oHead IsNot Nothing Then
                    Dim oFont As Font = Nothing, oFore, oBack As Color
                    ResolveStyle(oHead, oCol, 0, c, oFont, oFore, oBack)
                    With vc.HeaderCell.Style
                        .Font = oFont
                        .ForeColor = oFore
                        .BackColor = oBack
                        .Alignment = AlignmentFor(oHead, oCol, True)
                        .Padding = If(FilterGlyphShown(c), New Padding(0, 0, FilterGlyphWidth + 10, 0), Padding.Empty)
                    End With
                End If
                If c < _cols.Fixed Then
                    vc.DefaultCellStyle.BackColor = _styles.Fixed.BackColor
                    vc.DefaultCellStyle.SelectionBackColor = _styles.Fixed.BackColor
                    vc.DefaultCellStyle.SelectionForeColor = _styles.Fixed.ForeColor
                ElseIf Not vc.DefaultCellStyle.SelectionBackColor.IsEmpty Then
                    vc.DefaultCellStyle = New DataGridViewCellStyle()
                End If
                If nKind = CellKind.Image Then vc.DefaultCellStyle.NullValue = Nothing
            Next

            ' Header row
            v.EnableHeadersVisualStyles = False
            v.ColumnHeadersVisible = HeaderRows > 0
            v.ColumnHeadersDefaultCellStyle.BackColor = _styles.Fixed.BackColor
            v.ColumnHeadersDefaultCellStyle.ForeColor = _styles.Fixed.ForeColor
            v.ColumnHeadersDefaultCellStyle.Font = _styles.Fixed.Font
            If HeaderRows > 0 Then
                v.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
                Dim oHead As Row = HeaderRow
                v.ColumnHeadersHeight = Math.Max(4, If(oHead.HasHeight, oHead.HeightDisplay, _rows.DefaultSize + 4))
            End If

            ' Rows
            Dim nTarget As Integer = Math.Max(0, _rows.Count - HeaderRows)
            If _templateHeight <> _rows.DefaultSize Then
                _templateHeight = _rows.DefaultSize
                v.RowCount = 0
                _customRows.Clear()
                v.RowTemplate.Height = Math.Max(3, _rows.DefaultSize)
            End If
            If v.RowCount <> nTarget Then
                v.RowCount = nTarget
                _customRows.RemoveWhere(Function(i) i >= nTarget)
            End If
            MarkTreeRows()
            Dim oCustom As New HashSet(Of Integer)
            For i As Integer = 0 To nTarget - 1
                Dim oRow As Row = _rows.List(i + HeaderRows)
                Dim lVisible As Boolean = oRow.Visible AndAlso Not oRow.HiddenByTree AndAlso Not oRow.HiddenByFilter
                Dim lFixed As Boolean = i + HeaderRows < _rows.Fixed
                If lVisible AndAlso Not oRow.HasHeight AndAlso Not lFixed AndAlso Not _customRows.Contains(i) Then Continue For
                Dim vr As DataGridViewRow = v.Rows(i)
                If vr.Visible <> lVisible Then vr.Visible = lVisible
                Dim nHeight As Integer = Math.Max(3, If(oRow.HasHeight, oRow.HeightDisplay, _rows.DefaultSize))
                If vr.Height <> nHeight Then vr.Height = nHeight
                If vr.Frozen <> lFixed Then vr.Frozen = lFixed
                If lFixed Then vr.ReadOnly = True
                If Not lVisible OrElse oRow.HasHeight OrElse lFixed Then oCustom.Add(i)
            Next
            _customRows = oCustom
        Catch ex As Exception
            Trace.WriteLine("C1FlexGrid: " & ex.ToString)
        Finally
            _syncing = False
        End Try
        ' The cursor stays on a data row while there is one, as when rows are loaded or dropped.
        If _curRow >= _rows.Count Then _curRow = _rows.Count - 1
        If _rows.Count <= _rows.Fixed Then
            _curRow = -1
        ElseIf _curRow < _rows.Fixed OrElse Not _rows.List(_curRow).Visible OrElse _rows.List(_curRow).HiddenByTree OrElse _rows.List(_curRow).HiddenByFilter Then
            ' A hidden row does not keep the cursor either.
            _curRow = FirstVisibleDataRow()
        End If
        ShowCursor()
        Try
            If nFirstRow >= 0 AndAlso nFirstRow < v.RowCount AndAlso v.Rows(nFirstRow).Visible Then v.FirstDisplayedScrollingRowIndex = nFirstRow
        Catch ex As Exception
        End Try
        v.Invalidate()
        If (nOldRow <> _curRow OrElse nOldCol <> _curCol) AndAlso Not _raisingRowCol Then RaiseRowColChange()
    End Sub

    ''' <summary>Rows below a collapsed node, deeper than it, are hidden.</summary>
    Private Sub MarkTreeRows()
        Dim nHideLevel As Integer = -1
        Dim lHiding As Boolean = False
        For i As Integer = _rows.Fixed To _rows.List.Count - 1
            Dim oRow As Row = _rows.List(i)
            Dim nLevel As Integer = If(oRow.IsNode, oRow.NodeLevel, Integer.MaxValue)
            If lHiding AndAlso nLevel > nHideLevel Then
                oRow.HiddenByTree = True
                Continue For
            End If
            lHiding = False
            oRow.HiddenByTree = False
            If oRow.IsNode AndAlso oRow.Collapsed Then
                lHiding = True
                nHideLevel = nLevel
            End If
        Next
    End Sub

    ''' <summary>Puts the view's current cell on the model's cursor, or takes the cursor from the view.</summary>
    Private Sub ShowCursor()
        Dim v As FlexView = View
        Dim nViewRow As Integer = _curRow - HeaderRows
        _syncing = True
        Try
            If _curRow >= _rows.Fixed AndAlso nViewRow >= 0 AndAlso nViewRow < v.RowCount AndAlso v.Rows(nViewRow).Visible Then
                Dim nCol As Integer = _curCol
                If nCol < 0 OrElse nCol >= v.ColumnCount OrElse Not v.Columns(nCol).Visible Then nCol = FirstVisibleColumn()
                If nCol >= 0 Then
                    If v.CurrentCell Is Nothing OrElse v.CurrentCell.RowIndex <> nViewRow OrElse v.CurrentCell.ColumnIndex <> nCol Then
                        v.CurrentCell = v(nCol, nViewRow)
                    End If
                    If _curCol < 0 Then _curCol = nCol
                End If
            Else
                If v.CurrentCell IsNot Nothing Then v.CurrentCell = Nothing
                If _curRow >= _rows.Count Then _curRow = -1
            End If
        Catch ex As Exception
        Finally
            _syncing = False
        End Try
    End Sub

    Private Function FirstVisibleDataRow() As Integer
        For r As Integer = _rows.Fixed To _rows.Count - 1
            If _rows.List(r).Visible AndAlso Not _rows.List(r).HiddenByTree AndAlso Not _rows.List(r).HiddenByFilter Then Return r
        Next
        Return -1
    End Function

    Private Function FirstVisibleColumn() As Integer
        For c As Integer = _cols.Fixed To View.ColumnCount - 1
            If View.Columns(c).Visible Then Return c
        Next
        For c As Integer = 0 To View.ColumnCount - 1
            If View.Columns(c).Visible Then Return c
        Next
        Return -1
    End Function

    Private Sub TakeCursorFromView()
        Dim oCell As DataGridViewCell = View.CurrentCell
        If oCell Is Nothing Then
            _curRow = -1
            _curCol = -1
        Else
            _curRow = oCell.RowIndex + HeaderRows
            _curCol = oCell.ColumnIndex
        End If
    End Sub

    Private Sub View_CurrentCellChanged(sender As Object, e As EventArgs) Handles View.CurrentCellChanged
        If _syncing Then Return
        Dim nOldRow As Integer = _curRow, nOldCol As Integer = _curCol
        TakeCursorFromView()
        If (nOldRow <> _curRow OrElse nOldCol <> _curCol) AndAlso Not _raisingRowCol Then RaiseRowColChange()
    End Sub

    Private Function ModelCell(viewRow As Integer, viewCol As Integer, ByRef row As Row, ByRef col As Column) As Boolean
        Dim r As Integer = viewRow + HeaderRows
        If viewRow < 0 OrElse r >= _rows.List.Count OrElse viewCol < 0 OrElse viewCol >= _cols.List.Count Then Return False
        row = _rows.List(r)
        col = _cols.List(viewCol)
        Return True
    End Function

    Friend Function EffectiveStyle(row As Row, col As Column, r As Integer, c As Integer) As CellStyle
        Dim oStyle As CellStyle = Nothing
        If row.CellStyles.TryGetValue(col, oStyle) Then Return oStyle
        If row.Style IsNot Nothing Then Return row.Style
        If col.Style IsNot Nothing AndAlso r >= _rows.Fixed Then Return col.Style
        If r < _rows.Fixed OrElse c < _cols.Fixed Then Return _styles.Fixed
        Return _styles.Normal
    End Function

    ''' <summary>Font and colours of a cell: its style over the Normal style, or over Fixed for fixed cells.</summary>
    Friend Sub ResolveStyle(row As Row, col As Column, r As Integer, c As Integer, ByRef font As Font, ByRef foreColor As Color, ByRef backColor As Color)
        Dim oBase As CellStyle = If(r < _rows.Fixed OrElse c < _cols.Fixed, _styles.Fixed, _styles.Normal)
        EffectiveStyle(row, col, r, c).Resolve(oBase, font, foreColor, backColor)
    End Sub

    Private Function AlignmentFor(row As Row, col As Column, header As Boolean) As DataGridViewContentAlignment
        Dim nAlign As TextAlignEnum = CType(-1, TextAlignEnum)
        If row.HasTextAlign Then
            nAlign = row.TextAlign
        ElseIf Not header AndAlso col.HasTextAlign Then
            nAlign = col.TextAlign
        End If
        Select Case nAlign
            Case TextAlignEnum.CenterCenter
                Return DataGridViewContentAlignment.MiddleCenter
            Case TextAlignEnum.LeftCenter
                Return DataGridViewContentAlignment.MiddleLeft
        End Select
        If Not header AndAlso col.DataType IsNot Nothing AndAlso col.DataMap Is Nothing Then
            Select Case Type.GetTypeCode(col.DataType)
                Case TypeCode.Decimal, TypeCode.Double, TypeCode.Single, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.DateTime
                    Return DataGridViewContentAlignment.MiddleRight
                Case TypeCode.Boolean
                    Return DataGridViewContentAlignment.MiddleCenter
            End Select
        End If
        Return DataGridViewContentAlignment.MiddleLeft
    End Function

    Private Sub View_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs) Handles View.CellValueNeeded
        Dim oRow As Row = Nothing, oCol As Column = Nothing
        If Not ModelCell(e.RowIndex, e.ColumnIndex, oRow, oCol) Then Return
        Try
            Select Case KindOf(View.Columns(e.ColumnIndex))
                Case CellKind.Check
                    e.Value = ToBool(GetCellValue(oRow, oCol))
                Case CellKind.Image
                    Dim oValue As Object = GetCellValue(oRow, oCol)
                    e.Value = If(oValue Is Nothing OrElse IsDBNull(oValue), Nothing, TryCast(MapLookup(oCol.ImageMap, oValue), Image))
                Case Else
                    e.Value = GetCellText(oRow, oCol)
            End Select
        Catch ex As Exception
            e.Value = Nothing
        End Try
    End Sub

    Private Sub View_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles View.CellFormatting
        Dim oRow As Row = Nothing, oCol As Column = Nothing
        If Not ModelCell(e.RowIndex, e.ColumnIndex, oRow, oCol) Then Return
        Dim r As Integer = e.RowIndex + HeaderRows
        Dim oFont As Font = Nothing, oFore, oBack As Color
        ResolveStyle(oRow, oCol, r, e.ColumnIndex, oFont, oFore, oBack)
        e.CellStyle.Font = oFont
        e.CellStyle.ForeColor = oFore
        e.CellStyle.BackColor = oBack
        e.CellStyle.Alignment = AlignmentFor(oRow, oCol, False)
        If e.ColumnIndex < _cols.Fixed OrElse r < _rows.Fixed Then
            e.CellStyle.SelectionBackColor = oBack
            e.CellStyle.SelectionForeColor = oFore
        End If
    End Sub

    Private Sub View_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles View.CellPainting
        If e.ColumnIndex < 0 OrElse e.ColumnIndex >= _cols.Count Then Return
        Dim r As Integer = If(e.RowIndex < 0, 0, e.RowIndex + HeaderRows)
        If r >= _rows.Count Then Return
        Dim oRow As Row = _rows.List(r)
        Dim oCol As Column = _cols.List(e.ColumnIndex)
        Dim lData As Boolean = e.RowIndex >= 0 AndAlso r >= _rows.Fixed
        Dim nCheck As CheckEnum = CheckEnum.None
        Dim lCheck As Boolean = lData AndAlso oRow.Checks.TryGetValue(oCol, nCheck)
        Dim lTree As Boolean = lData AndAlso e.ColumnIndex = _tree.Column AndAlso HasTreeRows()
        Dim cText As String = Nothing
        Dim nKind As CellKind = KindOf(View.Columns(e.ColumnIndex))
        Dim lTextCell As Boolean = e.RowIndex >= 0 AndAlso (nKind = CellKind.Text OrElse nKind = CellKind.Map)
        If lTextCell Then cText = GetCellText(oRow, oCol)
        If e.RowIndex < 0 Then cText = oCol.Caption
        Dim lTextChanged As Boolean = False
        ' OwnerDrawCell is raised here only for headers and for text or map cells. Check box and
        ' image data cells never raise it, whereas C1FlexGrid raises it for every cell it paints
        ' while DrawMode is OwnerDraw.
        If _drawMode = DrawModeEnum.OwnerDraw AndAlso cText IsNot Nothing Then
            Dim oArgs As New OwnerDrawCellEventArgs(r, e.ColumnIndex, cText)
            RaiseEvent OwnerDrawCell(Me, oArgs)
            ' Only a changed Text is taken back from the handler, and the stub still draws the
            ' cell itself. In C1FlexGrid a handler may paint the cell with the event's Graphics
            ' and set Handled so that the grid draws nothing.
            If Not String.Equals(oArgs.Text, cText) Then
                cText = If(oArgs.Text, String.Empty)
                lTextChanged = True
            End If
        End If
        Dim lFilterGlyph As Boolean = e.RowIndex < 0 AndAlso FilterGlyphShown(e.ColumnIndex)
        If lFilterGlyph AndAlso Not lTextChanged Then
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
            DrawFilterGlyph(e.Graphics, e.CellBounds, oCol.FilterValues IsNot Nothing)
            If oCol Is _sortColumn Then DrawSortGlyph(e.Graphics, e.CellBounds, oCol.SortOrder = SortFlags.Descending)
            e.Handled = True
            Return
        End If
        If Not lCheck AndAlso Not lTree AndAlso Not lTextChanged AndAlso Not lTextCell Then Return

        ' Text cells are drawn here (Mono's DataGridView leaves out text that is taller than the
        ' cell, and grid rows are low): background, grid lines, outline, check box, then the text.
        Dim g As Graphics = e.Graphics
        Dim rc As Rectangle = e.CellBounds
        Dim lSelected As Boolean = (e.State And DataGridViewElementStates.Selected) <> 0
        Dim oCellStyle As DataGridViewCellStyle = e.CellStyle
        Dim oBack As Color = If(lSelected, oCellStyle.SelectionBackColor, oCellStyle.BackColor)
        Dim oFore As Color = If(lSelected, oCellStyle.SelectionForeColor, oCellStyle.ForeColor)
        Using oBrush As New SolidBrush(oBack)
            g.FillRectangle(oBrush, rc)
        End Using
        If View.CellBorderStyle <> DataGridViewCellBorderStyle.None OrElse e.RowIndex < 0 Then
            Using oPen As New Pen(View.GridColor)
                g.DrawLine(oPen, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1)
                g.DrawLine(oPen, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
            End Using
        End If
        Dim nLeft As Integer = rc.Left + 2
        If lTree Then
            Dim nLevel As Integer = TreeLevel(r)
            Dim nGlyphX As Integer = rc.Left + 2 + nLevel * TreeIndent
            If oRow.IsNode AndAlso NodeHasChildren(r) Then
                Dim rcGlyph As New Rectangle(nGlyphX, rc.Top + (rc.Height - 9) \ 2, 9, 9)
                Using oPen As New Pen(_tree.LineColor)
                    g.FillRectangle(Brushes.White, rcGlyph)
                    g.DrawRectangle(oPen, rcGlyph)
                    g.DrawLine(Pens.Black, rcGlyph.Left + 2, rcGlyph.Top + 4, rcGlyph.Right - 2, rcGlyph.Top + 4)
                    If oRow.Collapsed Then g.DrawLine(Pens.Black, rcGlyph.Left + 4, rcGlyph.Top + 2, rcGlyph.Left + 4, rcGlyph.Bottom - 2)
                End Using
            End If
            nLeft = nGlyphX + TreeIndent
        End If
        If lCheck Then
            Dim nSize As Integer = Math.Min(13, rc.Height - 2)
            Dim nX As Integer = If(oCol.ImageAlign = ImageAlignEnum.CenterCenter, rc.Left + (rc.Width - nSize) \ 2, nLeft)
            Dim rcCheck As New Rectangle(nX, rc.Top + (rc.Height - nSize) \ 2, nSize, nSize)
            ControlPaint.DrawCheckBox(g, rcCheck, If(nCheck = CheckEnum.Checked, ButtonState.Checked Or ButtonState.Flat, ButtonState.Normal Or ButtonState.Flat))
            If oCol.ImageAlign <> ImageAlignEnum.CenterCenter Then nLeft = rcCheck.Right + 3
        End If
        If Not String.IsNullOrEmpty(cText) Then
            Dim rcText As New Rectangle(nLeft, rc.Top, Math.Max(0, rc.Right - nLeft - 2), rc.Height)
            Dim nFlags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
            Select Case oCellStyle.Alignment
                Case DataGridViewContentAlignment.MiddleCenter
                    nFlags = nFlags Or TextFormatFlags.HorizontalCenter
                Case DataGridViewContentAlignment.MiddleRight
                    nFlags = nFlags Or TextFormatFlags.Right
            End Select
            TextRenderer.DrawText(g, cText, If(oCellStyle.Font, Font), rcText, oFore, nFlags)
        End If
        If lFilterGlyph Then
            DrawFilterGlyph(g, rc, oCol.FilterValues IsNot Nothing)
            If oCol Is _sortColumn Then DrawSortGlyph(g, rc, oCol.SortOrder = SortFlags.Descending)
        End If
        e.Handled = True
    End Sub

    Private Const TreeIndent As Integer = 14

    Private Function HasTreeRows() As Boolean
        For i As Integer = _rows.Fixed To _rows.List.Count - 1
            If _rows.List(i).IsNode Then Return True
        Next
        Return False
    End Function

    ''' <summary>A node's own level; a plain row sits one level below the node above it.</summary>
    Private Function TreeLevel(r As Integer) As Integer
        For i As Integer = r To _rows.Fixed Step -1
            Dim oRow As Row = _rows.List(i)
            If oRow.IsNode Then Return If(i = r, oRow.NodeLevel, oRow.NodeLevel + 1)
        Next
        Return 0
    End Function

    Private Function NodeHasChildren(r As Integer) As Boolean
        If r + 1 >= _rows.List.Count Then Return False
        Dim oNext As Row = _rows.List(r + 1)
        Return Not oNext.IsNode OrElse oNext.NodeLevel > _rows.List(r).NodeLevel
    End Function

    Private Function CanEditCell(r As Integer, c As Integer) As Boolean
        Return _allowEditing AndAlso r >= _rows.Fixed AndAlso c >= _cols.Fixed AndAlso _cols.List(c).AllowEditing
    End Function

    Private Sub View_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles View.CellMouseClick, View.ColumnHeaderMouseClick
        If e.RowIndex < 0 AndAlso e.ColumnIndex >= 0 AndAlso FilterGlyphShown(e.ColumnIndex) AndAlso
           ((e.Button = MouseButtons.Right AndAlso View.ContextMenuStrip Is Nothing) OrElse (e.Button = MouseButtons.Left AndAlso e.X >= View.Columns(e.ColumnIndex).Width - FilterGlyphWidth)) Then
            ShowFilter(e.ColumnIndex)
            Return
        End If
        If e.Button <> MouseButtons.Left Then Return
        If e.RowIndex < 0 Then
            If e.ColumnIndex >= 0 Then HeaderClicked(e.ColumnIndex)
            Return
        End If
        Dim oRow As Row = Nothing, oCol As Column = Nothing
        If Not ModelCell(e.RowIndex, e.ColumnIndex, oRow, oCol) Then Return
        Dim r As Integer = e.RowIndex + HeaderRows
        If e.ColumnIndex = _tree.Column AndAlso oRow.IsNode AndAlso NodeHasChildren(r) Then
            Dim nGlyphX As Integer = 2 + TreeLevel(r) * TreeIndent
            If e.X >= nGlyphX - 2 AndAlso e.X <= nGlyphX + 11 Then
                oRow.Collapsed = Not oRow.Collapsed
                LayoutChanged()
                Return
            End If
        End If
        If oRow.Checks.ContainsKey(oCol) Then ToggleCheck(r, e.ColumnIndex)
    End Sub

    Private Sub ToggleCheck(r As Integer, c As Integer)
        If Not CanEditCell(r, c) Then Return
        Dim oRow As Row = _rows.List(r)
        Dim oCol As Column = _cols.List(c)
        Dim oArgs As New RowColEventArgs(r, c)
        RaiseEvent BeforeEdit(Me, oArgs)
        If oArgs.Cancel Then Return
        oRow.Checks(oCol) = If(oRow.Checks(oCol) = CheckEnum.Checked, CheckEnum.Unchecked, CheckEnum.Checked)
        RepaintCells()
        RaiseEvent AfterEdit(Me, New RowColEventArgs(r, c))
    End Sub

    Private Sub HeaderClicked(c As Integer)
        If _allowSorting = AllowSortingEnum.None OrElse c < _cols.Fixed Then Return
        Dim oCol As Column = _cols.List(c)
        If Not oCol.AllowSorting Then Return
        Dim lDescending As Boolean = oCol Is _sortColumn AndAlso oCol.SortOrder = SortFlags.Ascending
        Dim nRow As Row = If(_curRow >= 0 AndAlso _curRow < _rows.Count, _rows.List(_curRow), Nothing)
        Sort(If(lDescending, SortFlags.Descending, SortFlags.Ascending), c)
        ' The cursor stays on the same row.
        If nRow IsNot Nothing Then [Select](_rows.IndexOfRow(nRow), _curCol)
        RaiseEvent AfterSort(Me, New SortColEventArgs())
    End Sub

    Private Sub View_KeyDown(sender As Object, e As KeyEventArgs) Handles View.KeyDown
        OnKeyDown(e)
        If e.Handled Then Return
        If e.KeyCode = Keys.Space AndAlso _curRow >= 0 AndAlso _curCol >= 0 AndAlso _curRow < _rows.Count AndAlso _curCol < _cols.Count Then
            If _rows.List(_curRow).Checks.ContainsKey(_cols.List(_curCol)) Then
                ToggleCheck(_curRow, _curCol)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub View_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles View.CellBeginEdit
        Dim oRow As Row = Nothing, oCol As Column = Nothing
        If Not ModelCell(e.RowIndex, e.ColumnIndex, oRow, oCol) Then Return
        Dim r As Integer = e.RowIndex + HeaderRows
        If oRow.Checks.ContainsKey(oCol) OrElse Not CanEditCell(r, e.ColumnIndex) Then
            e.Cancel = True
            Return
        End If
        If oCol.Editor IsNot Nothing Then
            e.Cancel = True
            View.BeginInvoke(New Action(Sub() StartEditor(r, e.ColumnIndex)))
            Return
        End If
        Dim oArgs As New RowColEventArgs(r, e.ColumnIndex)
        RaiseEvent BeforeEdit(Me, oArgs)
        e.Cancel = oArgs.Cancel
    End Sub

    Private Sub View_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs) Handles View.CellValuePushed
        Dim oRow As Row = Nothing, oCol As Column = Nothing
        If Not ModelCell(e.RowIndex, e.ColumnIndex, oRow, oCol) Then Return
        Dim r As Integer = e.RowIndex + HeaderRows
        Dim oValue As Object = e.Value
        Select Case KindOf(View.Columns(e.ColumnIndex))
            Case CellKind.Check
                oValue = ToBool(oValue)
            Case CellKind.Map
                Dim oKey As Object = Nothing
                For Each oEntry As DictionaryEntry In oCol.DataMap
                    If String.Equals(If(oEntry.Value Is Nothing, String.Empty, oEntry.Value.ToString), Convert.ToString(oValue)) Then
                        oKey = oEntry.Key
                        Exit For
                    End If
                Next
                oValue = oKey
            Case Else
                Dim oType As Type = If(oCol.BoundField IsNot Nothing AndAlso oRow.BoundItem IsNot Nothing, oCol.BoundField.PropertyType, oCol.DataType)
                Dim oTyped As Object = Nothing
                If Not TryCoerce(oValue, oType, oTyped) Then Return
                oValue = oTyped
        End Select
        Try
            SetCellValue(oRow, oCol, oValue)
        Catch ex As Exception
            MessageBox.Show(ex.Message, String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End Try
        RaiseEvent AfterEdit(Me, New RowColEventArgs(r, e.ColumnIndex))
    End Sub

    Private Sub View_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles View.CurrentCellDirtyStateChanged
        If View.IsCurrentCellDirty AndAlso TypeOf View.CurrentCell Is DataGridViewCheckBoxCell Then
            View.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ' Mono's check box cell toggles its edited value on a click or the space bar without marking
    ' the cell dirty, so the tick would reach the model only once the cell is left: it is
    ' committed here, and the cell shows the model's value again (a refused edit puts the old one back).
    Private Sub View_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles View.CellContentClick
        CommitCheck()
    End Sub

    Private Sub CommitCheck()
        Dim oCell As DataGridViewCheckBoxCell = TryCast(View.CurrentCell, DataGridViewCheckBoxCell)
        If oCell Is Nothing OrElse Not oCell.IsInEditMode OrElse Not oCell.EditingCellValueChanged Then Return
        View.EndEdit()
        oCell.EditingCellValueChanged = False
        View.InvalidateCell(oCell)
    End Sub

    Private Sub View_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles View.DataError
        e.ThrowException = False
    End Sub

    Private Sub View_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles View.ColumnWidthChanged
        If _syncing OrElse e.Column.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill Then Return
        Dim c As Integer = e.Column.Index
        If c >= 0 AndAlso c < _cols.Count Then
            _syncing = True
            Try
                _cols.List(c).Width = e.Column.Width
            Finally
                _syncing = False
            End Try
        End If
    End Sub

    ''' <summary>Edits a cell with the column's Editor control, placed over the cell.</summary>
    Private Sub StartEditor(r As Integer, c As Integer)
        If _editor IsNot Nothing OrElse r >= _rows.Count OrElse c >= _cols.Count Then Return
        Dim oCol As Column = _cols.List(c)
        Dim oEditor As Control = oCol.Editor
        If oEditor Is Nothing Then Return
        Dim oArgs As New RowColEventArgs(r, c)
        RaiseEvent BeforeEdit(Me, oArgs)
        If oArgs.Cancel Then Return
        Dim oValue As Object = GetCellValue(_rows.List(r), oCol)
        Dim oEmbedded As IC1EmbeddedEditor = TryCast(oEditor, IC1EmbeddedEditor)
        Try
            If oEmbedded IsNot Nothing Then
                oEmbedded.C1EditorInitialize(If(oValue Is Nothing OrElse IsDBNull(oValue), String.Empty, oValue), Nothing)
            Else
                oEditor.Text = If(oValue Is Nothing OrElse IsDBNull(oValue), String.Empty, oValue.ToString)
            End If
        Catch ex As Exception
            oEditor.Text = If(oValue Is Nothing OrElse IsDBNull(oValue), String.Empty, oValue.ToString)
        End Try
        Dim rc As Rectangle = View.GetCellDisplayRectangle(c, r - HeaderRows, False)
        If rc.Height < 60 Then rc.Height = Math.Min(60, Math.Max(rc.Height, View.ClientSize.Height - rc.Top))
        If oEmbedded IsNot Nothing Then oEmbedded.C1EditorUpdateBounds(rc)
        _editor = oEditor
        _editRow = r
        _editCol = c
        oEditor.Bounds = rc
        View.Controls.Add(oEditor)
        oEditor.Visible = True
        oEditor.BringToFront()
        AddHandler oEditor.Leave, AddressOf Editor_Leave
        AddHandler oEditor.KeyDown, AddressOf Editor_KeyDown
        oEditor.Focus()
    End Sub

    Private Sub Editor_Leave(sender As Object, e As EventArgs)
        FinishEditor(True)
    End Sub

    Private Sub Editor_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode <> Keys.Escape AndAlso e.KeyCode <> Keys.Tab AndAlso Not (e.KeyCode = Keys.Enter AndAlso e.Control) Then Return
        Dim oEmbedded As IC1EmbeddedEditor = TryCast(_editor, IC1EmbeddedEditor)
        If oEmbedded IsNot Nothing AndAlso Not oEmbedded.C1EditorKeyDownFinishEdit(e) Then Return
        e.Handled = True
        e.SuppressKeyPress = True
        FinishEditor(e.KeyCode <> Keys.Escape)
    End Sub

    Private Sub FinishEditor(commit As Boolean)
        Dim oEditor As Control = _editor
        If oEditor Is Nothing Then Return
        _editor = Nothing
        RemoveHandler oEditor.Leave, AddressOf Editor_Leave
        RemoveHandler oEditor.KeyDown, AddressOf Editor_KeyDown
        Dim oEmbedded As IC1EmbeddedEditor = TryCast(oEditor, IC1EmbeddedEditor)
        If commit AndAlso (oEmbedded Is Nothing OrElse oEmbedded.C1EditorValueIsValid()) AndAlso _editRow < _rows.Count AndAlso _editCol < _cols.Count Then
            Dim oValue As Object = If(oEmbedded IsNot Nothing, oEmbedded.C1EditorGetValue(), oEditor.Text)
            SetCellValue(_rows.List(_editRow), _cols.List(_editCol), oValue)
            RaiseEvent AfterEdit(Me, New RowColEventArgs(_editRow, _editCol))
        End If
        oEditor.Visible = False
        View.Controls.Remove(oEditor)
        If View.CanFocus Then View.Focus()
    End Sub

    Private Sub View_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles View.CellDoubleClick
        ' A double click edits an editable text cell, as typing or F2 do.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse View.IsCurrentCellInEditMode Then Return
        If CanEditCell(e.RowIndex + HeaderRows, e.ColumnIndex) AndAlso KindOf(View.Columns(e.ColumnIndex)) = CellKind.Text Then View.BeginEdit(True)
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso _bindingList IsNot Nothing Then
            RemoveHandler _bindingList.ListChanged, AddressOf OnListChanged
            _bindingList = Nothing
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' The view's mouse, keyboard and drag events are the grid's own.
    Private Sub View_Click(sender As Object, e As EventArgs) Handles View.Click
        OnClick(e)
    End Sub

    Private Sub View_DoubleClick(sender As Object, e As EventArgs) Handles View.DoubleClick
        OnDoubleClick(e)
    End Sub

    Private Sub View_MouseClick(sender As Object, e As MouseEventArgs) Handles View.MouseClick
        OnMouseClick(e)
    End Sub

    Private Sub View_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles View.MouseDoubleClick
        OnMouseDoubleClick(e)
    End Sub

    Private Sub View_MouseDown(sender As Object, e As MouseEventArgs) Handles View.MouseDown
        OnMouseDown(e)
    End Sub

    Private Sub View_MouseUp(sender As Object, e As MouseEventArgs) Handles View.MouseUp
        OnMouseUp(e)
    End Sub

    Private Sub View_KeyPress(sender As Object, e As KeyPressEventArgs) Handles View.KeyPress
        OnKeyPress(e)
    End Sub

    Private Sub View_KeyUp(sender As Object, e As KeyEventArgs) Handles View.KeyUp
        OnKeyUp(e)
        If e.KeyCode = Keys.Space AndAlso View.IsHandleCreated Then View.BeginInvoke(New Action(AddressOf CommitCheck))
    End Sub

    Private Sub View_DragEnter(sender As Object, e As DragEventArgs) Handles View.DragEnter
        OnDragEnter(e)
    End Sub

    Private Sub View_DragOver(sender As Object, e As DragEventArgs) Handles View.DragOver
        OnDragOver(e)
    End Sub

    Private Sub View_DragDrop(sender As Object, e As DragEventArgs) Handles View.DragDrop
        OnDragDrop(e)
    End Sub

    Private Sub View_DragLeave(sender As Object, e As EventArgs) Handles View.DragLeave
        OnDragLeave(e)
    End Sub
#End Region

#Region "Designer strings"
    Private Sub ApplyColumnInfo(info As String)
        If String.IsNullOrEmpty(info) Then Return
        BeginUpdate()
        Try
            Dim nColumns As Integer = info.IndexOf("Columns:", StringComparison.Ordinal)
            Dim cHead As String = If(nColumns >= 0, info.Substring(0, nColumns), info)
            Dim aHead() As String = cHead.Split(","c)
            Dim nCount As Integer
            If aHead.Length > 0 AndAlso Integer.TryParse(aHead(0), nCount) Then _cols.Count = nCount
            Dim nFixed As Integer
            If aHead.Length > 1 AndAlso Integer.TryParse(aHead(1), nFixed) Then _cols.Fixed = nFixed
            If nColumns < 0 Then Return
            For Each cEntry As String In info.Substring(nColumns + 8).Split(ChrW(9))
                Dim nBrace As Integer = cEntry.IndexOf("{"c)
                Dim nIndex As Integer
                If nBrace < 0 OrElse Not Integer.TryParse(cEntry.Substring(0, nBrace), nIndex) OrElse nIndex >= _cols.Count Then Continue For
                Dim oCol As Column = _cols.List(nIndex)
                For Each cPair As String In cEntry.Substring(nBrace + 1).TrimEnd("}"c).Split(";"c)
                    Dim nColon As Integer = cPair.IndexOf(":"c)
                    If nColon < 0 Then Continue For
                    Dim cKey As String = cPair.Substring(0, nColon).Trim()
                    Dim cValue As String = cPair.Substring(nColon + 1).Trim().Trim(""""c)
                    Select Case cKey
                        Case "Width"
                            Dim nWidth As Integer
                            If Integer.TryParse(cValue, nWidth) Then oCol.Width = nWidth
                        Case "Name"
                            oCol.Name = cValue
                        Case "Caption"
                            oCol.Caption = cValue
                        Case "Visible"
                            oCol.Visible = Not String.Equals(cValue, "False", StringComparison.OrdinalIgnoreCase)
                    End Select
                Next
            Next
        Finally
            EndUpdate()
        End Try
    End Sub
#End Region
End Class

''' <summary>The DataGridView that shows the grid.</summary>
Friend Class FlexView
    Inherits DataGridView

    Public Sub New()
        VirtualMode = True
        AllowUserToAddRows = False
        AllowUserToDeleteRows = False
        AllowUserToOrderColumns = False
        AutoGenerateColumns = False
        RowHeadersVisible = False
        BorderStyle = BorderStyle.None
        EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
        StandardTab = True
        DoubleBuffered = True
    End Sub
End Class
