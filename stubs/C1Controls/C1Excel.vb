' Stand-in for the ComponentOne C1Excel library (C1.C1Excel), written from the project's calls:
' a workbook that saves itself as an .xlsx file through the Open XML SDK (DocumentFormat.OpenXml).
Imports System.ComponentModel
Imports DocumentFormat.OpenXml
Imports DocumentFormat.OpenXml.Packaging
Imports DocumentFormat.OpenXml.Spreadsheet

Namespace C1.C1Excel

    Public Enum FileFormat
        Xlsx
    End Enum

    Public Class C1XLBook
        Inherits Component

        ''' <summary>Writes the book, with its one sheet, to cFileName in the given format.</summary>
        Public Sub Save(ByVal cFileName As String, ByVal oFormat As FileFormat)
            Using oDoc As SpreadsheetDocument = SpreadsheetDocument.Create(cFileName, SpreadsheetDocumentType.Workbook)
                Dim oBookPart As WorkbookPart = oDoc.AddWorkbookPart()
                oBookPart.Workbook = New Workbook()
                Dim oSheetPart As WorksheetPart = oBookPart.AddNewPart(Of WorksheetPart)()
                oSheetPart.Worksheet = New Worksheet(New SheetData())
                Dim oSheets As Sheets = oBookPart.Workbook.AppendChild(New Sheets())
                oSheets.Append(New Sheet() With {.Id = oBookPart.GetIdOfPart(oSheetPart), .SheetId = 1UI, .Name = "Hoja1"})
                oBookPart.Workbook.Save()
            End Using
        End Sub
    End Class

End Namespace
