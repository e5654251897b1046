' Describes the XML bodies of supplier-side queries on reported invoices and of their replies, as
' plain property classes shaped by XmlSerializer attributes. A request
' (ConsultaLRFactInformadasProveedorType or its grouped sibling) inherits Cabecera from
' ConsultaInformacionProveedor and adds a FiltroConsulta built from one of the LRFiltro classes. A
' reply deserializes into a RespuestaConsultaLR type, which reuses the same header and adds a
' result, sometimes a paging indicator, and an array of records. Each property only reads or
' writes its private field, so the wire format depends on the attributes, the property declaration
' order and the inheritance chain. Dates, amounts, timestamps and codes travel as strings and are
' written exactly as set.
#Region "Imports"


Imports System.Runtime.CompilerServices
Imports System.Security.Cryptography.X509Certificates
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports LumenWorks.Framework.IO

#End Region

Namespace alvirioGipuzkoaServiceFactRecibidas


    ''' <summary>
    ''' Filter for the grouped query on invoices reported by a supplier. The serializer writes the
    ''' inherited RegistroAlvirioImputacion elements first and then these properties in the order they
    ''' are declared, so reordering them changes the XML sequence.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>
    Public Class LRFiltroFactInformadasAgrupadasProveedorType
        Inherits RegistroAlvirioImputacion

        ''' <summary>
        ''' A reference member left Nothing is simply omitted from the XML, because the serializer
        ''' applies no presence check of its own. A filter built without Proveedor is therefore sent
        ''' without that element.
        ''' </summary>
        Private proveedorField As PersonaFisicaJuridicaUnicaESType

        ''' <summary>
        ''' This value is written only while estadoCuadreFieldSpecified is True. Otherwise it is
        ''' ignored on output, so assigning EstadoCuadre alone does not put it in the request.
        ''' </summary>
        Private estadoCuadreField As EstadoCuadreImputacionType

        ''' <summary>
        ''' Companion flag in the XmlSerializer XxxSpecified pattern. The serializer reads it to
        ''' decide whether EstadoCuadre is emitted, and sets it to True when it meets that element
        ''' while reading. It starts False, so a new filter sends no EstadoCuadre until the caller
        ''' sets both.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean

        Public Property Proveedor() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.proveedorField
            End Get
            Set
                Me.proveedorField = value
            End Set
        End Property

        Public Property EstadoCuadre() As EstadoCuadreImputacionType
            Get
                Return Me.estadoCuadreField
            End Get
            Set
                Me.estadoCuadreField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML, while the serializer still finds it by
        ''' name as the presence switch for EstadoCuadre. Renaming either property silently breaks
        ''' that pairing, and EstadoCuadre is then always written.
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
    End Class

    ''' <summary>
    ''' Per-invoice supplier filter. Besides Proveedor and EstadoCuadre, it can narrow the query by
    ''' the issuer's invoice number and by two date ranges, and it carries a paging key. After the
    ''' inherited RegistroAlvirioImputacion elements, the order is Proveedor, NumSerieFacturaEmisor,
    ''' EstadoCuadre, FechaExpedicion, FechaOperacion, ClavePaginacion.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>
    Public Class LRFiltroFactInformadasProveedorType
        Inherits RegistroAlvirioImputacion

        Private proveedorField As PersonaFisicaJuridicaUnicaESType

        ''' <summary>
        ''' Sent as plain text. Nothing omits the element, while an empty string still writes an
        ''' empty element, which the receiving side sees as a present but blank criterion.
        ''' </summary>
        Private numSerieFacturaEmisorField As String

        Private estadoCuadreField As EstadoCuadreImputacionType

        ''' <summary>
        ''' Same presence switch as in the grouped filter: EstadoCuadre is written only while this
        ''' flag is True, and reading a reply sets it when the element was present.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean

        ''' <summary>
        ''' Optional range. Leaving it Nothing drops the criterion from the request rather than
        ''' sending an empty range element.
        ''' </summary>
        Private fechaExpedicionField As RangoFechaType

        ''' <summary>
        ''' Independent of FechaExpedicion. Either range, both or neither may be set, and each one
        ''' that is set is written as its own element in declaration order.
        ''' </summary>
        Private fechaOperacionField As RangoFechaType

        ''' <summary>
        ''' Paging key for follow-up requests. Its type is specific to the supplier side and differs
        ''' from ClavePaginacionClienteType on the client filter, so a key from one filter cannot be
        ''' assigned to the other.
        ''' </summary>
        Private clavePaginacionField As ClavePaginacionProveedorType

        Public Property Proveedor() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.proveedorField
            End Get
            Set
                Me.proveedorField = value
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

        Public Property EstadoCuadre() As EstadoCuadreImputacionType
            Get
                Return Me.estadoCuadreField
            End Get
            Set
                Me.estadoCuadreField = value
            End Set
        End Property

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

        Public Property ClavePaginacion() As ClavePaginacionProveedorType
            Get
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Client-side counterpart of the grouped supplier filter. It has the same members in the same
    ''' order, with Cliente in place of Proveedor, so Cliente is the first element after the
    ''' inherited ones.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>
    Public Class LRFiltroFactInformadasAgrupadasClienteType
        Inherits RegistroAlvirioImputacion

        Private clienteField As PersonaFisicaJuridicaUnicaESType

        Private estadoCuadreField As EstadoCuadreImputacionType

        ''' <summary>
        ''' While False, the serializer leaves EstadoCuadre out even if the field holds a
        ''' non-default value. Set it together with EstadoCuadre.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean

        Public Property Cliente() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.clienteField
            End Get
            Set
                Me.clienteField = value
            End Set
        End Property

        Public Property EstadoCuadre() As EstadoCuadreImputacionType
            Get
                Return Me.estadoCuadreField
            End Get
            Set
                Me.estadoCuadreField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Client-side counterpart of LRFiltroFactInformadasProveedorType. Its member order matches
    ''' exactly, apart from Cliente replacing Proveedor and the paging key's type, so a change to
    ''' one filter's order should be mirrored in the other.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>
    Public Class LRFiltroFactInformadasClienteType
        Inherits RegistroAlvirioImputacion

        Private clienteField As PersonaFisicaJuridicaUnicaESType

        ''' <summary>
        ''' Plain text criterion. Nothing omits it, and an empty string writes an empty element.
        ''' </summary>
        Private numSerieFacturaEmisorField As String

        Private estadoCuadreField As EstadoCuadreImputacionType

        Private estadoCuadreFieldSpecified As Boolean

        Private fechaExpedicionField As RangoFechaType

        Private fechaOperacionField As RangoFechaType

        ''' <summary>
        ''' Typed as ClavePaginacionClienteType. A paging key built for the supplier filter's
        ''' ClavePaginacionProveedorType does not fit here.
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

        Public Property EstadoCuadre() As EstadoCuadreImputacionType
            Get
                Return Me.estadoCuadreField
            End Get
            Set
                Me.estadoCuadreField = value
            End Set
        End Property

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
    ''' Header shared by every request and reply deriving from ConsultaInformacionProveedor, reached
    ''' through its Cabecera property. It holds two elements, IDVersionAlvirio and then TitularLRFR,
    ''' written in that order.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Public Class CabeceraConsultaAlvirioProveedor

        ''' <summary>
        ''' Format version sent with every message. Its allowed values come from VersionAlvirioType.
        ''' </summary>
        Private iDVersionAlvirioField As VersionAlvirioType

        ''' <summary>
        ''' Holder whose records the query concerns. If this is left Nothing, the header carries
        ''' only the version element.
        ''' </summary>
        Private titularLRFRField As PersonaFisicaJuridicaUnicaESType

        Public Property IDVersionAlvirio() As VersionAlvirioType
            Get
                Return Me.iDVersionAlvirioField
            End Get
            Set
                Me.iDVersionAlvirioField = value
            End Set
        End Property

        Public Property TitularLRFR() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.titularLRFRField
            End Get
            Set
                Me.titularLRFRField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Common root of the supplier requests and replies, holding only the header. The XmlInclude
    ''' list names each of the six subclasses declared below. This lets XmlSerializer write or read
    ''' any of them through a reference typed as this base, tagging the element with xsi:type. A new
    ''' subclass must be added to this list, or serializing it through the base type fails.
    ''' </summary>
    <System.SerializableAttribute(),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasAgrupadasProveedorType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFactInformadasAgrupadasProveedorType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasProveedorType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFactInformadasProveedorType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaLRFactInformadasAgrupadasProveedorType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaLRFactInformadasProveedorType)),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Public Class ConsultaInformacionProveedor

        ''' <summary>
        ''' Base members are emitted before any member a subclass adds, which is why every request
        ''' and reply here starts with Cabecera.
        ''' </summary>
        Private cabeceraField As CabeceraConsultaAlvirioProveedor

        Public Property Cabecera As CabeceraConsultaAlvirioProveedor
            Get
                Return cabeceraField
            End Get
            Set
                cabeceraField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply envelope for grouped queries: Cabecera followed by ResultadoConsulta, with no paging
    ''' indicator, unlike the per-invoice envelope. Its own XmlInclude names the subclass that adds
    ''' the record array, so that subclass can pass through a reference of this type.
    ''' </summary>
    <System.SerializableAttribute(),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFactInformadasAgrupadasProveedorType)),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaLRFacturasAgrupadasProveedorType
        Inherits ConsultaInformacionProveedor

        ''' <summary>
        ''' Outcome of the query as a whole. When records exist, they sit in the subclass and are
        ''' written after this element.
        ''' </summary>
        Private resultadoConsultaField As ResultadoConsultaType

        Public Property ResultadoConsulta As ResultadoConsultaType
            Get
                Return resultadoConsultaField
            End Get
            Set
                resultadoConsultaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Grouped reply with records. The element order is Cabecera, ResultadoConsulta, then one
    ''' RegistroRespuestaConsultaLRFactInformadasAgrupadasProveedor element per array item.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaLRFactInformadasAgrupadasProveedorType
        Inherits RespuestaConsultaLRFacturasAgrupadasProveedorType

        ''' <summary>
        ''' Because of the XmlElement attribute on the property, the items are written as repeated
        ''' sibling elements with no wrapping element. Nothing or an empty array writes no record
        ''' elements, so check for Nothing before iterating a received reply.
        ''' </summary>
        Private registroRespuestaConsultaLRFactInformadasAgrupadasProveedorField As RegistroRespuestaConsultaFactInformadasAgrupadasProveedorType()

        ''' <summary>
        ''' The tag name comes from this string, not from the item type's name, which lacks the LR
        ''' part. Changing the string changes the element the reader expects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRFactInformadasAgrupadasProveedor")>
        Public Property RegistroRespuestaConsultaLRFactInformadasAgrupadasProveedor As RegistroRespuestaConsultaFactInformadasAgrupadasProveedorType()
            Get
                Return registroRespuestaConsultaLRFactInformadasAgrupadasProveedorField
            End Get
            Set
                registroRespuestaConsultaLRFactInformadasAgrupadasProveedorField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Per-invoice reply envelope. IndicadorPaginacion is declared before ResultadoConsulta, so the
    ''' order on the wire is Cabecera, IndicadorPaginacion, ResultadoConsulta. XmlInclude registers
    ''' the record-carrying subclass.
    ''' </summary>
    <System.SerializableAttribute(),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFactInformadasProveedorType)),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaLRFacturasProveedorType
        Inherits ConsultaInformacionProveedor

        ''' <summary>
        ''' Paging indicator of the reply. It is written first among this class's members because of
        ''' declaration order.
        ''' </summary>
        Private indicadorPaginacionField As IndicadorPaginacionType

        Private resultadoConsultaField As ResultadoConsultaType

        Public Property IndicadorPaginacion As IndicadorPaginacionType
            Get
                Return indicadorPaginacionField
            End Get
            Set
                indicadorPaginacionField = value
            End Set
        End Property

        Public Property ResultadoConsulta As ResultadoConsultaType
            Get
                Return resultadoConsultaField
            End Get
            Set
                resultadoConsultaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Per-invoice reply with records. The order is Cabecera, IndicadorPaginacion,
    ''' ResultadoConsulta, then repeated RegistroRespuestaConsultaLRFactInformadasProveedor
    ''' elements.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaLRFactInformadasProveedorType
        Inherits RespuestaConsultaLRFacturasProveedorType

        ''' <summary>
        ''' Same repeated-element rule as the grouped reply: no wrapper, and Nothing or an empty
        ''' array writes none.
        ''' </summary>
        Private registroRespuestaConsultaLRFactInformadasProveedorField As RegistroRespuestaConsultaFactInformadasProveedorType()

        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRFactInformadasProveedor")>
        Public Property RegistroRespuestaConsultaLRFactInformadasProveedor As RegistroRespuestaConsultaFactInformadasProveedorType()
            Get
                Return registroRespuestaConsultaLRFactInformadasProveedorField
            End Get
            Set
                registroRespuestaConsultaLRFactInformadasProveedorField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Request for the grouped supplier query: the header from the base, then FiltroConsulta. Its
    ''' XmlType namespace matches the filter classes rather than the reply classes.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>
    Public Class ConsultaLRFactInformadasAgrupadasProveedorType
        Inherits ConsultaInformacionProveedor

        ''' <summary>
        ''' If this is left Nothing, the request carries only the header, since the serializer omits
        ''' a Nothing reference element.
        ''' </summary>
        Private filtroConsultaField As LRFiltroFactInformadasAgrupadasProveedorType

        Public Property FiltroConsulta As LRFiltroFactInformadasAgrupadasProveedorType
            Get
                Return filtroConsultaField
            End Get
            Set
                filtroConsultaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Request for the per-invoice supplier query. It has the same two-part shape as the grouped
    ''' request, but its filter also supports the invoice number, date ranges and a paging key.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>
    Public Class ConsultaLRFactInformadasProveedorType
        Inherits ConsultaInformacionProveedor

        ''' <summary>
        ''' Accepts only the per-invoice supplier filter type. The client filters and the grouped
        ''' filter cannot be assigned here.
        ''' </summary>
        Private filtroConsultaField As LRFiltroFactInformadasProveedorType

        Public Property FiltroConsulta As LRFiltroFactInformadasProveedorType
            Get
                Return filtroConsultaField
            End Get
            Set
                filtroConsultaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One record of a payments reply: the payment data followed by submission details. It shares
    ''' DatosPagoCobroType with RegistroRespuestaConsultaCobrosType, so only the element name
    ''' DatosPago distinguishes the two in the XML.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Public Class RegistroRespuestaConsultaPagosType

        Private datosPagoField As DatosPagoCobroType

        Private datosPresentacionField As DatosPresentacion2Type

        Public Property DatosPago As DatosPagoCobroType
            Get
                Return datosPagoField
            End Get
            Set
                datosPagoField = value
            End Set
        End Property

        Public Property DatosPresentacion As DatosPresentacion2Type
            Get
                Return datosPresentacionField
            End Get
            Set
                datosPresentacionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Single entry used under both DatosPago and DatosCobro. Its elements are written in the order
    ''' Fecha, Importe, Medio, Cuenta_O_Medio.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Public Class DatosPagoCobroType

        ''' <summary>
        ''' Kept as text, so no date conversion happens. The value is written as set and read back
        ''' as received, and parsing is left to the caller.
        ''' </summary>
        Private fechaField As String

        ''' <summary>
        ''' Amount as text. Decimal separator and precision are whatever the caller supplies,
        ''' written unchanged.
        ''' </summary>
        Private importeField As String

        Private medioField As MedioPagoType

        ''' <summary>
        ''' Free text written after Medio by declaration order. Nothing omits the element.
        ''' </summary>
        Private cuenta_O_MedioField As String

        Public Property Fecha As String
            Get
                Return fechaField
            End Get
            Set
                fechaField = value
            End Set
        End Property

        Public Property Importe As String
            Get
                Return importeField
            End Get
            Set
                importeField = value
            End Set
        End Property

        Public Property Medio As MedioPagoType
            Get
                Return medioField
            End Get
            Set
                medioField = value
            End Set
        End Property

        Public Property Cuenta_O_Medio As String
            Get
                Return cuenta_O_MedioField
            End Get
            Set
                cuenta_O_MedioField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Submission details attached to most record kinds here, including the records for Pagos,
    ''' Cobros, InmueblesAdicionales, OperacionesSeguros, AgenciasViajes and CobrosMetalico. Its
    ''' three members are strings written as given.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Public Class DatosPresentacion2Type

        Private nIFPresentadorField As String

        ''' <summary>
        ''' Kept as text, so the timestamp format received in a reply is preserved exactly. Parse it
        ''' only where a date value is needed.
        ''' </summary>
        Private timestampPresentacionField As String

        ''' <summary>
        ''' Opaque string carried through unchanged. Nothing omits the element.
        ''' </summary>
        Private cSVField As String

        Public Property NIFPresentador As String
            Get
                Return nIFPresentadorField
            End Get
            Set
                nIFPresentadorField = value
            End Set
        End Property

        Public Property TimestampPresentacion As String
            Get
                Return timestampPresentacionField
            End Get
            Set
                timestampPresentacionField = value
            End Set
        End Property

        Public Property CSV As String
            Get
                Return cSVField
            End Get
            Set
                cSVField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Record combining DatosInmuebleType data with submission details. Unlike the
    ''' OperacionesSeguros, AgenciasViajes and CobrosMetalico records, it has no status element.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Public Class RegistroRespuestaConsultaInmueblesAdicionalesType

        Private datosInmueblesAdicionalesField As DatosInmuebleType

        Private datosPresentacionField As DatosPresentacion2Type

        Public Property DatosInmueblesAdicionales As DatosInmuebleType
            Get
                Return datosInmueblesAdicionalesField
            End Get
            Set
                datosInmueblesAdicionalesField = value
            End Set
        End Property

        Public Property DatosPresentacion As DatosPresentacion2Type
            Get
                Return datosPresentacionField
            End Get
            Set
                datosPresentacionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Collections counterpart of the payments record. It has the same member types, with
    ''' DatosCobro as the first element name instead of DatosPago.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Public Class RegistroRespuestaConsultaCobrosType

        Private datosCobroField As DatosPagoCobroType

        Private datosPresentacionField As DatosPresentacion2Type

        Public Property DatosCobro As DatosPagoCobroType
            Get
                Return datosCobroField
            End Get
            Set
                datosCobroField = value
            End Set
        End Property

        Public Property DatosPresentacion As DatosPresentacion2Type
            Get
                Return datosPresentacionField
            End Get
            Set
                datosPresentacionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' TypeName gives this class the schema type name RespuestaOperacionesSegurosType, while the
    ''' class itself carries a 1 suffix. XML uses the TypeName, so the class can be renamed without
    ''' touching the wire format, but changing TypeName breaks it. Elements are written as
    ''' Contraparte, ClaveOperacion, ImporteTotal, EntidadSucedida.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="RespuestaOperacionesSegurosType", [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Public Class RespuestaOperacionesSegurosType1

        ''' <summary>
        ''' Uses PersonaFisicaJuridicaType, whereas EntidadSucedida uses
        ''' PersonaFisicaJuridicaUnicaESType. These are distinct types and not interchangeable.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        Private claveOperacionField As ClaveOperacionType

        ''' <summary>
        ''' Total as text, written unchanged, with no numeric conversion.
        ''' </summary>
        Private importeTotalField As String

        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        Public Property Contraparte As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property

        Public Property ClaveOperacion As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set
                Me.claveOperacionField = value
            End Set
        End Property

        Public Property ImporteTotal As String
            Get
                Return Me.importeTotalField
            End Get
            Set
                Me.importeTotalField = value
            End Set
        End Property

        Public Property EntidadSucedida As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' OperacionesSeguros record: data, submission details, then an EstadoFactura2Type status, the
    ''' same status type used by the AgenciasViajes and CobrosMetalico records.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Public Class RegistroRespuestaConsultaOperacionesSegurosType

        Private datosOperacionesSegurosField As RespuestaOperacionesSegurosType1

        Private datosPresentacionField As DatosPresentacion2Type

        Private estadoOperacionesSegurosField As EstadoFactura2Type

        Public Property DatosOperacionesSeguros As RespuestaOperacionesSegurosType1
            Get
                Return datosOperacionesSegurosField
            End Get
            Set
                datosOperacionesSegurosField = value
            End Set
        End Property

        Public Property DatosPresentacion As DatosPresentacion2Type
            Get
                Return datosPresentacionField
            End Get
            Set
                datosPresentacionField = value
            End Set
        End Property

        Public Property EstadoOperacionesSeguros As EstadoFactura2Type
            Get
                Return estadoOperacionesSegurosField
            End Get
            Set
                estadoOperacionesSegurosField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Per-record processing status: last-modification timestamp, registration state, and an error
    ''' code with its description, in that order.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Public Class EstadoFactura2Type

        ''' <summary>
        ''' String timestamp passed through as received.
        ''' </summary>
        Private timestampUltimaModificacionField As String

        Private estadoRegistroField As EstadoRegistroALVIRIOType1

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Public Property TimestampUltimaModificacion As String
            Get
                Return timestampUltimaModificacionField
            End Get
            Set
                timestampUltimaModificacionField = value
            End Set
        End Property

        Public Property EstadoRegistro As EstadoRegistroALVIRIOType1
            Get
                Return estadoRegistroField
            End Get
            Set
                estadoRegistroField = value
            End Set
        End Property

        ''' <summary>
        ''' DataType integer marks the element as xs:integer in the schema while the value stays a
        ''' String. Codes pass through without conversion to a .NET numeric type, so compare them as
        ''' text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro As String
            Get
                Return codigoErrorRegistroField
            End Get
            Set
                codigoErrorRegistroField = value
            End Set
        End Property

        ''' <summary>
        ''' Text accompanying CodigoErrorRegistro. Both are written only when set.
        ''' </summary>
        Public Property DescripcionErrorRegistro As String
            Get
                Return descripcionErrorRegistroField
            End Get
            Set
                descripcionErrorRegistroField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Record whose data reuse RespuestaCobrosMetalicoType, the same shape as the CobrosMetalico
    ''' record. Only the element names DatosAgenciasViajes and EstadoAgenciasViajes distinguish it
    ''' in the XML.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Public Class RegistroRespuestaConsultaAgenciasViajesType

        Private datosAgenciasViajesField As RespuestaCobrosMetalicoType

        Private datosPresentacionField As DatosPresentacion2Type

        Private estadoAgenciasViajesField As EstadoFactura2Type

        Public Property DatosAgenciasViajes As RespuestaCobrosMetalicoType
            Get
                Return datosAgenciasViajesField
            End Get
            Set
                datosAgenciasViajesField = value
            End Set
        End Property

        Public Property DatosPresentacion As DatosPresentacion2Type
            Get
                Return datosPresentacionField
            End Get
            Set
                datosPresentacionField = value
            End Set
        End Property

        Public Property EstadoAgenciasViajes As EstadoFactura2Type
            Get
                Return estadoAgenciasViajesField
            End Get
            Set
                estadoAgenciasViajesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Payload shared by the CobrosMetalico and AgenciasViajes records: Contraparte, ImporteTotal
    ''' and EntidadSucedida, in that order. These are the fields of RespuestaOperacionesSegurosType1
    ''' without ClaveOperacion.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Public Class RespuestaCobrosMetalicoType

        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Text amount, written exactly as set.
        ''' </summary>
        Private importeTotalField As String

        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        Public Property Contraparte As PersonaFisicaJuridicaType
            Get
                Return contraparteField
            End Get
            Set
                contraparteField = value
            End Set
        End Property

        Public Property ImporteTotal As String
            Get
                Return importeTotalField
            End Get
            Set
                importeTotalField = value
            End Set
        End Property

        Public Property EntidadSucedida As PersonaFisicaJuridicaUnicaESType
            Get
                Return entidadSucedidaField
            End Get
            Set
                entidadSucedidaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Record wrapping RespuestaCobrosMetalicoType under DatosCobroMetalico. It is followed by
    ''' submission details and an EstadoFactura2Type status under EstadoCobroMetalico.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Public Class RegistroRespuestaConsultaCobrosMetalicoType

        Private datosCobroMetalicoField As RespuestaCobrosMetalicoType

        Private datosPresentacionField As DatosPresentacion2Type

        Private estadoCobroMetalicoField As EstadoFactura2Type

        Public Property DatosCobroMetalico As RespuestaCobrosMetalicoType
            Get
                Return datosCobroMetalicoField
            End Get
            Set
                datosCobroMetalicoField = value
            End Set
        End Property

        Public Property DatosPresentacion As DatosPresentacion2Type
            Get
                Return datosPresentacionField
            End Get
            Set
                datosPresentacionField = value
            End Set
        End Property

        Public Property EstadoCobroMetalico As EstadoFactura2Type
            Get
                Return estadoCobroMetalicoField
            End Get
            Set
                estadoCobroMetalicoField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Pairs a counterparty with OperacionIntracomunitariaType details. Unlike the other payloads
    ''' here, it has no total of its own.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Public Class RespuestaDetOperIntracomunitariaType

        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Details written after Contraparte by declaration order. Nothing omits the element.
        ''' </summary>
        Private detOperIntracomunitariasField As OperacionIntracomunitariaType

        Public Property Contraparte As PersonaFisicaJuridicaType
            Get
                Return contraparteField
            End Get
            Set
                contraparteField = value
            End Set
        End Property

        Public Property DetOperIntracomunitarias As OperacionIntracomunitariaType
            Get
                Return detOperIntracomunitariasField
            End Get
            Set
                detOperIntracomunitariasField = value
            End Set
        End Property
    End Class

End Namespace
