' Stand-in for ComponentOne C1FlexGrid, written from the project's calls: the event arguments and
' the embedded-editor interface the project uses.

''' <summary>A cell, given by grid row and column (fixed ones counted), for edit and row events.</summary>
Public Class RowColEventArgs
    Inherits EventArgs
    Private ReadOnly _row, _col As Integer
    Public Property Cancel As Boolean
    Public Sub New(row As Integer, col As Integer)
        _row = row
        _col = col
    End Sub
    Public ReadOnly Property Row As Integer
        Get
            Return _row
        End Get
    End Property
    Public ReadOnly Property Col As Integer
        Get
            Return _col
        End Get
    End Property
End Class

''' <summary>Raised after the cursor cell moved.</summary>
Public Class RangeEventArgs
    Inherits EventArgs
End Class

''' <summary>Raised after the user sorted the grid by clicking a column header.</summary>
Public Class SortColEventArgs
    Inherits EventArgs
End Class

''' <summary>Lets the handler change the text drawn in a cell.</summary>
Public Class OwnerDrawCellEventArgs
    Inherits EventArgs
    Private ReadOnly _row, _col As Integer
    Public Property Text As String
    Public Sub New(row As Integer, col As Integer, text As String)
        _row = row
        _col = col
        Me.Text = text
    End Sub
    Public ReadOnly Property Row As Integer
        Get
            Return _row
        End Get
    End Property
    Public ReadOnly Property Col As Integer
        Get
            Return _col
        End Get
    End Property
End Class

''' <summary>
''' A control set as Column.Editor that edits a cell in place of the grid's text box.
''' </summary>
Public Interface IC1EmbeddedEditor
    Sub C1EditorInitialize(value As Object, editorAttributes As IDictionary)
    Sub C1EditorUpdateBounds(rc As Rectangle)
    Function C1EditorGetValue() As Object
    Function C1EditorValueIsValid() As Boolean
    Function C1EditorKeyDownFinishEdit(e As KeyEventArgs) As Boolean
    Function C1EditorFormat(value As Object, mask As String) As String
    Function C1EditorGetStyle() As System.Drawing.Design.UITypeEditorEditStyle
End Interface
