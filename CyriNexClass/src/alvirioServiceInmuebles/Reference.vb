' Client for a SOAP service with two operations, one that submits records and one that queries
' them, plus the XML-mapped classes used to build requests and read replies. Each operation has a
' blocking form that calls Invoke and casts the first result. It also has an event-based form that
' calls InvokeAsync and raises a Completed event through a lazily created callback. The endpoint
' comes from application settings. The Url and UseDefaultCredentials properties share a flag so
' that default credentials switched on for a localhost endpoint are dropped again when the client
' is pointed elsewhere.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alvirioServiceInmuebles

    ''' <summary>
    ''' The XmlInclude list names types the serializer must know besides those in the method
    ''' signatures, so derived or loosely typed values inside requests and replies can be written
    ''' and read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="alvirioBinding", [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/ap"& _ 
        "licaciones/es/aeat/ssii/fact/ws/SuministroInmueblesAdicionales.wsdl"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRespuestaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RegistroAlvirio)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaInformacion)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaInmueblesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SuministroInformacionInmuebles))>  _
    Public Class alvirioService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Completion callback for asynchronous submits; it is built on the first async call and
        ''' reused afterwards.
        ''' </summary>
        Private SuministroLRInmueblesAdicionalesOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Completion callback for asynchronous queries, created and reused the same way as the
        ''' submit callback.
        ''' </summary>
        Private ConsultaLRInmueblesAdicionalesOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once the caller has chosen UseDefaultCredentials, or when the starting endpoint was
        ''' not local; while false, the Url setter may switch default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            ' Assigning through the shadowed Url property runs its setter, but the flag is still
            ' False and the previous base Url is not local, so no credential change happens here.
            Me.Url = My.MySettings.Default.CyriNexClass_alvirioServiceInmuebles_alvirioService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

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

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any assignment, even one that repeats the current value, counts as an explicit
                ' choice and stops the Url setter from changing it later.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Raised once for each asynchronous submit, whether it succeeds, fails or is cancelled;
        ''' the outcome is in the event arguments.
        ''' </summary>
        Public Event SuministroLRInmueblesAdicionalesCompleted As SuministroLRInmueblesAdicionalesCompletedEventHandler

        Public Event ConsultaLRInmueblesAdicionalesCompleted As ConsultaLRInmueblesAdicionalesCompletedEventHandler

        ''' <summary>
        ''' Document/literal with bare parameters, so the argument object itself becomes the SOAP
        ''' body element and the reply body is read back as the return element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function SuministroLRInmueblesAdicionales(<System.Xml.Serialization.XmlElementAttribute("SuministroLRInmueblesAdicionales", [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/ap"& _ 
                "licaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")>  _
                                ByVal SuministroLRInmueblesAdicionales1 As SuministroLRInmueblesAdicionales) As <System.Xml.Serialization.XmlElementAttribute("RespuestaLRInmueblesAdicionales", [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/ap"& _ 
            "licaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")> RespuestaLRInmueblesType
            ' Invoke serializes the request, sends it and deserializes the reply; a SOAP fault is
            ' raised as an exception instead of reaching the cast.
            Dim results() As Object = Me.Invoke("SuministroLRInmueblesAdicionales", New Object() {SuministroLRInmueblesAdicionales1})
            Return CType(results(0),RespuestaLRInmueblesType)
        End Function

        Public Overloads Sub SuministroLRInmueblesAdicionalesAsync(ByVal SuministroLRInmueblesAdicionales1 As SuministroLRInmueblesAdicionales)
            Me.SuministroLRInmueblesAdicionalesAsync(SuministroLRInmueblesAdicionales1, Nothing)
        End Sub

        Public Overloads Sub SuministroLRInmueblesAdicionalesAsync(ByVal SuministroLRInmueblesAdicionales1 As SuministroLRInmueblesAdicionales, ByVal userState As Object)
            If (Me.SuministroLRInmueblesAdicionalesOperationCompleted Is Nothing) Then
                Me.SuministroLRInmueblesAdicionalesOperationCompleted = AddressOf Me.OnSuministroLRInmueblesAdicionalesOperationCompleted
            End If
            ' userState is handed back in the completion event and is the key that CancelAsync
            ' uses to find this call.
            Me.InvokeAsync("SuministroLRInmueblesAdicionales", New Object() {SuministroLRInmueblesAdicionales1}, Me.SuministroLRInmueblesAdicionalesOperationCompleted, userState)
        End Sub

        Private Sub OnSuministroLRInmueblesAdicionalesOperationCompleted(ByVal arg As Object)
            ' The compiler-made backing field of the event is Nothing when no handler is attached,
            ' and then the result is dropped.
            If (Not (Me.SuministroLRInmueblesAdicionalesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged, so handlers must
                ' check Error and Cancelled before reading the result.
                RaiseEvent SuministroLRInmueblesAdicionalesCompleted(Me, New SuministroLRInmueblesAdicionalesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The parameter attribute gives no element name, so the request element takes the
        ''' parameter's name, ConsultaInmueblesAdicionales.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function ConsultaLRInmueblesAdicionales(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/ap"& _ 
                "licaciones/es/aeat/ssii/fact/ws/ConsultaLR.xsd")>  _
                                ByVal ConsultaInmueblesAdicionales As ConsultaInmueblesAdicionalesType) As <System.Xml.Serialization.XmlElementAttribute("RespuestaConsultaInmueblesAdicionales", [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/ap"& _ 
            "licaciones/es/aeat/ssii/fact/ws/RespuestaConsultaLR.xsd")> RespuestaConsultaInmueblesAdicionalesType
            ' Same flow as the submit call: the first result slot holds the deserialized reply,
            ' and CType gives Nothing if that slot is Nothing.
            Dim results() As Object = Me.Invoke("ConsultaLRInmueblesAdicionales", New Object() {ConsultaInmueblesAdicionales})
            Return CType(results(0),RespuestaConsultaInmueblesAdicionalesType)
        End Function

        Public Overloads Sub ConsultaLRInmueblesAdicionalesAsync(ByVal ConsultaInmueblesAdicionales As ConsultaInmueblesAdicionalesType)
            Me.ConsultaLRInmueblesAdicionalesAsync(ConsultaInmueblesAdicionales, Nothing)
        End Sub

        Public Overloads Sub ConsultaLRInmueblesAdicionalesAsync(ByVal ConsultaInmueblesAdicionales As ConsultaInmueblesAdicionalesType, ByVal userState As Object)
            If (Me.ConsultaLRInmueblesAdicionalesOperationCompleted Is Nothing) Then
                Me.ConsultaLRInmueblesAdicionalesOperationCompleted = AddressOf Me.OnConsultaLRInmueblesAdicionalesOperationCompleted
            End If
            ' It shares the callback pattern of the submit operation but uses its own field and
            ' event, so completions of the two operations never mix.
            Me.InvokeAsync("ConsultaLRInmueblesAdicionales", New Object() {ConsultaInmueblesAdicionales}, Me.ConsultaLRInmueblesAdicionalesOperationCompleted, userState)
        End Sub

        Private Sub OnConsultaLRInmueblesAdicionalesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultaLRInmueblesAdicionalesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultaLRInmueblesAdicionalesCompleted(Me, New ConsultaLRInmueblesAdicionalesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The userState must be the same object passed to one of the Async overloads for that call
        ''' to be cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A string that is not an absolute URI makes the Uri constructor throw, and the
            ' exception leaves this method.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Identifies a person or entity by name, an optional representative NIF and one identifier
    ''' that is either a NIF or an IDOtro block.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/s"& _ 
        "sii/fact/ws/SuministroInformacion.xsd")>  _
    Public Class PersonaFisicaJuridicaType

        Private nombreRazonField As String

        Private nIFRepresentanteField As String

        ''' <summary>
        ''' Holds exactly one of the two identifier choices; which one depends on the runtime type
        ''' stored, as mapped on Item.
        ''' </summary>
        Private itemField As Object

        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set
                Me.nombreRazonField = value
            End Set
        End Property

        Public Property NIFRepresentante() As String
            Get
                Return Me.nIFRepresentanteField
            End Get
            Set
                Me.nIFRepresentanteField = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer chooses the element name from the value's type: a String is written as
        ''' NIF and an IDOtroType as IDOtro. A value of any other type cannot be serialized.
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

    ''' <summary>
    ''' Processing status that a query reply reports for one record, with error details when the
    ''' record was rejected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/s"& _ 
        "sii/fact/ws/RespuestaConsultaLR.xsd")>  _
    Public Class EstadoFactura2Type

        ''' <summary>
        ''' Kept as raw text, so no date parsing or time-zone conversion happens on either side.
        ''' </summary>
        Private timestampUltimaModificacionField As String

        ''' <summary>
        ''' If the element is missing from the reply, this value-type field keeps the enum's default
        ''' value.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroALVIRIOType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Public Property TimestampUltimaModificacion() As String
            Get
                Return Me.timestampUltimaModificacionField
            End Get
            Set
                Me.timestampUltimaModificacionField = value
            End Set
        End Property

        Public Property EstadoRegistro() As EstadoRegistroALVIRIOType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property

        ''' <summary>
        ''' Maps to xs:integer but is held as a String, so digit strings of any length are carried
        ''' without a .NET numeric range limit.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        ''' <summary>
        ''' Free text that goes with CodigoErrorRegistro; both are left unset when the reply has no
        ''' error elements.
        ''' </summary>
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
    End Class

End Namespace
