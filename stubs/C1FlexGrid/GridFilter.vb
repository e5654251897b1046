' Stand-in for ComponentOne C1FlexGrid, written from the project's calls: column filters.
' With AllowFiltering, a click on the funnel of a column header (or a right click on the header of
' a grid with no context menu) lists the column's values to choose the rows to show.
' FilterDefinition gives the filters as XML, to be kept and set back later:
' <ColumnFilters><ColumnFilter ColumnName="name"><Value>text</Value>...</ColumnFilter></ColumnFilters>

Imports System.Xml.Linq

Partial Public Class C1FlexGridBase

    ''' <summary>The column filters as XML; an empty string when no column is filtered.</summary>
    Public Property FilterDefinition As String
        Get
            Dim oRoot As New XElement("ColumnFilters")
            For Each oCol As Column In _cols.List
                If oCol.FilterValues Is Nothing OrElse oCol.Name.Length = 0 Then Continue For
                ' Each column's filter is kept only as its list of allowed values, since this stub
                ' has no condition filters, unlike the library.
                oRoot.Add(New XElement("ColumnFilter", New XAttribute("ColumnName", oCol.Name),
                                       From cValue In oCol.FilterValues Select New XElement("Value", cValue)))
            Next
            If Not oRoot.HasElements Then Return String.Empty
            Return oRoot.ToString(SaveOptions.DisableFormatting)
        End Get
        Set(value As String)
            For Each oCol As Column In _cols.List
                oCol.FilterValues = Nothing
            Next
            If String.IsNullOrEmpty(value) Then Return
            For Each oFilter As XElement In XElement.Parse(value).Elements("ColumnFilter")
                Dim oCol As Column = ColumnByName(CStr(oFilter.Attribute("ColumnName")), False)
                If oCol Is Nothing Then Continue For
                oCol.FilterValues = New HashSet(Of String)(From oElement In oFilter.Elements("Value") Select cText = oElement.Value)
            Next
        End Set
    End Property

    ''' <summary>Shows only the rows whose values pass every column filter.</summary>
    Public Sub ApplyFilters()
        MarkFilteredRows()
        LayoutChanged()
        RaiseEvent AfterFilter(Me, EventArgs.Empty)
    End Sub

    Private Sub MarkFilteredRows()
        Dim oFiltered As List(Of Column) = _cols.List.Where(Function(c) c.FilterValues IsNot Nothing).ToList()
        For r As Integer = _rows.Fixed To _rows.List.Count - 1
            Dim oRow As Row = _rows.List(r)
            oRow.HiddenByFilter = oFiltered.Any(Function(c) Not c.FilterValues.Contains(GetCellText(oRow, c)))
        Next
    End Sub

    Private Const FilterGlyphWidth As Integer = 14

    ''' <summary>Columns the user can filter show a small funnel at the right of their header.</summary>
    Private Function FilterGlyphShown(c As Integer) As Boolean
        Return AllowFiltering AndAlso c >= _cols.Fixed AndAlso c < _cols.Count AndAlso _cols.List(c).Name.Length > 0
    End Function

    ''' <summary>The funnel is filled while the column is filtered.</summary>
    Private Shared Sub DrawFilterGlyph(g As Graphics, rcCell As Rectangle, filtered As Boolean)
        Dim x As Integer = rcCell.Right - FilterGlyphWidth + 2
        Dim y As Integer = rcCell.Top + (rcCell.Height - 8) \ 2
        Dim aPoints() As Point = {New Point(x, y), New Point(x + 9, y), New Point(x + 5, y + 4), New Point(x + 5, y + 8), New Point(x + 4, y + 8), New Point(x + 4, y + 4)}
        If filtered Then g.FillPolygon(Brushes.Black, aPoints)
        g.DrawPolygon(Pens.DimGray, aPoints)
    End Sub

    ''' <summary>The sort arrow, left of the funnel.</summary>
    Private Shared Sub DrawSortGlyph(g As Graphics, rcCell As Rectangle, descending As Boolean)
        Dim x As Integer = rcCell.Right - FilterGlyphWidth - 9
        Dim y As Integer = rcCell.Top + (rcCell.Height - 4) \ 2
        Dim aPoints() As Point = If(descending,
            {New Point(x, y), New Point(x + 7, y), New Point(x + 3, y + 4)},
            {New Point(x + 3, y), New Point(x + 7, y + 4), New Point(x, y + 4)})
        g.FillPolygon(Brushes.DimGray, aPoints)
    End Sub

    ''' <summary>The list of a column's values under its header, to pick the ones to show.</summary>
    Private Sub ShowFilter(c As Integer)
        If Not FilterGlyphShown(c) Then Return
        Dim oCol As Column = _cols.List(c)
        Dim oValues As New SortedSet(Of String)(StringComparer.CurrentCultureIgnoreCase)
        For r As Integer = _rows.Fixed To _rows.List.Count - 1
            oValues.Add(GetCellText(_rows.List(r), oCol))
            If oValues.Count > 500 Then Exit For
        Next

        ' Only a checked list of values is offered here, while the library's column filter also
        ' supports condition filters (its ConditionFilter class), which this stub has nothing for.
        Dim oList As New CheckedListBox With {.CheckOnClick = True, .IntegralHeight = False, .Width = Math.Max(180, oCol.WidthDisplay), .Height = 220}
        oList.Items.Add("(Todos)", oCol.FilterValues Is Nothing)
        For Each cValue As String In oValues
            oList.Items.Add(If(cValue.Length = 0, "(Vacías)", cValue), oCol.FilterValues Is Nothing OrElse oCol.FilterValues.Contains(cValue))
        Next
        AddHandler oList.ItemCheck, Sub(s, e)
                                        If e.Index = 0 Then
                                            oList.BeginInvoke(New Action(Sub()
                                                                             For i As Integer = 1 To oList.Items.Count - 1
                                                                                 oList.SetItemChecked(i, oList.GetItemChecked(0))
                                                                             Next
                                                                         End Sub))
                                        End If
                                    End Sub
        Dim oDrop As New ToolStripDropDown With {.AutoClose = True}
        AddHandler oDrop.Closed, Sub(s, e) oDrop.BeginInvoke(New Action(AddressOf oDrop.Dispose))
        Dim oOk As New ToolStripButton With {.Text = "Aceptar", .AutoSize = False, .Width = oList.Width}
        AddHandler oOk.Click, Sub(s, e)
                                  Dim oKeep As New HashSet(Of String)
                                  Dim lAll As Boolean = True
                                  For i As Integer = 1 To oList.Items.Count - 1
                                      If oList.GetItemChecked(i) Then
                                          Dim cItem As String = CStr(oList.Items(i))
                                          oKeep.Add(If(cItem = "(Vacías)", String.Empty, cItem))
                                      Else
                                          lAll = False
                                      End If
                                  Next
                                  oCol.FilterValues = If(lAll, Nothing, oKeep)
                                  oDrop.Close()
                                  ApplyFilters()
                              End Sub
        Dim oPanel As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True, .WrapContents = False}
        oPanel.Controls.Add(oList)
        oPanel.Size = oPanel.PreferredSize
        oDrop.Items.Add(New ToolStripControlHost(oPanel) With {.AutoSize = True})
        oDrop.Items.Add(oOk)
        Dim rcHeader As Rectangle = View.GetCellDisplayRectangle(c, -1, False)
        oDrop.Show(View, New Point(rcHeader.Left, rcHeader.Bottom))
    End Sub
End Class
