' Acts as a SOAP client for a web service that takes, cancels and queries records of issued
' invoices, together with the XML-serializable classes that carry those records. Each operation
' comes as a blocking method that passes its single request object to Invoke and casts the first
' result, and as an Async pair that passes it to InvokeAsync. When an async call finishes, a
' private callback wraps the outcome in typed event arguments and raises a matching Completed
' event. The Url and UseDefaultCredentials properties share one flag, so changing the endpoint can
' switch credentials off unless the caller chose them. Request data flows from a
' SuministroLRFacturasEmitidas body through LRfacturasEmitidasType records to
' IDFacturaExpedidaType identifiers.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alvirioBizkaiaServiceFactEmitidas
    
    ''' <summary>
    ''' The XmlInclude attributes register these types with the XmlSerializer that
    ''' SoapHttpClientProtocol builds for the proxy, so objects of those types found in members
    ''' declared as a base type can be written and read. The binding attribute ties the methods
    ''' below to the named WSDL binding.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="alvirioBinding", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroFactEmitidas.ws"& _ 
        "dl"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RegistroAlvirioImputacion)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaInformacionCliente)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRespuestaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaInformacion)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaComunBajaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SuministroInformacionBaja)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaComunAltaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RegistroAlvirio)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SuministroInformacion))>  _
    Public Class alvirioService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each operation has one SendOrPostCallback field like this. It stays Nothing until the
        ''' first async call for that operation, which creates it, and later calls reuse the same
        ''' delegate instead of allocating a new one.
        ''' </summary>
        Private SuministroLRFacturasEmitidasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AnulacionLRFacturasEmitidasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultaLRFacturasEmitidasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultaLRFactInformadasClienteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultaLRFactInformadasAgrupadasClienteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether the credential mode was chosen by the caller (or fixed for a non-local
        ''' endpoint) rather than switched on automatically for a localhost endpoint. The Url setter
        ''' reads it to decide whether to reset UseDefaultCredentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The settings value goes through the shadowed Url setter. At that point the base Url has
        ''' not been set, so IsLocalFileSystemWebService returns False for the old value and the
        ''' setter never changes credentials during construction.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.CyriNexClass_alvirioServiceFactEmitidas_alvirioService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other endpoint the flag is set at once, so a later Url change never
                ' turns default credentials off on its own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so a move away from a localhost endpoint can drop default
        ''' credentials that were only switched on for that endpoint.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold. For example, with the old URL on localhost port
                ' 8080, the flag False and a new URL on another host, UseDefaultCredentials
                ' becomes False. If the caller ever set UseDefaultCredentials, or the new URL is
                ' also localhost with port 1024 or higher, it stays as it is.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' MyBase is used here so the explicit-choice flag is not set as a side effect,
                    ' as the shadowed setter would set it.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning any value, True or False, marks the credential mode as explicit, and from then
        ''' on Url changes leave it untouched.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' The Completed events are raised only for calls started through the matching Async
        ''' methods. They are raised on the context captured by InvokeAsync, so in a UI application
        ''' handlers run on the thread that started the call.
        ''' </summary>
        Public Event SuministroLRFacturasEmitidasCompleted As SuministroLRFacturasEmitidasCompletedEventHandler
        
        Public Event AnulacionLRFacturasEmitidasCompleted As AnulacionLRFacturasEmitidasCompletedEventHandler
        
        Public Event ConsultaLRFacturasEmitidasCompleted As ConsultaLRFacturasEmitidasCompletedEventHandler
        
        Public Event ConsultaLRFactInformadasClienteCompleted As ConsultaLRFactInformadasClienteCompletedEventHandler
        
        Public Event ConsultaLRFactInformadasAgrupadasClienteCompleted As ConsultaLRFactInformadasAgrupadasClienteCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal with Bare style means the parameter itself becomes the SOAP body
        ''' element, named and namespaced by its XmlElement attribute. The empty first argument
        ''' sends an empty SOAPAction. Invoke blocks until the reply arrives and throws on SOAP
        ''' faults or transport errors.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SuministroLRFacturasEmitidas(<System.Xml.Serialization.XmlElementAttribute("SuministroLRFacturasEmitidas", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")> ByVal SuministroLRFacturasEmitidas1 As SuministroLRFacturasEmitidas) As <System.Xml.Serialization.XmlElementAttribute("RespuestaLRFacturasEmitidas", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")> RespuestaLRFEmitidasType
            ' Invoke returns one array entry per output part, and with a bare response the only
            ' entry is the deserialized RespuestaLRFacturasEmitidas element.
            Dim results() As Object = Me.Invoke("SuministroLRFacturasEmitidas", New Object() {SuministroLRFacturasEmitidas1})
            Return CType(results(0),RespuestaLRFEmitidasType)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the user state.
        ''' </summary>
        Public Overloads Sub SuministroLRFacturasEmitidasAsync(ByVal SuministroLRFacturasEmitidas1 As SuministroLRFacturasEmitidas)
            Me.SuministroLRFacturasEmitidasAsync(SuministroLRFacturasEmitidas1, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState travels unchanged to the event arguments' UserState, and it is also the
        ''' key that CancelAsync uses to find this call.
        ''' </summary>
        Public Overloads Sub SuministroLRFacturasEmitidasAsync(ByVal SuministroLRFacturasEmitidas1 As SuministroLRFacturasEmitidas, ByVal userState As Object)
            If (Me.SuministroLRFacturasEmitidasOperationCompleted Is Nothing) Then
                Me.SuministroLRFacturasEmitidasOperationCompleted = AddressOf Me.OnSuministroLRFacturasEmitidasOperationCompleted
            End If
            Me.InvokeAsync("SuministroLRFacturasEmitidas", New Object() {SuministroLRFacturasEmitidas1}, Me.SuministroLRFacturasEmitidasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes. The test reads the event's hidden backing delegate, so
        ''' no argument object is built when no handler is attached. The Results array, Error,
        ''' Cancelled flag and UserState are copied into the typed args.
        ''' </summary>
        Private Sub OnSuministroLRFacturasEmitidasOperationCompleted(ByVal arg As Object)
            If (Not (Me.SuministroLRFacturasEmitidasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SuministroLRFacturasEmitidasCompleted(Me, New SuministroLRFacturasEmitidasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Here the parameter attribute has no element name, so the request element takes the
        ''' parameter name BajaLRFacturasEmitidas. The reply is a RespuestaLRBajaFacturasEmitidas
        ''' element in the response schema namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function AnulacionLRFacturasEmitidas(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")> ByVal BajaLRFacturasEmitidas As BajaLRFacturasEmitidas) As <System.Xml.Serialization.XmlElementAttribute("RespuestaLRBajaFacturasEmitidas", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")> RespuestaLRBajaFEmitidasType
            Dim results() As Object = Me.Invoke("AnulacionLRFacturasEmitidas", New Object() {BajaLRFacturasEmitidas})
            Return CType(results(0),RespuestaLRBajaFEmitidasType)
        End Function
        
        ''' <summary>
        ''' Same pattern as the submission overloads: a Nothing user state is forwarded.
        ''' </summary>
        Public Overloads Sub AnulacionLRFacturasEmitidasAsync(ByVal BajaLRFacturasEmitidas As BajaLRFacturasEmitidas)
            Me.AnulacionLRFacturasEmitidasAsync(BajaLRFacturasEmitidas, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily creates the cancellation callback the first time any cancellation call is started
        ''' asynchronously.
        ''' </summary>
        Public Overloads Sub AnulacionLRFacturasEmitidasAsync(ByVal BajaLRFacturasEmitidas As BajaLRFacturasEmitidas, ByVal userState As Object)
            If (Me.AnulacionLRFacturasEmitidasOperationCompleted Is Nothing) Then
                Me.AnulacionLRFacturasEmitidasOperationCompleted = AddressOf Me.OnAnulacionLRFacturasEmitidasOperationCompleted
            End If
            Me.InvokeAsync("AnulacionLRFacturasEmitidas", New Object() {BajaLRFacturasEmitidas}, Me.AnulacionLRFacturasEmitidasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AnulacionLRFacturasEmitidasCompleted only when a handler is attached, wrapping
        ''' the invoke outcome as in the submission callback.
        ''' </summary>
        Private Sub OnAnulacionLRFacturasEmitidasOperationCompleted(ByVal arg As Object)
            If (Not (Me.AnulacionLRFacturasEmitidasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AnulacionLRFacturasEmitidasCompleted(Me, New AnulacionLRFacturasEmitidasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Query operation: the request is sent under the query schema namespace, and the reply
        ''' comes from the query-response namespace as RespuestaConsultaLRFacturasEmitidasType.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ConsultaLRFacturasEmitidas(<System.Xml.Serialization.XmlElementAttribute("ConsultaLRFacturasEmitidas", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> ByVal ConsultaLRFacturasEmitidas1 As LRConsultaEmitidasType) As <System.Xml.Serialization.XmlElementAttribute("RespuestaConsultaLRFacturasEmitidas", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> RespuestaConsultaLRFacturasEmitidasType
            Dim results() As Object = Me.Invoke("ConsultaLRFacturasEmitidas", New Object() {ConsultaLRFacturasEmitidas1})
            Return CType(results(0),RespuestaConsultaLRFacturasEmitidasType)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub ConsultaLRFacturasEmitidasAsync(ByVal ConsultaLRFacturasEmitidas1 As LRConsultaEmitidasType)
            Me.ConsultaLRFacturasEmitidasAsync(ConsultaLRFacturasEmitidas1, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own callback field, so completions of different operations never share a
        ''' handler.
        ''' </summary>
        Public Overloads Sub ConsultaLRFacturasEmitidasAsync(ByVal ConsultaLRFacturasEmitidas1 As LRConsultaEmitidasType, ByVal userState As Object)
            If (Me.ConsultaLRFacturasEmitidasOperationCompleted Is Nothing) Then
                Me.ConsultaLRFacturasEmitidasOperationCompleted = AddressOf Me.OnConsultaLRFacturasEmitidasOperationCompleted
            End If
            Me.InvokeAsync("ConsultaLRFacturasEmitidas", New Object() {ConsultaLRFacturasEmitidas1}, Me.ConsultaLRFacturasEmitidasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the query outcome into typed args only when a handler is attached.
        ''' </summary>
        Private Sub OnConsultaLRFacturasEmitidasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultaLRFacturasEmitidasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultaLRFacturasEmitidasCompleted(Me, New ConsultaLRFacturasEmitidasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Queries invoices reported for a client, following the same bare document/literal
        ''' pattern, with its own request and response element names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ConsultaLRFactInformadasCliente(<System.Xml.Serialization.XmlElementAttribute("ConsultaLRFactInformadasCliente", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> ByVal ConsultaLRFactInformadasCliente1 As ConsultaLRFactInformadasClienteType) As <System.Xml.Serialization.XmlElementAttribute("RespuestaConsultaLRFactInformadasCliente", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> RespuestaConsultaLRFactInformadasClienteType
            Dim results() As Object = Me.Invoke("ConsultaLRFactInformadasCliente", New Object() {ConsultaLRFactInformadasCliente1})
            Return CType(results(0),RespuestaConsultaLRFactInformadasClienteType)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub ConsultaLRFactInformadasClienteAsync(ByVal ConsultaLRFactInformadasCliente1 As ConsultaLRFactInformadasClienteType)
            Me.ConsultaLRFactInformadasClienteAsync(ConsultaLRFactInformadasCliente1, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the callback once and starts the call with the given user state.
        ''' </summary>
        Public Overloads Sub ConsultaLRFactInformadasClienteAsync(ByVal ConsultaLRFactInformadasCliente1 As ConsultaLRFactInformadasClienteType, ByVal userState As Object)
            If (Me.ConsultaLRFactInformadasClienteOperationCompleted Is Nothing) Then
                Me.ConsultaLRFactInformadasClienteOperationCompleted = AddressOf Me.OnConsultaLRFactInformadasClienteOperationCompleted
            End If
            Me.InvokeAsync("ConsultaLRFactInformadasCliente", New Object() {ConsultaLRFactInformadasCliente1}, Me.ConsultaLRFactInformadasClienteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ConsultaLRFactInformadasClienteCompleted with the wrapped outcome when a handler
        ''' is attached.
        ''' </summary>
        Private Sub OnConsultaLRFactInformadasClienteOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultaLRFactInformadasClienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultaLRFactInformadasClienteCompleted(Me, New ConsultaLRFactInformadasClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Grouped variant of the client query. Its reply type carries rows such as
        ''' RegistroRespuestaConsultaFactInformadasAgrupadasClienteType further below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ConsultaLRFactInformadasAgrupadasCliente(<System.Xml.Serialization.XmlElementAttribute("ConsultaLRFactInformadasAgrupadasCliente", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> ByVal ConsultaLRFactInformadasAgrupadasCliente1 As ConsultaLRFactInformadasAgrupadasClienteType) As <System.Xml.Serialization.XmlElementAttribute("RespuestaConsultaLRFactInformadasAgrupadasCliente", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> RespuestaConsultaLRFactInformadasAgrupadasClienteType
            Dim results() As Object = Me.Invoke("ConsultaLRFactInformadasAgrupadasCliente", New Object() {ConsultaLRFactInformadasAgrupadasCliente1})
            Return CType(results(0),RespuestaConsultaLRFactInformadasAgrupadasClienteType)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub ConsultaLRFactInformadasAgrupadasClienteAsync(ByVal ConsultaLRFactInformadasAgrupadasCliente1 As ConsultaLRFactInformadasAgrupadasClienteType)
            Me.ConsultaLRFactInformadasAgrupadasClienteAsync(ConsultaLRFactInformadasAgrupadasCliente1, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the callback once and starts the call.
        ''' </summary>
        Public Overloads Sub ConsultaLRFactInformadasAgrupadasClienteAsync(ByVal ConsultaLRFactInformadasAgrupadasCliente1 As ConsultaLRFactInformadasAgrupadasClienteType, ByVal userState As Object)
            If (Me.ConsultaLRFactInformadasAgrupadasClienteOperationCompleted Is Nothing) Then
                Me.ConsultaLRFactInformadasAgrupadasClienteOperationCompleted = AddressOf Me.OnConsultaLRFactInformadasAgrupadasClienteOperationCompleted
            End If
            Me.InvokeAsync("ConsultaLRFactInformadasAgrupadasCliente", New Object() {ConsultaLRFactInformadasAgrupadasCliente1}, Me.ConsultaLRFactInformadasAgrupadasClienteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the grouped-query Completed event when a handler is attached.
        ''' </summary>
        Private Sub OnConsultaLRFactInformadasAgrupadasClienteOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultaLRFactInformadasAgrupadasClienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultaLRFactInformadasAgrupadasClienteCompleted(Me, New ConsultaLRFactInformadasAgrupadasClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending async call started with the same userState object. Calls started
        ''' with a Nothing user state cannot be singled out this way.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing, or the String.Empty instance itself, returns False before any parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws UriFormatException for relative or malformed text, so the
            ' Url setter and the constructor pass that exception on.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Root request body for the submission operation. Because the type is anonymous, the
    ''' serializer writes it inline as the SuministroLRFacturasEmitidas element, and the members it
    ''' inherits from SuministroInformacion are written before its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")>  _
    Public Class SuministroLRFacturasEmitidas
        Inherits SuministroInformacion
        
        ''' <summary>
        ''' Holds the invoice records sent in one submission. Nothing or an empty array writes no
        ''' record elements.
        ''' </summary>
        Private registroLRFacturasEmitidasField() As LRfacturasEmitidasType
        
        ''' <summary>
        ''' An XmlElement attribute on an array writes each item as a repeated
        ''' RegistroLRFacturasEmitidas element directly under the parent, with no wrapping element.
        ''' Reading collects the repeats back into the array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroLRFacturasEmitidas")>  _
        Public Property RegistroLRFacturasEmitidas() As LRfacturasEmitidasType()
            Get
                Return Me.registroLRFacturasEmitidasField
            End Get
            Set
                Me.registroLRFacturasEmitidasField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One invoice record that pairs the invoice's identity with its content. It derives from
    ''' RegistroAlvirio, which the service class also lists in XmlInclude.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")>  _
    Public Class LRfacturasEmitidasType
        Inherits RegistroAlvirio
        
        Private iDFacturaField As IDFacturaExpedidaType
        
        Private facturaExpedidaField As FacturaExpedidaType
        
        ''' <summary>
        ''' Identity part of the record, serialized as the IDFactura element.
        ''' </summary>
        Public Property IDFactura() As IDFacturaExpedidaType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Content part of the record, serialized as the FacturaExpedida element.
        ''' </summary>
        Public Property FacturaExpedida() As FacturaExpedidaType
            Get
                Return Me.facturaExpedidaField
            End Get
            Set
                Me.facturaExpedidaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Identifies an issued invoice by its issuer, its series and number text, and its issue date,
    ''' all as schema-namespaced elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Public Class IDFacturaExpedidaType
        
        Private iDEmisorFacturaField As IDFacturaExpedidaTypeIDEmisorFactura
        
        ''' <summary>
        ''' Kept as free text and written verbatim, so any padding or separators the service expects
        ''' must already be in the string.
        ''' </summary>
        Private numSerieFacturaEmisorField As String
        
        ''' <summary>
        ''' A second series and number string. It is written only when not Nothing, because the
        ''' XmlSerializer leaves out null string elements.
        ''' </summary>
        Private numSerieFacturaEmisorResumenFinField As String
        
        ''' <summary>
        ''' The date is a String, not a Date, so no format conversion happens during serialization.
        ''' The caller must supply the exact text format the schema requires.
        ''' </summary>
        Private fechaExpedicionFacturaEmisorField As String
        
        Public Property IDEmisorFactura() As IDFacturaExpedidaTypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set
                Me.iDEmisorFacturaField = value
            End Set
        End Property
        
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property
        
        Public Property NumSerieFacturaEmisorResumenFin() As String
            Get
                Return Me.numSerieFacturaEmisorResumenFinField
            End Get
            Set
                Me.numSerieFacturaEmisorResumenFinField = value
            End Set
        End Property
        
        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Nested anonymous type for the IDEmisorFactura element. It holds only the issuer's NIF, so
    ''' the issuer is identified by that value alone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Public Class IDFacturaExpedidaTypeIDEmisorFactura
        
        Private nIFField As String
        
        Public Property NIF() As String
            Get
                Return Me.nIFField
            End Get
            Set
                Me.nIFField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One row of the grouped client-query reply: a client and the number of that client's
    ''' invoices.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")>  _
    Public Class RegistroRespuestaConsultaFactInformadasAgrupadasClienteType
        
        ''' <summary>
        ''' The client, deserialized as PersonaFisicaJuridicaUnicaESType.
        ''' </summary>
        Private clienteField As PersonaFisicaJuridicaUnicaESType
        
        ''' <summary>
        ''' The count arrives as text. Callers that need a number must parse it, for example with
        ''' Integer.TryParse, and handle a missing element, which leaves it Nothing.
        ''' </summary>
        Private numeroFacturasField As String
        
        Public Property Cliente() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.clienteField
            End Get
            Set
                Me.clienteField = value
            End Set
        End Property
        
        Public Property NumeroFacturas() As String
            Get
                Return Me.numeroFacturasField
            End Get
            Set
                Me.numeroFacturasField = value
            End Set
        End Property
    End Class
End Namespace
