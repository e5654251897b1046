' XSD types of this web reference that only a sibling reference held, with this agency's XML namespace.
Imports System.ComponentModel
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServiceFactEmitidas

    ''' <summary>
    ''' Header with three child elements. Because XmlType gives this class its own namespace, the
    ''' serializer qualifies IDVersionAlvirio, Titular and TipoComunicacion with that namespace,
    ''' whatever the namespace of the element that holds the header. Editing the attribute changes
    ''' the namespace of every child element at once.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Public Class CabeceraAlvirio
        
        ''' <summary>
        ''' Backing field for IDVersionAlvirio. The serializer works through the public property,
        ''' not this field. Renaming the field leaves the XML unchanged, but renaming the property
        ''' renames the element.
        ''' </summary>
        Private iDVersionAlvirioField As VersionAlvirioType
        
        ''' <summary>
        ''' Typed PersonaFisicaJuridicaESType. The query header further down uses the
        ''' PersonaFisicaJuridicaUnicaESType variant instead, so the two headers cannot share a
        ''' holder object.
        ''' </summary>
        Private titularField As PersonaFisicaJuridicaESType
        
        ''' <summary>
        ''' Has no Specified companion, unlike EstadoCuadre and RegPrevioGGEEoREDEMEoCompetencia
        ''' below. Whether this element appears depends only on the value stored here: for a
        ''' reference type, Nothing leaves it out.
        ''' </summary>
        Private tipoComunicacionField As ClaveTipoComunicacionType
        
        ''' <summary>
        ''' Each property name becomes an element name as written. This one is emitted as
        ''' &lt;IDVersionAlvirio&gt; inside the header element.
        ''' </summary>
        Public Property IDVersionAlvirio() As VersionAlvirioType
            Get
                Return Me.iDVersionAlvirioField
            End Get
            Set
                Me.iDVersionAlvirioField = value
            End Set
        End Property
        
        Public Property Titular() As PersonaFisicaJuridicaESType
            Get
                Return Me.titularField
            End Get
            Set
                Me.titularField = value
            End Set
        End Property
        
        Public Property TipoComunicacion() As ClaveTipoComunicacionType
            Get
                Return Me.tipoComunicacionField
            End Get
            Set
                Me.tipoComunicacionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Header for client queries, with two elements. Compared with CabeceraAlvirio it has no
    ''' TipoComunicacion, and its holder is typed PersonaFisicaJuridicaUnicaESType.
    ''' ConsultaInformacionCliente embeds it as Cabecera, so every query and response class derived
    ''' from that base carries this header.
    ''' </summary>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Public Class CabeceraConsultaAlvirioCliente

        Private iDVersionAlvirioField As VersionAlvirioType

        ''' <summary>
        ''' Backing field for TitularLRFE. It holds the single Spanish-identified person or entity
        ''' whose records the query is about.
        ''' </summary>
        Private titularLRFEField As PersonaFisicaJuridicaUnicaESType

        Public Property IDVersionAlvirio() As VersionAlvirioType
            Get
                Return Me.iDVersionAlvirioField
            End Get
            Set
                Me.iDVersionAlvirioField = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized as &lt;TitularLRFE&gt; in this class's namespace, after IDVersionAlvirio.
        ''' Reordering the property declarations changes the order of the elements.
        ''' </summary>
        Public Property TitularLRFE() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.titularLRFEField
            End Get
            Set
                Me.titularLRFEField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Common base for both the query and the response classes below. The XmlInclude list names
    ''' every derived type, so a serializer built for this base can write and read a subclass
    ''' instance by emitting xsi:type with the subclass's XML type name. A new subclass must be
    ''' added here, or serializing it through a member typed as this base throws
    ''' InvalidOperationException.
    ''' </summary>
    <System.SerializableAttribute()>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasAgrupadasClienteType))>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFactInformadasAgrupadasClienteType))>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasClienteType))>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFactInformadasClienteType))>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaLRFactInformadasAgrupadasClienteType))>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaLRFactInformadasClienteType))>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Public Class ConsultaInformacionCliente

        ''' <summary>
        ''' The one field every derived query and response inherits. Nothing here means no Cabecera
        ''' element is written.
        ''' </summary>
        Private cabeceraField As CabeceraConsultaAlvirioCliente

        ''' <summary>
        ''' Base-class members are serialized before derived ones, so Cabecera is always the first
        ''' element. For example, a ConsultaLRFactInformadasClienteType writes Cabecera and then
        ''' FiltroConsulta. A response of the same family writes Cabecera and then its result
        ''' elements.
        ''' </summary>
        Public Property Cabecera() As CabeceraConsultaAlvirioCliente
            Get
                Return Me.cabeceraField
            End Get
            Set
                Me.cabeceraField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Query for grouped client invoice information. Its XmlType namespace differs from the
    ''' namespace on ConsultaInformacionCliente, so one instance produces children in two
    ''' namespaces. The inherited Cabecera keeps the base namespace, while FiltroConsulta takes the
    ''' namespace declared here.
    ''' </summary>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>
    Public Class ConsultaLRFactInformadasAgrupadasClienteType
        Inherits ConsultaInformacionCliente

        ''' <summary>
        ''' Backing field for the grouped filter. Its type differs from the filter of the
        ''' non-grouped query, so the two query classes cannot swap filters.
        ''' </summary>
        Private filtroConsultaField As LRFiltroFactInformadasAgrupadasClienteType

        ''' <summary>
        ''' Written after Cabecera, in this class's namespace. Nothing leaves the query with only a
        ''' header.
        ''' </summary>
        Public Property FiltroConsulta() As LRFiltroFactInformadasAgrupadasClienteType
            Get
                Return Me.filtroConsultaField
            End Get
            Set
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Non-grouped counterpart of the query above, with the same layout. Its filter is
    ''' LRFiltroFactInformadasClienteType, defined further down. The matching response shape is
    ''' RespuestaConsultaLRFactInformadasClienteType.
    ''' </summary>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>
    Public Class ConsultaLRFactInformadasClienteType
        Inherits ConsultaInformacionCliente

        ''' <summary>
        ''' Backing field for the non-grouped filter. It carries client, series number, dates,
        ''' reconciliation state and paging key.
        ''' </summary>
        Private filtroConsultaField As LRFiltroFactInformadasClienteType

        ''' <summary>
        ''' Serialized after the inherited Cabecera. Members of the filter's own base class,
        ''' RegistroAlvirioImputacion, come before its own members.
        ''' </summary>
        Public Property FiltroConsulta() As LRFiltroFactInformadasClienteType
            Get
                Return Me.filtroConsultaField
            End Get
            Set
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Partial Public Class DatosPagoCobroType
        
        ''' <summary>
        ''' Payment or collection details shared by RegistroRespuestaConsultaCobrosType and
        ''' RegistroRespuestaConsultaPagosType, so a change here affects both record kinds. Fecha is
        ''' plain text: the serializer neither parses nor formats it, and the caller decides the
        ''' date format that goes on the wire.
        ''' </summary>
        Private fechaField As String
        
        ''' <summary>
        ''' The amount is also text. Any number-to-text conversion is the caller's job and is
        ''' written verbatim: 1234.5 converted with a culture that uses a comma separator becomes
        ''' "1234,5" in the XML, whereas CultureInfo.InvariantCulture yields "1234.5".
        ''' </summary>
        Private importeField As String
        
        ''' <summary>
        ''' Backing field for Medio, the means of payment. It is typed MedioPagoType, not text like
        ''' the other three fields.
        ''' </summary>
        Private medioField As MedioPagoType
        
        ''' <summary>
        ''' The underscores are part of the element name: the property is emitted as
        ''' &lt;Cuenta_O_Medio&gt;, so it cannot be renamed without changing the XML.
        ''' </summary>
        Private cuenta_O_MedioField As String
        
        Public Property Fecha() As String
            Get
                Return Me.fechaField
            End Get
            Set
                Me.fechaField = value
            End Set
        End Property
        
        Public Property Importe() As String
            Get
                Return Me.importeField
            End Get
            Set
                Me.importeField = value
            End Set
        End Property
        
        Public Property Medio() As MedioPagoType
            Get
                Return Me.medioField
            End Get
            Set
                Me.medioField = value
            End Set
        End Property
        
        Public Property Cuenta_O_Medio() As String
            Get
                Return Me.cuenta_O_MedioField
            End Get
            Set
                Me.cuenta_O_MedioField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Partial Public Class DatosPresentacion2Type
        
        ''' <summary>
        ''' Submission details used by every RegistroRespuestaConsulta* record in this namespace, so
        ''' altering this class changes all of them. The presenter identifier is kept as text,
        ''' exactly as received.
        ''' </summary>
        Private nIFPresentadorField As String
        
        ''' <summary>
        ''' The timestamp stays a String rather than DateTime, so whatever text the service returns
        ''' reaches callers unchanged and never fails to parse during deserialization.
        ''' </summary>
        Private timestampPresentacionField As String
        
        ''' <summary>
        ''' Backing field for CSV, another text value passed through without interpretation.
        ''' </summary>
        Private cSVField As String
        
        Public Property NIFPresentador() As String
            Get
                Return Me.nIFPresentadorField
            End Get
            Set
                Me.nIFPresentadorField = value
            End Set
        End Property
        
        Public Property TimestampPresentacion() As String
            Get
                Return Me.timestampPresentacionField
            End Get
            Set
                Me.timestampPresentacionField = value
            End Set
        End Property
        
        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set
                Me.cSVField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Partial Public Class EstadoFactura2Type
        
        ''' <summary>
        ''' State block reused as the Estado* element of several response records: agencies, cash
        ''' collections, insurance operations and intra-community operations. The last-modification
        ''' timestamp is kept as unparsed text.
        ''' </summary>
        Private timestampUltimaModificacionField As String
        
        ''' <summary>
        ''' Typed EstadoRegistroALVIRIOType1, as named. It is not text like the surrounding fields.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroALVIRIOType1
        
        ''' <summary>
        ''' Backing field for the error code. It is a String even though the element is declared as
        ''' an integer below.
        ''' </summary>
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
        
        Public Property EstadoRegistro() As EstadoRegistroALVIRIOType1
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataType marks the element's schema type as integer, while the .NET value stays a
        ''' String. Code that needs a number must parse it itself. Integer.TryParse avoids an
        ''' exception when the element is absent and the property is Nothing.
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
        ''' Error text accompanying CodigoErrorRegistro, kept as received.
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

    ''' <summary>
    ''' Invoice identifier used by RegistroRespuestaConsultaDetOperIntracomunitariasType. Its issuer
    ''' is the nested anonymous type below, which can carry either a NIF or another kind of
    ''' identifier. IDFacturaExpedidaType can carry only a NIF.
    ''' </summary>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
    Public Class IDFacturaComunitariaType

        ''' <summary>
        ''' Backing field for the issuer block. Its type is specific to this class and cannot be
        ''' shared with IDFacturaExpedidaType.
        ''' </summary>
        Private iDEmisorFacturaField As IDFacturaComunitariaTypeIDEmisorFactura

        ''' <summary>
        ''' Series and number as text. Written after IDEmisorFactura because of declaration order.
        ''' </summary>
        Private numSerieFacturaEmisorField As String

        ''' <summary>
        ''' Issue date as text. No date conversion happens on either read or write.
        ''' </summary>
        Private fechaExpedicionFacturaEmisorField As String

        ''' <summary>
        ''' Emitted as &lt;IDEmisorFactura&gt;. Its children follow the rules of the anonymous type
        ''' below.
        ''' </summary>
        Public Property IDEmisorFactura() As IDFacturaComunitariaTypeIDEmisorFactura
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
    ''' AnonymousType makes this the inline type of the IDEmisorFactura element rather than a named
    ''' schema type. The serializer never writes xsi:type for it, and it cannot be substituted for a
    ''' named type elsewhere.
    ''' </summary>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
    Public Class IDFacturaComunitariaTypeIDEmisorFactura

        ''' <summary>
        ''' Backing field for NombreRazon, the issuer's name, written before the identifier choice.
        ''' </summary>
        Private nombreRazonField As String

        ''' <summary>
        ''' Declared as Object because it holds one of two unrelated types. Callers must test its
        ''' runtime type before using it.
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

        ''' <summary>
        ''' The two XmlElement attributes map a choice by runtime type. Assigning a String writes
        ''' &lt;NIF&gt;text&lt;/NIF&gt;, and assigning an IDOtroType writes &lt;IDOtro&gt; with its
        ''' children. Any other type makes serialization throw. Nothing writes neither element. On
        ''' reading, the element name decides which type ends up here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)), _
         System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))> _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaExpedidaType
        
        ''' <summary>
        ''' Identifier of an issued invoice, used by LRfacturasEmitidasType.IDFactura. The class is
        ''' Partial, so members can be added in another declaration of the same class without
        ''' touching this one.
        ''' </summary>
        Private iDEmisorFacturaField As IDFacturaExpedidaTypeIDEmisorFactura
        
        ''' <summary>
        ''' Series and number of the invoice, as text.
        ''' </summary>
        Private numSerieFacturaEmisorField As String
        
        ''' <summary>
        ''' A second series-number element held alongside NumSerieFacturaEmisor. It is written after
        ''' it and left out when Nothing.
        ''' </summary>
        Private numSerieFacturaEmisorResumenFinField As String
        
        ''' <summary>
        ''' Issue date as text. The caller chooses its exact format.
        ''' </summary>
        Private fechaExpedicionFacturaEmisorField As String
        
        ''' <summary>
        ''' Emitted first, as &lt;IDEmisorFactura&gt;, using the anonymous issuer type below.
        ''' </summary>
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaExpedidaTypeIDEmisorFactura
        
        ''' <summary>
        ''' Anonymous issuer block with a single NIF element. Unlike the intra-community issuer
        ''' above, it has no choice property, so it cannot carry an IDOtro identifier.
        ''' </summary>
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
    ''' Filter for ConsultaLRFactInformadasClienteType. Members of its base,
    ''' RegistroAlvirioImputacion, serialize first. It has no XmlType attribute, so its XML type
    ''' name is the class name and its namespace follows the serializer's defaults rather than the
    ''' namespaces declared on its neighbours.
    ''' </summary>
    Public Class LRFiltroFactInformadasClienteType
        Inherits RegistroAlvirioImputacion

        ''' <summary>
        ''' Backing field for the client filter, typed PersonaFisicaJuridicaUnicaESType like the
        ''' query header's holder.
        ''' </summary>
        Private clienteField As PersonaFisicaJuridicaUnicaESType

        ''' <summary>
        ''' Optional series-number filter as text. Nothing omits it.
        ''' </summary>
        Private numSerieFacturaEmisorField As String

        ''' <summary>
        ''' Backing field for the reconciliation-state filter. Its companion Boolean decides whether
        ''' the value is written at all.
        ''' </summary>
        Private estadoCuadreField As EstadoCuadreImputacionType

        ''' <summary>
        ''' Companion flag read by the serializer through EstadoCuadreSpecified. It is False on a
        ''' new instance, so EstadoCuadre stays out of the XML until a caller sets the flag.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean

        ''' <summary>
        ''' Issue-date range filter typed RangoFechaType. It is written before FechaOperacion.
        ''' </summary>
        Private fechaExpedicionField As RangoFechaType

        ''' <summary>
        ''' Operation-date range filter. It is independent of FechaExpedicion, and both may be sent
        ''' together.
        ''' </summary>
        Private fechaOperacionField As RangoFechaType

        ''' <summary>
        ''' Paging key for this filter. The matching response class,
        ''' RespuestaConsultaLRFacturasClienteType, carries an IndicadorPaginacion element.
        ''' </summary>
        Private clavePaginacionField As ClavePaginacionClienteType

        Public Property Cliente() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.clienteField
            End Get
            Set
                Me.clienteField = value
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

        ''' <summary>
        ''' Written only when EstadoCuadreSpecified is True. Assigning a value here without setting
        ''' that flag has no effect on the XML.
        ''' </summary>
        Public Property EstadoCuadre() As EstadoCuadreImputacionType
            Get
                Return Me.estadoCuadreField
            End Get
            Set
                Me.estadoCuadreField = value
            End Set
        End Property

        ''' <summary>
        ''' The Specified naming pattern means the serializer omits EstadoCuadre when this is False
        ''' and writes it when True. While reading, the flag is set to True only if the element was
        ''' present. XmlIgnore keeps the flag itself out of the XML. For example, a filter with only
        ''' Cliente set yields no EstadoCuadre element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property

        Public Property FechaExpedicion() As RangoFechaType
            Get
                Return Me.fechaExpedicionField
            End Get
            Set
                Me.fechaExpedicionField = value
            End Set
        End Property

        Public Property FechaOperacion() As RangoFechaType
            Get
                Return Me.fechaOperacionField
            End Get
            Set
                Me.fechaOperacionField = value
            End Set
        End Property

        Public Property ClavePaginacion() As ClavePaginacionClienteType
            Get
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

