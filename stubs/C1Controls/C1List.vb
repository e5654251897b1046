' Stand-in for the ComponentOne C1List library (C1.Win.C1List), written from the project's calls:
' a ListView in details view that shows the rows of its DataSource, one column per data column,
' a boolean column shown as the item's check box, and keeps up with changes to the table.
Imports System.ComponentModel

Namespace C1.Win.C1List

    Public Enum AlignHorzEnum
        Near
        Center
        Far
    End Enum

    Public Enum LineStyleEnum
        None
        [Single]
    End Enum

    Public Enum PresentationEnum
        Normal
        CheckBox
    End Enum

    ''' <summary>
    ''' Style values are never applied to the drawn list here, unlike the library, where styles set
    ''' colours and alignment.
    ''' </summary>
    Public Class Style
        Public Property BackColor As Color = Color.Empty
        Public Property HorizontalAlignment As AlignHorzEnum = AlignHorzEnum.Near
    End Class

    Public Class StyleCollection
        Private ReadOnly _Items As New List(Of Style)
        Public Sub Add(ByVal oStyle As Style)
            _Items.Add(oStyle)
        End Sub
    End Class

    Public Class GridLines
        Public Property Style As LineStyleEnum = LineStyleEnum.Single
        Public Property Color As Color = SystemColors.ControlDark
    End Class

    Public Class ValueItems
        Private ReadOnly _Owner As C1List
        Private _Presentation As PresentationEnum = PresentationEnum.Normal
        Friend Sub New(owner As C1List)
            _Owner = owner
        End Sub
        Public Property Presentation As PresentationEnum
            Get
                Return _Presentation
            End Get
            Set(value As PresentationEnum)
                _Presentation = value
                _Owner.M_Refill()
            End Set
        End Property
    End Class

    Public Class C1DataColumn
        Private ReadOnly _Owner As C1List
        Private _Caption As String
        Private _DataField As String
        Private ReadOnly _ValueItems As ValueItems
        Friend Sub New(owner As C1List, cField As String)
            _Owner = owner
            _DataField = cField
            _Caption = cField
            _ValueItems = New ValueItems(owner)
        End Sub
        Public Property Caption As String
            Get
                Return _Caption
            End Get
            Set(value As String)
                _Caption = value
                _Owner.M_Refill()
            End Set
        End Property
        Public Property DataField As String
            Get
                Return _DataField
            End Get
            Set(value As String)
                _DataField = value
                _Owner.M_Refill()
            End Set
        End Property
        Public ReadOnly Property ValueItems As ValueItems
            Get
                Return _ValueItems
            End Get
        End Property
    End Class

    Public Class C1DataColumnCollection
        Friend ReadOnly Items As New List(Of C1DataColumn)
        Default Public ReadOnly Property Item(index As Integer) As C1DataColumn
            Get
                Return Items(index)
            End Get
        End Property
    End Class

    Public Class C1DisplayColumn
        Private ReadOnly _Owner As C1List
        Private _Visible As Boolean = True
        Private _Width As Integer = 100
        Friend ReadOnly DataColumn As C1DataColumn
        Friend Sub New(owner As C1List, oColumn As C1DataColumn)
            _Owner = owner
            DataColumn = oColumn
        End Sub
        Public Property HeadingStyle As Style
        Public Property Visible As Boolean
            Get
                Return _Visible
            End Get
            Set(value As Boolean)
                _Visible = value
                _Owner.M_Refill()
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return _Width
            End Get
            Set(value As Integer)
                _Width = value
                _Owner.M_Refill()
            End Set
        End Property
    End Class

    Public Class C1DisplayColumnCollection
        Friend ReadOnly Items As New List(Of C1DisplayColumn)
        Default Public ReadOnly Property Item(index As Integer) As C1DisplayColumn
            Get
                Return Items(index)
            End Get
        End Property
    End Class

    Public Class Split
        Private ReadOnly _DisplayColumns As New C1DisplayColumnCollection
        Public ReadOnly Property DisplayColumns As C1DisplayColumnCollection
            Get
                Return _DisplayColumns
            End Get
        End Property
    End Class

    Public Class SplitCollection
        ''' <summary>
        ''' Holds exactly one split; the library lets a list be divided into several splits.
        ''' </summary>
        Private ReadOnly _Items As New List(Of Split) From {New Split()}
        Default Public ReadOnly Property Item(index As Integer) As Split
            Get
                Return _Items(index)
            End Get
        End Property
    End Class

    Public Class C1List
        Inherits ListView
        Implements ISupportInitialize

        Private _DataSource As Object
        Private _View As DataView
        Private _InitCount As Integer
        Private _Filling As Boolean
        Private _ColumnHeaders As Boolean = True
        Private _ExtendRightColumn As Boolean
        Private ReadOnly _Columns As New C1DataColumnCollection
        Private ReadOnly _Splits As New SplitCollection
        Private ReadOnly _Styles As New StyleCollection
        Private ReadOnly _ImageList As New ImageList
        Private ReadOnly _RowDivider As New GridLines

        Public Sub New()
            MyBase.New()
            View = System.Windows.Forms.View.Details
            FullRowSelect = True
            MultiSelect = False
            HideSelection = False
        End Sub

        ''' <summary>
        ''' AddItemSeparator, CaptionHeight, ColumnCaptionHeight, ColumnFooterHeight, ItemHeight,
        ''' MatchEntryTimeout, DeadAreaBackColor and RowSubDividerColor are stored and never read;
        ''' the ListView keeps its own row and header heights and does no timed match-entry search,
        ''' as the library does.
        ''' </summary>
        Public Property AddItemSeparator As String = ";"
        Public Property CaptionHeight As Integer
        Public Property ColumnCaptionHeight As Integer
        Public Property ColumnFooterHeight As Integer
        Public Property DeadAreaBackColor As Color = SystemColors.ControlDark
        Public Property ItemHeight As Integer
        Public Property MatchEntryTimeout As Long
        ''' <summary>
        ''' PropBag is only stored; the library restores the designer's saved layout from this
        ''' string, while here columns come only from DataSource.
        ''' </summary>
        Public Property PropBag As String
        Public Property RowSubDividerColor As Color = SystemColors.ControlDark
        Public Property DisplayMember As String
        Public Property ValueMember As String

        ''' <summary>
        ''' RowDivider, Images and Styles are kept but never applied to drawing, whereas the library
        ''' draws row dividers, images and styles.
        ''' </summary>
        Public ReadOnly Property RowDivider As GridLines
            Get
                Return _RowDivider
            End Get
        End Property

        Public ReadOnly Property Images As ImageList.ImageCollection
            Get
                Return _ImageList.Images
            End Get
        End Property

        Public ReadOnly Property Styles As StyleCollection
            Get
                Return _Styles
            End Get
        End Property

        Public ReadOnly Property Splits As SplitCollection
            Get
                Return _Splits
            End Get
        End Property

        Public Shadows ReadOnly Property Columns As C1DataColumnCollection
            Get
                Return _Columns
            End Get
        End Property

        Public Property ColumnHeaders As Boolean
            Get
                Return _ColumnHeaders
            End Get
            Set(value As Boolean)
                _ColumnHeaders = value
                M_Refill()
            End Set
        End Property

        Public Property ExtendRightColumn As Boolean
            Get
                Return _ExtendRightColumn
            End Get
            Set(value As Boolean)
                _ExtendRightColumn = value
                FitLastColumn()
            End Set
        End Property

        ''' <summary>A DataTable (or DataView); its columns become the list's columns.</summary>
        Public Property DataSource As Object
            Get
                Return _DataSource
            End Get
            Set(value As Object)
                If _View IsNot Nothing Then RemoveHandler _View.ListChanged, AddressOf View_ListChanged
                _DataSource = value
                _View = Nothing
                ' Only a DataTable or DataView is bound; any other source, such as a DataSet or an
                ' IList, leaves the list with no columns or rows, whereas the library binds those
                ' too.
                If TypeOf value Is DataTable Then
                    _View = New DataView(DirectCast(value, DataTable))
                ElseIf TypeOf value Is DataView Then
                    _View = DirectCast(value, DataView)
                End If
                _Columns.Items.Clear()
                _Splits(0).DisplayColumns.Items.Clear()
                If _View IsNot Nothing Then
                    AddHandler _View.ListChanged, AddressOf View_ListChanged
                    For Each oCol As DataColumn In _View.Table.Columns
                        Dim oDataCol As New C1DataColumn(Me, oCol.ColumnName)
                        _Columns.Items.Add(oDataCol)
                        _Splits(0).DisplayColumns.Items.Add(New C1DisplayColumn(Me, oDataCol))
                    Next
                End If
                M_Refill()
            End Set
        End Property

        ''' <summary>Value of the ValueMember field in the selected row, or Nothing.</summary>
        Public ReadOnly Property SelectedValue As Object
            Get
                If SelectedItems.Count = 0 Then Return Nothing
                Dim oRow As DataRow = TryCast(SelectedItems(0).Tag, DataRow)
                If oRow Is Nothing OrElse oRow.RowState = DataRowState.Deleted OrElse oRow.RowState = DataRowState.Detached Then Return Nothing
                If String.IsNullOrEmpty(ValueMember) OrElse Not oRow.Table.Columns.Contains(ValueMember) Then Return Nothing
                Return oRow(ValueMember)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _InitCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _InitCount > 0 Then _InitCount -= 1
            M_Refill()
        End Sub

        Private Sub View_ListChanged(sender As Object, e As ListChangedEventArgs)
            M_Refill()
        End Sub

        ''' <summary>Builds the headers and items again from the rows; keeps the selected row.</summary>
        Friend Sub M_Refill()
            If _InitCount > 0 OrElse _Filling Then Exit Sub
            _Filling = True
            Try
                Dim oSelRow As Object = If(SelectedItems.Count > 0, SelectedItems(0).Tag, Nothing)
                Dim lstShown As New List(Of C1DisplayColumn)
                Dim oCheckCol As C1DisplayColumn = Nothing
                For Each oDisp As C1DisplayColumn In _Splits(0).DisplayColumns.Items
                    If oDisp.Visible Then
                        lstShown.Add(oDisp)
                        If oCheckCol Is Nothing AndAlso oDisp.DataColumn.ValueItems.Presentation = PresentationEnum.CheckBox Then oCheckCol = oDisp
                    End If
                Next
                BeginUpdate()
                Items.Clear()
                MyBase.Columns.Clear()
                CheckBoxes = oCheckCol IsNot Nothing
                HeaderStyle = If(_ColumnHeaders, ColumnHeaderStyle.Nonclickable, ColumnHeaderStyle.None)
                For Each oDisp As C1DisplayColumn In lstShown
                    MyBase.Columns.Add(oDisp.DataColumn.Caption, oDisp.Width)
                Next
                If _View IsNot Nothing AndAlso lstShown.Count > 0 Then
                    For Each oRowView As DataRowView In _View
                        Dim oItem As New ListViewItem
                        oItem.Tag = oRowView.Row
                        For i As Integer = 0 To lstShown.Count - 1
                            Dim oValue As Object = FieldValue(oRowView, lstShown(i).DataColumn.DataField)
                            Dim cText As String
                            If lstShown(i) Is oCheckCol Then
                                cText = String.Empty
                                oItem.Checked = (TypeOf oValue Is Boolean AndAlso CBool(oValue))
                            Else
                                cText = If(oValue Is Nothing OrElse TypeOf oValue Is DBNull, String.Empty, oValue.ToString())
                            End If
                            If i = 0 Then oItem.Text = cText Else oItem.SubItems.Add(cText)
                        Next
                        Items.Add(oItem)
                        If oSelRow IsNot Nothing AndAlso oRowView.Row Is oSelRow Then oItem.Selected = True
                    Next
                End If
                EndUpdate()
                FitLastColumn()
            Finally
                _Filling = False
            End Try
        End Sub

        Private Shared Function FieldValue(oRowView As DataRowView, cField As String) As Object
            If String.IsNullOrEmpty(cField) OrElse Not oRowView.Row.Table.Columns.Contains(cField) Then Return Nothing
            Return oRowView(cField)
        End Function

        Private Sub FitLastColumn()
            If Not _ExtendRightColumn OrElse MyBase.Columns.Count = 0 Then Exit Sub
            Dim nUsed As Integer = 0
            For i As Integer = 0 To MyBase.Columns.Count - 2
                nUsed += MyBase.Columns(i).Width
            Next
            MyBase.Columns(MyBase.Columns.Count - 1).Width = Math.Max(20, ClientSize.Width - nUsed - 4)
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            FitLastColumn()
        End Sub

        ''' <summary>The check box shows the data; clicking it does not change it.</summary>
        Protected Overrides Sub OnItemCheck(ice As ItemCheckEventArgs)
            If Not _Filling Then ice.NewValue = ice.CurrentValue
            MyBase.OnItemCheck(ice)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                If _View IsNot Nothing Then RemoveHandler _View.ListChanged, AddressOf View_ListChanged
                _ImageList.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
