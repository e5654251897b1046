' Stand-in for the ComponentOne C1Editor library (C1.Win.C1Editor), written from the project's calls:
' a multi-line TextBox that loads the text of an XHTML document (one line per paragraph) and saves
' its text back as an XHTML document.
Imports System.ComponentModel
Imports System.Xml

Namespace C1.Win.C1Editor

    Public Class C1Editor
        Inherits TextBox
        Implements ISupportInitialize

        Private Const XhtmlNs As String = "http://www.w3.org/1999/xhtml"
        Private Shared ReadOnly BlockTags As String() = {"p", "div", "br", "li", "h1", "h2", "h3", "h4", "h5", "h6", "tr", "pre", "blockquote"}

        Public Sub New()
            MyBase.New()
            Multiline = True
            AcceptsReturn = True
            ScrollBars = ScrollBars.Vertical
            WordWrap = True
        End Sub

        ''' <summary>Shows the text of the document; block elements (p, div, br, ...) start new lines.</summary>
        Public Sub LoadXml(ByVal cXml As String, ByVal oBaseUri As Uri)
            ' oBaseUri is never read, and all markup is dropped so that only the text is kept; the
            ' library's editor keeps the formatting and uses the base URI to resolve relative
            ' links and images.
            Dim oDoc As New XmlDocument
            oDoc.XmlResolver = Nothing
            oDoc.LoadXml(cXml)
            Dim oRoot As XmlNode = oDoc.DocumentElement
            Dim oBody As XmlNode = Nothing
            For Each oNode As XmlNode In oDoc.GetElementsByTagName("*")
                If oNode.LocalName = "body" Then oBody = oNode : Exit For
            Next
            Dim sb As New System.Text.StringBuilder
            AddNodeText(If(oBody, oRoot), sb)
            Text = sb.ToString().TrimEnd(ControlChars.Cr, ControlChars.Lf).Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
        End Sub

        Private Shared Sub AddNodeText(oNode As XmlNode, sb As System.Text.StringBuilder)
            For Each oChild As XmlNode In oNode.ChildNodes
                Select Case oChild.NodeType
                    Case XmlNodeType.Text, XmlNodeType.CDATA, XmlNodeType.SignificantWhitespace
                        sb.Append(oChild.Value)
                    Case XmlNodeType.Element
                        If oChild.LocalName = "head" OrElse oChild.LocalName = "script" OrElse oChild.LocalName = "style" Then Continue For
                        Dim lBlock As Boolean = Array.IndexOf(BlockTags, oChild.LocalName.ToLowerInvariant()) >= 0
                        AddNodeText(oChild, sb)
                        If lBlock Then sb.Append(vbCrLf)
                End Select
            Next
        End Sub

        ''' <summary>The text as an XHTML document, one paragraph per line.</summary>
        Public Function SaveXml() As String
            ' Each line becomes a plain p element with no formatting, unlike the library, which
            ' saves the markup that was edited.
            Dim oSettings As New XmlWriterSettings With {.Indent = True, .Encoding = New System.Text.UTF8Encoding(False)}
            Using oStream As New IO.MemoryStream
                Using w As XmlWriter = XmlWriter.Create(oStream, oSettings)
                    w.WriteStartDocument()
                    w.WriteStartElement("html", XhtmlNs)
                    w.WriteStartElement("head", XhtmlNs)
                    w.WriteElementString("title", XhtmlNs, String.Empty)
                    w.WriteEndElement()
                    w.WriteStartElement("body", XhtmlNs)
                    For Each cLine As String In Text.Replace(vbCrLf, vbLf).Split(ControlChars.Lf)
                        w.WriteElementString("p", XhtmlNs, cLine)
                    Next
                    w.WriteEndElement()
                    w.WriteEndElement()
                    w.WriteEndDocument()
                End Using
                Return New System.Text.UTF8Encoding(False).GetString(oStream.ToArray())
            End Using
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