''' <summary>
''' One issued-invoice entry in SuministroLRFacturasEmitidas.RegistroLRFacturasEmitidas. Members of
''' its base, RegistroAlvirio, serialize first, then IDFactura, then FacturaExpedida, all in this
''' class's namespace.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
Public Class LRfacturasEmitidasType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Backing field for the invoice identifier block: issuer NIF, series numbers and issue date.
    ''' </summary>
    Private iDFacturaField As IDFacturaExpedidaType
    
    ''' <summary>
    ''' Backing field for the issued-invoice contents, typed FacturaExpedidaType.
    ''' </summary>
    Private facturaExpedidaField As FacturaExpedidaType
    
    ''' <summary>
    ''' Emitted as &lt;IDFactura&gt; before FacturaExpedida, following declaration order.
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
    ''' Emitted as &lt;FacturaExpedida&gt; after IDFactura. Nothing leaves the entry with only its
    ''' identifier.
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
    Partial Public Class OperacionIntracomunitariaType
        
        ''' <summary>
        ''' Details of an intra-community operation, reached through
        ''' RespuestaDetOperIntracomunitariaType.DetOperIntracomunitarias. Most fields are free text
        ''' passed through unchanged. Only RegPrevioGGEEoREDEMEoCompetencia has a Specified switch.
        ''' TipoOperacion and ClaveDeclarado use types nested under this class's name.
        ''' </summary>
        Private tipoOperacionField As OperacionIntracomunitariaTypeTipoOperacion
        
        ''' <summary>
        ''' Backing field for ClaveDeclarado, written right after TipoOperacion.
        ''' </summary>
        Private claveDeclaradoField As OperacionIntracomunitariaTypeClaveDeclarado
        
        ''' <summary>
        ''' Member-state field typed CountryMiembroType, not free text.
        ''' </summary>
        Private estadoMiembroField As CountryMiembroType
        
        ''' <summary>
        ''' Operation term as text, written without formatting.
        ''' </summary>
        Private plazoOperacionField As String
        
        ''' <summary>
        ''' Description of the goods as text.
        ''' </summary>
        Private descripcionBienesField As String
        
        ''' <summary>
        ''' Operator address as text.
        ''' </summary>
        Private direccionOperadorField As String
        
        ''' <summary>
        ''' Invoices-or-documentation indicator kept as text.
        ''' </summary>
        Private facturasODocumentacionField As String
        
        ''' <summary>
        ''' External reference as text. Nothing omits the element.
        ''' </summary>
        Private refExternaField As String
        
        ''' <summary>
        ''' Billing-agreement registration number as text.
        ''' </summary>
        Private numRegistroAcuerdoFacturacionField As String
        
        ''' <summary>
        ''' Succeeded entity, typed PersonaFisicaJuridicaUnicaESType, like the other EntidadSucedida
        ''' fields in this file.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
        
        ''' <summary>
        ''' Backing field whose value reaches the XML only while the companion flag below is True.
        ''' </summary>
        Private regPrevioGGEEoREDEMEoCompetenciaField As RegPrevioGGEEoREDEMEoCompetenciaType
        
        ''' <summary>
        ''' Defaults to False, so the element is left out until a caller sets
        ''' RegPrevioGGEEoREDEMEoCompetenciaSpecified.
        ''' </summary>
        Private regPrevioGGEEoREDEMEoCompetenciaFieldSpecified As Boolean
        
        Public Property TipoOperacion() As OperacionIntracomunitariaTypeTipoOperacion
            Get
                Return Me.tipoOperacionField
            End Get
            Set
                Me.tipoOperacionField = value
            End Set
        End Property
        
        Public Property ClaveDeclarado() As OperacionIntracomunitariaTypeClaveDeclarado
            Get
                Return Me.claveDeclaradoField
            End Get
            Set
                Me.claveDeclaradoField = value
            End Set
        End Property
        
        Public Property EstadoMiembro() As CountryMiembroType
            Get
                Return Me.estadoMiembroField
            End Get
            Set
                Me.estadoMiembroField = value
            End Set
        End Property
        
        Public Property PlazoOperacion() As String
            Get
                Return Me.plazoOperacionField
            End Get
            Set
                Me.plazoOperacionField = value
            End Set
        End Property
        
        Public Property DescripcionBienes() As String
            Get
                Return Me.descripcionBienesField
            End Get
            Set
                Me.descripcionBienesField = value
            End Set
        End Property
        
        Public Property DireccionOperador() As String
            Get
                Return Me.direccionOperadorField
            End Get
            Set
                Me.direccionOperadorField = value
            End Set
        End Property
        
        Public Property FacturasODocumentacion() As String
            Get
                Return Me.facturasODocumentacionField
            End Get
            Set
                Me.facturasODocumentacionField = value
            End Set
        End Property
        
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set
                Me.refExternaField = value
            End Set
        End Property
        
        Public Property NumRegistroAcuerdoFacturacion() As String
            Get
                Return Me.numRegistroAcuerdoFacturacionField
            End Get
            Set
                Me.numRegistroAcuerdoFacturacionField = value
            End Set
        End Property
        
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set
                Me.entidadSucedidaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Emitted last among the real elements, and only when
        ''' RegPrevioGGEEoREDEMEoCompetenciaSpecified is True.
        ''' </summary>
        Public Property RegPrevioGGEEoREDEMEoCompetencia() As RegPrevioGGEEoREDEMEoCompetenciaType
            Get
                Return Me.regPrevioGGEEoREDEMEoCompetenciaField
            End Get
            Set
                Me.regPrevioGGEEoREDEMEoCompetenciaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Omission switch for the property above. On deserialization it becomes True only when the
        ''' element was present. XmlIgnore stops it being written as an element of its own.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RegPrevioGGEEoREDEMEoCompetenciaSpecified() As Boolean
            Get
                Return Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified
            End Get
            Set
                Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaAgenciasViajesType
        
        ''' <summary>
        ''' Travel-agency response record. It holds a data block, the shared presentation block and
        ''' a state block, in that order. Its data block is typed RespuestaCobrosMetalicoType, the
        ''' same type used by the cash-collection record, so both records share that shape.
        ''' </summary>
        Private datosAgenciasViajesField As RespuestaCobrosMetalicoType
        
        ''' <summary>
        ''' Presentation details: presenter, timestamp and CSV.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type
        
        ''' <summary>
        ''' State of the record, reusing EstadoFactura2Type with its timestamp, state and error
        ''' fields.
        ''' </summary>
        Private estadoAgenciasViajesField As EstadoFactura2Type
        
        Public Property DatosAgenciasViajes() As RespuestaCobrosMetalicoType
            Get
                Return Me.datosAgenciasViajesField
            End Get
            Set
                Me.datosAgenciasViajesField = value
            End Set
        End Property
        
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
        
        Public Property EstadoAgenciasViajes() As EstadoFactura2Type
            Get
                Return Me.estadoAgenciasViajesField
            End Get
            Set
                Me.estadoAgenciasViajesField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaCobrosMetalicoType
        
        ''' <summary>
        ''' Cash-collection response record, with the same three-part layout as the travel-agency
        ''' record but different element names.
        ''' </summary>
        Private datosCobroMetalicoField As RespuestaCobrosMetalicoType
        
        ''' <summary>
        ''' Shared presentation block, identical in type to the other records' blocks.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type
        
        ''' <summary>
        ''' State block, written last because of declaration order.
        ''' </summary>
        Private estadoCobroMetalicoField As EstadoFactura2Type
        
        Public Property DatosCobroMetalico() As RespuestaCobrosMetalicoType
            Get
                Return Me.datosCobroMetalicoField
            End Get
            Set
                Me.datosCobroMetalicoField = value
            End Set
        End Property
        
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
        
        Public Property EstadoCobroMetalico() As EstadoFactura2Type
            Get
                Return Me.estadoCobroMetalicoField
            End Get
            Set
                Me.estadoCobroMetalicoField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaCobrosType
        
        ''' <summary>
        ''' Collection response record with only data and presentation elements. Unlike the
        ''' cash-collection and agency records, it has no state element.
        ''' </summary>
        Private datosCobroField As DatosPagoCobroType
        
        ''' <summary>
        ''' Presentation block written after DatosCobro.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type
        
        Public Property DatosCobro() As DatosPagoCobroType
            Get
                Return Me.datosCobroField
            End Get
            Set
                Me.datosCobroField = value
            End Set
        End Property
        
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaDetOperIntracomunitariasType
        
        ''' <summary>
        ''' Intra-community operation response record. It adds an invoice identifier ahead of the
        ''' data, presentation and state blocks.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType
        
        ''' <summary>
        ''' Backing field for the counterpart plus operation details block.
        ''' </summary>
        Private datosDetOperIntracomunitariasField As RespuestaDetOperIntracomunitariaType
        
        ''' <summary>
        ''' Shared presentation block.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type
        
        ''' <summary>
        ''' Invoice state block, written last.
        ''' </summary>
        Private estadoFacturaField As EstadoFactura2Type
        
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property
        
        Public Property DatosDetOperIntracomunitarias() As RespuestaDetOperIntracomunitariaType
            Get
                Return Me.datosDetOperIntracomunitariasField
            End Get
            Set
                Me.datosDetOperIntracomunitariasField = value
            End Set
        End Property
        
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
        
        Public Property EstadoFactura() As EstadoFactura2Type
            Get
                Return Me.estadoFacturaField
            End Get
            Set
                Me.estadoFacturaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One row of the grouped client query result. It has no Partial modifier and no XmlInclude, so
    ''' it is used only as a concrete element type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Public Class RegistroRespuestaConsultaFactInformadasAgrupadasClienteType
        
        ''' <summary>
        ''' Backing field for the client this row groups invoices under.
        ''' </summary>
        Private clienteField As PersonaFisicaJuridicaUnicaESType
        
        ''' <summary>
        ''' Invoice count as text. Callers must parse it to do arithmetic, since the property never
        ''' yields a number.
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaInmueblesAdicionalesType
        
        ''' <summary>
        ''' Additional-property response record, with data and presentation only and no state
        ''' element.
        ''' </summary>
        Private datosInmueblesAdicionalesField As DatosInmuebleType
        
        ''' <summary>
        ''' Shared presentation block written after the property data.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type
        
        Public Property DatosInmueblesAdicionales() As DatosInmuebleType
            Get
                Return Me.datosInmueblesAdicionalesField
            End Get
            Set
                Me.datosInmueblesAdicionalesField = value
            End Set
        End Property
        
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaOperacionesSegurosType
        
        ''' <summary>
        ''' Insurance-operation response record. Its data block is RespuestaOperacionesSegurosType1,
        ''' not the RespuestaOperacionesSegurosType that RespuestaLROperacionesSegurosType uses for
        ''' its lines.
        ''' </summary>
        Private datosOperacionesSegurosField As RespuestaOperacionesSegurosType1
        
        ''' <summary>
        ''' Shared presentation block.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type
        
        ''' <summary>
        ''' State block, written last.
        ''' </summary>
        Private estadoOperacionesSegurosField As EstadoFactura2Type
        
        Public Property DatosOperacionesSeguros() As RespuestaOperacionesSegurosType1
            Get
                Return Me.datosOperacionesSegurosField
            End Get
            Set
                Me.datosOperacionesSegurosField = value
            End Set
        End Property
        
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
        
        Public Property EstadoOperacionesSeguros() As EstadoFactura2Type
            Get
                Return Me.estadoOperacionesSegurosField
            End Get
            Set
                Me.estadoOperacionesSegurosField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaPagosType
        
        ''' <summary>
        ''' Payment response record. Like the collection record, it uses DatosPagoCobroType and has
        ''' no state element.
        ''' </summary>
        Private datosPagoField As DatosPagoCobroType
        
        ''' <summary>
        ''' Shared presentation block written after DatosPago.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type
        
        Public Property DatosPago() As DatosPagoCobroType
            Get
                Return Me.datosPagoField
            End Get
            Set
                Me.datosPagoField = value
            End Set
        End Property
        
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaCobrosMetalicoType
        
        ''' <summary>
        ''' Cash-collection data block: counterpart, total amount and succeeded entity. The
        ''' travel-agency record uses it too.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Total amount kept as text. Decimal formatting is up to whoever fills it, and it is
        ''' written verbatim.
        ''' </summary>
        Private importeTotalField As String
        
        ''' <summary>
        ''' Succeeded entity, typed PersonaFisicaJuridicaUnicaESType.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
        
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
        
        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set
                Me.importeTotalField = value
            End Set
        End Property
        
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Grouped response. The chain runs ConsultaInformacionCliente, then
    ''' RespuestaConsultaLRFacturasAgrupadasClienteType, then this class, so the XML carries
    ''' Cabecera, then ResultadoConsulta, then the repeated records. Each group of elements sits in
    ''' the namespace of the class that declares it.
    ''' </summary>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaLRFactInformadasAgrupadasClienteType
        Inherits RespuestaConsultaLRFacturasAgrupadasClienteType

        ''' <summary>
        ''' Backing array. Nothing or an empty array leaves no record elements in the output, so
        ''' callers should check for Nothing before looping.
        ''' </summary>
        Private registroRespuestaConsultaLRFactInformadasAgrupadasClienteField() As RegistroRespuestaConsultaFactInformadasAgrupadasClienteType

        ''' <summary>
        ''' A named XmlElement on an array writes the items as repeated siblings with no wrapping
        ''' element. Three rows, for example, produce three consecutive
        ''' RegistroRespuestaConsultaLRFactInformadasAgrupadasCliente elements directly after
        ''' ResultadoConsulta.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRFactInformadasAgrupadasCliente")>
        Public Property RegistroRespuestaConsultaLRFactInformadasAgrupadasCliente() As RegistroRespuestaConsultaFactInformadasAgrupadasClienteType()
            Get
                Return Me.registroRespuestaConsultaLRFactInformadasAgrupadasClienteField
            End Get
            Set
                Me.registroRespuestaConsultaLRFactInformadasAgrupadasClienteField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Non-grouped response. Its parent adds IndicadorPaginacion and ResultadoConsulta after the
    ''' inherited Cabecera, and this class appends the repeated records.
    ''' </summary>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaLRFactInformadasClienteType
        Inherits RespuestaConsultaLRFacturasClienteType

        ''' <summary>
        ''' Backing array of RegistroRespuestaConsultaFactInformadasClienteType rows. It is written
        ''' unwrapped, like the grouped version.
        ''' </summary>
        Private registroRespuestaConsultaLRFactInformadasClienteField() As RegistroRespuestaConsultaFactInformadasClienteType

        ''' <summary>
        ''' Each array item becomes one RegistroRespuestaConsultaLRFactInformadasCliente element.
        ''' Renaming the property without keeping this attribute would not change the XML, but
        ''' changing the attribute's name would.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRFactInformadasCliente")>
        Public Property RegistroRespuestaConsultaLRFactInformadasCliente() As RegistroRespuestaConsultaFactInformadasClienteType()
            Get
                Return Me.registroRespuestaConsultaLRFactInformadasClienteField
            End Get
            Set
                Me.registroRespuestaConsultaLRFactInformadasClienteField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Intermediate grouped response holding only ResultadoConsulta. Its XmlInclude names its one
    ''' subclass, as the root base also does, so a serializer built for this type can handle the
    ''' subclass through xsi:type.
    ''' </summary>
    <System.SerializableAttribute()>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFactInformadasAgrupadasClienteType))>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaLRFacturasAgrupadasClienteType
        Inherits ConsultaInformacionCliente

        ''' <summary>
        ''' Result element, written right after the inherited Cabecera. This grouped variant has no
        ''' paging indicator.
        ''' </summary>
        Private resultadoConsultaField As ResultadoConsultaType

        Public Property ResultadoConsulta() As ResultadoConsultaType
            Get
                Return Me.resultadoConsultaField
            End Get
            Set
                Me.resultadoConsultaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Intermediate non-grouped response. Its XmlInclude covers
    ''' RespuestaConsultaLRFactInformadasClienteType for polymorphic use through members typed as
    ''' this class.
    ''' </summary>
    <System.SerializableAttribute()>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFactInformadasClienteType))>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaLRFacturasClienteType
        Inherits ConsultaInformacionCliente

        ''' <summary>
        ''' Paging indicator, declared before ResultadoConsulta and therefore written before it.
        ''' </summary>
        Private indicadorPaginacionField As IndicadorPaginacionType

        ''' <summary>
        ''' Result element, written after IndicadorPaginacion and before any records a subclass
        ''' adds.
        ''' </summary>
        Private resultadoConsultaField As ResultadoConsultaType

        Public Property IndicadorPaginacion() As IndicadorPaginacionType
            Get
                Return Me.indicadorPaginacionField
            End Get
            Set
                Me.indicadorPaginacionField = value
            End Set
        End Property

        Public Property ResultadoConsulta() As ResultadoConsultaType
            Get
                Return Me.resultadoConsultaField
            End Get
            Set
                Me.resultadoConsultaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaDetOperIntracomunitariaType
        
        ''' <summary>
        ''' Intra-community data block: counterpart first, then the operation details from
        ''' OperacionIntracomunitariaType.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Backing field for the operation details, which carry most of the free-text content.
        ''' </summary>
        Private detOperIntracomunitariasField As OperacionIntracomunitariaType
        
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
        
        Public Property DetOperIntracomunitarias() As OperacionIntracomunitariaType
            Get
                Return Me.detOperIntracomunitariasField
            End Get
            Set
                Me.detOperIntracomunitariasField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Submission response for travel-agency lines. It inherits RespuestaComunAltaType, whose
    ''' members come first, followed by one RespuestaLinea element per array item with no wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
    Public Class RespuestaLRAgenciasViajesType
        Inherits RespuestaComunAltaType
        
        ''' <summary>
        ''' Backing array of per-line results. Nothing writes no RespuestaLinea elements.
        ''' </summary>
        Private respuestaLineaField() As RespuestaAgenciasViajesType
        
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaAgenciasViajesType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Submission response for cash lines. It has the same layout as the agency response, with
    ''' RespuestaMetalicoType items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
    Public Class RespuestaLRIMetalicoType
        Inherits RespuestaComunAltaType
        
        ''' <summary>
        ''' Backing array of per-line cash results, serialized as repeated RespuestaLinea siblings.
        ''' </summary>
        Private respuestaLineaField() As RespuestaMetalicoType
        
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaMetalicoType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Submission response for insurance lines. Its items are RespuestaOperacionesSegurosType, a
    ''' separate .NET type from RespuestaOperacionesSegurosType1 below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>  _
    Public Class RespuestaLROperacionesSegurosType
        Inherits RespuestaComunAltaType
        
        ''' <summary>
        ''' Backing array of per-line insurance results.
        ''' </summary>
        Private respuestaLineaField() As RespuestaOperacionesSegurosType
        
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaOperacionesSegurosType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="RespuestaOperacionesSegurosType", [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaOperacionesSegurosType1
        
        ''' <summary>
        ''' Class RespuestaOperacionesSegurosType1 sets TypeName, so its XML type name drops the
        ''' trailing 1 while the .NET name keeps it apart from RespuestaOperacionesSegurosType. This
        ''' field is its counterpart, the first element written.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Operation key typed ClaveOperacionType, written after Contraparte.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType
        
        ''' <summary>
        ''' Total amount as text, passed through without numeric conversion.
        ''' </summary>
        Private importeTotalField As String
        
        ''' <summary>
        ''' Succeeded entity, the last element of this block.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
        
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property
        
        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set
                Me.claveOperacionField = value
            End Set
        End Property
        
        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set
                Me.importeTotalField = value
            End Set
        End Property
        
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Submission of issued invoices. AnonymousType makes it an inline schema type, so it is never
    ''' written with xsi:type. Members inherited from SuministroInformacion serialize first,
    ''' followed by the invoice entries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
    Public Class SuministroLRFacturasEmitidas
        Inherits SuministroInformacion
        
        ''' <summary>
        ''' Backing array of invoice entries. Each item is one LRfacturasEmitidasType.
        ''' </summary>
        Private registroLRFacturasEmitidasField() As LRfacturasEmitidasType
        
        ''' <summary>
        ''' Items are written as repeated RegistroLRFacturasEmitidas siblings with no wrapper. Two
        ''' entries, for example, give two consecutive elements after the inherited members. Nothing
        ''' writes none.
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

End Namespace
