' Stand-in for the ComponentOne C1Chart library (C1.Win.C1Chart), written from the project's calls:
' chart groups hold series of X/Y values, drawn as a bar chart by the control itself (Mono's
' DataVisualization chart does not draw), saved as an image and printed.
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Drawing.Printing

Namespace C1.Win.C1Chart

    ''' <summary>
    ''' Only Bar is offered here, while C1Chart's Chart2DTypeEnum has many chart types, such as XY
    ''' plots, pies and areas.
    ''' </summary>
    Public Enum Chart2DTypeEnum
        Bar
    End Enum

    Public Class ChartDataArray
        Private ReadOnly _Owner As C1Chart
        Friend Values As Object() = New Object() {}
        Friend Sub New(owner As C1Chart)
            _Owner = owner
        End Sub
        ''' <summary>Takes a copy of the values (strings or numbers).</summary>
        Public Sub CopyDataIn(ByVal data As Array)
            Dim aValues(If(data Is Nothing, 0, data.Length) - 1) As Object
            If data IsNot Nothing Then data.CopyTo(aValues, 0)
            Values = aValues
            _Owner.M_Redraw()
        End Sub
    End Class

    Public Class ChartDataSeries
        Private ReadOnly _Owner As C1Chart
        Private _Label As String = String.Empty
        Private ReadOnly _X As ChartDataArray
        Private ReadOnly _Y As ChartDataArray
        Friend Sub New(owner As C1Chart)
            _Owner = owner
            _X = New ChartDataArray(owner)
            _Y = New ChartDataArray(owner)
        End Sub
        Public Property Label As String
            Get
                Return _Label
            End Get
            Set(value As String)
                _Label = value
                _Owner.M_Redraw()
            End Set
        End Property
        Public ReadOnly Property X As ChartDataArray
            Get
                Return _X
            End Get
        End Property
        Public ReadOnly Property Y As ChartDataArray
            Get
                Return _Y
            End Get
        End Property
    End Class

    Public Class ChartDataSeriesCollection
        Private ReadOnly _Owner As C1Chart
        Friend ReadOnly Items As New List(Of ChartDataSeries)
        Friend Sub New(owner As C1Chart)
            _Owner = owner
        End Sub
        Public Function AddNewSeries() As ChartDataSeries
            Dim oSeries As New ChartDataSeries(_Owner)
            Items.Add(oSeries)
            _Owner.M_Redraw()
            Return oSeries
        End Function
        Public Sub Clear()
            Items.Clear()
            _Owner.M_Redraw()
        End Sub
    End Class

    Public Class ChartData
        Private ReadOnly _SeriesList As ChartDataSeriesCollection
        Friend Sub New(owner As C1Chart)
            _SeriesList = New ChartDataSeriesCollection(owner)
        End Sub
        Public ReadOnly Property SeriesList As ChartDataSeriesCollection
            Get
                Return _SeriesList
            End Get
        End Property
    End Class

    Public Class ChartGroup
        Private ReadOnly _Owner As C1Chart
        Private ReadOnly _ChartData As ChartData
        Private _ChartType As Chart2DTypeEnum = Chart2DTypeEnum.Bar
        Friend Sub New(owner As C1Chart)
            _Owner = owner
            _ChartData = New ChartData(owner)
        End Sub
        Public ReadOnly Property ChartData As ChartData
            Get
                Return _ChartData
            End Get
        End Property
        Public Property ChartType As Chart2DTypeEnum
            Get
                Return _ChartType
            End Get
            Set(value As Chart2DTypeEnum)
                ' The type is only stored: M_Render draws bars whatever it holds, unlike C1Chart,
                ' which draws each group by its ChartType.
                _ChartType = value
                _Owner.M_Redraw()
            End Set
        End Property
    End Class

    Public Class ChartGroups
        Private ReadOnly _Owner As C1Chart
        Friend ReadOnly Items As New List(Of ChartGroup)
        Friend Sub New(owner As C1Chart)
            _Owner = owner
        End Sub
        ''' <summary>Groups are made as they are asked for.</summary>
        Default Public ReadOnly Property Item(index As Integer) As ChartGroup
            Get
                ' Any index, however large, quietly makes groups up to it, unlike C1Chart, whose
                ' ChartGroups holds just its two fixed groups.
                While Items.Count <= index
                    Items.Add(New ChartGroup(_Owner))
                End While
                Return Items(index)
            End Get
        End Property
    End Class

    Public Class Axis
        Private ReadOnly _Owner As C1Chart
        Private _Text As String = String.Empty
        Friend Sub New(owner As C1Chart)
            _Owner = owner
        End Sub
        Public Property Text As String
            Get
                Return _Text
            End Get
            Set(value As String)
                _Text = value
                _Owner.M_Redraw()
            End Set
        End Property
    End Class

    Public Class Area
        Private ReadOnly _Owner As C1Chart
        Private _Inverted As Boolean
        Private ReadOnly _AxisX As Axis
        Private ReadOnly _AxisY As Axis
        Friend Sub New(owner As C1Chart)
            _Owner = owner
            _AxisX = New Axis(owner)
            _AxisY = New Axis(owner)
        End Sub
        Public ReadOnly Property AxisX As Axis
            Get
                Return _AxisX
            End Get
        End Property
        Public ReadOnly Property AxisY As Axis
            Get
                Return _AxisY
            End Get
        End Property
        ''' <summary>True draws the bars across (X axis upright).</summary>
        Public Property Inverted As Boolean
            Get
                Return _Inverted
            End Get
            Set(value As Boolean)
                _Inverted = value
                _Owner.M_Redraw()
            End Set
        End Property
    End Class

    Public Class C1Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.DarkOrange, Color.SeaGreen, Color.Firebrick, Color.MediumPurple, Color.Goldenrod, Color.Teal, Color.SlateGray}
        Private ReadOnly _ChartGroups As ChartGroups
        Private ReadOnly _ChartArea As Area
        Private _InitCount As Integer

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            _ChartGroups = New ChartGroups(Me)
            _ChartArea = New Area(Me)
        End Sub

        ''' <summary>
        ''' Only stored: setting it changes nothing shown, whereas C1Chart rebuilds its layout,
        ''' groups and styles from this saved text.
        ''' </summary>
        Public Property PropBag As String

        Public ReadOnly Property ChartGroups As ChartGroups
            Get
                Return _ChartGroups
            End Get
        End Property

        Public ReadOnly Property ChartArea As Area
            Get
                Return _ChartArea
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _InitCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _InitCount > 0 Then _InitCount -= 1
            M_Redraw()
        End Sub

        Friend Sub M_Redraw()
            If _InitCount = 0 Then Invalidate()
        End Sub

        Private Shared Function IsNumber(oValue As Object) As Boolean
            Return oValue IsNot Nothing AndAlso Not TypeOf oValue Is String AndAlso IsNumeric(oValue)
        End Function

        ''' <summary>One series ready to draw: a label and a number for each point.</summary>
        Private Class Bars
            Public Name As String
            Public Labels As String()
            Public Values As Double()
            Public Across As Boolean
        End Class

        ''' <summary>The series of every group. A series whose Y values are not numbers and whose X
        ''' values are takes its X values as the lengths of the bars and draws them across.</summary>
        Private Function M_Bars() As List(Of Bars)
            Dim lst As New List(Of Bars)
            For Each oGroup As ChartGroup In _ChartGroups.Items
                For Each oData As ChartDataSeries In oGroup.ChartData.SeriesList.Items
                    Dim aLabels As Object() = oData.X.Values
                    Dim aValues As Object() = oData.Y.Values
                    Dim lAcross As Boolean = _ChartArea.Inverted
                    If Not Array.TrueForAll(aValues, AddressOf IsNumber) AndAlso Array.TrueForAll(aLabels, AddressOf IsNumber) Then
                        aLabels = oData.Y.Values
                        aValues = oData.X.Values
                        lAcross = Not lAcross
                    End If
                    Dim n As Integer = Math.Min(aLabels.Length, aValues.Length)
                    Dim oBars As New Bars With {.Name = oData.Label, .Across = lAcross, .Labels = New String(n - 1) {}, .Values = New Double(n - 1) {}}
                    For i As Integer = 0 To n - 1
                        oBars.Labels(i) = If(aLabels(i) Is Nothing, String.Empty, aLabels(i).ToString())
                        oBars.Values(i) = If(IsNumber(aValues(i)), Convert.ToDouble(aValues(i)), 0.0)
                    Next
                    lst.Add(oBars)
                Next
            Next
            Return lst
        End Function

        ''' <summary>Draws the bar chart (scale, bars, category labels, axis titles, legend) into rc.</summary>
        Private Sub M_Render(g As Graphics, rc As Rectangle)
            Using oBack As New SolidBrush(BackColor)
                g.FillRectangle(oBack, rc)
            End Using
            Dim lstBars As List(Of Bars) = M_Bars()
            Dim nPoints As Integer = 0
            Dim nMin As Double = 0, nMax As Double = 0
            For Each b As Bars In lstBars
                nPoints = Math.Max(nPoints, b.Values.Length)
                For Each v As Double In b.Values
                    nMin = Math.Min(nMin, v) : nMax = Math.Max(nMax, v)
                Next
            Next
            If nMax = nMin Then nMax = nMin + 1
            Dim lAcross As Boolean = If(lstBars.Count > 0, lstBars(0).Across, _ChartArea.Inverted)
            Dim nLine As Integer = CInt(Math.Ceiling(Font.GetHeight(g)))
            Dim lLegend As Boolean = lstBars.Exists(Function(b) Not String.IsNullOrEmpty(b.Name))
            ' Room for scale numbers, category labels, axis titles and the legend.
            Dim nLabelWidth As Integer = 0
            For Each b As Bars In lstBars
                For Each cLabel As String In b.Labels
                    nLabelWidth = Math.Max(nLabelWidth, CInt(g.MeasureString(cLabel, Font).Width))
                Next
            Next
            Dim nScaleWidth As Integer = CInt(g.MeasureString(nMax.ToString("N0"), Font).Width) + 6
            Dim nLeft As Integer = rc.Left + nLine + 6 + If(lAcross, Math.Min(nLabelWidth + 6, rc.Width \ 3), nScaleWidth)
            Dim nRight As Integer = rc.Right - 10 - If(lLegend, 110, 0)
            Dim nTop As Integer = rc.Top + 10
            Dim nBottom As Integer = rc.Bottom - 2 * nLine - 10
            Dim oPlot As New Rectangle(nLeft, nTop, Math.Max(10, nRight - nLeft), Math.Max(10, nBottom - nTop))
            Using oPen As New Pen(ForeColor), oGrid As New Pen(Color.LightGray), oText As New SolidBrush(ForeColor),
                  oCenter As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center},
                  oRight As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
                ' Value scale: five steps from the lowest to the highest value (zero included).
                For k As Integer = 0 To 5
                    Dim v As Double = nMin + (nMax - nMin) * k / 5
                    If lAcross Then
                        Dim x As Single = CSng(oPlot.Left + oPlot.Width * k / 5)
                        g.DrawLine(oGrid, x, oPlot.Top, x, oPlot.Bottom)
                        g.DrawString(v.ToString("N0"), Font, oText, x, oPlot.Bottom + nLine \ 2 + 2, oCenter)
                    Else
                        Dim y As Single = CSng(oPlot.Bottom - oPlot.Height * k / 5)
                        g.DrawLine(oGrid, oPlot.Left, y, oPlot.Right, y)
                        g.DrawString(v.ToString("N0"), Font, oText, oPlot.Left - 3, y, oRight)
                    End If
                Next
                g.DrawRectangle(oPen, oPlot)
                ' Bars: each point has a slot, shared side by side by the series.
                If nPoints > 0 Then
                    Dim nSlot As Single = CSng(If(lAcross, oPlot.Height, oPlot.Width) / nPoints)
                    Dim nBar As Single = nSlot * 0.8F / lstBars.Count
                    Dim nFrom As Single = CSng((0 - nMin) / (nMax - nMin))
                    For s As Integer = 0 To lstBars.Count - 1
                        Using oBrush As New SolidBrush(Palette(s Mod Palette.Length))
                            For i As Integer = 0 To lstBars(s).Values.Length - 1
                                Dim nTo As Single = CSng((lstBars(s).Values(i) - nMin) / (nMax - nMin))
                                Dim nPos As Single = i * nSlot + nSlot * 0.1F + s * nBar
                                If lAcross Then
                                    g.FillRectangle(oBrush, oPlot.Left + oPlot.Width * Math.Min(nFrom, nTo), oPlot.Top + nPos, oPlot.Width * Math.Abs(nTo - nFrom), nBar)
                                Else
                                    g.FillRectangle(oBrush, oPlot.Left + nPos, oPlot.Bottom - oPlot.Height * Math.Max(nFrom, nTo), nBar, oPlot.Height * Math.Abs(nTo - nFrom))
                                End If
                            Next
                        End Using
                    Next
                    ' Category labels, from the first series.
                    For i As Integer = 0 To lstBars(0).Labels.Length - 1
                        If lAcross Then
                            g.DrawString(lstBars(0).Labels(i), Font, oText, oPlot.Left - 3, oPlot.Top + i * nSlot + nSlot / 2, oRight)
                        Else
                            g.DrawString(lstBars(0).Labels(i), Font, oText, New RectangleF(oPlot.Left + i * nSlot, oPlot.Bottom + 2, nSlot, nLine), oCenter)
                        End If
                    Next
                End If
                ' Axis titles: the category axis (X) runs along the bars' base, the value axis (Y) along their length.
                Dim cBottomTitle As String = If(lAcross, _ChartArea.AxisY.Text, _ChartArea.AxisX.Text)
                Dim cSideTitle As String = If(lAcross, _ChartArea.AxisX.Text, _ChartArea.AxisY.Text)
                g.DrawString(cBottomTitle, Font, oText, New RectangleF(oPlot.Left, rc.Bottom - nLine - 4, oPlot.Width, nLine + 2), oCenter)
                Dim oState As Drawing2D.GraphicsState = g.Save()
                g.TranslateTransform(rc.Left + nLine \ 2 + 3, oPlot.Top + oPlot.Height \ 2)
                g.RotateTransform(-90)
                g.DrawString(cSideTitle, Font, oText, 0, 0, oCenter)
                g.Restore(oState)
                If lLegend Then
                    For s As Integer = 0 To lstBars.Count - 1
                        Using oBrush As New SolidBrush(Palette(s Mod Palette.Length))
                            g.FillRectangle(oBrush, nRight + 12, nTop + s * (nLine + 4), nLine, nLine)
                        End Using
                        g.DrawString(lstBars(s).Name, Font, oText, nRight + 16 + nLine, nTop + s * (nLine + 4))
                    Next
                End If
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            M_Render(e.Graphics, ClientRectangle)
            MyBase.OnPaint(e)
        End Sub

        Private Function M_Picture() As Bitmap
            Dim oBitmap As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
            Using g As Graphics = Graphics.FromImage(oBitmap)
                M_Render(g, New Rectangle(0, 0, oBitmap.Width, oBitmap.Height))
            End Using
            Return oBitmap
        End Function

        Public Sub SaveImage(ByVal cFileName As String, ByVal oFormat As ImageFormat)
            Using oBitmap As Bitmap = M_Picture()
                oBitmap.Save(cFileName, oFormat)
            End Using
        End Sub

        ''' <summary>Prints the chart, scaled to the page, after the platform's print dialog.</summary>
        Public Sub PrintChart()
            Using oDoc As New PrintDocument, oDialog As New PrintDialog
                oDialog.Document = oDoc
                If oDialog.ShowDialog(FindForm()) <> DialogResult.OK Then Exit Sub
                Using oBitmap As Bitmap = M_Picture()
                    AddHandler oDoc.PrintPage,
                        Sub(sender As Object, e As PrintPageEventArgs)
                            Dim nScale As Single = Math.Min(CSng(e.MarginBounds.Width / oBitmap.Width), CSng(e.MarginBounds.Height / oBitmap.Height))
                            e.Graphics.DrawImage(oBitmap, e.MarginBounds.Left, e.MarginBounds.Top, oBitmap.Width * nScale, oBitmap.Height * nScale)
                        End Sub
                    oDoc.Print()
                End Using
            End Using
        End Sub

        ''' <summary>Shows the chart's properties in a property grid.</summary>
        Public Sub ShowProperties()
            ' A plain PropertyGrid over the control stands in for C1Chart's own chart properties
            ' dialog.
            Using oForm As New Form, oGrid As New PropertyGrid
                oForm.Text = "Propiedades del gráfico"
                oForm.Size = New Size(420, 520)
                oForm.StartPosition = FormStartPosition.CenterParent
                oGrid.Dock = DockStyle.Fill
                oGrid.SelectedObject = Me
                oForm.Controls.Add(oGrid)
                oForm.ShowDialog(FindForm())
            End Using
            Invalidate()
        End Sub
    End Class

End Namespace
