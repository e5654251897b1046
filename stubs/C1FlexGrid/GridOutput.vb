' Stand-in for ComponentOne C1FlexGrid, written from the project's calls: saving the grid to a text
' or Excel file (Excel through NPOI: .xlsx as an Open XML book, any other name as an .xls book) and
' printing it through System.Drawing.Printing.

Imports System.Drawing.Printing
Imports System.IO
Imports NPOI.SS.UserModel

Partial Public Class C1FlexGridBase

    ''' <summary>Rows and columns that go out: fixed ones only with IncludeFixedCells, hidden ones not with VisibleOnly.</summary>
    Private Sub OutputRange(flags As FileFlags, ByRef rows As List(Of Integer), ByRef cols As List(Of Integer))
        Dim lFixed As Boolean = (flags And FileFlags.IncludeFixedCells) <> 0
        Dim lVisible As Boolean = (flags And FileFlags.VisibleOnly) <> 0
        If _layoutDirty Then MarkTreeRows()
        rows = New List(Of Integer)
        For r As Integer = If(lFixed, 0, _rows.Fixed) To _rows.Count - 1
            Dim oRow As Row = _rows.List(r)
            If lVisible AndAlso (Not oRow.Visible OrElse oRow.HiddenByTree OrElse oRow.HiddenByFilter) Then Continue For
            rows.Add(r)
        Next
        cols = New List(Of Integer)
        ' With IncludeFixedCells set, the library writes the fixed columns as they are, while this
        ' stub still drops any fixed column whose data rows all show empty text.
        For c As Integer = If(lFixed, 0, _cols.Fixed) To _cols.Count - 1
            Dim oCol As Column = _cols.List(c)
            If lVisible AndAlso (Not oCol.Visible OrElse oCol.Width = 0) Then Continue For
            ' A fixed column with nothing but its caption holds no data and is left out.
            If c < _cols.Fixed AndAlso Not ColumnHasData(c) Then Continue For
            cols.Add(c)
        Next
    End Sub

    Private Function ColumnHasData(c As Integer) As Boolean
        For r As Integer = _rows.Fixed To _rows.Count - 1
            If GetCellText(_rows.List(r), _cols.List(c)).Length > 0 Then Return True
        Next
        Return False
    End Function

    Private Function OutputText(r As Integer, c As Integer, asDisplayed As Boolean) As String
        Dim oRow As Row = _rows.List(r)
        Dim oCol As Column = _cols.List(c)
        Dim nCheck As CheckEnum
        If r >= _rows.Fixed AndAlso oRow.Checks.TryGetValue(oCol, nCheck) Then Return (nCheck = CheckEnum.Checked).ToString()
        If asDisplayed Then Return GetCellText(oRow, oCol)
        Dim oValue As Object = GetCellValue(oRow, oCol)
        If oValue Is Nothing OrElse IsDBNull(oValue) Then Return String.Empty
        Return Convert.ToString(oValue, Globalization.CultureInfo.CurrentCulture)
    End Function

    Public Sub SaveGrid(fileName As String, format As FileFormatEnum, flags As FileFlags)
        SaveGrid(fileName, format, flags, System.Text.Encoding.Default)
    End Sub

    ''' <summary>
    ''' Writes the grid to a file. TextCustom separates columns by the first character of
    ''' ClipSeparators and rows by the second (a carriage return ends each line with CR LF).
    ''' </summary>
    Public Sub SaveGrid(fileName As String, format As FileFormatEnum, flags As FileFlags, encoding As System.Text.Encoding)
        Dim oRows As List(Of Integer) = Nothing, oCols As List(Of Integer) = Nothing
        OutputRange(flags, oRows, oCols)
        If format = FileFormatEnum.Excel Then
            SaveExcel(fileName, oRows, oCols)
            Return
        End If
        Dim cSeps As String = If(String.IsNullOrEmpty(ClipSeparators), vbTab & vbCr, ClipSeparators)
        Dim cColSep As String = cSeps.Substring(0, 1)
        Dim cRowSep As String = If(cSeps.Length > 1, cSeps.Substring(1, 1), vbCr)
        If cRowSep = vbCr OrElse cRowSep = vbLf Then cRowSep = vbCrLf
        Dim lAsDisplayed As Boolean = (flags And FileFlags.AsDisplayed) <> 0
        Using oWriter As New StreamWriter(fileName, False, If(encoding, System.Text.Encoding.Default))
            For Each r As Integer In oRows
                Dim aCells As New List(Of String)
                For Each c As Integer In oCols
                    aCells.Add(OutputText(r, c, lAsDisplayed))
                Next
                oWriter.Write(String.Join(cColSep, aCells))
                oWriter.Write(cRowSep)
            Next
        End Using
    End Sub

    Private Sub SaveExcel(fileName As String, rows As List(Of Integer), cols As List(Of Integer))
        Dim oBook As IWorkbook
        If String.Equals(Path.GetExtension(fileName), ".xlsx", StringComparison.OrdinalIgnoreCase) Then
            oBook = New NPOI.XSSF.UserModel.XSSFWorkbook()
        Else
            oBook = New NPOI.HSSF.UserModel.HSSFWorkbook()
        End If
        Dim oSheet As ISheet = oBook.CreateSheet(NPOI.SS.Util.WorkbookUtil.CreateSafeSheetName(If(String.IsNullOrEmpty(Name), "Hoja1", Name)))
        Dim oHeadStyle As ICellStyle = oBook.CreateCellStyle()
        Dim oHeadFont As IFont = oBook.CreateFont()
        oHeadFont.Boldweight = CShort(FontBoldWeight.Bold)
        oHeadStyle.SetFont(oHeadFont)
        Dim oFormats As IDataFormat = oBook.CreateDataFormat()
        Dim oColStyles As New Dictionary(Of Integer, ICellStyle)

        For nOut As Integer = 0 To rows.Count - 1
            Dim r As Integer = rows(nOut)
            Dim oXlRow As IRow = oSheet.CreateRow(nOut)
            For nCol As Integer = 0 To cols.Count - 1
                Dim c As Integer = cols(nCol)
                Dim oCell As ICell = oXlRow.CreateCell(nCol)
                Dim oRow As Row = _rows.List(r)
                Dim oCol As Column = _cols.List(c)
                If r < _rows.Fixed Then
                    oCell.SetCellValue(GetCellText(oRow, oCol))
                    oCell.CellStyle = oHeadStyle
                    Continue For
                End If
                Dim oValue As Object = GetCellValue(oRow, oCol)
                Dim nCheck As CheckEnum
                If oRow.Checks.TryGetValue(oCol, nCheck) Then oValue = (nCheck = CheckEnum.Checked)
                If oValue Is Nothing OrElse IsDBNull(oValue) Then Continue For
                If oCol.DataMap IsNot Nothing Then
                    oCell.SetCellValue(GetCellText(oRow, oCol))
                ElseIf TypeOf oValue Is Date Then
                    oCell.SetCellValue(DirectCast(oValue, Date))
                    oCell.CellStyle = ColumnExcelStyle(oBook, oFormats, oColStyles, c, oCol, True)
                ElseIf TypeOf oValue Is Boolean Then
                    oCell.SetCellValue(DirectCast(oValue, Boolean))
                ElseIf IsNumeric(oValue) AndAlso Not TypeOf oValue Is String Then
                    oCell.SetCellValue(Convert.ToDouble(oValue))
                    oCell.CellStyle = ColumnExcelStyle(oBook, oFormats, oColStyles, c, oCol, False)
                Else
                    oCell.SetCellValue(GetCellText(oRow, oCol))
                End If
            Next
        Next
        For nCol As Integer = 0 To cols.Count - 1
            oSheet.SetColumnWidth(nCol, Math.Min(255 * 256, Math.Max(4, _cols.List(cols(nCol)).WidthDisplay \ 7 + 2) * 256))
        Next
        Using oStream As New FileStream(fileName, FileMode.Create, FileAccess.Write)
            oBook.Write(oStream)
        End Using
    End Sub

    ''' <summary>A number or date style from the column's .NET format, as near as Excel has one.</summary>
    Private Shared Function ColumnExcelStyle(book As IWorkbook, formats As IDataFormat, cache As Dictionary(Of Integer, ICellStyle),
                                             c As Integer, col As Column, isDate As Boolean) As ICellStyle
        Dim oStyle As ICellStyle = Nothing
        If cache.TryGetValue(c, oStyle) Then Return oStyle
        Dim cFormat As String = col.Format
        Dim cExcel As String
        If isDate Then
            cExcel = If(String.IsNullOrEmpty(cFormat) OrElse cFormat.Length = 1, "dd/mm/yyyy", cFormat.Replace("MM", "mm").Replace("HH:mm", "hh:mm"))
            If cExcel.Contains("hh") Then cExcel = cExcel.Replace("hh:mm", "hh:mm")
        ElseIf String.IsNullOrEmpty(cFormat) Then
            cExcel = "General"
        ElseIf cFormat.StartsWith("N", StringComparison.OrdinalIgnoreCase) OrElse cFormat.StartsWith("F", StringComparison.OrdinalIgnoreCase) Then
            Dim nDecimals As Integer = 2
            If cFormat.Length > 1 Then Integer.TryParse(cFormat.Substring(1), nDecimals)
            cExcel = If(cFormat.StartsWith("N", StringComparison.OrdinalIgnoreCase), "#,##0", "0") & If(nDecimals > 0, "." & New String("0"c, nDecimals), "")
        Else
            cExcel = cFormat
        End If
        oStyle = book.CreateCellStyle()
        oStyle.DataFormat = formats.GetFormat(cExcel)
        cache(c) = oStyle
        Return oStyle
    End Function

    Private _printRows, _printCols As List(Of Integer)
    Private _printPos As Integer
    Private _printHeader, _printFooter As String
    Private _printFit As Boolean

    ''' <summary>
    ''' Prints the visible rows and columns, the header row repeated on every page, with the page
    ''' setup, preview and print dialogs the flags ask for. False when a dialog was cancelled.
    ''' </summary>
    Public Function PrintGrid(docName As String, flags As PrintGridFlags, header As String, footer As String) As Boolean
        OutputRange(FileFlags.VisibleOnly Or FileFlags.IncludeFixedCells, _printRows, _printCols)
        ' This stub draws header and footer once each, as given, at the left margin. The library
        ' splits them at tabs into left, centre and right parts and fills in page numbers.
        _printHeader = header
        _printFooter = footer
        _printFit = (flags And PrintGridFlags.FitToPageWidth) <> 0
        Using oDoc As New PrintDocument()
            ' Without a printer there are no pages to lay out, not even for the preview.
            If Not oDoc.PrinterSettings.IsValid Then
                MessageBox.Show("No hay ninguna impresora instalada.", If(docName, String.Empty), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            oDoc.DocumentName = If(docName, String.Empty)
            AddHandler oDoc.BeginPrint, Sub(s, e) _printPos = 0
            AddHandler oDoc.PrintPage, AddressOf PrintPage
            If (flags And PrintGridFlags.ShowPageSetupDialog) <> 0 Then
                Using oSetup As New PageSetupDialog() With {.Document = oDoc}
                    If oSetup.ShowDialog(FindForm()) <> DialogResult.OK Then Return False
                End Using
            End If
            If (flags And PrintGridFlags.ShowPrintDialog) <> 0 AndAlso (flags And PrintGridFlags.ShowPreviewDialog) = 0 Then
                Using oPrint As New PrintDialog() With {.Document = oDoc, .UseEXDialog = True}
                    If oPrint.ShowDialog(FindForm()) <> DialogResult.OK Then Return False
                End Using
            End If
            If (flags And PrintGridFlags.ShowPreviewDialog) <> 0 Then
                ' The preview's own print button prints the document.
                Using oPreview As New PrintPreviewDialog() With {.Document = oDoc, .Width = 900, .Height = 700}
                    oPreview.ShowDialog(FindForm())
                End Using
            Else
                oDoc.Print()
            End If
        End Using
        Return True
    End Function

    Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        Dim rcPage As Rectangle = e.MarginBounds
        Dim nTotal As Integer = 0
        For Each c As Integer In _printCols
            nTotal += _cols.List(c).WidthDisplay
        Next
        Dim nScale As Single = 1
        If _printFit AndAlso nTotal > rcPage.Width Then nScale = CSng(rcPage.Width / nTotal)
        Dim y As Single = rcPage.Top
        Using oSmall As New Font(Font.FontFamily, 8)
            If Not String.IsNullOrEmpty(_printHeader) Then
                g.DrawString(_printHeader, oSmall, Brushes.Black, rcPage.Left, y)
                y += oSmall.GetHeight(g) + 4
            End If
            Dim nFooterHeight As Single = If(String.IsNullOrEmpty(_printFooter), 0, oSmall.GetHeight(g) + 4)
            Dim lHeaderPrinted As Boolean = False
            Dim oFormat As New StringFormat(StringFormatFlags.NoWrap) With {.Trimming = StringTrimming.EllipsisCharacter, .LineAlignment = StringAlignment.Center}
            While _printPos < _printRows.Count
                Dim r As Integer = _printRows(_printPos)
                Dim lFixedRow As Boolean = r < _rows.Fixed
                ' Fixed rows print once at the top of each page; the first page prints them in turn.
                If Not lHeaderPrinted AndAlso Not lFixedRow AndAlso _printPos > 0 Then
                    For Each rFixed As Integer In _printRows
                        If rFixed >= _rows.Fixed Then Exit For
                        y = PrintRow(g, rFixed, rcPage.Left, y, nScale, oFormat)
                    Next
                End If
                lHeaderPrinted = True
                Dim nHeight As Single = _rows.List(r).HeightDisplay * nScale + 2
                If y + nHeight > rcPage.Bottom - nFooterHeight AndAlso y > rcPage.Top + 40 Then Exit While
                y = PrintRow(g, r, rcPage.Left, y, nScale, oFormat)
                _printPos += 1
            End While
            If nFooterHeight > 0 Then g.DrawString(_printFooter, oSmall, Brushes.Black, rcPage.Left, rcPage.Bottom - nFooterHeight + 4)
        End Using
        e.HasMorePages = _printPos < _printRows.Count
    End Sub

    Private Function PrintRow(g As Graphics, r As Integer, left As Single, y As Single, scale As Single, format As StringFormat) As Single
        Dim oRow As Row = _rows.List(r)
        Dim nHeight As Single = oRow.HeightDisplay * scale + 2
        Dim x As Single = left
        For Each c As Integer In _printCols
            Dim oCol As Column = _cols.List(c)
            Dim nWidth As Single = oCol.WidthDisplay * scale
            Dim rc As New RectangleF(x, y, nWidth, nHeight)
            Dim oStyleFont As Font = Nothing, oFore, oBackColor As Color
            ResolveStyle(oRow, oCol, r, c, oStyleFont, oFore, oBackColor)
            If oBackColor <> SystemColors.Window AndAlso oBackColor <> Color.White Then
                Using oBack As New SolidBrush(oBackColor)
                    g.FillRectangle(oBack, rc)
                End Using
            End If
            g.DrawRectangle(Pens.Gray, rc.X, rc.Y, rc.Width, rc.Height)
            Using oFont As New Font(oStyleFont.FontFamily, Math.Max(5.0F, oStyleFont.SizeInPoints * scale), oStyleFont.Style)
                Using oBrush As New SolidBrush(oFore)
                    Dim rcText As New RectangleF(rc.X + 2, rc.Y, Math.Max(0, rc.Width - 4), rc.Height)
                    Select Case AlignmentFor(oRow, oCol, r < _rows.Fixed)
                        Case DataGridViewContentAlignment.MiddleRight
                            format.Alignment = StringAlignment.Far
                        Case DataGridViewContentAlignment.MiddleCenter
                            format.Alignment = StringAlignment.Center
                        Case Else
                            format.Alignment = StringAlignment.Near
                    End Select
                    g.DrawString(OutputText(r, c, True), oFont, oBrush, rcText, format)
                End Using
            End Using
            x += nWidth
        Next
        Return y + nHeight
    End Function
End Class
