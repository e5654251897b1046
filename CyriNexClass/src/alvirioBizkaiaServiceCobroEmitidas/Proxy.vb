' SOAP client of this web reference, on the pattern of the agency proxies of the same service.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alvirioBizkaiaServiceCobroEmitidas

    ''' <summary>
    ''' SOAP client for the Cobros of Emitidas: each operation writes its argument as the bare body
    ''' element, posts it to Url and reads the reply, either synchronously through Invoke or through
    ''' InvokeAsync with a completion event. The XmlInclude list makes these base types known to the
    ''' serializer, so derived instances can stand where a base is declared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="alvirioBinding", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroCobrosEmitidas.wsdl"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRespuestaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RegistroAlvirio)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaInformacion)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaCobrosPagosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SuministroInformacionCobrosPagos))>  _
    Public Class alvirioService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegates are created on the first async call of each operation and then
        ''' reused for every later call.
        ''' </summary>
        Private SuministroLRCobrosEmitidasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultaLRCobrosEmitidasOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller set UseDefaultCredentials, or when the constructor found a
        ''' non-local Url; while False, the Url setter may switch default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Goes through the shadowing Url setter below, so its credential check also runs on
            ' this first assignment from application settings.
            Me.Url = My.MySettings.Default.CyriNexClass_alvirioServiceCobroEmitidas_alvirioService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            else
                Me.useDefaultCredentialsSetExplicitly = true
            end if
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only when moving from a local to a non-local
                ' address and the caller never chose them explicitly; any other Url change keeps
                ' the current setting.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any explicit set, True or False, freezes the choice so later Url changes leave
                ' it alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event SuministroLRCobrosEmitidasCompleted As SuministroLRCobrosEmitidasCompletedEventHandler
        
        Public Event ConsultaLRCobrosEmitidasCompleted As ConsultaLRCobrosEmitidasCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal with Bare parameters: the argument is the body element itself, named
        ''' SuministroLRCobrosEmitidas in the SuministroLR namespace, and the empty first argument
        ''' sends an empty SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SuministroLRCobrosEmitidas(<System.Xml.Serialization.XmlElementAttribute("SuministroLRCobrosEmitidas", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")> ByVal SuministroLRCobrosEmitidas1 As SuministroLRCobrosEmitidas) As <System.Xml.Serialization.XmlElementAttribute("RespuestaLRCobrosEmitidas", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")> RespuestaLRCobrosEmitidasType
            ' Invoke returns the deserialized results with the return value at index 0; a SOAP
            ' fault or HTTP error surfaces as an exception rather than a result.
            Dim results() As Object = Me.Invoke("SuministroLRCobrosEmitidas", New Object() {SuministroLRCobrosEmitidas1})
            Return CType(results(0),RespuestaLRCobrosEmitidasType)
        End Function
        
        Public Overloads Sub SuministroLRCobrosEmitidasAsync(ByVal SuministroLRCobrosEmitidas1 As SuministroLRCobrosEmitidas)
            Me.SuministroLRCobrosEmitidasAsync(SuministroLRCobrosEmitidas1, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed back in the completion event and is the key CancelAsync uses to
        ''' cancel this particular call.
        ''' </summary>
        Public Overloads Sub SuministroLRCobrosEmitidasAsync(ByVal SuministroLRCobrosEmitidas1 As SuministroLRCobrosEmitidas, ByVal userState As Object)
            If (Me.SuministroLRCobrosEmitidasOperationCompleted Is Nothing) Then
                Me.SuministroLRCobrosEmitidasOperationCompleted = AddressOf Me.OnSuministroLRCobrosEmitidasOperationCompleted
            End If
            Me.InvokeAsync("SuministroLRCobrosEmitidas", New Object() {SuministroLRCobrosEmitidas1}, Me.SuministroLRCobrosEmitidasOperationCompleted, userState)
        End Sub
        
        Private Sub OnSuministroLRCobrosEmitidasOperationCompleted(ByVal arg As Object)
            ' Tests VB's hidden backing field of the event: with no handlers attached, the outcome
            ' of the finished call is dropped.
            If (Not (Me.SuministroLRCobrosEmitidasCompletedEvent) Is Nothing) Then
                ' arg is the InvokeCompletedEventArgs that InvokeAsync passes to the callback; its
                ' Results, Error, Cancelled and UserState go into the typed args.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SuministroLRCobrosEmitidasCompleted(Me, New SuministroLRCobrosEmitidasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter attribute sets only a namespace, so the body element name comes from the
        ''' parameter name ConsultaCobros; renaming that parameter changes the XML that is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ConsultaLRCobrosEmitidas(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> ByVal ConsultaCobros As ConsultaCobrosType) As <System.Xml.Serialization.XmlElementAttribute("RespuestaConsultaCobros", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> RespuestaConsultaCobrosType
            Dim results() As Object = Me.Invoke("ConsultaLRCobrosEmitidas", New Object() {ConsultaCobros})
            Return CType(results(0),RespuestaConsultaCobrosType)
        End Function
        
        Public Overloads Sub ConsultaLRCobrosEmitidasAsync(ByVal ConsultaCobros As ConsultaCobrosType)
            Me.ConsultaLRCobrosEmitidasAsync(ConsultaCobros, Nothing)
        End Sub
        
        Public Overloads Sub ConsultaLRCobrosEmitidasAsync(ByVal ConsultaCobros As ConsultaCobrosType, ByVal userState As Object)
            If (Me.ConsultaLRCobrosEmitidasOperationCompleted Is Nothing) Then
                Me.ConsultaLRCobrosEmitidasOperationCompleted = AddressOf Me.OnConsultaLRCobrosEmitidasOperationCompleted
            End If
            Me.InvokeAsync("ConsultaLRCobrosEmitidas", New Object() {ConsultaCobros}, Me.ConsultaLRCobrosEmitidasOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultaLRCobrosEmitidasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultaLRCobrosEmitidasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultaLRCobrosEmitidasCompleted(Me, New ConsultaLRCobrosEmitidasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending call started with this userState; its completion event then reports
        ''' Cancelled, and reading Result throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats an address as local only when the host is localhost, compared without regard to
        ''' case, and the port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed url makes this constructor throw UriFormatException.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

End Namespace
