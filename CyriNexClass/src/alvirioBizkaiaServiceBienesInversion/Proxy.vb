' SOAP client of this web reference, on the pattern of the agency proxies of the same service.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alvirioBizkaiaServiceBienesInversion

    ''' <summary>
    ''' The XmlInclude list tells XmlSerializer about these types ahead of time. When a member
    ''' declared with a base type holds one of them, it can be written with xsi:type and read back
    ''' as the right class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="alvirioBinding", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroBienesInversion.wsdl"),  _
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
        ''' Completion callbacks are created lazily on the first asynchronous call of each operation
        ''' and reused for later calls.
        ''' </summary>
        Private SuministroLRBienesInversionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AnulacionLRBienesInversionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultaLRBienesInversionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether the caller chose UseDefaultCredentials. It stays false only when the
        ''' constructor turned credentials on for a localhost URL, and only then may the Url setter
        ''' turn them off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The endpoint comes from application settings and is assigned through the shadowed
            ' Url setter below.
            Me.Url = My.MySettings.Default.CyriNexClass_alvirioServiceBienesInversion_alvirioService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows, not Overrides: only calls made through an alvirioService reference reach this
        ''' setter. Setting Url through a SoapHttpClientProtocol reference skips the credential
        ''' check.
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
                ' The base Url is assigned after the check because the check must read the old
                ' value.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any explicit assignment, even to the current value, stops the Url setter from
                ' changing credentials later.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event SuministroLRBienesInversionCompleted As SuministroLRBienesInversionCompletedEventHandler
        
        Public Event AnulacionLRBienesInversionCompleted As AnulacionLRBienesInversionCompletedEventHandler
        
        Public Event ConsultaLRBienesInversionCompleted As ConsultaLRBienesInversionCompletedEventHandler
        
        ''' <summary>
        ''' Empty SOAPAction, literal use and Bare style. The parameter object itself is the SOAP
        ''' body element, named SuministroLRBienesInversion in the SuministroLR.xsd namespace, and
        ''' the reply body must be RespuestaLRBienesInversion.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SuministroLRBienesInversion(<System.Xml.Serialization.XmlElementAttribute("SuministroLRBienesInversion", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")> ByVal SuministroLRBienesInversion1 As SuministroLRBienesInversion) As <System.Xml.Serialization.XmlElementAttribute("RespuestaLRBienesInversion", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")> RespuestaLRBienesInversionType
            ' Invoke blocks until the reply arrives and throws on a SOAP fault or transport error.
            ' Results(0) is the deserialized return element.
            Dim results() As Object = Me.Invoke("SuministroLRBienesInversion", New Object() {SuministroLRBienesInversion1})
            Return CType(results(0),RespuestaLRBienesInversionType)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no userState; such a call cannot be told apart from others
        ''' when cancelling.
        ''' </summary>
        Public Overloads Sub SuministroLRBienesInversionAsync(ByVal SuministroLRBienesInversion1 As SuministroLRBienesInversion)
            Me.SuministroLRBienesInversionAsync(SuministroLRBienesInversion1, Nothing)
        End Sub
        
        Public Overloads Sub SuministroLRBienesInversionAsync(ByVal SuministroLRBienesInversion1 As SuministroLRBienesInversion, ByVal userState As Object)
            If (Me.SuministroLRBienesInversionOperationCompleted Is Nothing) Then
                Me.SuministroLRBienesInversionOperationCompleted = AddressOf Me.OnSuministroLRBienesInversionOperationCompleted
            End If
            ' InvokeAsync returns at once, and the callback later runs through the AsyncOperation
            ' captured here. With a UI synchronization context, the Completed event is raised on
            ' that thread.
            Me.InvokeAsync("SuministroLRBienesInversion", New Object() {SuministroLRBienesInversion1}, Me.SuministroLRBienesInversionOperationCompleted, userState)
        End Sub
        
        Private Sub OnSuministroLRBienesInversionOperationCompleted(ByVal arg As Object)
            ' SuministroLRBienesInversionCompletedEvent is the backing delegate VB creates for the
            ' event. With no subscriber, the completion, including any error, is discarded.
            If (Not (Me.SuministroLRBienesInversionCompletedEvent) Is Nothing) Then
                ' The base class hands the callback an InvokeCompletedEventArgs, so this cast
                ' matches what InvokeAsync supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SuministroLRBienesInversionCompleted(Me, New SuministroLRBienesInversionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The XmlElement has no name, so the body element takes the parameter name,
        ''' BajaLRBienesInversion. The reply must be RespuestaLRBajaBienesInversion.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function AnulacionLRBienesInversion(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")> ByVal BajaLRBienesInversion As BajaLRBienesInversion) As <System.Xml.Serialization.XmlElementAttribute("RespuestaLRBajaBienesInversion", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaSuministro.xsd")> RespuestaLRBajaBienesInversionType
            ' The operation name passed to Invoke must equal this method's name, since the base
            ' class looks up the method's SOAP metadata by it.
            Dim results() As Object = Me.Invoke("AnulacionLRBienesInversion", New Object() {BajaLRBienesInversion})
            Return CType(results(0),RespuestaLRBajaBienesInversionType)
        End Function
        
        Public Overloads Sub AnulacionLRBienesInversionAsync(ByVal BajaLRBienesInversion As BajaLRBienesInversion)
            Me.AnulacionLRBienesInversionAsync(BajaLRBienesInversion, Nothing)
        End Sub
        
        Public Overloads Sub AnulacionLRBienesInversionAsync(ByVal BajaLRBienesInversion As BajaLRBienesInversion, ByVal userState As Object)
            If (Me.AnulacionLRBienesInversionOperationCompleted Is Nothing) Then
                Me.AnulacionLRBienesInversionOperationCompleted = AddressOf Me.OnAnulacionLRBienesInversionOperationCompleted
            End If
            Me.InvokeAsync("AnulacionLRBienesInversion", New Object() {BajaLRBienesInversion}, Me.AnulacionLRBienesInversionOperationCompleted, userState)
        End Sub
        
        Private Sub OnAnulacionLRBienesInversionOperationCompleted(ByVal arg As Object)
            If (Not (Me.AnulacionLRBienesInversionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AnulacionLRBienesInversionCompleted(Me, New AnulacionLRBienesInversionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the other two operations, the request and reply use the ConsultaLR.xsd and
        ''' RespuestaConsultaLR.xsd namespaces.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ConsultaLRBienesInversion(<System.Xml.Serialization.XmlElementAttribute("ConsultaLRBienesInversion", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> ByVal ConsultaLRBienesInversion1 As LRConsultaBienesInversionType) As <System.Xml.Serialization.XmlElementAttribute("RespuestaConsultaLRBienesInversion", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> RespuestaConsultaLRBienesInversionType
            Dim results() As Object = Me.Invoke("ConsultaLRBienesInversion", New Object() {ConsultaLRBienesInversion1})
            Return CType(results(0),RespuestaConsultaLRBienesInversionType)
        End Function
        
        Public Overloads Sub ConsultaLRBienesInversionAsync(ByVal ConsultaLRBienesInversion1 As LRConsultaBienesInversionType)
            Me.ConsultaLRBienesInversionAsync(ConsultaLRBienesInversion1, Nothing)
        End Sub
        
        Public Overloads Sub ConsultaLRBienesInversionAsync(ByVal ConsultaLRBienesInversion1 As LRConsultaBienesInversionType, ByVal userState As Object)
            If (Me.ConsultaLRBienesInversionOperationCompleted Is Nothing) Then
                Me.ConsultaLRBienesInversionOperationCompleted = AddressOf Me.OnConsultaLRBienesInversionOperationCompleted
            End If
            ' The same userState is what CancelAsync needs in order to stop this call.
            Me.InvokeAsync("ConsultaLRBienesInversion", New Object() {ConsultaLRBienesInversion1}, Me.ConsultaLRBienesInversionOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultaLRBienesInversionOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultaLRBienesInversionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultaLRBienesInversionCompleted(Me, New ConsultaLRBienesInversionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class. userState must be the object given to the matching Async
        ''' call. A cancelled call still raises its Completed event, with Cancelled true, so reading
        ''' Result there throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or the String.Empty reference counts as not local, so an unset URL never
            ' switches credentials.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes the Uri constructor throw UriFormatException, and
            ' that exception reaches the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

End Namespace
