' Stand-in for ComponentOne C1FlexGrid, written from the project's calls: the row and column
' collections. Count and Fixed can be set; rows and columns are added or dropped at the end.

''' <summary>The grid's columns, fixed ones first.</summary>
Public Class ColumnCollection
    Implements IEnumerable

    Private ReadOnly _grid As C1FlexGridBase
    Friend ReadOnly List As New List(Of Column)
    Private _fixed As Integer = 1
    Private _defaultSize As Integer = 75

    Friend Sub New(grid As C1FlexGridBase)
        _grid = grid
    End Sub

    Public Property Count As Integer
        Get
            Return List.Count
        End Get
        Set(value As Integer)
            If value < 0 Then value = 0
            While List.Count > value
                Dim oCol As Column = List(List.Count - 1)
                List.RemoveAt(List.Count - 1)
                _grid.ColumnRemoved(oCol)
            End While
            While List.Count < value
                List.Add(New Column(_grid))
            End While
            If _fixed > value Then _fixed = value
            _grid.ColumnNamesChanged()
            _grid.LayoutChanged()
        End Set
    End Property

    Friend Property Fixed As Integer
        Get
            Return _fixed
        End Get
        Set(value As Integer)
            _fixed = Math.Max(0, value)
            If Count < _fixed Then Count = _fixed
            _grid.LayoutChanged()
        End Set
    End Property

    Friend Property DefaultSize As Integer
        Get
            Return _defaultSize
        End Get
        Set(value As Integer)
            _defaultSize = value
            _grid.LayoutChanged()
        End Set
    End Property

    Default Public ReadOnly Property Item(index As Integer) As Column
        Get
            If index < 0 OrElse index >= List.Count Then Throw New IndexOutOfRangeException("Índice de columna fuera de rango: " & index.ToString)
            Return List(index)
        End Get
    End Property

    ''' <summary>The column with that name, or Nothing.</summary>
    Default Public ReadOnly Property Item(name As String) As Column
        Get
            Return _grid.ColumnByName(name, False)
        End Get
    End Property

    ''' <summary>Appends a column and returns it.</summary>
    Public Function Add() As Column
        Dim oCol As New Column(_grid)
        List.Add(oCol)
        _grid.LayoutChanged()
        Return oCol
    End Function

    ''' <summary>Index of the column with that name (case-insensitive), or -1.</summary>
    Public Function IndexOf(name As String) As Integer
        Dim oCol As Column = _grid.ColumnByName(name, False)
        If oCol Is Nothing Then Return -1
        Return List.IndexOf(oCol)
    End Function

    Friend Function IndexOfColumn(col As Column) As Integer
        Return List.IndexOf(col)
    End Function

    Friend Sub MoveColumn(col As Column, indexNew As Integer)
        Dim nOld As Integer = List.IndexOf(col)
        If nOld < 0 Then Return
        indexNew = Math.Max(0, Math.Min(indexNew, List.Count - 1))
        If nOld = indexNew Then Return
        List.RemoveAt(nOld)
        List.Insert(indexNew, col)
        _grid.LayoutChanged()
    End Sub

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return List.ToList().GetEnumerator()
    End Function
End Class

''' <summary>The grid's rows, fixed ones (the header row) first.</summary>
Public Class RowCollection
    Implements IEnumerable

    Private ReadOnly _grid As C1FlexGridBase
    Friend ReadOnly List As New List(Of Row)
    Private _fixed As Integer = 1
    Private _defaultSize As Integer = 17

    Friend Sub New(grid As C1FlexGridBase)
        _grid = grid
    End Sub

    ''' <summary>
    ''' All rows, fixed ones included. While the grid is bound the data rows follow the data
    ''' source, so only the fixed part can be changed here.
    ''' </summary>
    Public Property Count As Integer
        Get
            Return List.Count
        End Get
        Set(value As Integer)
            If value < 0 Then value = 0
            If _grid.IsBound Then value = Math.Max(value, List.Count)
            While List.Count > value
                List.RemoveAt(List.Count - 1)
            End While
            While List.Count < value
                List.Add(New Row(_grid))
            End While
            If _fixed > value Then _fixed = value
            _grid.LayoutChanged()
        End Set
    End Property

    Public Property Fixed As Integer
        Get
            Return _fixed
        End Get
        Set(value As Integer)
            value = Math.Max(0, value)
            While value > _fixed AndAlso List.Count > _fixed AndAlso List(_fixed).BoundItem IsNot Nothing
                ' A bound row cannot become a fixed row: a fixed row is put before it.
                List.Insert(_fixed, New Row(_grid))
                _fixed += 1
            End While
            _fixed = value
            While List.Count < _fixed
                List.Add(New Row(_grid))
            End While
            _grid.LayoutChanged()
        End Set
    End Property

    Public Property DefaultSize As Integer
        Get
            Return _defaultSize
        End Get
        Set(value As Integer)
            _defaultSize = Math.Max(value, 1)
            _grid.LayoutChanged()
        End Set
    End Property

    Default Public ReadOnly Property Item(index As Integer) As Row
        Get
            If index < 0 OrElse index >= List.Count Then Throw New IndexOutOfRangeException("Índice de fila fuera de rango: " & index.ToString)
            Return List(index)
        End Get
    End Property

    ''' <summary>Inserts an unbound tree node row at index, at the given outline level.</summary>
    Public Function InsertNode(index As Integer, level As Integer) As Row
        Dim oRow As Row = InsertRow(index)
        oRow.IsNode = True
        oRow.NodeLevel = level
        _grid.LayoutChanged()
        Return oRow
    End Function

    Friend Function InsertRow(index As Integer) As Row
        Dim oRow As New Row(_grid)
        index = Math.Max(0, Math.Min(index, List.Count))
        List.Insert(index, oRow)
        If index < _fixed Then _fixed += 1
        _grid.LayoutChanged()
        Return oRow
    End Function

    Friend Function IndexOfRow(row As Row) As Integer
        Return List.IndexOf(row)
    End Function

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return List.ToList().GetEnumerator()
    End Function
End Class

''' <summary>The outline of tree rows (Rows.InsertNode): which column shows it and how.</summary>
Public Class GridTree
    Private ReadOnly _grid As C1FlexGridBase
    Private _column As Integer = -1

    Friend Sub New(grid As C1FlexGridBase)
        _grid = grid
    End Sub

    ''' <summary>The column that shows the outline, or -1 for none.</summary>
    Public Property Column As Integer
        Get
            Return _column
        End Get
        Set(value As Integer)
            _column = value
            _grid.RepaintCells()
        End Set
    End Property

    Public Property Style As TreeStyleFlags
    Public Property LineColor As Color = Color.DarkGray
    Public Property NodeImageCollapsed As Image
    Public Property NodeImageExpanded As Image
End Class
