' Declares plain data classes that XmlSerializer maps to and from XML in three schema namespaces
' (SuministroInformacion, ConsultaLR and SuministroLR). They cover query filters, cancellation
' records, registration records and the shared invoice body. Every class pairs one private field
' with one property, and the accessors only read or write that field, so checking of values is
' left to the caller. The LR classes inherit RegistroAlvirio, whose members the serializer writes
' before each subclass's own. Optional members come with an XmlIgnore'd Specified flag that the
' caller must set before the element is written.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServiceFactEmitidas

    ''' <summary>
    ''' Serializable lets runtime serialization save the private fields. DebuggerStepThrough makes
    ''' the debugger step over these accessors. AnonymousType:=True means the class has no named
    ''' schema type of its own and only describes the content of the element that holds it.
    ''' </summary>
    <Serializable(), _
    GeneratedCode("System.Xml", "4.7.3056.0"), _
    DebuggerStepThrough(), _
    DesignerCategory("code"), _
    XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd", AnonymousType:=True)> _
    Public Class IDFacturaConsulta1TypeIDEmisorFactura

        ''' <summary>
        ''' A Nothing value leaves the NombreRazon element out. Any other string is written exactly
        ''' as given, with no trimming or length check here.
        ''' </summary>
        Private nombreRazonField As String

        ''' <summary>
        ''' Holds one of two XML choices, typed as Object so that either fits. The two XmlElement
        ''' attributes on Item pick the element name from the runtime type: an IDOtroType instance
        ''' is written as IDOtro and a String as NIF.
        ''' </summary>
        Private itemField As Object

        '''<remarks/>
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set(ByVal value As String)
                Me.nombreRazonField = value
            End Set
        End Property

        '''<remarks/>
        <XmlElement("IDOtro", GetType(IDOtroType)), _
         XmlElement("NIF", GetType(String))> _
        Public Property Item() As Object
            Get
                ' After deserialization the runtime type of the returned object shows which choice
                ' was in the XML. Callers test it with TypeOf: a String means NIF was read, and an
                ' IDOtroType means IDOtro.
                Return Me.itemField
            End Get
            Set(ByVal value As Object)
                ' The setter accepts any object without checking it. A value that is neither
                ' String nor IDOtroType is stored here, but XmlSerializer cannot map it to an
                ' element and throws when writing. Nothing leaves both choices out.
                Me.itemField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     GeneratedCode("System.Xml", "4.7.3056.0"), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")> _
    Public Class LRFiltroBienInversionType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Filter in the ConsultaLR namespace, written after the RegistroAlvirio members. Its own
        ''' elements follow declaration order: IDFactura, FechaPresentacion, FacturaModificada,
        ''' IdentificacionBien, ClavePaginacion. Reference-typed members left as Nothing are
        ''' omitted, so a filter can carry any subset of them.
        ''' </summary>
        Private iDFacturaField As IDFacturaConsulta1Type

        Private fechaPresentacionField As RangoFechaPresentacionType

        Private facturaModificadaField As FacturaModificadaType

        ''' <summary>
        ''' Controls whether FacturaModificada is emitted. While False the serializer skips the
        ''' element whatever FacturaModificada holds. When reading, it sets the flag to True if the
        ''' element was present, so a False flag after deserialization means the element was absent.
        ''' </summary>
        Private facturaModificadaFieldSpecified As Boolean

        ''' <summary>
        ''' Plain text written as given. ClavePaginacionBienType has its own IdentificacionBien, and
        ''' the two fields are independent: setting one does not fill the other.
        ''' </summary>
        Private identificacionBienField As String

        ''' <summary>
        ''' Holds a ClavePaginacionBienType rather than one of the invoice-key types used by the
        ''' other filters, so a key for this filter is built from the four fields of that class.
        ''' </summary>
        Private clavePaginacionField As ClavePaginacionBienType

        '''<remarks/>
        Public Property IDFactura() As IDFacturaConsulta1Type
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaConsulta1Type)
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set(ByVal value As RangoFechaPresentacionType)
                Me.fechaPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FacturaModificada() As FacturaModificadaType
            Get
                Return Me.facturaModificadaField
            End Get
            Set(ByVal value As FacturaModificadaType)
                ' Assigning FacturaModificada does not raise FacturaModificadaSpecified. A caller
                ' who sets only this property gets XML without the element, so both properties
                ' must be set.
                Me.facturaModificadaField = value
            End Set
        End Property

        '''<remarks/>
        <XmlIgnore()> _
        Public Property FacturaModificadaSpecified() As Boolean
            Get
                Return Me.facturaModificadaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.facturaModificadaFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property IdentificacionBien() As String
            Get
                Return Me.identificacionBienField
            End Get
            Set(ByVal value As String)
                Me.identificacionBienField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As ClavePaginacionBienType
            Get
                Return Me.clavePaginacionField
            End Get
            Set(ByVal value As ClavePaginacionBienType)
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
    GeneratedCode("System.Xml", "4.7.3056.0"), _
    DebuggerStepThrough(), _
    DesignerCategory("code"), _
    XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
    Public Class ClavePaginacionBienType

        ''' <summary>
        ''' Written in the SuministroInformacion namespace, with elements in declaration order:
        ''' IDEmisorFactura, NumSerieFacturaEmisor, FechaExpedicionFacturaEmisor,
        ''' IdentificacionBien. A Nothing member is omitted rather than written empty.
        ''' </summary>
        Private iDEmisorFacturaField As ClavePaginacionBienTypeIDEmisorFactura

        Private numSerieFacturaEmisorField As String

        ''' <summary>
        ''' The date is kept as a String, so no date formatting happens here or in the serializer.
        ''' The text goes into the XML exactly as assigned, and the caller must supply it in the
        ''' format the schema expects.
        ''' </summary>
        Private fechaExpedicionFacturaEmisorField As String

        ''' <summary>
        ''' Kept apart from LRFiltroBienInversionType.IdentificacionBien. A value copied from a
        ''' previous response has to be placed here for it to be part of the key.
        ''' </summary>
        Private identificacionBienField As String

        '''<remarks/>
        Public Property IDEmisorFactura() As ClavePaginacionBienTypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set(ByVal value As ClavePaginacionBienTypeIDEmisorFactura)
                Me.iDEmisorFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set(ByVal value As String)
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set(ByVal value As String)
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property

        '''<remarks/>
        Public Property IdentificacionBien() As String
            Get
                Return Me.identificacionBienField
            End Get
            Set(ByVal value As String)
                Me.identificacionBienField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
    GeneratedCode("System.Xml", "4.7.3056.0"), _
    DebuggerStepThrough(), _
    DesignerCategory("code"), _
    XmlType(AnonymousType:=True, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
    Public Class ClavePaginacionBienTypeIDEmisorFactura

        ''' <summary>
        ''' Has the same members and XML mapping as IDFacturaConsulta1TypeIDEmisorFactura, but it is
        ''' a separate class. An instance of one cannot be assigned where the other is declared,
        ''' even though the XML they produce has the same shape.
        ''' </summary>
        Private nombreRazonField As String

        ''' <summary>
        ''' Same choice as in IDFacturaConsulta1TypeIDEmisorFactura: a String is written as NIF, an
        ''' IDOtroType as IDOtro, and Nothing writes neither.
        ''' </summary>
        Private itemField As Object

        '''<remarks/>
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set(ByVal value As String)
                Me.nombreRazonField = value
            End Set
        End Property

        '''<remarks/>
        <XmlElement("IDOtro", GetType(IDOtroType)), _
         XmlElement("NIF", GetType(String))> _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set(ByVal value As Object)
                ' There is no type check on assignment. An object of any other type is held until
                ' serialization, where XmlSerializer throws because no XmlElement attribute
                ' matches it.
                Me.itemField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
    GeneratedCode("System.Xml", "4.7.3056.0"), _
    DebuggerStepThrough(), _
    DesignerCategory("code"), _
    XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")> _
    Public Class LRFiltroRecibidasType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Filter for received-invoice queries. Members inherited from RegistroAlvirio are written
        ''' before these. FechaPresentacion and FechaCuadre share RangoFechaPresentacionType, so
        ''' both are ranges of the same shape. ClavePaginacion is an IDFacturaRecibidaNombreBCType
        ''' here, while the issued filter uses IDFacturaExpedidaBCType, so a key from one cannot be
        ''' passed to the other.
        ''' </summary>
        Private iDFacturaField As IDFacturaConsulta1Type

        ''' <summary>
        ''' Both this field and fechaCuadreField are RangoFechaPresentacionType. The setters store
        ''' the reference given, so one instance assigned to both is written twice, and changing it
        ''' later changes both elements.
        ''' </summary>
        Private fechaPresentacionField As RangoFechaPresentacionType

        Private fechaCuadreField As RangoFechaPresentacionType

        Private facturaModificadaField As FacturaModificadaType

        ''' <summary>
        ''' While False, FacturaModificada is left out of the request no matter what it holds.
        ''' </summary>
        Private facturaModificadaFieldSpecified As Boolean

        Private estadoCuadreField As EstadoCuadreType

        ''' <summary>
        ''' Governs EstadoCuadre the same way: False keeps the element out, and True writes whatever
        ''' EstadoCuadre currently holds.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean

        ''' <summary>
        ''' Expects an IDFacturaRecibidaNombreBCType. LRBajaRecibidasType.IDFactura has the same
        ''' type, so one instance can be assigned to either.
        ''' </summary>
        Private clavePaginacionField As IDFacturaRecibidaNombreBCType

        '''<remarks/>
        Public Property IDFactura() As IDFacturaConsulta1Type
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaConsulta1Type)
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set(ByVal value As RangoFechaPresentacionType)
                Me.fechaPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaCuadre() As RangoFechaPresentacionType
            Get
                Return Me.fechaCuadreField
            End Get
            Set(ByVal value As RangoFechaPresentacionType)
                Me.fechaCuadreField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FacturaModificada() As FacturaModificadaType
            Get
                Return Me.facturaModificadaField
            End Get
            Set(ByVal value As FacturaModificadaType)
                Me.facturaModificadaField = value
            End Set
        End Property

        '''<remarks/>
        <XmlIgnore()> _
        Public Property FacturaModificadaSpecified() As Boolean
            Get
                Return Me.facturaModificadaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.facturaModificadaFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoCuadre() As EstadoCuadreType
            Get
                Return Me.estadoCuadreField
            End Get
            Set(ByVal value As EstadoCuadreType)
                ' Setting EstadoCuadre alone does not include it in the request.
                ' EstadoCuadreSpecified must also be True.
                Me.estadoCuadreField = value
            End Set
        End Property

        '''<remarks/>
        <XmlIgnore()> _
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Setting True without assigning EstadoCuadre writes the field's default value,
                ' which then acts as a filter condition.
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As IDFacturaRecibidaNombreBCType
            Get
                Return Me.clavePaginacionField
            End Get
            Set(ByVal value As IDFacturaRecibidaNombreBCType)
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
    GeneratedCode("System.Xml", "4.7.3056.0"), _
    DebuggerStepThrough(), _
    DesignerCategory("code"), _
    XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")> _
    Public Class LRFiltroEmitidasType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Uses IDFacturaConsulta2Type, which has only the series-number and issue-date strings.
        ''' The issuer identity is not part of this filter's IDFactura, unlike the received-invoice
        ''' filter, which uses IDFacturaConsulta1Type.
        ''' </summary>
        Private iDFacturaField As IDFacturaConsulta2Type

        ''' <summary>
        ''' Contraparte is a member of this filter but not of LRFiltroRecibidasType. Between
        ''' IDFactura and FechaPresentacion it is written in declaration order, and it is omitted
        ''' when Nothing.
        ''' </summary>
        Private contraparteField As ContraparteConsultaType

        Private fechaPresentacionField As RangoFechaPresentacionType

        ''' <summary>
        ''' A second range of the same type as FechaPresentacion. The two are written as separate
        ''' elements, and each is omitted on its own when Nothing.
        ''' </summary>
        Private fechaCuadreField As RangoFechaPresentacionType

        Private facturaModificadaField As FacturaModificadaType

        Private facturaModificadaFieldSpecified As Boolean

        Private estadoCuadreField As EstadoCuadreType

        Private estadoCuadreFieldSpecified As Boolean

        ''' <summary>
        ''' Typed IDFacturaExpedidaBCType. Received-invoice keys are a different class, so the
        ''' compiler stops a key from the other filter being assigned here.
        ''' </summary>
        Private clavePaginacionField As IDFacturaExpedidaBCType

        '''<remarks/>
        Public Property IDFactura() As IDFacturaConsulta2Type
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaConsulta2Type)
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Contraparte() As ContraparteConsultaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As ContraparteConsultaType)
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set(ByVal value As RangoFechaPresentacionType)
                Me.fechaPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaCuadre() As RangoFechaPresentacionType
            Get
                Return Me.fechaCuadreField
            End Get
            Set(ByVal value As RangoFechaPresentacionType)
                Me.fechaCuadreField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FacturaModificada() As FacturaModificadaType
            Get
                Return Me.facturaModificadaField
            End Get
            Set(ByVal value As FacturaModificadaType)
                Me.facturaModificadaField = value
            End Set
        End Property

        '''<remarks/>
        <XmlIgnore()> _
        Public Property FacturaModificadaSpecified() As Boolean
            Get
                Return Me.facturaModificadaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' This flag and EstadoCuadreSpecified act independently. One optional element can
                ' be sent while the other is held back.
                Me.facturaModificadaFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoCuadre() As EstadoCuadreType
            Get
                Return Me.estadoCuadreField
            End Get
            Set(ByVal value As EstadoCuadreType)
                Me.estadoCuadreField = value
            End Set
        End Property

        '''<remarks/>
        <XmlIgnore()> _
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Only True makes EstadoCuadre part of the output, and deserialization sets it
                ' True when the element was read.
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As IDFacturaExpedidaBCType
            Get
                Return Me.clavePaginacionField
            End Get
            Set(ByVal value As IDFacturaExpedidaBCType)
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     GeneratedCode("System.Xml", "4.7.3056.0"), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
    Public Class IDFacturaConsulta2Type

        ''' <summary>
        ''' Lives in the SuministroInformacion namespace while LRFiltroEmitidasType, which holds it,
        ''' is in ConsultaLR. By default XmlSerializer qualifies the two child elements with this
        ''' class's namespace.
        ''' </summary>
        Private numSerieFacturaEmisorField As String

        ''' <summary>
        ''' The issue date is text and is written as given, with no parsing or formatting. Nothing
        ''' omits the element.
        ''' </summary>
        Private fechaExpedicionFacturaEmisorField As String

        '''<remarks/>
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set(ByVal value As String)
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set(ByVal value As String)
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     GeneratedCode("System.Xml", "4.7.3056.0"), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")> _
    Public Class LRBajaOperacionIntracomunitariaType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' The cancellation record carries only IDFactura and RefExterna after the RegistroAlvirio
        ''' members, so no operation body is sent with it.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' Optional text: Nothing leaves RefExterna out, while an empty string still writes an
        ''' empty element.
        ''' </summary>
        Private refExternaField As String

        '''<remarks/>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     GeneratedCode("System.Xml", "4.7.3056.0"), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")> _
    Public Class LROperacionIntracomunitariaType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Submission order is IDFactura, Contraparte, then OperacionIntracomunitaria, after the
        ''' RegistroAlvirio members. Reordering these properties reorders the elements.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' Written between IDFactura and OperacionIntracomunitaria, as the type's summary
        ''' describes. Nothing omits it.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Holds the operation body, which the matching cancellation type
        ''' LRBajaOperacionIntracomunitariaType does not carry.
        ''' </summary>
        Private operacionIntracomunitariaField As OperacionIntracomunitariaType

        '''<remarks/>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property OperacionIntracomunitaria() As OperacionIntracomunitariaType
            Get
                Return Me.operacionIntracomunitariaField
            End Get
            Set(ByVal value As OperacionIntracomunitariaType)
                Me.operacionIntracomunitariaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     GeneratedCode("System.Xml", "4.7.3056.0"), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")> _
    Public Class LRBajaRegistroLROperacionesSegurosType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Identifies the record by Contraparte and ClaveOperacion alone. No invoice key or
        ''' RefExterna is part of this cancellation.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' No Specified flag goes with this member, so its presence in the XML is decided by the
        ''' value alone. A reference left as Nothing is omitted; otherwise it is written.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType

        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set(ByVal value As ClaveOperacionType)
                Me.claveOperacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     GeneratedCode("System.Xml", "4.7.3056.0"), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")> _
    Public Class LROperacionesSegurosType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Members follow declaration order after the RegistroAlvirio members: Contraparte,
        ''' ClaveOperacion, ImporteTotal, EntidadSucedida.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        Private claveOperacionField As ClaveOperacionType

        ''' <summary>
        ''' The amount is a String, so no numeric formatting is applied. Decimal separator and
        ''' precision are whatever the caller puts in the text, and the value is written unchanged.
        ''' </summary>
        Private importeTotalField As String

        ''' <summary>
        ''' Optional: Nothing leaves EntidadSucedida out of the record.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set(ByVal value As ClaveOperacionType)
                Me.claveOperacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set(ByVal value As String)
                Me.importeTotalField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     GeneratedCode("System.Xml", "4.7.3056.0"), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")> _
    Public Class LRBajaCobrosMetalicoType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Cash-receipt cancellation: Contraparte is its only member besides those from
        ''' RegistroAlvirio.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                ' Replacing Contraparte replaces the whole counterpart reference. The cancellation
                ' has no other member to match on.
                Me.contraparteField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     GeneratedCode("System.Xml", "4.7.3056.0"), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")> _
    Public Class LRCobrosMetalicoType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' LRCobrosMetalicoType and LRAgenciasViajesType declare the same three members, but they
        ''' are distinct classes written with different type names.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Amount text is passed through to the XML as it stands, with no validation here.
        ''' </summary>
        Private importeTotalField As String

        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set(ByVal value As String)
                Me.importeTotalField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     GeneratedCode("System.Xml", "4.7.3056.0"), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")> _
    Public Class LRBajaAgenciasViajesType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Travel-agency cancellation: Contraparte is its only member besides those from
        ''' RegistroAlvirio.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                ' As in LRBajaCobrosMetalicoType, Contraparte is the sole own member, so it alone
                ' identifies the record beyond RegistroAlvirio.
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     GeneratedCode("System.Xml", "4.7.3056.0"), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")> _
    Public Class LRAgenciasViajesType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Has the same layout as LRCobrosMetalicoType: Contraparte, ImporteTotal, EntidadSucedida,
        ''' written after the RegistroAlvirio members.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        Private importeTotalField As String

        ''' <summary>
        ''' A Nothing value leaves EntidadSucedida out of the XML.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set(ByVal value As String)
                Me.importeTotalField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     GeneratedCode("System.Xml", "4.7.3056.0"), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")> _
    Public Class LRBajaBienesInversionType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' The cancellation pairs IDFactura with IdentificacionBien, so an asset line is picked out
        ''' by invoice key plus asset text. RefExterna follows as optional.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' Written between IDFactura and RefExterna, as text exactly as assigned.
        ''' </summary>
        Private identificacionBienField As String

        Private refExternaField As String

        '''<remarks/>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property IdentificacionBien() As String
            Get
                Return Me.identificacionBienField
            End Get
            Set(ByVal value As String)
                Me.identificacionBienField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     GeneratedCode("System.Xml", "4.7.3056.0"), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")> _
    Public Class LRBienesInversionType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' IDFactura uses IDFacturaComunitariaType, the same key type as the intracommunity
        ''' records.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' Holds a single BienDeInversionType, not an array, so each record written from this class
        ''' carries one BienesInversion element.
        ''' </summary>
        Private bienesInversionField As BienDeInversionType

        '''<remarks/>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property BienesInversion() As BienDeInversionType
            Get
                Return Me.bienesInversionField
            End Get
            Set(ByVal value As BienDeInversionType)
                Me.bienesInversionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     GeneratedCode("System.Xml", "4.7.3056.0"), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")> _
    Public Class LRBajaRecibidasType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Keyed by IDFacturaRecibidaNombreBCType, the same type LRFiltroRecibidasType uses for
        ''' ClavePaginacion.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaNombreBCType

        Private refExternaField As String

        '''<remarks/>
        Public Property IDFactura() As IDFacturaRecibidaNombreBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaRecibidaNombreBCType)
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     GeneratedCode("System.Xml", "4.7.3056.0"), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")> _
    Public Class LRFacturasRecibidasType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' IDFactura is written before FacturaRecibida, following declaration order after the
        ''' RegistroAlvirio members.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaType

        ''' <summary>
        ''' The declared type is the exact subclass FacturaRecibidaType, so XmlSerializer writes it
        ''' without an xsi:type attribute.
        ''' </summary>
        Private facturaRecibidaField As FacturaRecibidaType

        '''<remarks/>
        Public Property IDFactura() As IDFacturaRecibidaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaRecibidaType)
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FacturaRecibida() As FacturaRecibidaType
            Get
                Return Me.facturaRecibidaField
            End Get
            Set(ByVal value As FacturaRecibidaType)
                Me.facturaRecibidaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     GeneratedCode("System.Xml", "4.7.3056.0"), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
    Public Class FacturaRecibidaType
        Inherits FacturaType

        ''' <summary>
        ''' After the FacturaType members, FacturaRecibidaType writes DesgloseFactura, Contraparte,
        ''' FechaRegContable and CuotaDeducible in that order.
        ''' </summary>
        Private desgloseFacturaField As DesgloseFacturaRecibidasType

        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' The accounting-entry date is a String and goes into the XML unchanged. Nothing omits the
        ''' element.
        ''' </summary>
        Private fechaRegContableField As String

        ''' <summary>
        ''' Amount kept as text; no arithmetic or check against ImporteTotal is made here.
        ''' </summary>
        Private cuotaDeducibleField As String

        '''<remarks/>
        Public Property DesgloseFactura() As DesgloseFacturaRecibidasType
            Get
                Return Me.desgloseFacturaField
            End Get
            Set(ByVal value As DesgloseFacturaRecibidasType)
                Me.desgloseFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaRegContable() As String
            Get
                Return Me.fechaRegContableField
            End Get
            Set(ByVal value As String)
                Me.fechaRegContableField = value
            End Set
        End Property

        '''<remarks/>
        Public Property CuotaDeducible() As String
            Get
                Return Me.cuotaDeducibleField
            End Get
            Set(ByVal value As String)
                Me.cuotaDeducibleField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <Serializable(), _
     XmlInclude(GetType(FacturaRecibidaType)), _
     XmlInclude(GetType(FacturaExpedidaType)), _
     GeneratedCode("System.Xml", "4.7.3056.0"), _
     DebuggerStepThrough(), _
     DesignerCategory("code"), _
     XmlType([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
    Public Class FacturaType

        ''' <summary>
        ''' XmlInclude registers FacturaRecibidaType and FacturaExpedidaType. A member declared as
        ''' FacturaType can then hold either subclass, and the serializer marks it with xsi:type;
        ''' without the registration, writing a subclass instance throws. Base members are written
        ''' before subclass members.
        ''' </summary>
        Private tipoFacturaField As ClaveTipoFacturaType

        Private tipoRectificativaField As ClaveTipoRectificativaType

        ''' <summary>
        ''' While False, TipoRectificativa is not written. Set it True whenever TipoRectificativa is
        ''' assigned.
        ''' </summary>
        Private tipoRectificativaFieldSpecified As Boolean

        ''' <summary>
        ''' Written as a wrapper FacturasAgrupadas element with one IDFacturaAgrupada child per
        ''' entry. Nothing omits the wrapper, an empty array writes an empty wrapper, and
        ''' IsNullable:=False stops null entries being written as nil elements.
        ''' </summary>
        Private facturasAgrupadasField() As IDFacturaARType

        ''' <summary>
        ''' Same array mapping as FacturasAgrupadas, with IDFacturaRectificada items. The setter
        ''' keeps the array reference, so changing its elements after assignment changes the output.
        ''' </summary>
        Private facturasRectificadasField() As IDFacturaARType

        Private importeRectificacionField As DesgloseRectificacionType

        Private fechaOperacionField As String

        ''' <summary>
        ''' The main key has no Specified flag, so whether it is written depends only on its value.
        ''' Adicional1 and Adicional2 each have their own flag.
        ''' </summary>
        Private claveRegimenEspecialOTrascendenciaField As IdOperacionesTrascendenciaTributariaType

        Private claveRegimenEspecialOTrascendenciaAdicional1Field As IdOperacionesTrascendenciaTributariaType

        ''' <summary>
        ''' Adicional1 is emitted only while this is True. It does not depend on the Adicional2
        ''' flag, so either can be sent without the other.
        ''' </summary>
        Private claveRegimenEspecialOTrascendenciaAdicional1FieldSpecified As Boolean

        Private claveRegimenEspecialOTrascendenciaAdicional2Field As IdOperacionesTrascendenciaTributariaType

        Private claveRegimenEspecialOTrascendenciaAdicional2FieldSpecified As Boolean

        Private numRegistroAcuerdoFacturacionField As String

        Private importeTotalField As String

        Private baseImponibleACosteField As String

        Private descripcionOperacionField As String

        Private refExternaField As String

        ''' <summary>
        ''' The XmlElement attribute on the property gives the element a name with dots, which a VB
        ''' identifier cannot contain. Renaming the property does not change the XML name.
        ''' </summary>
        Private facturaSimplificadaArticulos72_73Field As SimplificadaCualificadaType

        ''' <summary>
        ''' Without True here, FacturaSimplificadaArticulos72_73 is skipped on output.
        ''' </summary>
        Private facturaSimplificadaArticulos72_73FieldSpecified As Boolean

        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        Private regPrevioGGEEoREDEMEoCompetenciaField As RegPrevioGGEEoREDEMEoCompetenciaType

        ''' <summary>
        ''' Gates RegPrevioGGEEoREDEMEoCompetencia the same way, and reading sets it True when the
        ''' element appears.
        ''' </summary>
        Private regPrevioGGEEoREDEMEoCompetenciaFieldSpecified As Boolean

        Private macrodatoField As MacrodatoType

        ''' <summary>
        ''' MacrodatoSpecified decides whether Macrodato is written. Assigning Macrodato leaves this
        ''' flag unchanged.
        ''' </summary>
        Private macrodatoFieldSpecified As Boolean

        '''<remarks/>
        Public Property TipoFactura() As ClaveTipoFacturaType
            Get
                Return Me.tipoFacturaField
            End Get
            Set(ByVal value As ClaveTipoFacturaType)
                Me.tipoFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property TipoRectificativa() As ClaveTipoRectificativaType
            Get
                Return Me.tipoRectificativaField
            End Get
            Set(ByVal value As ClaveTipoRectificativaType)
                Me.tipoRectificativaField = value
            End Set
        End Property

        '''<remarks/>
        <XmlIgnore()> _
        Public Property TipoRectificativaSpecified() As Boolean
            Get
                Return Me.tipoRectificativaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.tipoRectificativaFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        <XmlArrayItem("IDFacturaAgrupada", IsNullable:=False)> _
        Public Property FacturasAgrupadas() As IDFacturaARType()
            Get
                Return Me.facturasAgrupadasField
            End Get
            Set(ByVal value() As IDFacturaARType)
                ' The array is stored by reference, not copied. Code that fills it after
                ' assignment still affects what is serialized.
                Me.facturasAgrupadasField = value
            End Set
        End Property

        '''<remarks/>
        <XmlArrayItem("IDFacturaRectificada", IsNullable:=False)> _
        Public Property FacturasRectificadas() As IDFacturaARType()
            Get
                Return Me.facturasRectificadasField
            End Get
            Set(ByVal value() As IDFacturaARType)
                Me.facturasRectificadasField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ImporteRectificacion() As DesgloseRectificacionType
            Get
                Return Me.importeRectificacionField
            End Get
            Set(ByVal value As DesgloseRectificacionType)
                Me.importeRectificacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaOperacion() As String
            Get
                Return Me.fechaOperacionField
            End Get
            Set(ByVal value As String)
                Me.fechaOperacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClaveRegimenEspecialOTrascendencia() As IdOperacionesTrascendenciaTributariaType
            Get
                Return Me.claveRegimenEspecialOTrascendenciaField
            End Get
            Set(ByVal value As IdOperacionesTrascendenciaTributariaType)
                Me.claveRegimenEspecialOTrascendenciaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClaveRegimenEspecialOTrascendenciaAdicional1() As IdOperacionesTrascendenciaTributariaType
            Get
                Return Me.claveRegimenEspecialOTrascendenciaAdicional1Field
            End Get
            Set(ByVal value As IdOperacionesTrascendenciaTributariaType)
                Me.claveRegimenEspecialOTrascendenciaAdicional1Field = value
            End Set
        End Property

        '''<remarks/>
        <XmlIgnore()> _
        Public Property ClaveRegimenEspecialOTrascendenciaAdicional1Specified() As Boolean
            Get
                Return Me.claveRegimenEspecialOTrascendenciaAdicional1FieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.claveRegimenEspecialOTrascendenciaAdicional1FieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClaveRegimenEspecialOTrascendenciaAdicional2() As IdOperacionesTrascendenciaTributariaType
            Get
                Return Me.claveRegimenEspecialOTrascendenciaAdicional2Field
            End Get
            Set(ByVal value As IdOperacionesTrascendenciaTributariaType)
                Me.claveRegimenEspecialOTrascendenciaAdicional2Field = value
            End Set
        End Property

        '''<remarks/>
        <XmlIgnore()> _
        Public Property ClaveRegimenEspecialOTrascendenciaAdicional2Specified() As Boolean
            Get
                Return Me.claveRegimenEspecialOTrascendenciaAdicional2FieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.claveRegimenEspecialOTrascendenciaAdicional2FieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property NumRegistroAcuerdoFacturacion() As String
            Get
                Return Me.numRegistroAcuerdoFacturacionField
            End Get
            Set(ByVal value As String)
                Me.numRegistroAcuerdoFacturacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set(ByVal value As String)
                Me.importeTotalField = value
            End Set
        End Property

        '''<remarks/>
        Public Property BaseImponibleACoste() As String
            Get
                Return Me.baseImponibleACosteField
            End Get
            Set(ByVal value As String)
                Me.baseImponibleACosteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DescripcionOperacion() As String
            Get
                Return Me.descripcionOperacionField
            End Get
            Set(ByVal value As String)
                Me.descripcionOperacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = value
            End Set
        End Property

        '''<remarks/>
        <XmlElement("FacturaSimplificadaArticulos7.2_7.3")> _
        Public Property FacturaSimplificadaArticulos72_73() As SimplificadaCualificadaType
            Get
                Return Me.facturaSimplificadaArticulos72_73Field
            End Get
            Set(ByVal value As SimplificadaCualificadaType)
                ' The XML element name comes from the attribute above, not from this property's
                ' name.
                Me.facturaSimplificadaArticulos72_73Field = value
            End Set
        End Property

        '''<remarks/>
        <XmlIgnore()> _
        Public Property FacturaSimplificadaArticulos72_73Specified() As Boolean
            Get
                Return Me.facturaSimplificadaArticulos72_73FieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.facturaSimplificadaArticulos72_73FieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RegPrevioGGEEoREDEMEoCompetencia() As RegPrevioGGEEoREDEMEoCompetenciaType
            Get
                Return Me.regPrevioGGEEoREDEMEoCompetenciaField
            End Get
            Set(ByVal value As RegPrevioGGEEoREDEMEoCompetenciaType)
                Me.regPrevioGGEEoREDEMEoCompetenciaField = value
            End Set
        End Property

        '''<remarks/>
        <XmlIgnore()> _
        Public Property RegPrevioGGEEoREDEMEoCompetenciaSpecified() As Boolean
            Get
                Return Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property Macrodato() As MacrodatoType
            Get
                Return Me.macrodatoField
            End Get
            Set(ByVal value As MacrodatoType)
                Me.macrodatoField = value
            End Set
        End Property

        '''<remarks/>
        <XmlIgnore()> _
        Public Property MacrodatoSpecified() As Boolean
            Get
                Return Me.macrodatoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Setting True without assigning Macrodato writes the field's default value.
                Me.macrodatoFieldSpecified = value
            End Set
        End Property
    End Class

End Namespace
