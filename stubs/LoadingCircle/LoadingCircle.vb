' Stand-in for MRG.Controls.UI.LoadingCircle (no package serves it), written from the calls of
' CyriNex/src/_DB_Setting: a control that draws a circle of spokes and turns it while Active.
' Only the members the project uses.

Namespace MRG.Controls.UI

    Public Class LoadingCircle
        Inherits Control

        ''' <summary>
        ''' Only MacOSX is offered here, unlike the library, whose StylePresets also lists Firefox,
        ''' IE7 and Custom, so code that picks those presets does not compile against this stub.
        ''' </summary>
        Public Enum StylePresets
            MacOSX
        End Enum

        Private ReadOnly oTimer As New Timer
        Private nPosition As Integer
        Private nNumberSpoke As Integer = 12
        Private ePreset As StylePresets = StylePresets.MacOSX

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
            oTimer.Interval = 100
            AddHandler oTimer.Tick, AddressOf Timer_Tick
        End Sub

        ''' <summary>The circle turns while True.</summary>
        Public Property Active As Boolean
            Get
                Return oTimer.Enabled
            End Get
            Set(value As Boolean)
                oTimer.Enabled = value
                Invalidate()
            End Set
        End Property

        Public Property Color As Color = Color.DarkGray
        Public Property InnerCircleRadius As Integer = 5
        Public Property OuterCircleRadius As Integer = 11
        Public Property SpokeThickness As Integer = 2

        Public Property NumberSpoke As Integer
            Get
                Return nNumberSpoke
            End Get
            Set(value As Integer)
                nNumberSpoke = Math.Max(1, value)
                Invalidate()
            End Set
        End Property

        ''' <summary>Milliseconds between two steps of the turn.</summary>
        Public Property RotationSpeed As Integer
            Get
                Return oTimer.Interval
            End Get
            Set(value As Integer)
                If value > 0 Then oTimer.Interval = value
            End Set
        End Property

        ''' <summary>MacOSX: the values _DB_Setting gives it (12 spokes, radii 5 and 11, 2 thick).</summary>
        Public Property StylePreset As StylePresets
            Get
                Return ePreset
            End Get
            Set(value As StylePresets)
                ePreset = value
                Select Case value
                    Case StylePresets.MacOSX
                        NumberSpoke = 12
                        InnerCircleRadius = 5
                        OuterCircleRadius = 11
                        SpokeThickness = 2
                End Select
                Invalidate()
            End Set
        End Property

        Private Sub Timer_Tick(sender As Object, e As EventArgs)
            nPosition = (nPosition + 1) Mod nNumberSpoke
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim oCenter As New PointF(Width / 2.0F, Height / 2.0F)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For i As Integer = 0 To nNumberSpoke - 1
                ' The spoke at the current position is the darkest; the others fade behind it.
                Dim nAge As Integer = (nPosition - i + nNumberSpoke) Mod nNumberSpoke
                Dim nAlpha As Integer = If(Active, 255 - nAge * 200 \ nNumberSpoke, 80)
                Dim dAngle As Double = 2 * Math.PI * i / nNumberSpoke
                Dim dCos As Single = CSng(Math.Cos(dAngle))
                Dim dSin As Single = CSng(Math.Sin(dAngle))
                Using oPen As New Pen(Color.FromArgb(nAlpha, Color), SpokeThickness)
                    oPen.StartCap = Drawing2D.LineCap.Round
                    oPen.EndCap = Drawing2D.LineCap.Round
                    e.Graphics.DrawLine(oPen, oCenter.X + InnerCircleRadius * dCos, oCenter.Y + InnerCircleRadius * dSin,
                                        oCenter.X + OuterCircleRadius * dCos, oCenter.Y + OuterCircleRadius * dSin)
                End Using
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then oTimer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
