' Stand-in for the tax agencies' SOAP web services (AEAT, which also serves Navarra, Araba,
' Bizkaia and Gipuzkoa), written from the project's proxies (CyriNexClass/src/alvirio*):
' SOAP 1.1, document/literal, bare, SOAPAction "". It listens on 127.0.0.1 only, accepts any
' path and dispatches on the element inside soap:Body. Records are kept in memory.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports System.Xml

''' <summary>A request the server refuses as a whole: answered as a SOAP fault.</summary>
Public Class FaltaSoap
    Inherits Exception
    Public ReadOnly Property Codigo As String
    Public Sub New(ByVal codigo As String, ByVal mensaje As String)
        MyBase.New(mensaje)
        Me.Codigo = codigo
    End Sub
End Class

Public Module Program

    Private ReadOnly SoapNs As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"

    Public Function Main(ByVal args As String()) As Integer
        Dim puerto As Integer = 8095
        If args.Length > 0 AndAlso Not Integer.TryParse(args(0), puerto) Then
            Console.Error.WriteLine("Uso: mono AgencyServer.exe [puerto]")
            Return 2
        End If
        Dim oListener As New HttpListener()
        oListener.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", puerto))
        Try
            oListener.Start()
        Catch ex As Exception
            Console.Error.WriteLine("AgencyServer: no se puede escuchar en el puerto {0}: {1}", puerto, ex.Message)
            Return 1
        End Try
        Console.WriteLine("AgencyServer: servicios de las agencias tributarias en http://127.0.0.1:{0}/", puerto)
        Do
            Dim ctx As HttpListenerContext = oListener.GetContext()
            ThreadPool.QueueUserWorkItem(AddressOf Atender, ctx)
        Loop
    End Function

    Private Sub Atender(ByVal estado As Object)
        Dim ctx = DirectCast(estado, HttpListenerContext)
        Dim nStatus As Integer = 200
        Dim cRespuesta As String
        Dim cOperacion As String = "?"
        Try
            If ctx.Request.HttpMethod <> "POST" Then
                Throw New FaltaSoap("Client", "Codigo[4000].Solo se admiten peticiones SOAP 1.1 por POST")
            End If
            Dim cTexto As String
            Using oReader As New StreamReader(ctx.Request.InputStream, If(ctx.Request.ContentEncoding, Encoding.UTF8))
                cTexto = oReader.ReadToEnd()
            End Using
            cRespuesta = Procesar(cTexto, ctx.Request.Url.AbsolutePath, cOperacion)
        Catch ex As FaltaSoap
            nStatus = 500
            cRespuesta = Falta(ex.Codigo, ex.Message)
        Catch ex As Exception
            nStatus = 500
            cRespuesta = Falta("Server", "Codigo[9999]." & ex.Message)
        End Try
        Console.WriteLine("{0:HH:mm:ss} {1} {2} -> {3}", DateTime.Now, ctx.Request.Url.AbsolutePath, cOperacion, nStatus)
        Try
            Dim aBytes = New UTF8Encoding(False).GetBytes(cRespuesta)
            ctx.Response.StatusCode = nStatus
            ctx.Response.ContentType = "text/xml; charset=utf-8"
            ctx.Response.ContentLength64 = aBytes.Length
            ctx.Response.OutputStream.Write(aBytes, 0, aBytes.Length)
            ctx.Response.Close()
        Catch ex As Exception
            Console.Error.WriteLine("Error al responder: " & ex.Message)
        End Try
    End Sub

    ''' <summary>Parses the envelope, hands the body element to the agency and wraps its answer.</summary>
    Private Function Procesar(ByVal cTexto As String, ByVal cRuta As String, ByRef cOperacion As String) As String
        Dim oDoc As XDocument
        Try
            oDoc = XDocument.Parse(cTexto)
        Catch ex As XmlException
            Throw New FaltaSoap("Client", "Codigo[4001].XML mal formado: " & ex.Message)
        End Try
        If oDoc.Root.Name <> SoapNs + "Envelope" Then
            Throw New FaltaSoap("Client", "Codigo[4001].Se esperaba un sobre SOAP 1.1 (soap:Envelope)")
        End If
        Dim oBody = oDoc.Root.Element(SoapNs + "Body")
        Dim oPeticion = If(oBody Is Nothing, Nothing, oBody.Elements().FirstOrDefault())
        If oPeticion Is Nothing Then
            Throw New FaltaSoap("Client", "Codigo[4001].El sobre SOAP no contiene ninguna petición en soap:Body")
        End If
        cOperacion = oPeticion.Name.LocalName
        Dim oRespuesta As XElement = Agencia.Despachar(oPeticion, cRuta)
        Dim oSobre As New XElement(SoapNs + "Envelope",
                                   New XAttribute(XNamespace.Xmlns + "soap", SoapNs.NamespaceName),
                                   New XElement(SoapNs + "Body", oRespuesta))
        Return "<?xml version=""1.0"" encoding=""utf-8""?>" & oSobre.ToString(SaveOptions.DisableFormatting)
    End Function

    Private Function Falta(ByVal cCodigo As String, ByVal cMensaje As String) As String
        Dim oSobre As New XElement(SoapNs + "Envelope",
                                   New XAttribute(XNamespace.Xmlns + "soap", SoapNs.NamespaceName),
                                   New XElement(SoapNs + "Body",
                                                New XElement(SoapNs + "Fault",
                                                             New XElement("faultcode", "soap:" & cCodigo),
                                                             New XElement("faultstring", cMensaje))))
        Return "<?xml version=""1.0"" encoding=""utf-8""?>" & oSobre.ToString(SaveOptions.DisableFormatting)
    End Function

End Module

