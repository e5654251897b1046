' Defines a SOAP client and the XML data classes used to file and query received invoices with a
' remote service. The client class wraps each remote operation three ways: a blocking call that
' sends the request object and casts the reply, and an asynchronous call that reports back through
' a completion callback and a public event. A shared flag links the Url and UseDefaultCredentials
' properties, so that default Windows credentials switched on for a local endpoint are switched
' off again when the client moves to a remote one. The data classes are plain property holders
' whose XML attributes control the element names and namespaces that XmlSerializer writes and
' reads.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alvirioBizkaiaServiceFactRecibidas
    
    ''' <summary>
    ''' Each XmlInclude attribute registers a type with XmlSerializer so that an instance of it can
    ''' be written or read where a base type is declared in a request or reply. Without it,
    ''' serializing such a derived object through this client fails at run time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="alvirioBinding", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroFactRecibidas.wsdl"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RegistroAlvirioImputacion)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaInformacionProveedor)),  _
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
        ''' Completion callbacks for the five asynchronous operations, one field each. Each starts
        ''' as Nothing and is filled once, on the first asynchronous call of its operation, and then
        ''' reused by later calls on the same instance.
        ''' </summary>
        Private SuministroLRFacturasRecibidasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AnulacionLRFacturasRecibidasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultaLRFacturasRecibidasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultaLRFactInformadasProveedorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultaLRFactInformadasAgrupadasProveedorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once credentials have been chosen deliberately, either by assigning
        ''' UseDefaultCredentials or because the starting URL was not local. While it is False, the
        ''' Url setter may still turn default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Assigning Me.Url goes through the shadowing setter below, but MyBase.Url is still
        ''' Nothing at that point, so the local check there returns False and credentials are left
        ''' alone. The URL comes from the application settings value.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = Global.CyriNexClass.My.MySettings.Default.CyriNexClass_alvirioServiceFactRecibidas_alvirioService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that moving from a local to a remote endpoint can also reset the
        ''' credentials. Code that reaches the object as SoapHttpClientProtocol calls the base
        ''' property and skips this logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that every assignment made through this class is recorded
        ''' as explicit.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Once this is set, later Url changes never alter the credentials again, whatever
                ' value was assigned here.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each completion event is raised from the callback of its operation with a typed argument
        ''' built from the raw invocation results. It is raised only when at least one handler is
        ''' attached.
        ''' </summary>
        Public Event SuministroLRFacturasRecibidasCompleted As SuministroLRFacturasRecibidasCompletedEventHandler
        
        Public Event AnulacionLRFacturasRecibidasCompleted As AnulacionLRFacturasRecibidasCompletedEventHandler
        
        Public Event ConsultaLRFacturasRecibidasCompleted As ConsultaLRFacturasRecibidasCompletedEventHandler
        
        Public Event ConsultaLRFactInformadasProveedorCompleted As ConsultaLRFactInformadasProveedorCompletedEventHandler
        
        Public Event ConsultaLRFactInformadasAgrupadasProveedorCompleted As ConsultaLRFactInformadasAgrupadasProveedorCompletedEventHandler
        
        ''' <summary>
        ''' The empty SOAPAction string is sent in the header. Literal use with Bare parameter style
        ''' makes the argument object itself the body element, named and namespaced by the
        ''' XmlElement attribute on the parameter. The reply element is likewise mapped straight to
        ''' the return type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SuministroLRFacturasRecibidas(<System.Xml.Serialization.XmlElementAttribute("SuministroLRFacturasRecibidas", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")> ByVal SuministroLRFacturasRecibidas1 As SuministroLRFacturasRecibidas) As <System.Xml.Serialization.XmlElementAttribute("RespuestaLRFacturasRecibidas", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")> RespuestaLRFRecibidasType
            ' Invoke serializes the argument, sends it and blocks until the reply arrives. A SOAP
            ' fault from the service surfaces as a SoapException, and transport failures surface
            ' as the web exceptions of the base protocol.
            Dim results() As Object = Me.Invoke("SuministroLRFacturasRecibidas", New Object() {SuministroLRFacturasRecibidas1})
            ' The deserialized reply is the first element of the results array. CType throws
            ' InvalidCastException if the reply does not deserialize to the expected type.
            Return CType(results(0),RespuestaLRFRecibidasType)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the user state. Only one pending call with a
        ''' Nothing state can then be told apart or cancelled through CancelAsync.
        ''' </summary>
        Public Overloads Sub SuministroLRFacturasRecibidasAsync(ByVal SuministroLRFacturasRecibidas1 As SuministroLRFacturasRecibidas)
            Me.SuministroLRFacturasRecibidasAsync(SuministroLRFacturasRecibidas1, Nothing)
        End Sub
        
        Public Overloads Sub SuministroLRFacturasRecibidasAsync(ByVal SuministroLRFacturasRecibidas1 As SuministroLRFacturasRecibidas, ByVal userState As Object)
            ' The callback delegate is created lazily and cached, so every call reuses the same
            ' delegate instead of allocating a new one.
            If (Me.SuministroLRFacturasRecibidasOperationCompleted Is Nothing) Then
                Me.SuministroLRFacturasRecibidasOperationCompleted = AddressOf Me.OnSuministroLRFacturasRecibidasOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class runs the request and later calls the
            ' cached callback with an InvokeCompletedEventArgs carrying the results, the error,
            ' the cancel flag and the user state passed here.
            Me.InvokeAsync("SuministroLRFacturasRecibidas", New Object() {SuministroLRFacturasRecibidas1}, Me.SuministroLRFacturasRecibidasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class completion object as Object and converts it into the typed event
        ''' arguments for subscribers.
        ''' </summary>
        Private Sub OnSuministroLRFacturasRecibidasOperationCompleted(ByVal arg As Object)
            ' SuministroLRFacturasRecibidasCompletedEvent is the hidden delegate field that VB
            ' creates for the event. Checking it for Nothing skips building the arguments when
            ' nobody is listening.
            If (Not (Me.SuministroLRFacturasRecibidasCompletedEvent) Is Nothing) Then
                ' The argument always comes from InvokeAsync, so the cast to
                ' InvokeCompletedEventArgs matches what the base class passes.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SuministroLRFacturasRecibidasCompleted(Me, New SuministroLRFacturasRecibidasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern as the submission call. This one sends the cancellation request, whose
        ''' element name comes from the parameter name because the attribute gives only a namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function AnulacionLRFacturasRecibidas(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")> ByVal BajaLRFacturasRecibidas As BajaLRFacturasRecibidas) As <System.Xml.Serialization.XmlElementAttribute("RespuestaLRBajaFacturasRecibidas", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")> RespuestaLRBajaFRecibidasType
            Dim results() As Object = Me.Invoke("AnulacionLRFacturasRecibidas", New Object() {BajaLRFacturasRecibidas})
            Return CType(results(0),RespuestaLRBajaFRecibidasType)
        End Function
        
        Public Overloads Sub AnulacionLRFacturasRecibidasAsync(ByVal BajaLRFacturasRecibidas As BajaLRFacturasRecibidas)
            Me.AnulacionLRFacturasRecibidasAsync(BajaLRFacturasRecibidas, Nothing)
        End Sub
        
        Public Overloads Sub AnulacionLRFacturasRecibidasAsync(ByVal BajaLRFacturasRecibidas As BajaLRFacturasRecibidas, ByVal userState As Object)
            If (Me.AnulacionLRFacturasRecibidasOperationCompleted Is Nothing) Then
                Me.AnulacionLRFacturasRecibidasOperationCompleted = AddressOf Me.OnAnulacionLRFacturasRecibidasOperationCompleted
            End If
            Me.InvokeAsync("AnulacionLRFacturasRecibidas", New Object() {BajaLRFacturasRecibidas}, Me.AnulacionLRFacturasRecibidasOperationCompleted, userState)
        End Sub
        
        Private Sub OnAnulacionLRFacturasRecibidasOperationCompleted(ByVal arg As Object)
            If (Not (Me.AnulacionLRFacturasRecibidasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AnulacionLRFacturasRecibidasCompleted(Me, New AnulacionLRFacturasRecibidasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Query operation. The request and reply elements live in the query namespaces rather than
        ''' the submission ones, and the sync, async and callback members below follow the same flow
        ''' as the submission call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ConsultaLRFacturasRecibidas(<System.Xml.Serialization.XmlElementAttribute("ConsultaLRFacturasRecibidas", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> ByVal ConsultaLRFacturasRecibidas1 As LRConsultaRecibidasType) As <System.Xml.Serialization.XmlElementAttribute("RespuestaConsultaLRFacturasRecibidas", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> RespuestaConsultaLRFacturasRecibidasType
            Dim results() As Object = Me.Invoke("ConsultaLRFacturasRecibidas", New Object() {ConsultaLRFacturasRecibidas1})
            Return CType(results(0),RespuestaConsultaLRFacturasRecibidasType)
        End Function
        
        Public Overloads Sub ConsultaLRFacturasRecibidasAsync(ByVal ConsultaLRFacturasRecibidas1 As LRConsultaRecibidasType)
            Me.ConsultaLRFacturasRecibidasAsync(ConsultaLRFacturasRecibidas1, Nothing)
        End Sub
        
        Public Overloads Sub ConsultaLRFacturasRecibidasAsync(ByVal ConsultaLRFacturasRecibidas1 As LRConsultaRecibidasType, ByVal userState As Object)
            If (Me.ConsultaLRFacturasRecibidasOperationCompleted Is Nothing) Then
                Me.ConsultaLRFacturasRecibidasOperationCompleted = AddressOf Me.OnConsultaLRFacturasRecibidasOperationCompleted
            End If
            Me.InvokeAsync("ConsultaLRFacturasRecibidas", New Object() {ConsultaLRFacturasRecibidas1}, Me.ConsultaLRFacturasRecibidasOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultaLRFacturasRecibidasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultaLRFacturasRecibidasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultaLRFacturasRecibidasCompleted(Me, New ConsultaLRFacturasRecibidasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Query of invoices as reported by suppliers, using the same sync, async and event
        ''' pattern.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ConsultaLRFactInformadasProveedor(<System.Xml.Serialization.XmlElementAttribute("ConsultaLRFactInformadasProveedor", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> ByVal ConsultaLRFactInformadasProveedor1 As ConsultaLRFactInformadasProveedorType) As <System.Xml.Serialization.XmlElementAttribute("RespuestaConsultaLRFactInformadasProveedor", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> RespuestaConsultaLRFactInformadasProveedorType
            Dim results() As Object = Me.Invoke("ConsultaLRFactInformadasProveedor", New Object() {ConsultaLRFactInformadasProveedor1})
            Return CType(results(0),RespuestaConsultaLRFactInformadasProveedorType)
        End Function
        
        Public Overloads Sub ConsultaLRFactInformadasProveedorAsync(ByVal ConsultaLRFactInformadasProveedor1 As ConsultaLRFactInformadasProveedorType)
            Me.ConsultaLRFactInformadasProveedorAsync(ConsultaLRFactInformadasProveedor1, Nothing)
        End Sub
        
        Public Overloads Sub ConsultaLRFactInformadasProveedorAsync(ByVal ConsultaLRFactInformadasProveedor1 As ConsultaLRFactInformadasProveedorType, ByVal userState As Object)
            If (Me.ConsultaLRFactInformadasProveedorOperationCompleted Is Nothing) Then
                Me.ConsultaLRFactInformadasProveedorOperationCompleted = AddressOf Me.OnConsultaLRFactInformadasProveedorOperationCompleted
            End If
            Me.InvokeAsync("ConsultaLRFactInformadasProveedor", New Object() {ConsultaLRFactInformadasProveedor1}, Me.ConsultaLRFactInformadasProveedorOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultaLRFactInformadasProveedorOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultaLRFactInformadasProveedorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultaLRFactInformadasProveedorCompleted(Me, New ConsultaLRFactInformadasProveedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Grouped variant of the supplier query. Only the element names and types differ from the
        ''' previous operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ConsultaLRFactInformadasAgrupadasProveedor(<System.Xml.Serialization.XmlElementAttribute("ConsultaLRFactInformadasAgrupadasProveedor", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> ByVal ConsultaLRFactInformadasAgrupadasProveedor1 As ConsultaLRFactInformadasAgrupadasProveedorType) As <System.Xml.Serialization.XmlElementAttribute("RespuestaConsultaLRFactInformadasAgrupadasProveedor", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> RespuestaConsultaLRFactInformadasAgrupadasProveedorType
            Dim results() As Object = Me.Invoke("ConsultaLRFactInformadasAgrupadasProveedor", New Object() {ConsultaLRFactInformadasAgrupadasProveedor1})
            Return CType(results(0),RespuestaConsultaLRFactInformadasAgrupadasProveedorType)
        End Function
        
        Public Overloads Sub ConsultaLRFactInformadasAgrupadasProveedorAsync(ByVal ConsultaLRFactInformadasAgrupadasProveedor1 As ConsultaLRFactInformadasAgrupadasProveedorType)
            Me.ConsultaLRFactInformadasAgrupadasProveedorAsync(ConsultaLRFactInformadasAgrupadasProveedor1, Nothing)
        End Sub
        
        Public Overloads Sub ConsultaLRFactInformadasAgrupadasProveedorAsync(ByVal ConsultaLRFactInformadasAgrupadasProveedor1 As ConsultaLRFactInformadasAgrupadasProveedorType, ByVal userState As Object)
            If (Me.ConsultaLRFactInformadasAgrupadasProveedorOperationCompleted Is Nothing) Then
                Me.ConsultaLRFactInformadasAgrupadasProveedorOperationCompleted = AddressOf Me.OnConsultaLRFactInformadasAgrupadasProveedorOperationCompleted
            End If
            Me.InvokeAsync("ConsultaLRFactInformadasAgrupadasProveedor", New Object() {ConsultaLRFactInformadasAgrupadasProveedor1}, Me.ConsultaLRFactInformadasAgrupadasProveedorOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultaLRFactInformadasAgrupadasProveedorOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultaLRFactInformadasAgrupadasProveedorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultaLRFactInformadasAgrupadasProveedorCompleted(Me, New ConsultaLRFactInformadasAgrupadasProveedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending asynchronous call started with the same userState object. The
        ''' matching completion event then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL points at a local development server: the host must be localhost
        ''' in any letter case and the port 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing returns False at once, so an empty setting never counts as local.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a relative or malformed URL, so a
            ' bad URL stops construction or the Url setter here.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Request body for submitting received invoices. It inherits the shared header fields of
    ''' SuministroInformacion and adds the list of invoice records. AnonymousType means the schema
    ''' defines this type inside its element rather than as a named type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")>  _
    Public Class SuministroLRFacturasRecibidas
        Inherits SuministroInformacion
        
        ''' <summary>
        ''' A Nothing array writes no record elements at all. An array of n items writes n sibling
        ''' elements.
        ''' </summary>
        Private registroLRFacturasRecibidasField() As LRFacturasRecibidasType
        
        ''' <summary>
        ''' Putting XmlElement on an array property writes each item as a repeated
        ''' RegistroLRFacturasRecibidas element directly under the parent, with no wrapping element
        ''' around the list.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroLRFacturasRecibidas")>  _
        Public Property RegistroLRFacturasRecibidas() As LRFacturasRecibidasType()
            Get
                Return Me.registroLRFacturasRecibidasField
            End Get
            Set
                Me.registroLRFacturasRecibidasField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One record of a received invoice: its identifying data plus the invoice body, on top of the
    ''' common record fields of RegistroAlvirio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")>  _
    Public Class LRFacturasRecibidasType
        Inherits RegistroAlvirio
        
        ''' <summary>
        ''' Both parts are serialized as child elements named after the properties. A Nothing value
        ''' is left out of the XML.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaType
        
        Private facturaRecibidaField As FacturaRecibidaType
        
        Public Property IDFactura() As IDFacturaRecibidaType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property
        
        Public Property FacturaRecibida() As FacturaRecibidaType
            Get
                Return Me.facturaRecibidaField
            End Get
            Set
                Me.facturaRecibidaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Identifies a received invoice by issuer, series and number, and issue date. The optional
    ''' ResumenFin number is written only when it is not Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Public Class IDFacturaRecibidaType
        
        Private iDEmisorFacturaField As IDFacturaRecibidaTypeIDEmisorFactura
        
        Private numSerieFacturaEmisorField As String
        
        Private numSerieFacturaEmisorResumenFinField As String
        
        ''' <summary>
        ''' The date is kept as a plain String, so its format is not checked here and is sent
        ''' exactly as given.
        ''' </summary>
        Private fechaExpedicionFacturaEmisorField As String
        
        Public Property IDEmisorFactura() As IDFacturaRecibidaTypeIDEmisorFactura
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
    ''' Wrapper for the issuer identity, which holds one of two alternative elements in a single
    ''' Item property.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Public Class IDFacturaRecibidaTypeIDEmisorFactura
        
        Private itemField As Object
        
        ''' <summary>
        ''' XmlSerializer picks the element from the runtime type of Item: an IDOtroType is written
        ''' as IDOtro and a String as NIF, and reading maps each back the same way. Assigning any
        ''' other type makes serialization throw InvalidOperationException.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)),  _
         System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
    End Class
    
End Namespace
