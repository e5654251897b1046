' Stand-in for ComponentOne C1FlexGrid, written from the project's calls: named cell styles.
' A style only keeps what is set on it; anything left unset comes from the style it is based on
' (Normal by default), and Normal falls back to the grid's own font and colours.

''' <summary>A named set of drawing attributes given to rows or cells.</summary>
Public Class CellStyle
    Friend ReadOnly Owner As C1FlexGridBase
    Private ReadOnly _name As String
    Friend BasedOn As CellStyle
    Private _font As Font
    Private _foreColor As Color = Color.Empty
    Private _backColor As Color = Color.Empty
    Private ReadOnly _border As CellBorder

    Friend Sub New(owner As C1FlexGridBase, name As String, basedOn As CellStyle)
        Me.Owner = owner
        _name = name
        Me.BasedOn = basedOn
        _border = New CellBorder(Me)
    End Sub

    Friend ReadOnly Property Name As String
        Get
            Return _name
        End Get
    End Property

    Public Property Font As Font
        Get
            If _font IsNot Nothing Then Return _font
            If BasedOn IsNot Nothing Then Return BasedOn.Font
            Return Owner.Font
        End Get
        Set(value As Font)
            _font = value
            Changed()
        End Set
    End Property

    Public Property ForeColor As Color
        Get
            If Not _foreColor.IsEmpty Then Return _foreColor
            If BasedOn IsNot Nothing Then Return BasedOn.ForeColor
            Return Owner.ForeColor
        End Get
        Set(value As Color)
            _foreColor = value
            Changed()
        End Set
    End Property

    Friend Property BackColor As Color
        Get
            If Not _backColor.IsEmpty Then Return _backColor
            If BasedOn IsNot Nothing Then Return BasedOn.BackColor
            Return SystemColors.Window
        End Get
        Set(value As Color)
            _backColor = value
            Changed()
        End Set
    End Property

    Public ReadOnly Property Border As CellBorder
        Get
            Return _border
        End Get
    End Property

    ''' <summary>
    ''' What this style gives a cell whose own base style (Normal, or Fixed for fixed cells) is
    ''' baseStyle: what is set here or on the styles it is based on, Normal excepted; the rest
    ''' comes from baseStyle.
    ''' </summary>
    Friend Sub Resolve(baseStyle As CellStyle, ByRef font As Font, ByRef foreColor As Color, ByRef backColor As Color)
        Dim oStyle As CellStyle = Me
        font = Nothing
        foreColor = Color.Empty
        backColor = Color.Empty
        While oStyle IsNot Nothing AndAlso (oStyle Is Me OrElse oStyle.Name <> "Normal") AndAlso oStyle IsNot baseStyle
            If font Is Nothing Then font = oStyle._font
            If foreColor.IsEmpty Then foreColor = oStyle._foreColor
            If backColor.IsEmpty Then backColor = oStyle._backColor
            oStyle = oStyle.BasedOn
        End While
        If font Is Nothing Then font = baseStyle.Font
        If foreColor.IsEmpty Then foreColor = baseStyle.ForeColor
        If backColor.IsEmpty Then backColor = baseStyle.BackColor
    End Sub

    Friend Sub Changed()
        Owner.StyleChangedInternal(Me)
    End Sub
End Class

''' <summary>The lines drawn around the cells of a style.</summary>
Public Class CellBorder
    Private ReadOnly _style As CellStyle
    Private _width As Integer = 1
    Private _borderStyle As BorderStyleEnum = CType(1, BorderStyleEnum)

    Friend Sub New(style As CellStyle)
        _style = style
    End Sub

    Public Property Width As Integer
        Get
            Return _width
        End Get
        Set(value As Integer)
            _width = value
            _style.Changed()
        End Set
    End Property

    Public Property Style As BorderStyleEnum
        Get
            Return _borderStyle
        End Get
        Set(value As BorderStyleEnum)
            _borderStyle = value
            _style.Changed()
        End Set
    End Property

    ''' <summary>No line is drawn when the style is None or the width is 0.</summary>
    Friend ReadOnly Property Drawn As Boolean
        Get
            Return _borderStyle <> BorderStyleEnum.None AndAlso _width > 0
        End Get
    End Property
End Class

''' <summary>The grid's styles by name: the built-in ones and those added by the program.</summary>
Public Class CellStyleCollection

    Private ReadOnly _owner As C1FlexGridBase
    Private ReadOnly _styles As New Dictionary(Of String, CellStyle)(StringComparer.OrdinalIgnoreCase)

    Friend Sub New(owner As C1FlexGridBase)
        _owner = owner
        Dim oNormal As CellStyle = AddNew("Normal", Nothing)
        With AddNew("Fixed", oNormal)
            .BackColor = SystemColors.Control
            .ForeColor = SystemColors.ControlText
        End With
        With AddNew("Highlight", oNormal)
            .BackColor = SystemColors.Highlight
            .ForeColor = SystemColors.HighlightText
        End With
        ' Rows flagged Q_Deleted take this style (ET_C_Funciones.M_RefrescaEstilo); the designers'
        ' StyleInfo, where it was defined, went with the .resx files.
        With AddNew("DeletedItem", oNormal)
            .ForeColor = Color.Gray
        End With
        AddNew("Focus", oNormal)
        AddNew("Editor", oNormal)
        AddNew("Alternate", oNormal)
        AddNew("Frozen", oNormal)
        AddNew("EmptyArea", oNormal)
        With AddNew("GrandTotal", oNormal)
            .BackColor = Color.Black
            .ForeColor = Color.White
        End With
        ' Subtotal levels get darker as the level goes down, so group header rows stand out.
        Dim aBack() As Color = {Color.FromArgb(96, 96, 96), Color.FromArgb(190, 200, 220), Color.FromArgb(210, 218, 232),
                                Color.FromArgb(225, 230, 240), Color.FromArgb(235, 238, 245), Color.FromArgb(245, 246, 250)}
        For n As Integer = 0 To 5
            With AddNew("Subtotal" & n.ToString, oNormal)
                .BackColor = aBack(n)
                If n = 0 Then .ForeColor = Color.White
            End With
        Next
    End Sub

    Private Function AddNew(name As String, basedOn As CellStyle) As CellStyle
        Dim oStyle As New CellStyle(_owner, name, basedOn)
        _styles(name) = oStyle
        Return oStyle
    End Function

    ''' <summary>The style with that name, or Nothing when there is none.</summary>
    Default Public ReadOnly Property Item(name As String) As CellStyle
        Get
            Dim oStyle As CellStyle = Nothing
            If name IsNot Nothing AndAlso _styles.TryGetValue(name, oStyle) Then Return oStyle
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property Normal As CellStyle
        Get
            Return _styles("Normal")
        End Get
    End Property

    ''' <summary>Adds a style based on Normal; a name already there gives the existing style.</summary>
    Public Function Add(name As String) As CellStyle
        Return Add(name, Normal)
    End Function

    ''' <summary>Adds a style that takes what it leaves unset from basedOn.</summary>
    Public Function Add(name As String, basedOn As CellStyle) As CellStyle
        Dim oStyle As CellStyle = Item(name)
        If oStyle IsNot Nothing Then Return oStyle
        Return AddNew(name, If(basedOn, Normal))
    End Function

    Friend ReadOnly Property Fixed As CellStyle
        Get
            Return _styles("Fixed")
        End Get
    End Property
End Class
