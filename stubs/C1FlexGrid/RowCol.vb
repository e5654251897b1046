' Stand-in for ComponentOne C1FlexGrid, written from the project's calls: rows and columns.
' Indexes count the fixed rows and columns: row 0 is the header row that holds the captions.

''' <summary>What rows and columns share.</summary>
Public MustInherit Class RowCol
    Friend Grid As C1FlexGridBase
    Private _visible As Boolean = True
    Private _dataType As Type
    Private _textAlign As TextAlignEnum = CType(-1, TextAlignEnum)
    Private _style As CellStyle

    Friend Sub New(grid As C1FlexGridBase)
        Me.Grid = grid
    End Sub

    Public Property Visible As Boolean
        Get
            Return _visible
        End Get
        Set(value As Boolean)
            If _visible = value Then Return
            _visible = value
            Grid?.LayoutChanged()
        End Set
    End Property

    Public Overridable Property DataType As Type
        Get
            Return _dataType
        End Get
        Set(value As Type)
            _dataType = value
            Grid?.LayoutChanged()
        End Set
    End Property

    Public Property TextAlign As TextAlignEnum
        Get
            Return _textAlign
        End Get
        Set(value As TextAlignEnum)
            _textAlign = value
            Grid?.LayoutChanged()
        End Set
    End Property

    ''' <summary>Nothing puts the row or column back on the grid's default look.</summary>
    Public Property Style As CellStyle
        Get
            Return _style
        End Get
        Set(value As CellStyle)
            _style = value
            Grid?.RepaintCells()
        End Set
    End Property

    Friend ReadOnly Property HasTextAlign As Boolean
        Get
            Return CInt(_textAlign) >= 0
        End Get
    End Property

    Friend Property UserData As Object
End Class

