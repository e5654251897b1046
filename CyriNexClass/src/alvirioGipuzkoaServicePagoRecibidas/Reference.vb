' Calls a SOAP service with two operations, one that submits a batch of payment records tied to
' invoices and one that queries them, and declares the XML-serializable classes that carry their
' requests and responses. Each client method passes its own name to SoapHttpClientProtocol.Invoke
' or InvokeAsync, and the XmlSerializer then reads the attributes on that method to build and
' parse the SOAP body. Asynchronous calls share one lazily created callback per operation, which
' unwraps the InvokeCompletedEventArgs and raises the matching Completed event. The data classes
' are plain field-backed properties, and all element names, namespaces and choice rules come from
' their serialization attributes.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServicePagoRecibidas
    
    ''' <summary>
    ''' The XmlInclude attributes register these classes with the serializer, so instances of them
    ''' can be written or read where a base type is declared. The binding attribute names the
    ''' binding that the SOAP methods below belong to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="alvirioBinding", [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroPagosRecibidas.wsdl"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRespuestaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RegistroAlvirio)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaInformacion)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaCobrosPagosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SuministroInformacionCobrosPagos))>  _
    Public Class alvirioService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for asynchronous submit calls. SuministroLRPagosRecibidasAsync
        ''' creates it the first time it runs and reuses it for every later call. InvokeAsync posts
        ''' it through the synchronization context that was captured when the call started.
        ''' </summary>
        Private SuministroLRPagosRecibidasOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for asynchronous query calls, created once and reused in the same
        ''' way as the submit callback.
        ''' </summary>
        Private ConsultaLRPagosRecibidasOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once credential behaviour counts as chosen. While it is False, the Url setter may
        ''' still undo the default-credentials setting that the constructor switched on for a
        ''' localhost address.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' The address comes from application settings. It is assigned through the shadowed Url
            ' property, so the credential check in that setter runs before the base stores the
            ' address.
            Me.Url = My.MySettings.Default.CyriNexClass_alvirioGipuzkoaServicePagoRecibidas_alvirioService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' For a localhost address on port 1024 or higher, requests carry the current
                ' user's default credentials.
                Me.UseDefaultCredentials = true
                ' The flag is cleared only after the assignment on the line above, because the
                ' UseDefaultCredentials setter always sets it to True. If it stayed True, the Url
                ' setter could never undo this automatic choice when the address later moves off
                ' localhost.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Any non-local address counts as an explicit choice, so later Url changes never
                ' alter the credential setting.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the address can also reset credentials that were
        ''' switched on automatically.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current address is local, the caller never
                ' set UseDefaultCredentials, and the new address is not local. For example, moving
                ' from localhost on port 8080 to a remote host turns default credentials off,
                ' while moving from port 8080 to port 9000 on localhost leaves them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, so this automatic reset is not recorded
                    ' as a caller's choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The old address has to be tested before this assignment, because afterwards
                ' MyBase.Url already returns the new value.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that the caller has made a choice.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even one that repeats the current value, disables the automatic
                ' reset in the Url setter from then on.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event SuministroLRPagosRecibidasCompleted As SuministroLRPagosRecibidasCompletedEventHandler
        
        '''<remarks/>
        Public Event ConsultaLRPagosRecibidasCompleted As ConsultaLRPagosRecibidasCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SuministroLRPagosRecibidas(<System.Xml.Serialization.XmlElementAttribute("SuministroLRPagosRecibidas", [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")> ByVal SuministroLRPagosRecibidas1 As SuministroLRPagosRecibidas) As <System.Xml.Serialization.XmlElementAttribute("RespuestaLRPagosRecibidas", [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")> RespuestaLRPagosRecibidasType
            ' Invoke looks up the SOAP metadata by this method name, so the string must stay equal
            ' to the function's name. Because the parameter style is Bare, the argument itself
            ' becomes the SuministroLRPagosRecibidas body element, with no wrapper element for the
            ' operation. A SOAP fault comes back as an exception from Invoke, so no value is
            ' returned in that case.
            Dim results() As Object = Me.Invoke("SuministroLRPagosRecibidas", New Object() {SuministroLRPagosRecibidas1})
            ' The RespuestaLRPagosRecibidas response element is deserialized into the declared
            ' return type and placed at index 0, which is why this cast holds.
            Return CType(results(0),RespuestaLRPagosRecibidasType)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SuministroLRPagosRecibidasAsync(ByVal SuministroLRPagosRecibidas1 As SuministroLRPagosRecibidas)
            ' Passes Nothing as the user state, so completion handlers receive Nothing in
            ' UserState.
            Me.SuministroLRPagosRecibidasAsync(SuministroLRPagosRecibidas1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SuministroLRPagosRecibidasAsync(ByVal SuministroLRPagosRecibidas1 As SuministroLRPagosRecibidas, ByVal userState As Object)
            ' The callback delegate is created once per client instance rather than on every call.
            If (Me.SuministroLRPagosRecibidasOperationCompleted Is Nothing) Then
                Me.SuministroLRPagosRecibidasOperationCompleted = AddressOf Me.OnSuministroLRPagosRecibidasOperationCompleted
            End If
            ' Returns immediately. The response or the error arrives later through the stored
            ' callback.
            Me.InvokeAsync("SuministroLRPagosRecibidas", New Object() {SuministroLRPagosRecibidas1}, Me.SuministroLRPagosRecibidasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an asynchronous submit finishes and forwards the outcome to event handlers.
        ''' </summary>
        Private Sub OnSuministroLRPagosRecibidasOperationCompleted(ByVal arg As Object)
            ' SuministroLRPagosRecibidasCompletedEvent is the hidden backing field of the event.
            ' When no handler is attached, the outcome, including any error, is dropped without
            ' being raised.
            If (Not (Me.SuministroLRPagosRecibidasCompletedEvent) Is Nothing) Then
                ' InvokeAsync always hands this callback an InvokeCompletedEventArgs, so the cast
                ' cannot fail here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed along rather than thrown, so handlers receive
                ' them next to Results and need to check them.
                RaiseEvent SuministroLRPagosRecibidasCompleted(Me, New SuministroLRPagosRecibidasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ConsultaLRPagosRecibidas(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")> ByVal ConsultaPagos As ConsultaPagosType) As <System.Xml.Serialization.XmlElementAttribute("RespuestaConsultaPagos", [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")> RespuestaConsultaPagosType
            ' The parameter's element attribute gives no name, so the serializer uses the
            ' parameter name ConsultaPagos as the body element. Renaming this parameter would
            ' change the request XML.
            Dim results() As Object = Me.Invoke("ConsultaLRPagosRecibidas", New Object() {ConsultaPagos})
            ' The RespuestaConsultaPagos element is deserialized into this type at index 0.
            Return CType(results(0),RespuestaConsultaPagosType)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultaLRPagosRecibidasAsync(ByVal ConsultaPagos As ConsultaPagosType)
            ' Query overload without state. Handlers see Nothing as UserState.
            Me.ConsultaLRPagosRecibidasAsync(ConsultaPagos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultaLRPagosRecibidasAsync(ByVal ConsultaPagos As ConsultaPagosType, ByVal userState As Object)
            ' Creates the query callback lazily, the same way as for submits.
            If (Me.ConsultaLRPagosRecibidasOperationCompleted Is Nothing) Then
                Me.ConsultaLRPagosRecibidasOperationCompleted = AddressOf Me.OnConsultaLRPagosRecibidasOperationCompleted
            End If
            ' The operation name passed here must match ConsultaLRPagosRecibidas so that the same
            ' metadata as the synchronous call is used.
            Me.InvokeAsync("ConsultaLRPagosRecibidas", New Object() {ConsultaPagos}, Me.ConsultaLRPagosRecibidasOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultaLRPagosRecibidasOperationCompleted(ByVal arg As Object)
            ' Raises the event only when a handler is attached, reading the hidden backing field
            ' of the event.
            If (Not (Me.ConsultaLRPagosRecibidasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and the caller's state object are wrapped unchanged
                ' for the handler.
                RaiseEvent ConsultaLRPagosRecibidasCompleted(Me, New ConsultaLRPagosRecibidasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base, which cancels the pending asynchronous call that was started
            ' with this same userState object.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Without an address there is nothing to test, so it is treated as not local.
                Return false
            End If
            ' The Uri constructor throws UriFormatException for relative or malformed text, so
            ' such an address fails here before it is stored.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port is either the explicit port or the scheme's default port, so https on localhost
            ' with no port (443) is not local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
    Public Class SuministroLRPagosRecibidas
        Inherits SuministroInformacionCobrosPagos
        
        ''' <summary>
        ''' Because the array carries an XmlElement attribute, each item is written as its own
        ''' repeated RegistroLRPagos element with no wrapper element, and Nothing or an empty array
        ''' writes none. Members inherited from SuministroInformacionCobrosPagos are serialized
        ''' before this one.
        ''' </summary>
        Private registroLRPagosField() As LRPagosEmitidasType
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute("RegistroLRPagos")>  _
        Public Property RegistroLRPagos() As LRPagosEmitidasType()
            Get
                Return Me.registroLRPagosField
            End Get
            Set
                Me.registroLRPagosField = value
            End Set
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
    Public Class LRPagosEmitidasType
        
        ''' <summary>
        ''' Identifies the invoice that the payments in Pagos belong to. When it is Nothing, the
        ''' element is omitted.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaNombreBCType
        
        ''' <summary>
        ''' Written as one Pagos wrapper that holds a Pago element per item, with the items in the
        ''' SuministroInformacion namespace. Null items are skipped because IsNullable is False, and
        ''' a Nothing array writes no Pagos element at all.
        ''' </summary>
        Private pagosField() As DatosPagoCobroType
        
        '''<comentarios/>
        Public Property IDFactura() As IDFacturaRecibidaNombreBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Pago", [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd", IsNullable:=false)>  _
        Public Property Pagos() As DatosPagoCobroType()
            Get
                Return Me.pagosField
            End Get
            Set
                Me.pagosField = value
            End Set
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class IDFacturaRecibidaNombreBCType
        
        ''' <summary>
        ''' Issuer of the invoice, given by name plus either a NIF or an IDOtro element.
        ''' </summary>
        Private iDEmisorFacturaField As IDFacturaRecibidaNombreBCTypeIDEmisorFactura
        
        ''' <summary>
        ''' Series and number of the invoice as the issuer gave them. The text is written exactly as
        ''' set.
        ''' </summary>
        Private numSerieFacturaEmisorField As String
        
        ''' <summary>
        ''' Issue date held as text. No date format is checked or applied here, so the caller's
        ''' string goes out unchanged.
        ''' </summary>
        Private fechaExpedicionFacturaEmisorField As String
        
        '''<comentarios/>
        Public Property IDEmisorFactura() As IDFacturaRecibidaNombreBCTypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set
                Me.iDEmisorFacturaField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class IDFacturaRecibidaNombreBCTypeIDEmisorFactura
        
        ''' <summary>
        ''' Issuer's name, written before the identifier element.
        ''' </summary>
        Private nombreRazonField As String
        
        ''' <summary>
        ''' Holds one of two alternatives, and the runtime type picks the element name: an
        ''' IDOtroType is written as IDOtro and a String as NIF. A value of any other type makes
        ''' serialization fail. When reading, the serializer stores whichever of the two elements
        ''' arrived.
        ''' </summary>
        Private itemField As Object
        
        '''<comentarios/>
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set
                Me.nombreRazonField = value
            End Set
        End Property
        
        '''<comentarios/>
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
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class IDOtroType
        
        ''' <summary>
        ''' Country code. It is written only when CodigoPaisSpecified is True, because an enum
        ''' always holds some value and could not otherwise show that it is missing.
        ''' </summary>
        Private codigoPaisField As CountryType2
        
        ''' <summary>
        ''' The serializer sets this flag to True when it reads a CodigoPais element. It must be set
        ''' to True by hand for a country code to be sent. XmlIgnore keeps the flag itself out of
        ''' the XML.
        ''' </summary>
        Private codigoPaisFieldSpecified As Boolean
        
        ''' <summary>
        ''' There is no Specified flag for IDType, so it is always written, with the enum's default
        ''' value if it was never set.
        ''' </summary>
        Private iDTypeField As PersonaFisicaJuridicaIDTypeType
        
        ''' <summary>
        ''' The identifier itself, interpreted according to IDType and, when present, CodigoPais.
        ''' </summary>
        Private idField As String
        
        '''<comentarios/>
        Public Property CodigoPais() As CountryType2
            Get
                Return Me.codigoPaisField
            End Get
            Set
                Me.codigoPaisField = value
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CodigoPaisSpecified() As Boolean
            Get
                Return Me.codigoPaisFieldSpecified
            End Get
            Set
                Me.codigoPaisFieldSpecified = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property IDType() As PersonaFisicaJuridicaIDTypeType
            Get
                Return Me.iDTypeField
            End Get
            Set
                Me.iDTypeField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Public Class RegistroRespuestaConsultaPagosType
        
        ''' <summary>
        ''' One payment record returned by the query, paired with the data of the submission that
        ''' registered it.
        ''' </summary>
        Private datosPagoField As DatosPagoCobroType
        
        ''' <summary>
        ''' Submission data for this record. Nothing in a response means the element was absent.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type
        
        '''<comentarios/>
        Public Property DatosPago() As DatosPagoCobroType
            Get
                Return Me.datosPagoField
            End Get
            Set
                Me.datosPagoField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class DatosPagoCobroType
        
        ''' <summary>
        ''' Payment date held as text and passed through without any parsing.
        ''' </summary>
        Private fechaField As String
        
        ''' <summary>
        ''' Amount held as text, so the decimal separator and precision are whatever the caller
        ''' writes; no number formatting happens here.
        ''' </summary>
        Private importeField As String
        
        ''' <summary>
        ''' Payment method. It has no Specified flag, so it is always serialized.
        ''' </summary>
        Private medioField As MedioPagoType
        
        ''' <summary>
        ''' Account number or other payment means, as free text.
        ''' </summary>
        Private cuenta_O_MedioField As String
        
        '''<comentarios/>
        Public Property Fecha() As String
            Get
                Return Me.fechaField
            End Get
            Set
                Me.fechaField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property Importe() As String
            Get
                Return Me.importeField
            End Get
            Set
                Me.importeField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property Medio() As MedioPagoType
            Get
                Return Me.medioField
            End Get
            Set
                Me.medioField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property Cuenta_O_Medio() As String
            Get
                Return Me.cuenta_O_MedioField
            End Get
            Set
                Me.cuenta_O_MedioField = value
            End Set
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class DatosPresentacion2Type
        
        ''' <summary>
        ''' Identifier of whoever submitted the record, as text.
        ''' </summary>
        Private nIFPresentadorField As String
        
        ''' <summary>
        ''' Submission timestamp held as text, so its format is not checked here.
        ''' </summary>
        Private timestampPresentacionField As String
        
        ''' <summary>
        ''' Value returned with the submission, kept as received.
        ''' </summary>
        Private cSVField As String
        
        '''<comentarios/>
        Public Property NIFPresentador() As String
            Get
                Return Me.nIFPresentadorField
            End Get
            Set
                Me.nIFPresentadorField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property TimestampPresentacion() As String
            Get
                Return Me.timestampPresentacionField
            End Get
            Set
                Me.timestampPresentacionField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set
                Me.cSVField = value
            End Set
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Public Class RegistroRespuestaConsultaInmueblesAdicionalesType
        
        ''' <summary>
        ''' Additional property data returned by a query, paired with the data of its submission.
        ''' </summary>
        Private datosInmueblesAdicionalesField As DatosInmuebleType
        
        ''' <summary>
        ''' Shares DatosPresentacion2Type with the other response record classes.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type
        
        '''<comentarios/>
        Public Property DatosInmueblesAdicionales() As DatosInmuebleType
            Get
                Return Me.datosInmueblesAdicionalesField
            End Get
            Set
                Me.datosInmueblesAdicionalesField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class DatosInmuebleType
        
        ''' <summary>
        ''' Property situation. It is an enum without a Specified flag, so it is always written.
        ''' </summary>
        Private situacionInmuebleField As SituacionInmuebleType
        
        ''' <summary>
        ''' Property reference as text, passed through unchanged.
        ''' </summary>
        Private referenciaCatastralField As String
        
        '''<comentarios/>
        Public Property SituacionInmueble() As SituacionInmuebleType
            Get
                Return Me.situacionInmuebleField
            End Get
            Set
                Me.situacionInmuebleField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property ReferenciaCatastral() As String
            Get
                Return Me.referenciaCatastralField
            End Get
            Set
                Me.referenciaCatastralField = value
            End Set
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Public Class RegistroRespuestaConsultaCobrosType
        
        ''' <summary>
        ''' Collection record returned by a query. It has the same shape as the payment record, with
        ''' DatosCobro in place of DatosPago.
        ''' </summary>
        Private datosCobroField As DatosPagoCobroType
        
        ''' <summary>
        ''' Submission data for the collection record.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type
        
        '''<comentarios/>
        Public Property DatosCobro() As DatosPagoCobroType
            Get
                Return Me.datosCobroField
            End Get
            Set
                Me.datosCobroField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Public Class RespuestaOperacionesSegurosType
        
        ''' <summary>
        ''' Counterparty. It reuses PersonaFisicaJuridicaType, so it is identified by either NIF or
        ''' IDOtro.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Operation key. It is an enum without a Specified flag, so it is always written.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType
        
        ''' <summary>
        ''' Total amount held as text, with no number formatting applied.
        ''' </summary>
        Private importeTotalField As String
        
        ''' <summary>
        ''' Optional successor entity. When it is Nothing, the element is omitted.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
        
        '''<comentarios/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set
                Me.claveOperacionField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set
                Me.importeTotalField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Name of the person or company, written before the representative's NIF and the
        ''' identifier.
        ''' </summary>
        Private nombreRazonField As String
        
        ''' <summary>
        ''' Representative's NIF. It is omitted from the XML when it is Nothing.
        ''' </summary>
        Private nIFRepresentanteField As String
        
        ''' <summary>
        ''' Same choice as in the issuer class: an IDOtroType is written as IDOtro, a String as NIF,
        ''' and any other type cannot be serialized.
        ''' </summary>
        Private itemField As Object
        
        '''<comentarios/>
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set
                Me.nombreRazonField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property NIFRepresentante() As String
            Get
                Return Me.nIFRepresentanteField
            End Get
            Set
                Me.nIFRepresentanteField = value
            End Set
        End Property
        
        '''<comentarios/>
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
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class PersonaFisicaJuridicaUnicaESType
        
        ''' <summary>
        ''' Simpler party type that allows only a NIF, with no IDOtro alternative.
        ''' </summary>
        Private nombreRazonField As String
        
        ''' <summary>
        ''' Tax identifier as text, written without validation.
        ''' </summary>
        Private nIFField As String
        
        '''<comentarios/>
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set
                Me.nombreRazonField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property NIF() As String
            Get
                Return Me.nIFField
            End Get
            Set
                Me.nIFField = value
            End Set
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Public Class RegistroRespuestaConsultaOperacionesSegurosType
        
        ''' <summary>
        ''' Insurance operation data from a query response, together with its submission data and
        ''' its registration status.
        ''' </summary>
        Private datosOperacionesSegurosField As RespuestaOperacionesSegurosType
        
        Private datosPresentacionField As DatosPresentacion2Type
        
        ''' <summary>
        ''' Status of the record as reported by the service.
        ''' </summary>
        Private estadoOperacionesSegurosField As EstadoFactura2Type
        
        '''<comentarios/>
        Public Property DatosOperacionesSeguros() As RespuestaOperacionesSegurosType
            Get
                Return Me.datosOperacionesSegurosField
            End Get
            Set
                Me.datosOperacionesSegurosField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property EstadoOperacionesSeguros() As EstadoFactura2Type
            Get
                Return Me.estadoOperacionesSegurosField
            End Get
            Set
                Me.estadoOperacionesSegurosField = value
            End Set
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Public Class EstadoFactura2Type
        
        ''' <summary>
        ''' Time of the last change, held as text.
        ''' </summary>
        Private timestampUltimaModificacionField As String
        
        ''' <summary>
        ''' Registration status. It is an enum without a Specified flag, so it is always written.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroALVIRIOType
        
        ''' <summary>
        ''' Marked as an xs:integer element but held as a string, so the digits arrive exactly as
        ''' sent, without conversion to a number.
        ''' </summary>
        Private codigoErrorRegistroField As String
        
        ''' <summary>
        ''' Error text that accompanies CodigoErrorRegistro, kept as received.
        ''' </summary>
        Private descripcionErrorRegistroField As String
        
        '''<comentarios/>
        Public Property TimestampUltimaModificacion() As String
            Get
                Return Me.timestampUltimaModificacionField
            End Get
            Set
                Me.timestampUltimaModificacionField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property EstadoRegistro() As EstadoRegistroALVIRIOType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Public Class RegistroRespuestaConsultaAgenciasViajesType
        
        ''' <summary>
        ''' The data for this record uses RespuestaCobrosMetalicoType, so it has a counterparty, a
        ''' total and a successor entity but no operation key.
        ''' </summary>
        Private datosAgenciasViajesField As RespuestaCobrosMetalicoType
        
        Private datosPresentacionField As DatosPresentacion2Type
        
        ''' <summary>
        ''' Registration status, using the same EstadoFactura2Type as the insurance record.
        ''' </summary>
        Private estadoAgenciasViajesField As EstadoFactura2Type
        
        '''<comentarios/>
        Public Property DatosAgenciasViajes() As RespuestaCobrosMetalicoType
            Get
                Return Me.datosAgenciasViajesField
            End Get
            Set
                Me.datosAgenciasViajesField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property EstadoAgenciasViajes() As EstadoFactura2Type
            Get
                Return Me.estadoAgenciasViajesField
            End Get
            Set
                Me.estadoAgenciasViajesField = value
            End Set
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Public Class RespuestaCobrosMetalicoType
        
        ''' <summary>
        ''' Counterparty, identified by either NIF or IDOtro through PersonaFisicaJuridicaType.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Total amount as text, passed through unchanged.
        ''' </summary>
        Private importeTotalField As String
        
        ''' <summary>
        ''' Optional successor entity, which allows only a NIF.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
        
        '''<comentarios/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set
                Me.importeTotalField = value
            End Set
        End Property
        
        '''<comentarios/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class
    
End Namespace
