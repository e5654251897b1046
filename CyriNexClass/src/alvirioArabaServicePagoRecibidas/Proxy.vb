' SOAP client of this web reference, on the pattern of the agency proxies of the same service.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alvirioArabaServicePagoRecibidas

    ''' <summary>
    ''' SOAP client for the two operations of the binding named in the attribute. Every call goes
    ''' through the inherited Invoke or InvokeAsync, which serialize the argument with XmlSerializer
    ''' and post it to Url. The XmlInclude list lets the serializer recognise these derived types
    ''' when a member is declared as their base, so it can write or read xsi:type for them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="alvirioBinding", [Namespace]:="https://alvirio.araba.eus/documentos/SuministroPagosRecibidas.wsdl"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRespuestaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RegistroAlvirio)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaInformacion)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaCobrosPagosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SuministroInformacionCobrosPagos))>  _
    Public Class alvirioService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegate for the async submit. SuministroLRPagosRecibidasAsync creates it on
        ''' first use, and every later async submit on this instance reuses it.
        ''' </summary>
        Private SuministroLRPagosRecibidasOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for the async query, created on first use and reused in the same
        ''' way.
        ''' </summary>
        Private ConsultaLRPagosRecibidasOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while UseDefaultCredentials was switched on by the constructor for a
        ''' localhost endpoint. The Url setter reads it to decide whether moving to another host may
        ''' switch credentials back off. Any assignment through UseDefaultCredentials sets it True
        ''' for good.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Takes the endpoint from application settings. For a localhost endpoint on port 1024 or
        ''' above, it enables default credentials itself and leaves the flag False, so a later Url
        ''' change away from localhost undoes that. For any other endpoint the flag is True, and the
        ''' Url setter never touches credentials.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.CyriNexClass_alvirioServicePagoRecibidas_alvirioService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Declared Shadows, not Overrides. Code that sets Url through a SoapHttpClientProtocol
        ''' reference bypasses this setter and its credential handling.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are switched off only when all three hold: the current URL is
                ' localhost on a port of 1024 or above, the caller never set
                ' UseDefaultCredentials, and the new URL is not such a localhost URL. Example:
                ' moving from localhost on port 8080 to any other host turns them off, while
                ' moving from localhost 8080 to localhost 9090 keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes MyBase directly so the shadowed setter does not run and the flag
                    ' stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any caller assignment, True or False, marks the choice as explicit, after which the Url
        ''' setter leaves credentials alone.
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
        ''' Raised from OnSuministroLRPagosRecibidasOperationCompleted when an async submit ends,
        ''' whether it succeeded, failed or was cancelled.
        ''' </summary>
        Public Event SuministroLRPagosRecibidasCompleted As SuministroLRPagosRecibidasCompletedEventHandler
        
        Public Event ConsultaLRPagosRecibidasCompleted As ConsultaLRPagosRecibidasCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal with Bare parameters: the argument itself becomes the SOAP body element
        ''' SuministroLRPagosRecibidas in the SuministroLR.xsd namespace. The reply element
        ''' RespuestaLRPagosRecibidas, in the RespuestaSuministro.xsd namespace, is read back as the
        ''' return value. The empty first argument sends an empty SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SuministroLRPagosRecibidas(<System.Xml.Serialization.XmlElementAttribute("SuministroLRPagosRecibidas", [Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")> ByVal SuministroLRPagosRecibidas1 As SuministroLRPagosRecibidas) As <System.Xml.Serialization.XmlElementAttribute("RespuestaLRPagosRecibidas", [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")> RespuestaLRPagosRecibidasType
            ' Blocks until the reply is parsed. A SOAP fault surfaces as a SoapException from
            ' Invoke rather than as a return value, and the single reply object is element 0.
            Dim results() As Object = Me.Invoke("SuministroLRPagosRecibidas", New Object() {SuministroLRPagosRecibidas1})
            Return CType(results(0),RespuestaLRPagosRecibidasType)
        End Function
        
        Public Overloads Sub SuministroLRPagosRecibidasAsync(ByVal SuministroLRPagosRecibidas1 As SuministroLRPagosRecibidas)
            Me.SuministroLRPagosRecibidasAsync(SuministroLRPagosRecibidas1, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState travels unchanged to the completion event and is the key CancelAsync uses, so
        ''' concurrent calls need distinct values.
        ''' </summary>
        Public Overloads Sub SuministroLRPagosRecibidasAsync(ByVal SuministroLRPagosRecibidas1 As SuministroLRPagosRecibidas, ByVal userState As Object)
            If (Me.SuministroLRPagosRecibidasOperationCompleted Is Nothing) Then
                Me.SuministroLRPagosRecibidasOperationCompleted = AddressOf Me.OnSuministroLRPagosRecibidasOperationCompleted
            End If
            ' Returns at once. The completion delegate is posted through the synchronization
            ' context that was current when the call started, for example the UI thread of a forms
            ' application.
            Me.InvokeAsync("SuministroLRPagosRecibidas", New Object() {SuministroLRPagosRecibidas1}, Me.SuministroLRPagosRecibidasOperationCompleted, userState)
        End Sub
        
        Private Sub OnSuministroLRPagosRecibidasOperationCompleted(ByVal arg As Object)
            ' Checks the event's hidden backing field so that no argument object is built when
            ' nobody is subscribed.
            If (Not (Me.SuministroLRPagosRecibidasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed on unchanged from the base call, so a handler
                ' checks them before using the results.
                RaiseEvent SuministroLRPagosRecibidasCompleted(Me, New SuministroLRPagosRecibidasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only a namespace is given for the parameter, so its element name is the parameter name
        ''' ConsultaPagos, in the ConsultaLR.xsd namespace. The reply element is
        ''' RespuestaConsultaPagos in the RespuestaConsultaLR.xsd namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ConsultaLRPagosRecibidas(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")> ByVal ConsultaPagos As ConsultaPagosType) As <System.Xml.Serialization.XmlElementAttribute("RespuestaConsultaPagos", [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> RespuestaConsultaPagosType
            ' Same blocking path as the submit call; faults arrive as SoapException.
            Dim results() As Object = Me.Invoke("ConsultaLRPagosRecibidas", New Object() {ConsultaPagos})
            Return CType(results(0),RespuestaConsultaPagosType)
        End Function
        
        Public Overloads Sub ConsultaLRPagosRecibidasAsync(ByVal ConsultaPagos As ConsultaPagosType)
            Me.ConsultaLRPagosRecibidasAsync(ConsultaPagos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Mirrors the async submit, with its own cached delegate and its own completion event.
        ''' </summary>
        Public Overloads Sub ConsultaLRPagosRecibidasAsync(ByVal ConsultaPagos As ConsultaPagosType, ByVal userState As Object)
            If (Me.ConsultaLRPagosRecibidasOperationCompleted Is Nothing) Then
                Me.ConsultaLRPagosRecibidasOperationCompleted = AddressOf Me.OnConsultaLRPagosRecibidasOperationCompleted
            End If
            Me.InvokeAsync("ConsultaLRPagosRecibidas", New Object() {ConsultaPagos}, Me.ConsultaLRPagosRecibidasOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultaLRPagosRecibidasOperationCompleted(ByVal arg As Object)
            ' Same subscriber check as the submit callback, so an unsubscribed query completion
            ' does nothing.
            If (Not (Me.ConsultaLRPagosRecibidasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultaLRPagosRecibidasCompleted(Me, New ConsultaLRPagosRecibidasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class. The userState must be the same object passed to the async
        ''' call that is to be cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri accepts only an absolute URL here. A relative or malformed string raises
            ' UriFormatException, which reaches whoever called the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

End Namespace
