' Stand-in for LumenWorks.Framework.IO.Csv.CsvReader (no package serves it), written from the
' calls of CyriNexClass's CSV import (Interfaces.CsvFile): reads delimited text through
' Microsoft.VisualBasic.FileIO.TextFieldParser. Only the members the project uses.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Namespace LumenWorks.Framework.IO.Csv

    Public Class CsvReader
        Implements IDisposable

        Private oParser As TextFieldParser
        Private aHeaders As String() = New String() {}
        Private aRecord As String()

        ''' <summary>
        ''' With hasHeaders the first line gives the column names, read at once so that FieldCount
        ''' and GetFieldHeaders answer before the first record. bufferSize is not needed here.
        ''' </summary>
        Public Sub New(ByVal reader As TextReader, ByVal hasHeaders As Boolean, ByVal delimiter As Char, ByVal bufferSize As Integer)
            If reader Is Nothing Then Throw New ArgumentNullException(NameOf(reader))
            oParser = New TextFieldParser(reader)
            oParser.TextFieldType = FieldType.Delimited
            oParser.SetDelimiters(delimiter.ToString)
            oParser.HasFieldsEnclosedInQuotes = True
            ' Values and names are kept as written: a stray space in a header makes it unknown.
            oParser.TrimWhiteSpace = False
            If hasHeaders AndAlso Not oParser.EndOfData Then
                aHeaders = oParser.ReadFields()
            End If
        End Sub

        ''' <summary>Columns of the header line, or of the current record without headers.</summary>
        Public ReadOnly Property FieldCount As Integer
            Get
                If aHeaders.Length = 0 AndAlso aRecord IsNot Nothing Then Return aRecord.Length
                Return aHeaders.Length
            End Get
        End Property

        Public Function GetFieldHeaders() As String()
            Return aHeaders
        End Function

        ''' <summary>Position of the column with exactly that name; -1 when there is none.</summary>
        Public Function GetFieldIndex(ByVal header As String) As Integer
            Return Array.IndexOf(aHeaders, header)
        End Function

        ''' <summary>Moves to the next record; False at the end of the text.</summary>
        Public Function ReadNextRecord() As Boolean
            If oParser Is Nothing Then Throw New ObjectDisposedException(NameOf(CsvReader))
            If oParser.EndOfData Then
                aRecord = Nothing
                Return False
            End If
            aRecord = oParser.ReadFields()
            Return True
        End Function

        ''' <summary>Value of column field in the current record.</summary>
        Default Public ReadOnly Property Item(ByVal field As Integer) As String
            Get
                If aRecord Is Nothing Then Throw New InvalidOperationException("No hay registro actual.")
                Return aRecord(field)
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            If oParser IsNot Nothing Then
                oParser.Close()
                oParser = Nothing
            End If
        End Sub
    End Class

End Namespace
