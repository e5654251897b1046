' Defines the data classes that XmlSerializer maps to and from XML for client and supplier invoice
' queries, the client query envelope with its responses, and detail blocks for payments,
' collections, extra properties and consignment sales. To build a request, set Cabecera and
' FiltroConsulta on a ConsultaInformacionCliente subclass; each filter also inherits
' PeriodoImputacion from RegistroAlvirioImputacion. Replies are read into a response subclass that
' adds ResultadoConsulta, an optional IndicadorPaginacion and a repeated record list after the
' inherited Cabecera. No class holds logic. Element order, element namespaces and optional
' elements come only from property declaration order, the XmlType and XmlInclude attributes, and
' the Specified flags.
Namespace alvirioArabaServiceFactEmitidas

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class ClavePaginacionClienteType

        ''' <summary>
        ''' Written first inside the key element. Its type is marked AnonymousType, so NombreRazon
        ''' and NIF are written as plain children of an IDEmisorFactura element, with no xsi:type
        ''' and no separate schema type name.
        ''' </summary>
        Private iDEmisorFacturaField As ClavePaginacionClienteTypeIDEmisorFactura

        ''' <summary>
        ''' XmlSerializer writes the string exactly as set, with no trimming, padding or format
        ''' check in this class, so the caller must supply the final text. A Nothing value drops the
        ''' element entirely.
        ''' </summary>
        Private numSerieFacturaEmisorField As String

        ''' <summary>
        ''' Kept as String rather than Date, so the serializer neither formats nor parses it.
        ''' Whatever date text is assigned goes into the XML unchanged, and text read from a reply
        ''' arrives exactly as received.
        ''' </summary>
        Private fechaExpedicionFacturaEmisorField As String

        ''' <summary>
        ''' Fourth and last element of the key, after the issuer, series number and issue date. It
        ''' uses the same party type as TitularLRFE, Proveedor and Cliente in the filters.
        ''' </summary>
        Private clienteField As PersonaFisicaJuridicaUnicaESType

        '''<remarks/>
        Public Property IDEmisorFactura() As ClavePaginacionClienteTypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set
                ' The setter stores the reference as given, with no null check. Assigning Nothing
                ' removes the IDEmisorFactura element from the next serialization, because
                ' XmlSerializer skips null reference members.
                Me.iDEmisorFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Cliente() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.clienteField
            End Get
            Set
                Me.clienteField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class ClavePaginacionClienteTypeIDEmisorFactura

        ''' <summary>
        ''' NombreRazon is written before NIF because XmlSerializer follows the declaration order of
        ''' public members. Reordering these properties reorders the XML.
        ''' </summary>
        Private nombreRazonField As String

        ''' <summary>
        ''' The element name comes from the property NIF, not from this field's name. Renaming the
        ''' private field has no effect on the XML; renaming the property changes the element.
        ''' </summary>
        Private nIFField As String

        '''<remarks/>
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set
                Me.nombreRazonField = value
            End Set
        End Property

        '''<remarks/>
        Public Property NIF() As String
            Get
                Return Me.nIFField
            End Get
            Set
                Me.nIFField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class RangoFechaType

        ''' <summary>
        ''' Desde and Hasta are independent strings, and nothing here relates one to the other;
        ''' ordering the two dates is left to the caller. Setting only Desde writes a single Desde
        ''' element, since a Nothing string is skipped.
        ''' </summary>
        Private desdeField As String

        Private hastaField As String

        '''<remarks/>
        Public Property Desde() As String
            Get
                ' Returns the stored string unchanged. There is no default value, so an unset
                ' bound reads back as Nothing rather than an empty string.
                Return Me.desdeField
            End Get
            Set
                Me.desdeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Hasta() As String
            Get
                Return Me.hastaField
            End Get
            Set
                Me.hastaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroFactInformadasAgrupadasProveedorType))>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroFactInformadasProveedorType))>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroFactInformadasAgrupadasClienteType))>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroFactInformadasClienteType))>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class RegistroAlvirioImputacion

        ''' <summary>
        ''' Base of the four filter types. Each one is listed in an XmlInclude above, so
        ''' XmlSerializer can write and read it through a RegistroAlvirioImputacion reference using
        ''' xsi:type. A new subclass without its own XmlInclude makes serialization throw
        ''' InvalidOperationException. Base members are emitted first, so PeriodoImputacion always
        ''' comes before the subclass's elements.
        ''' </summary>
        Private periodoImputacionField As RegistroAlvirioImputacionPeriodoImputacion

        '''<remarks/>
        Public Property PeriodoImputacion() As RegistroAlvirioImputacionPeriodoImputacion
            Get
                Return Me.periodoImputacionField
            End Get
            Set
                Me.periodoImputacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class RegistroAlvirioImputacionPeriodoImputacion

        ''' <summary>
        ''' Holds the anonymous content nested under the inherited PeriodoImputacion element.
        ''' EjercicioImputacion is text with no range check here, so the year value must be
        ''' validated before it is assigned.
        ''' </summary>
        Private ejercicioImputacionField As String

        ''' <summary>
        ''' This member's element is also named PeriodoImputacion, so the XML nests
        ''' PeriodoImputacion inside PeriodoImputacion. Its type is TipoPeriodoType, the same period
        ''' type that IdRegistroExpInicialType.Periodo uses.
        ''' </summary>
        Private periodoImputacionField As TipoPeriodoType

        '''<remarks/>
        Public Property EjercicioImputacion() As String
            Get
                Return Me.ejercicioImputacionField
            End Get
            Set
                Me.ejercicioImputacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property PeriodoImputacion() As TipoPeriodoType
            Get
                Return Me.periodoImputacionField
            End Get
            Set
                Me.periodoImputacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>
    Public Class LRFiltroFactInformadasAgrupadasProveedorType
        Inherits RegistroAlvirioImputacion

        ''' <summary>
        ''' Grouped supplier filter. Proveedor and EstadoCuadre follow the inherited
        ''' PeriodoImputacion; there is no invoice number, date range or pagination key. These
        ''' elements take the ConsultaLR.xsd namespace from this class's XmlType, while
        ''' PeriodoImputacion keeps the SuministroInformacion.xsd namespace of the base class.
        ''' </summary>
        Private proveedorField As PersonaFisicaJuridicaUnicaESType

        ''' <summary>
        ''' This value is written only while EstadoCuadreSpecified is True. Assigning EstadoCuadre
        ''' without also setting that flag leaves the element out of the request.
        ''' </summary>
        Private estadoCuadreField As EstadoCuadreImputacionType

        ''' <summary>
        ''' Backing flag for the Specified convention, defaulting to False, so a new filter omits
        ''' EstadoCuadre. On deserialization XmlSerializer sets it to True when the element is
        ''' present, which lets readers tell an absent value from a default one.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean

        '''<remarks/>
        Public Property Proveedor() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.proveedorField
            End Get
            Set
                Me.proveedorField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoCuadre() As EstadoCuadreImputacionType
            Get
                Return Me.estadoCuadreField
            End Get
            Set
                Me.estadoCuadreField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag from being written as an element of its own. The
                ' serializer uses it only through the Name plus Specified convention to decide
                ' whether EstadoCuadre is emitted.
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>
    Public Class LRFiltroFactInformadasProveedorType
        Inherits RegistroAlvirioImputacion

        ''' <summary>
        ''' Element-level supplier filter. After the inherited PeriodoImputacion, elements follow in
        ''' this order: Proveedor, NumSerieFacturaEmisor, EstadoCuadre when flagged,
        ''' FechaExpedicion, FechaOperacion, then ClavePaginacion. Members left Nothing are simply
        ''' skipped.
        ''' </summary>
        Private proveedorField As PersonaFisicaJuridicaUnicaESType

        Private numSerieFacturaEmisorField As String

        Private estadoCuadreField As EstadoCuadreImputacionType

        ''' <summary>
        ''' Follows the same rule as in the grouped filter: False by default, so EstadoCuadre is
        ''' dropped unless this flag is set to True.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean

        ''' <summary>
        ''' Issue-date and operation-date filters are separate RangoFechaType instances. Setting one
        ''' and leaving the other Nothing sends only the one range.
        ''' </summary>
        Private fechaExpedicionField As RangoFechaType

        Private fechaOperacionField As RangoFechaType

        ''' <summary>
        ''' Typed as ClavePaginacionProveedorType, a different class from the client filter's
        ''' ClavePaginacionClienteType. A key object cannot be moved between a supplier filter and a
        ''' client filter without rebuilding it.
        ''' </summary>
        Private clavePaginacionField As ClavePaginacionProveedorType

        '''<remarks/>
        Public Property Proveedor() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.proveedorField
            End Get
            Set
                Me.proveedorField = value
            End Set
        End Property

        '''<remarks/>
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoCuadre() As EstadoCuadreImputacionType
            Get
                Return Me.estadoCuadreField
            End Get
            Set
                Me.estadoCuadreField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaExpedicion() As RangoFechaType
            Get
                Return Me.fechaExpedicionField
            End Get
            Set
                Me.fechaExpedicionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaOperacion() As RangoFechaType
            Get
                Return Me.fechaOperacionField
            End Get
            Set
                Me.fechaOperacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As ClavePaginacionProveedorType
            Get
                ' Returns the stored instance itself, not a copy. Changing its members after
                ' assignment changes what this filter serializes.
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>
    Public Class LRFiltroFactInformadasAgrupadasClienteType
        Inherits RegistroAlvirioImputacion

        ''' <summary>
        ''' Grouped client filter, mirroring the grouped supplier filter with Cliente in place of
        ''' Proveedor. Elements are PeriodoImputacion, then Cliente, then EstadoCuadre when flagged.
        ''' </summary>
        Private clienteField As PersonaFisicaJuridicaUnicaESType

        Private estadoCuadreField As EstadoCuadreImputacionType

        ''' <summary>
        ''' False until set, so EstadoCuadre stays out of grouped client requests by default. On
        ''' reading, it becomes True only if the element was present.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean

        '''<remarks/>
        Public Property Cliente() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.clienteField
            End Get
            Set
                Me.clienteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoCuadre() As EstadoCuadreImputacionType
            Get
                Return Me.estadoCuadreField
            End Get
            Set
                Me.estadoCuadreField = value
            End Set
        End Property

        '''<remarks/>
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

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>
    Public Class LRFiltroFactInformadasClienteType
        Inherits RegistroAlvirioImputacion

        ''' <summary>
        ''' Element-level client filter. Its layout matches LRFiltroFactInformadasProveedorType,
        ''' except that Cliente replaces Proveedor and the pagination key is
        ''' ClavePaginacionClienteType.
        ''' </summary>
        Private clienteField As PersonaFisicaJuridicaUnicaESType

        Private numSerieFacturaEmisorField As String

        Private estadoCuadreField As EstadoCuadreImputacionType

        ''' <summary>
        ''' Same Specified rule as the other filters: the EstadoCuadre value is ignored on output
        ''' while this flag is False.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean

        Private fechaExpedicionField As RangoFechaType

        Private fechaOperacionField As RangoFechaType

        ''' <summary>
        ''' This key is the ClavePaginacionClienteType class declared first in this namespace. Its
        ''' four members are written inside a ClavePaginacion element, last in the filter.
        ''' </summary>
        Private clavePaginacionField As ClavePaginacionClienteType

        '''<remarks/>
        Public Property Cliente() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.clienteField
            End Get
            Set
                Me.clienteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoCuadre() As EstadoCuadreImputacionType
            Get
                Return Me.estadoCuadreField
            End Get
            Set
                Me.estadoCuadreField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaExpedicion() As RangoFechaType
            Get
                Return Me.fechaExpedicionField
            End Get
            Set
                Me.fechaExpedicionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaOperacion() As RangoFechaType
            Get
                Return Me.fechaOperacionField
            End Get
            Set
                Me.fechaOperacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClavePaginacion() As ClavePaginacionClienteType
            Get
                ' Returns the stored key reference. Assigning a new key before the next
                ' serialization replaces the ClavePaginacion content wholesale.
                Return Me.clavePaginacionField
            End Get
            Set
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class CabeceraConsultaAlvirioCliente

        ''' <summary>
        ''' Header shared by client queries and responses. IDVersionAlvirio is written before
        ''' TitularLRFE.
        ''' </summary>
        Private iDVersionAlvirioField As VersionAlvirioType

        ''' <summary>
        ''' Written second inside Cabecera, after IDVersionAlvirio. It uses the same party type as
        ''' the Cliente and Proveedor filter members.
        ''' </summary>
        Private titularLRFEField As PersonaFisicaJuridicaUnicaESType

        '''<remarks/>
        Public Property IDVersionAlvirio() As VersionAlvirioType
            Get
                Return Me.iDVersionAlvirioField
            End Get
            Set
                Me.iDVersionAlvirioField = value
            End Set
        End Property

        '''<remarks/>
        Public Property TitularLRFE() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.titularLRFEField
            End Get
            Set
                Me.titularLRFEField = value
            End Set
        End Property
    End Class

    '''<remarks/>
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
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class ConsultaInformacionCliente

        ''' <summary>
        ''' Root of the client query and response hierarchy. The XmlInclude list names all six
        ''' derived types, grandchildren included, so any of them can be written or read through a
        ''' ConsultaInformacionCliente reference. Cabecera is emitted before every subclass element.
        ''' </summary>
        Private cabeceraField As CabeceraConsultaAlvirioCliente

        '''<remarks/>
        Public Property Cabecera() As CabeceraConsultaAlvirioCliente
            Get
                ' Returns the shared header object. Two requests that are handed the same
                ' CabeceraConsultaAlvirioCliente instance see each other's edits.
                Return Me.cabeceraField
            End Get
            Set
                Me.cabeceraField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFactInformadasAgrupadasClienteType))>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaLRFacturasAgrupadasClienteType
        Inherits ConsultaInformacionCliente

        ''' <summary>
        ''' Grouped response. Only ResultadoConsulta follows Cabecera, with no IndicadorPaginacion,
        ''' unlike RespuestaConsultaLRFacturasClienteType. The XmlInclude on this class names its
        ''' one subclass, so that subclass is also reachable through this type.
        ''' </summary>
        Private resultadoConsultaField As ResultadoConsultaType

        '''<remarks/>
        Public Property ResultadoConsulta() As ResultadoConsultaType
            Get
                Return Me.resultadoConsultaField
            End Get
            Set
                Me.resultadoConsultaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaLRFactInformadasAgrupadasClienteType
        Inherits RespuestaConsultaLRFacturasAgrupadasClienteType

        ''' <summary>
        ''' An array mapped with XmlElement, so each record becomes a repeated sibling element
        ''' directly under the response, with no wrapper element. The order is Cabecera,
        ''' ResultadoConsulta, then these records. The element name keeps LR, while the record
        ''' type's name does not.
        ''' </summary>
        Private registroRespuestaConsultaLRFactInformadasAgrupadasClienteField() As RegistroRespuestaConsultaFactInformadasAgrupadasClienteType

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRFactInformadasAgrupadasCliente")>
        Public Property RegistroRespuestaConsultaLRFactInformadasAgrupadasCliente() As RegistroRespuestaConsultaFactInformadasAgrupadasClienteType()
            Get
                ' Returns the array instance itself, so writing into its slots changes this
                ' object. A Nothing array writes no record elements.
                Return Me.registroRespuestaConsultaLRFactInformadasAgrupadasClienteField
            End Get
            Set
                Me.registroRespuestaConsultaLRFactInformadasAgrupadasClienteField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFactInformadasClienteType))>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaLRFacturasClienteType
        Inherits ConsultaInformacionCliente

        ''' <summary>
        ''' IndicadorPaginacion is declared before ResultadoConsulta. The derived
        ''' RespuestaConsultaLRFactInformadasClienteType therefore writes Cabecera,
        ''' IndicadorPaginacion, ResultadoConsulta and then its records.
        ''' </summary>
        Private indicadorPaginacionField As IndicadorPaginacionType

        Private resultadoConsultaField As ResultadoConsultaType

        '''<remarks/>
        Public Property IndicadorPaginacion() As IndicadorPaginacionType
            Get
                Return Me.indicadorPaginacionField
            End Get
            Set
                Me.indicadorPaginacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ResultadoConsulta() As ResultadoConsultaType
            Get
                Return Me.resultadoConsultaField
            End Get
            Set
                Me.resultadoConsultaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaLRFactInformadasClienteType
        Inherits RespuestaConsultaLRFacturasClienteType

        ''' <summary>
        ''' Each array item becomes one RegistroRespuestaConsultaLRFactInformadasCliente element
        ''' with no enclosing list element. An empty array and a Nothing array both produce no
        ''' record elements on output.
        ''' </summary>
        Private registroRespuestaConsultaLRFactInformadasClienteField() As RegistroRespuestaConsultaFactInformadasClienteType

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRFactInformadasCliente")>
        Public Property RegistroRespuestaConsultaLRFactInformadasCliente() As RegistroRespuestaConsultaFactInformadasClienteType()
            Get
                ' Returns the stored array, not a copy. Resizing requires assigning a new array
                ' through the setter, because .NET arrays have a fixed length.
                Return Me.registroRespuestaConsultaLRFactInformadasClienteField
            End Get
            Set
                Me.registroRespuestaConsultaLRFactInformadasClienteField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>
    Public Class ConsultaLRFactInformadasAgrupadasClienteType
        Inherits ConsultaInformacionCliente

        ''' <summary>
        ''' Grouped client request. The base Cabecera is written first, then a FiltroConsulta
        ''' element whose content is LRFiltroFactInformadasAgrupadasClienteType, in the
        ''' ConsultaLR.xsd namespace of this class.
        ''' </summary>
        Private filtroConsultaField As LRFiltroFactInformadasAgrupadasClienteType

        '''<remarks/>
        Public Property FiltroConsulta() As LRFiltroFactInformadasAgrupadasClienteType
            Get
                Return Me.filtroConsultaField
            End Get
            Set
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>
    Public Class ConsultaLRFactInformadasClienteType
        Inherits ConsultaInformacionCliente

        ''' <summary>
        ''' Element-level client request. Its filter type is the only client filter with a
        ''' ClavePaginacion member, so a pagination key can be sent only through this request class.
        ''' </summary>
        Private filtroConsultaField As LRFiltroFactInformadasClienteType

        '''<remarks/>
        Public Property FiltroConsulta() As LRFiltroFactInformadasClienteType
            Get
                Return Me.filtroConsultaField
            End Get
            Set
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RegistroRespuestaConsultaPagosType

        ''' <summary>
        ''' Pairs a DatosPagoCobroType block with a DatosPresentacion2Type.
        ''' RegistroRespuestaConsultaCobrosType uses the same two types, but under the element name
        ''' DatosCobro instead of DatosPago.
        ''' </summary>
        Private datosPagoField As DatosPagoCobroType

        Private datosPresentacionField As DatosPresentacion2Type

        '''<remarks/>
        Public Property DatosPago() As DatosPagoCobroType
            Get
                Return Me.datosPagoField
            End Get
            Set
                Me.datosPagoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class DatosPagoCobroType

        ''' <summary>
        ''' Fecha and Importe are both strings, so date and amount text pass through without
        ''' conversion. For example, an Importe of "12.5" stays exactly "12.5" and is not
        ''' reformatted to a fixed number of decimals.
        ''' </summary>
        Private fechaField As String

        Private importeField As String

        Private medioField As MedioPagoType

        ''' <summary>
        ''' The element keeps the underscores of the property name, Cuenta_O_Medio, because no
        ''' XmlElement attribute renames it. It is written last in the block.
        ''' </summary>
        Private cuenta_O_MedioField As String

        '''<remarks/>
        Public Property Fecha() As String
            Get
                Return Me.fechaField
            End Get
            Set
                Me.fechaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Importe() As String
            Get
                Return Me.importeField
            End Get
            Set
                Me.importeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Medio() As MedioPagoType
            Get
                Return Me.medioField
            End Get
            Set
                Me.medioField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Cuenta_O_Medio() As String
            Get
                Return Me.cuenta_O_MedioField
            End Get
            Set
                Me.cuenta_O_MedioField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class DatosPresentacion2Type

        ''' <summary>
        ''' Presentation details shared by the payment, collection and extra-property record types.
        ''' All three members are strings kept verbatim.
        ''' </summary>
        Private nIFPresentadorField As String

        ''' <summary>
        ''' TimestampPresentacion is not parsed into a DateTime, so a reply's timestamp text is
        ''' available exactly as received, including any offset or fraction it carries.
        ''' </summary>
        Private timestampPresentacionField As String

        ''' <summary>
        ''' The element is named CSV after the property; the field cSVField only stores the value.
        ''' </summary>
        Private cSVField As String

        '''<remarks/>
        Public Property NIFPresentador() As String
            Get
                Return Me.nIFPresentadorField
            End Get
            Set
                Me.nIFPresentadorField = value
            End Set
        End Property

        '''<remarks/>
        Public Property TimestampPresentacion() As String
            Get
                Return Me.timestampPresentacionField
            End Get
            Set
                Me.timestampPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set
                Me.cSVField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RegistroRespuestaConsultaInmueblesAdicionalesType

        ''' <summary>
        ''' DatosInmuebleType is written under the element name DatosInmueblesAdicionales, followed
        ''' by DatosPresentacion. The property name decides the element, not the type name.
        ''' </summary>
        Private datosInmueblesAdicionalesField As DatosInmuebleType

        Private datosPresentacionField As DatosPresentacion2Type

        '''<remarks/>
        Public Property DatosInmueblesAdicionales() As DatosInmuebleType
            Get
                Return Me.datosInmueblesAdicionalesField
            End Get
            Set
                Me.datosInmueblesAdicionalesField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RegistroRespuestaConsultaCobrosType

        ''' <summary>
        ''' Mirror of RegistroRespuestaConsultaPagosType. Only the first element's name differs,
        ''' DatosCobro, while the type DatosPagoCobroType is the same.
        ''' </summary>
        Private datosCobroField As DatosPagoCobroType

        Private datosPresentacionField As DatosPresentacion2Type

        '''<remarks/>
        Public Property DatosCobro() As DatosPagoCobroType
            Get
                Return Me.datosCobroField
            End Get
            Set
                Me.datosCobroField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class DestinoFinalExpedRecepType

        ''' <summary>
        ''' Members are written in declared order: DescripBienes, Cantidad, FechaOpDeclarada,
        ''' DestinatarioFinal, BaseImponibleValor, PrecioUnitario. Cantidad, BaseImponibleValor and
        ''' PrecioUnitario are text, so no arithmetic link between them is computed or enforced
        ''' here.
        ''' </summary>
        Private descripBienesField As String

        Private cantidadField As String

        Private fechaOpDeclaradaField As String

        ''' <summary>
        ''' Typed as PersonaFisicaJuridicaType, not the PersonaFisicaJuridicaUnicaESType used for
        ''' parties elsewhere in this namespace. An object built for one of those types cannot be
        ''' assigned here.
        ''' </summary>
        Private destinatarioFinalField As PersonaFisicaJuridicaType

        Private baseImponibleValorField As String

        Private precioUnitarioField As String

        '''<remarks/>
        Public Property DescripBienes() As String
            Get
                Return Me.descripBienesField
            End Get
            Set
                Me.descripBienesField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Cantidad() As String
            Get
                Return Me.cantidadField
            End Get
            Set
                Me.cantidadField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaOpDeclarada() As String
            Get
                Return Me.fechaOpDeclaradaField
            End Get
            Set
                Me.fechaOpDeclaradaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DestinatarioFinal() As PersonaFisicaJuridicaType
            Get
                Return Me.destinatarioFinalField
            End Get
            Set
                Me.destinatarioFinalField = value
            End Set
        End Property

        '''<remarks/>
        Public Property BaseImponibleValor() As String
            Get
                Return Me.baseImponibleValorField
            End Get
            Set
                Me.baseImponibleValorField = value
            End Set
        End Property

        '''<remarks/>
        Public Property PrecioUnitario() As String
            Get
                Return Me.precioUnitarioField
            End Get
            Set
                Me.precioUnitarioField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class IdRegistroExpInicialType

        ''' <summary>
        ''' Ejercicio, Periodo and IdExpInicial are written in that order inside the element holding
        ''' this type. Ejercicio is text, while Periodo reuses TipoPeriodoType.
        ''' </summary>
        Private ejercicioField As String

        Private periodoField As TipoPeriodoType

        Private idExpInicialField As String

        '''<remarks/>
        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set
                Me.ejercicioField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set
                Me.periodoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property IdExpInicial() As String
            Get
                Return Me.idExpInicialField
            End Get
            Set
                Me.idExpInicialField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class InfoExpedicionRecepcionType

        ''' <summary>
        ''' ValorBienes is the first element. This block has two optional members, EmPartida and
        ''' EmLlegada, each controlled by its own Specified flag.
        ''' </summary>
        Private valorBienesField As String

        Private emPartidaField As CountryMiembroType

        ''' <summary>
        ''' False by default, so EmPartida is left out of the output until this flag is set. After
        ''' reading a reply, it is True only if an EmPartida element was present.
        ''' </summary>
        Private emPartidaFieldSpecified As Boolean

        Private emLlegadaField As CountryMiembroType

        ''' <summary>
        ''' Independent of EmPartidaSpecified, so either country can be sent without the other.
        ''' </summary>
        Private emLlegadaFieldSpecified As Boolean

        Private fechaExpedicionField As String

        Private fechaLlegadaField As String

        Private cantidadField As String

        Private descripBienesField As String

        ''' <summary>
        ''' Last element of the block. Like the other dates here it is plain text, written and read
        ''' without conversion.
        ''' </summary>
        Private fechaSustitucionField As String

        '''<remarks/>
        Public Property ValorBienes() As String
            Get
                Return Me.valorBienesField
            End Get
            Set
                Me.valorBienesField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EmPartida() As CountryMiembroType
            Get
                Return Me.emPartidaField
            End Get
            Set
                Me.emPartidaField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property EmPartidaSpecified() As Boolean
            Get
                Return Me.emPartidaFieldSpecified
            End Get
            Set
                Me.emPartidaFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property EmLlegada() As CountryMiembroType
            Get
                Return Me.emLlegadaField
            End Get
            Set
                Me.emLlegadaField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property EmLlegadaSpecified() As Boolean
            Get
                Return Me.emLlegadaFieldSpecified
            End Get
            Set
                Me.emLlegadaFieldSpecified = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaExpedicion() As String
            Get
                Return Me.fechaExpedicionField
            End Get
            Set
                Me.fechaExpedicionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaLlegada() As String
            Get
                Return Me.fechaLlegadaField
            End Get
            Set
                Me.fechaLlegadaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Cantidad() As String
            Get
                Return Me.cantidadField
            End Get
            Set
                Me.cantidadField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DescripBienes() As String
            Get
                Return Me.descripBienesField
            End Get
            Set
                Me.descripBienesField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FechaSustitucion() As String
            Get
                Return Me.fechaSustitucionField
            End Get
            Set
                Me.fechaSustitucionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.SerializableAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class VentaBienesConsignaType

        ''' <summary>
        ''' Elements are written in declaration order. Each object-valued or string member left
        ''' Nothing is skipped, so any subset of these blocks can be sent.
        ''' </summary>
        Private infoExpedicionRecepcionField As InfoExpedicionRecepcionType

        Private idRegistroExpInicialField As IdRegistroExpInicialType

        Private destinoFinalExpedRecepField As DestinoFinalExpedRecepType

        Private refExternaField As String

        Private numRegistroAcuerdoFacturacionField As String

        ''' <summary>
        ''' EntidadSucedida reuses PersonaFisicaJuridicaUnicaESType, the party type shared with the
        ''' filters and the header.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        Private regPrevioGGEEoREDEMEoCompetenciaField As RegPrevioGGEEoREDEMEoCompetenciaType

        ''' <summary>
        ''' The only gate for RegPrevioGGEEoREDEMEoCompetencia. While this flag is False the element
        ''' is omitted whatever value is held, and deserialization sets it to True when the element
        ''' is read.
        ''' </summary>
        Private regPrevioGGEEoREDEMEoCompetenciaFieldSpecified As Boolean

        '''<remarks/>
        Public Property InfoExpedicionRecepcion() As InfoExpedicionRecepcionType
            Get
                Return Me.infoExpedicionRecepcionField
            End Get
            Set
                Me.infoExpedicionRecepcionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property IdRegistroExpInicial() As IdRegistroExpInicialType
            Get
                Return Me.idRegistroExpInicialField
            End Get
            Set
                Me.idRegistroExpInicialField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DestinoFinalExpedRecep() As DestinoFinalExpedRecepType
            Get
                Return Me.destinoFinalExpedRecepField
            End Get
            Set
                Me.destinoFinalExpedRecepField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set
                Me.refExternaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property NumRegistroAcuerdoFacturacion() As String
            Get
                Return Me.numRegistroAcuerdoFacturacionField
            End Get
            Set
                Me.numRegistroAcuerdoFacturacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set
                Me.entidadSucedidaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RegPrevioGGEEoREDEMEoCompetencia() As RegPrevioGGEEoREDEMEoCompetenciaType
            Get
                Return Me.regPrevioGGEEoREDEMEoCompetenciaField
            End Get
            Set
                Me.regPrevioGGEEoREDEMEoCompetenciaField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property RegPrevioGGEEoREDEMEoCompetenciaSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML. It is consulted only through the
                ' Specified naming convention when RegPrevioGGEEoREDEMEoCompetencia is written.
                Return Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified
            End Get
            Set
                Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified = value
            End Set
        End Property
    End Class

End Namespace
