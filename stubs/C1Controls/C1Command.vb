' Stand-in for the ComponentOne C1Command library (C1.Win.C1Command), written from the project's
' calls: the docking tab and its pages are a Windows Forms TabControl and TabPages.
Imports System.ComponentModel

Namespace C1.Win.C1Command

    Public Enum TabStyleEnum
        Office2010
    End Enum

    Public Enum VisualStyle
        Custom
        Office2010Silver
    End Enum

    Public Class C1DockingTab
        Inherits TabControl
        Implements ISupportInitialize

        Private ReadOnly _Pages As C1DockingTabPageCollection

        Public Sub New()
            MyBase.New()
            _Pages = New C1DockingTabPageCollection(Me)
        End Sub

        ''' <summary>
        ''' TabStyle, VisualStyle, VisualStyleBase and BorderStyle are only stored and never change
        ''' how the tabs look, unlike C1DockingTab, which draws itself by them.
        ''' </summary>
        Public Property TabStyle As TabStyleEnum = TabStyleEnum.Office2010
        Public Property VisualStyle As VisualStyle = VisualStyle.Office2010Silver
        Public Property VisualStyleBase As VisualStyle = VisualStyle.Office2010Silver
        Public Property BorderStyle As BorderStyle = BorderStyle.None

        ''' <summary>Space between tabs, kept as the horizontal padding of each tab.</summary>
        Public Property TabsSpacing As Integer
            Get
                Return Padding.X
            End Get
            Set(value As Integer)
                Padding = New Point(Math.Max(0, value), Padding.Y)
            End Set
        End Property

        Public Shadows ReadOnly Property TabPages As C1DockingTabPageCollection
            Get
                Return _Pages
            End Get
        End Property

        Friend ReadOnly Property BasePages As TabPageCollection
            Get
                Return MyBase.TabPages
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout()
        End Sub
    End Class

    Public Class C1DockingTabPage
        Inherits TabPage

        Private _CaptionText As String

        ''' <summary>Caption of the page; until set it is the tab's text.</summary>
        Public Property CaptionText As String
            Get
                If _CaptionText Is Nothing Then Return Text
                Return _CaptionText
            End Get
            Set(value As String)
                _CaptionText = value
            End Set
        End Property
    End Class

    Public Class C1DockingTabPageCollection
        Implements IEnumerable

        Private ReadOnly _Owner As C1DockingTab

        Friend Sub New(owner As C1DockingTab)
            _Owner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As C1DockingTabPage
            Get
                Return DirectCast(_Owner.BasePages(index), C1DockingTabPage)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _Owner.BasePages.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim lst As New List(Of C1DockingTabPage)
            For Each oPage As TabPage In _Owner.BasePages
                lst.Add(DirectCast(oPage, C1DockingTabPage))
            Next
            Return lst.GetEnumerator()
        End Function
    End Class

End Namespace