''' <summary>
''' A grid row. A bound row reads and writes its values through the bound item (a DataRowView for
''' a DataTable); an unbound row keeps them itself.
''' </summary>
Public Class Row
    Inherits RowCol

    Friend BoundItem As Object
    Friend ReadOnly Values As New Dictionary(Of Column, Object)
    Friend ReadOnly CellStyles As New Dictionary(Of Column, CellStyle)
    Friend ReadOnly Checks As New Dictionary(Of Column, CheckEnum)
    Friend ReadOnly CellUserData As New Dictionary(Of Column, Object)
    Private _height As Integer = -1
    Friend IsNode As Boolean
    Friend NodeLevel As Integer
    Friend Collapsed As Boolean
    Friend HiddenByTree As Boolean
    Friend HiddenByFilter As Boolean

    Friend Sub New(grid As C1FlexGridBase)
        MyBase.New(grid)
    End Sub

    ''' <summary>The bound item (a DataRowView for a DataTable), or Nothing for unbound and fixed rows.</summary>
    Public ReadOnly Property DataSource As Object
        Get
            Return BoundItem
        End Get
    End Property

    Default Public Property Item(col As Integer) As Object
        Get
            Return Grid.GetCellValue(Me, Grid.Cols(col))
        End Get
        Set(value As Object)
            Grid.SetCellValue(Me, Grid.Cols(col), value)
        End Set
    End Property

    Default Public Property Item(colName As String) As Object
        Get
            Return Grid.GetCellValue(Me, Grid.ColumnByName(colName, True))
        End Get
        Set(value As Object)
            Grid.SetCellValue(Me, Grid.ColumnByName(colName, True), value)
        End Set
    End Property

    ''' <summary>Position in the grid, or -1 when the row is not in it.</summary>
    Public ReadOnly Property Index As Integer
        Get
            If Grid Is Nothing Then Return -1
            Return Grid.Rows.IndexOfRow(Me)
        End Get
    End Property

    Public ReadOnly Property SafeIndex As Integer
        Get
            Return Index
        End Get
    End Property

    Public Property HeightDisplay As Integer
        Get
            If _height < 0 Then Return Grid.Rows.DefaultSize
            Return _height
        End Get
        Set(value As Integer)
            _height = Math.Max(value, 0)
            Grid.LayoutChanged()
        End Set
    End Property

    Friend ReadOnly Property HasHeight As Boolean
        Get
            Return _height >= 0
        End Get
    End Property
End Class

''' <summary>A grid column. A bound column takes its values from the data field of the same name.</summary>
Public Class Column
    Inherits RowCol

    Private _name As String = String.Empty
    Private _caption As String = String.Empty
    Private _width As Integer = -1
    Private _format As String = String.Empty
    Private _allowEditing As Boolean = True
    Private _dataMap As IDictionary
    Private _imageMap As IDictionary
    Private _imageAndText As Boolean = True
    Private _editor As Control
    Friend BoundField As ComponentModel.PropertyDescriptor
    ''' <summary>Texts a row may show in this column to stay visible; Nothing when the column is not filtered.</summary>
    Friend FilterValues As HashSet(Of String)
    Friend SortOrder As SortFlags

    Friend Sub New(grid As C1FlexGridBase)
        MyBase.New(grid)
    End Sub

    Public Property Name As String
        Get
            Return _name
        End Get
        Set(value As String)
            _name = If(value, String.Empty)
            Grid?.ColumnNamesChanged()
        End Set
    End Property

    ''' <summary>The text of the header row (row 0) in this column.</summary>
    Public Property Caption As String
        Get
            Return _caption
        End Get
        Set(value As String)
            _caption = If(value, String.Empty)
            Grid?.LayoutChanged()
        End Set
    End Property

    ''' <summary>-1 while the column keeps the default width.</summary>
    Public Property Width As Integer
        Get
            Return _width
        End Get
        Set(value As Integer)
            _width = value
            Grid?.LayoutChanged()
        End Set
    End Property

    Public Property WidthDisplay As Integer
        Get
            If _width < 0 Then Return Grid.Cols.DefaultSize
            Return _width
        End Get
        Set(value As Integer)
            Width = Math.Max(value, 0)
        End Set
    End Property

    ''' <summary>A .NET format string for the column's values, such as "N2" or "dd/MM/yyyy".</summary>
    Public Property Format As String
        Get
            Return _format
        End Get
        Set(value As String)
            _format = If(value, String.Empty)
            Grid?.RepaintCells()
        End Set
    End Property

    Public Property AllowEditing As Boolean
        Get
            Return _allowEditing
        End Get
        Set(value As Boolean)
            _allowEditing = value
            Grid?.LayoutChanged()
        End Set
    End Property

    Public Property AllowSorting As Boolean = True
    Public Property AllowDragging As Boolean = True
    Public Property AllowFiltering As AllowFiltering = AllowFiltering.Default
    Public Property ImageAlign As ImageAlignEnum = CType(0, ImageAlignEnum)

    ''' <summary>Value to text: the cell shows the text, and editing offers the texts to choose from.</summary>
    Public Property DataMap As IDictionary
        Get
            Return _dataMap
        End Get
        Set(value As IDictionary)
            _dataMap = value
            Grid?.LayoutChanged()
        End Set
    End Property

    ''' <summary>Value to image: the cell shows the image for its value.</summary>
    Public Property ImageMap As IDictionary
        Get
            Return _imageMap
        End Get
        Set(value As IDictionary)
            _imageMap = value
            Grid?.LayoutChanged()
        End Set
    End Property

    Public Property ImageAndText As Boolean
        Get
            Return _imageAndText
        End Get
        Set(value As Boolean)
            _imageAndText = value
            Grid?.LayoutChanged()
        End Set
    End Property

    ''' <summary>A control that edits the column's cells; an IC1EmbeddedEditor is driven through it.</summary>
    Public Property Editor As Control
        Get
            Return _editor
        End Get
        Set(value As Control)
            _editor = value
        End Set
    End Property

    ''' <summary>The order this column sorts in, used by Sort with SortFlags.UseColSort.</summary>
    Public Property Sort As SortFlags
        Get
            Return SortOrder
        End Get
        Set(value As SortFlags)
            SortOrder = value
        End Set
    End Property

    Friend ReadOnly Property Index As Integer
        Get
            If Grid Is Nothing Then Return -1
            Return Grid.Cols.IndexOfColumn(Me)
        End Get
    End Property

    Public ReadOnly Property SafeIndex As Integer
        Get
            Return Index
        End Get
    End Property

    ''' <summary>Moves the column to another position; the other columns close up around it.</summary>
    Public Sub Move(indexNew As Integer)
        Grid.Cols.MoveColumn(Me, indexNew)
    End Sub
End Class
