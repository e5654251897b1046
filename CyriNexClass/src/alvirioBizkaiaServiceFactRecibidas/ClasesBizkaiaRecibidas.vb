' These classes are XML-serializable data holders for querying invoice records and reading the
' replies, using XmlSerializer attributes only, with no logic beyond field access. A request is a
' ConsultaLR...ProveedorType object, which holds the inherited Cabecera and then a FiltroConsulta
' built from one of the LRFiltro classes. A reply is a RespuestaConsultaLR... object holding
' Cabecera, result fields and an array of records. ConsultaInformacionProveedor is the shared
' base, and its XmlInclude list lets one serializer built for it read or write any of the six
' derived request and response classes. Field order is element order, so reordering fields changes
' the XML.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace alvirioBizkaiaServiceFactRecibidas

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> _
    Public Class LRFiltroFactInformadasAgrupadasProveedorType
        Inherits RegistroAlvirioImputacion

        ''' <summary>
        ''' Written after every member inherited from RegistroAlvirioImputacion, because the
        ''' serializer emits base-class members first. When left Nothing, the Proveedor element is
        ''' omitted. This grouped filter has no invoice number, date ranges or paging key, unlike
        ''' LRFiltroFactInformadasProveedorType.
        ''' </summary>
        Private proveedorField As PersonaFisicaJuridicaUnicaESType

        ''' <summary>
        ''' EstadoCuadreImputacionType is used as a value with a paired Specified flag, so this
        ''' field always holds some value, by default the zero value. Whether it reaches the XML
        ''' depends only on estadoCuadreFieldSpecified, not on what is stored here.
        ''' </summary>
        Private estadoCuadreField As EstadoCuadreImputacionType

        ''' <summary>
        ''' Starts as False. The serializer pairs it with EstadoCuadre by the "Specified" name
        ''' suffix. While it is False, EstadoCuadre is left out of the output even if a value was
        ''' assigned.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean

        ''' <remarks/>
        Public Property Proveedor() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.proveedorField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.proveedorField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property EstadoCuadre() As EstadoCuadreImputacionType
            Get
                Return Me.estadoCuadreField
            End Get
            Set(ByVal value As EstadoCuadreImputacionType)
                ' Assigning a value here does not touch the Specified flag. A caller that sets
                ' EstadoCuadre without also setting EstadoCuadreSpecified to True sends a filter
                ' with no EstadoCuadre element at all.
                Me.estadoCuadreField = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML itself; it only steers whether
                ' EstadoCuadre is written.
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' On deserialization the serializer sets this to True when an EstadoCuadre element
                ' is present, and leaves it False otherwise. Check it before trusting EstadoCuadre
                ' on a read object.
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> _
    Public Class LRFiltroFactInformadasProveedorType
        Inherits RegistroAlvirioImputacion

        ''' <summary>
        ''' The members inherited from RegistroAlvirioImputacion are written first, then the properties
        ''' below in declaration order. Reordering the properties changes the element order sent to
        ''' the service.
        ''' </summary>
        Private proveedorField As PersonaFisicaJuridicaUnicaESType

        ''' <summary>
        ''' Nothing omits the element, while an empty string is written as an empty element. The two
        ''' differ on the wire, so clear the field with Nothing to drop the number from the filter.
        ''' </summary>
        Private numSerieFacturaEmisorField As String

        ''' <summary>
        ''' Same value-plus-flag pairing as in the grouped filter. When the flag is False, the XML
        ''' goes straight from NumSerieFacturaEmisor to FechaExpedicion.
        ''' </summary>
        Private estadoCuadreField As EstadoCuadreImputacionType

        Private estadoCuadreFieldSpecified As Boolean

        ''' <summary>
        ''' The issue-date range and the operation-date range below are independent. Each is written
        ''' only when not Nothing, so a filter may carry one, both or neither.
        ''' </summary>
        Private fechaExpedicionField As RangoFechaType

        Private fechaOperacionField As RangoFechaType

        ''' <summary>
        ''' The key type is specific to the supplier side. LRFiltroFactInformadasClienteType uses
        ''' ClavePaginacionClienteType, so a key object cannot be moved between the two filter
        ''' classes.
        ''' </summary>
        Private clavePaginacionField As ClavePaginacionProveedorType

        ''' <remarks/>
        Public Property Proveedor() As PersonaFisicaJuridicaUnicaESType
            Get
                ' Plain field access: the getter returns what the setter stored, with no
                ' validation or defaulting, and the same holds for every property in this file.
                Return Me.proveedorField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.proveedorField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set(ByVal value As String)
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property EstadoCuadre() As EstadoCuadreImputacionType
            Get
                Return Me.estadoCuadreField
            End Get
            Set(ByVal value As EstadoCuadreImputacionType)
                Me.estadoCuadreField = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property

        ''' <remarks/>
        Public Property FechaExpedicion() As RangoFechaType
            Get
                Return Me.fechaExpedicionField
            End Get
            Set(ByVal value As RangoFechaType)
                Me.fechaExpedicionField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property FechaOperacion() As RangoFechaType
            Get
                Return Me.fechaOperacionField
            End Get
            Set(ByVal value As RangoFechaType)
                Me.fechaOperacionField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property ClavePaginacion() As ClavePaginacionProveedorType
            Get
                Return Me.clavePaginacionField
            End Get
            Set(ByVal value As ClavePaginacionProveedorType)
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> _
    Public Class LRFiltroFactInformadasAgrupadasClienteType
        Inherits RegistroAlvirioImputacion

        ''' <summary>
        ''' Mirror of the supplier grouped filter, with Cliente in place of Proveedor. It is written
        ''' after the inherited RegistroAlvirioImputacion members and omitted when Nothing.
        ''' </summary>
        Private clienteField As PersonaFisicaJuridicaUnicaESType

        ''' <summary>
        ''' Value field with a paired flag. Its content is emitted only when
        ''' estadoCuadreFieldSpecified is True.
        ''' </summary>
        Private estadoCuadreField As EstadoCuadreImputacionType

        ''' <summary>
        ''' Defaults to False, which suppresses EstadoCuadre on output. The serializer sets it on
        ''' read when the element appears.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean

        ''' <remarks/>
        Public Property Cliente() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.clienteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.clienteField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property EstadoCuadre() As EstadoCuadreImputacionType
            Get
                Return Me.estadoCuadreField
            End Get
            Set(ByVal value As EstadoCuadreImputacionType)
                ' Setting EstadoCuadre alone is not enough. EstadoCuadreSpecified must also be set
                ' to True, or the element is dropped.
                Me.estadoCuadreField = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> _
    Public Class LRFiltroFactInformadasClienteType
        Inherits RegistroAlvirioImputacion

        ''' <summary>
        ''' First of this class's own elements, following the inherited members. The class keeps the
        ''' same element sequence as the supplier filter, with Cliente where that one has Proveedor.
        ''' </summary>
        Private clienteField As PersonaFisicaJuridicaUnicaESType

        ''' <summary>
        ''' Nothing omits the element and an empty string writes an empty one, as in the supplier
        ''' filter.
        ''' </summary>
        Private numSerieFacturaEmisorField As String

        ''' <summary>
        ''' Written between NumSerieFacturaEmisor and FechaExpedicion, and only while the Specified
        ''' flag below is True.
        ''' </summary>
        Private estadoCuadreField As EstadoCuadreImputacionType

        ''' <summary>
        ''' XmlIgnore is on the property rather than the field, and the serializer reads this flag
        ''' by name through EstadoCuadreSpecified. Renaming that property breaks the pairing.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean

        ''' <summary>
        ''' Either date range may be Nothing, and each is omitted on its own when it is.
        ''' </summary>
        Private fechaExpedicionField As RangoFechaType

        Private fechaOperacionField As RangoFechaType

        ''' <summary>
        ''' The client-side paging key type, which cannot be swapped with
        ''' ClavePaginacionProveedorType used by the supplier filter.
        ''' </summary>
        Private clavePaginacionField As ClavePaginacionClienteType

        ''' <remarks/>
        Public Property Cliente() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.clienteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.clienteField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set(ByVal value As String)
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property EstadoCuadre() As EstadoCuadreImputacionType
            Get
                Return Me.estadoCuadreField
            End Get
            Set(ByVal value As EstadoCuadreImputacionType)
                Me.estadoCuadreField = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property EstadoCuadreSpecified() As Boolean
            Get
                Return Me.estadoCuadreFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.estadoCuadreFieldSpecified = value
            End Set
        End Property

        ''' <remarks/>
        Public Property FechaExpedicion() As RangoFechaType
            Get
                Return Me.fechaExpedicionField
            End Get
            Set(ByVal value As RangoFechaType)
                Me.fechaExpedicionField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property FechaOperacion() As RangoFechaType
            Get
                Return Me.fechaOperacionField
            End Get
            Set(ByVal value As RangoFechaType)
                Me.fechaOperacionField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property ClavePaginacion() As ClavePaginacionClienteType
            Get
                Return Me.clavePaginacionField
            End Get
            Set(ByVal value As ClavePaginacionClienteType)
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
    Public Class CabeceraConsultaAlvirioProveedor

        ''' <summary>
        ''' First element of the header, written before TitularLRFR. The header type belongs to the
        ''' SuministroInformacion namespace, not to the ConsultaLR or RespuestaConsultaLR namespaces
        ''' of the classes that hold it.
        ''' </summary>
        Private iDVersionAlvirioField As VersionAlvirioType

        ''' <summary>
        ''' Omitted from the header when Nothing, because it is a reference-typed element with no
        ''' nullable marking.
        ''' </summary>
        Private titularLRFRField As PersonaFisicaJuridicaUnicaESType

        ''' <remarks/>
        Public Property IDVersionAlvirio() As VersionAlvirioType
            Get
                Return Me.iDVersionAlvirioField
            End Get
            Set(ByVal value As VersionAlvirioType)
                Me.iDVersionAlvirioField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property TitularLRFR() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.titularLRFRField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.titularLRFRField = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd"), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasAgrupadasProveedorType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFactInformadasAgrupadasProveedorType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasProveedorType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFactInformadasProveedorType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaLRFactInformadasAgrupadasProveedorType)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaLRFactInformadasProveedorType))> _
    Public Class ConsultaInformacionProveedor

        ''' <summary>
        ''' Inherited by every request and response class deriving from this base, so Cabecera is
        ''' always the first element they write. It stays qualified by this class's namespace even
        ''' inside derived types declared in other namespaces.
        ''' </summary>
        Private cabeceraField As CabeceraConsultaAlvirioProveedor

        ''' <remarks/>
        Public Property Cabecera() As CabeceraConsultaAlvirioProveedor
            Get
                ' Shared header accessor. Request and reply classes expose the same Cabecera, so
                ' code can read it through a ConsultaInformacionProveedor reference without
                ' knowing the concrete type.
                Return Me.cabeceraField
            End Get
            Set(ByVal value As CabeceraConsultaAlvirioProveedor)
                Me.cabeceraField = value
            End Set
        End Property
    End Class


    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd"), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFactInformadasAgrupadasProveedorType))> _
    Public Class RespuestaConsultaLRFacturasAgrupadasProveedorType
        Inherits ConsultaInformacionProveedor

        ''' <summary>
        ''' A grouped reply carries no IndicadorPaginacion, so its sequence is Cabecera,
        ''' ResultadoConsulta, then the derived class's records. Compare
        ''' RespuestaConsultaLRFacturasProveedorType, which adds paging.
        ''' </summary>
        Private resultadoConsultaField As ResultadoConsultaType

        ''' <remarks/>
        Public Property ResultadoConsulta() As ResultadoConsultaType
            Get
                Return Me.resultadoConsultaField
            End Get
            Set(ByVal value As ResultadoConsultaType)
                Me.resultadoConsultaField = value
            End Set
        End Property
    End Class


    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RespuestaConsultaLRFactInformadasAgrupadasProveedorType
        Inherits RespuestaConsultaLRFacturasAgrupadasProveedorType

        ''' <summary>
        ''' XmlElement on the array property writes one
        ''' RegistroRespuestaConsultaLRFactInformadasAgrupadasProveedor element per item, with no
        ''' wrapping container. Nothing or an empty array produces no record elements, and reading a
        ''' reply with none leaves the field Nothing.
        ''' </summary>
        Private registroRespuestaConsultaLRFactInformadasAgrupadasProveedorField() As RegistroRespuestaConsultaFactInformadasAgrupadasProveedorType

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRFactInformadasAgrupadasProveedor")> _
        Public Property RegistroRespuestaConsultaLRFactInformadasAgrupadasProveedor() As RegistroRespuestaConsultaFactInformadasAgrupadasProveedorType()
            Get
                ' Returns the stored array itself, so changing its items changes this reply
                ' object.
                Return Me.registroRespuestaConsultaLRFactInformadasAgrupadasProveedorField
            End Get
            Set(ByVal value As RegistroRespuestaConsultaFactInformadasAgrupadasProveedorType())
                ' The serializer builds the array on deserialization and assigns it here in one
                ' step, after collecting all repeated record elements.
                Me.registroRespuestaConsultaLRFactInformadasAgrupadasProveedorField = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd"), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFactInformadasProveedorType))> _
    Public Class RespuestaConsultaLRFacturasProveedorType
        Inherits ConsultaInformacionProveedor

        ''' <summary>
        ''' Written before ResultadoConsulta, right after the inherited Cabecera. Swapping these two
        ''' fields swaps the elements and breaks schema order.
        ''' </summary>
        Private indicadorPaginacionField As IndicadorPaginacionType

        ''' <summary>
        ''' Same ResultadoConsultaType as the grouped reply, but here it comes after the paging
        ''' indicator.
        ''' </summary>
        Private resultadoConsultaField As ResultadoConsultaType

        ''' <remarks/>
        Public Property IndicadorPaginacion() As IndicadorPaginacionType
            Get
                Return Me.indicadorPaginacionField
            End Get
            Set(ByVal value As IndicadorPaginacionType)
                Me.indicadorPaginacionField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property ResultadoConsulta() As ResultadoConsultaType
            Get
                Return Me.resultadoConsultaField
            End Get
            Set(ByVal value As ResultadoConsultaType)
                Me.resultadoConsultaField = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RespuestaConsultaLRFactInformadasProveedorType
        Inherits RespuestaConsultaLRFacturasProveedorType

        ''' <summary>
        ''' Repeated RegistroRespuestaConsultaLRFactInformadasProveedor elements with no wrapper,
        ''' written after Cabecera, IndicadorPaginacion and ResultadoConsulta from the two base
        ''' classes. Zero records leave the field Nothing after a read.
        ''' </summary>
        Private registroRespuestaConsultaLRFactInformadasProveedorField() As RegistroRespuestaConsultaFactInformadasProveedorType

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRFactInformadasProveedor")> _
        Public Property RegistroRespuestaConsultaLRFactInformadasProveedor() As RegistroRespuestaConsultaFactInformadasProveedorType()
            Get
                ' The array is exposed directly, so callers iterating it should first check for
                ' Nothing when a reply had no records.
                Return Me.registroRespuestaConsultaLRFactInformadasProveedorField
            End Get
            Set(ByVal value As RegistroRespuestaConsultaFactInformadasProveedorType())
                Me.registroRespuestaConsultaLRFactInformadasProveedorField = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> _
    Public Class ConsultaLRFactInformadasAgrupadasProveedorType
        Inherits ConsultaInformacionProveedor


        ''' <summary>
        ''' The only element of this request besides the inherited Cabecera. When left Nothing the
        ''' request goes out without any filter element.
        ''' </summary>
        Private filtroConsultaField As LRFiltroFactInformadasAgrupadasProveedorType


        ''' <remarks/>
        Public Property FiltroConsulta() As LRFiltroFactInformadasAgrupadasProveedorType
            Get
                Return Me.filtroConsultaField
            End Get
            Set(ByVal value As LRFiltroFactInformadasAgrupadasProveedorType)
                ' The serializer writes the filter's inherited RegistroAlvirioImputacion elements
                ' before its Proveedor and EstadoCuadre elements.
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class


    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")> _
    Public Class ConsultaLRFactInformadasProveedorType
        Inherits ConsultaInformacionProveedor

        ''' <summary>
        ''' Holds the full supplier filter with invoice number, date ranges and paging key. The
        ''' grouped request above uses the smaller grouped filter type.
        ''' </summary>
        Private filtroConsultaField As LRFiltroFactInformadasProveedorType

        ''' <remarks/>
        Public Property FiltroConsulta() As LRFiltroFactInformadasProveedorType
            Get
                ' The filter object is held by reference, so a caller reusing one filter across
                ' several requests shares its state between them.
                Return Me.filtroConsultaField
            End Get
            Set(ByVal value As LRFiltroFactInformadasProveedorType)
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class


    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RegistroRespuestaConsultaPagosType

        ''' <summary>
        ''' Shares DatosPagoCobroType with RegistroRespuestaConsultaCobrosType's DatosCobro. A
        ''' change to that class alters both record kinds.
        ''' </summary>
        Private datosPagoField As DatosPagoCobroType

        ''' <summary>
        ''' DatosPresentacion2Type is the presentation block used by all six
        ''' RegistroRespuestaConsulta record classes in this file. Changing it affects every one of
        ''' them.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type

        ''' <remarks/>
        Public Property DatosPago() As DatosPagoCobroType
            Get
                Return Me.datosPagoField
            End Get
            Set(ByVal value As DatosPagoCobroType)
                Me.datosPagoField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
    Public Class DatosPagoCobroType

        ''' <summary>
        ''' Kept as text, so no date conversion or culture formatting happens here. Whatever string
        ''' is stored is written unchanged, and on read the raw element text comes back.
        ''' </summary>
        Private fechaField As String

        ''' <summary>
        ''' The amount is a string, so decimal separators and precision are entirely the caller's
        ''' responsibility. For example, "1.234,50" and "1234.50" both pass through untouched.
        ''' </summary>
        Private importeField As String

        ''' <summary>
        ''' Written between Importe and Cuenta_O_Medio. It has no Specified partner, so it is not
        ''' made optional the way EstadoCuadre is.
        ''' </summary>
        Private medioField As MedioPagoType

        ''' <summary>
        ''' Omitted when Nothing and written empty when set to an empty string.
        ''' </summary>
        Private cuenta_O_MedioField As String

        ''' <remarks/>
        Public Property Fecha() As String
            Get
                Return Me.fechaField
            End Get
            Set(ByVal value As String)
                Me.fechaField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property Importe() As String
            Get
                Return Me.importeField
            End Get
            Set(ByVal value As String)
                Me.importeField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property Medio() As MedioPagoType
            Get
                Return Me.medioField
            End Get
            Set(ByVal value As MedioPagoType)
                Me.medioField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property Cuenta_O_Medio() As String
            Get
                Return Me.cuenta_O_MedioField
            End Get
            Set(ByVal value As String)
                Me.cuenta_O_MedioField = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
    Public Class DatosPresentacion2Type

        ''' <summary>
        ''' These three values are plain strings read back from a reply. The code does not parse or
        ''' check them.
        ''' </summary>
        Private nIFPresentadorField As String

        ''' <summary>
        ''' The timestamp stays a string, so any ordering or comparison must parse it first.
        ''' Comparing the raw text only works if every value shares one fixed format.
        ''' </summary>
        Private timestampPresentacionField As String

        ''' <summary>
        ''' Returned as received, with no transformation.
        ''' </summary>
        Private cSVField As String

        ''' <remarks/>
        Public Property NIFPresentador() As String
            Get
                Return Me.nIFPresentadorField
            End Get
            Set(ByVal value As String)
                Me.nIFPresentadorField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property TimestampPresentacion() As String
            Get
                Return Me.timestampPresentacionField
            End Get
            Set(ByVal value As String)
                Me.timestampPresentacionField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(ByVal value As String)
                Me.cSVField = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RegistroRespuestaConsultaInmueblesAdicionalesType

        ''' <summary>
        ''' Holds one DatosInmuebleType per record, despite the plural property name. Several items
        ''' arrive as several record objects.
        ''' </summary>
        Private datosInmueblesAdicionalesField As DatosInmuebleType

        Private datosPresentacionField As DatosPresentacion2Type

        ''' <remarks/>
        Public Property DatosInmueblesAdicionales() As DatosInmuebleType
            Get
                Return Me.datosInmueblesAdicionalesField
            End Get
            Set(ByVal value As DatosInmuebleType)
                Me.datosInmueblesAdicionalesField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RegistroRespuestaConsultaCobrosType

        ''' <summary>
        ''' The payment record class uses the same DatosPagoCobroType, so both record kinds have
        ''' identical Fecha, Importe, Medio and Cuenta_O_Medio fields.
        ''' </summary>
        Private datosCobroField As DatosPagoCobroType

        Private datosPresentacionField As DatosPresentacion2Type

        ''' <remarks/>
        Public Property DatosCobro() As DatosPagoCobroType
            Get
                Return Me.datosCobroField
            End Get
            Set(ByVal value As DatosPagoCobroType)
                Me.datosCobroField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="RespuestaOperacionesSegurosType", [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RespuestaOperacionesSegurosType1

        ''' <summary>
        ''' Of the contraparte fields in this file, this is the only one typed
        ''' PersonaFisicaJuridicaType. EntidadSucedida uses PersonaFisicaJuridicaUnicaESType, so the
        ''' two cannot be assigned to each other.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Places ClaveOperacion between Contraparte and ImporteTotal. That extra element is what
        ''' separates this shape from RespuestaCobrosMetalicoType.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType

        ''' <summary>
        ''' Total kept as unparsed text, as with the other amounts here.
        ''' </summary>
        Private importeTotalField As String

        ''' <summary>
        ''' Last element of the block. It is omitted when Nothing.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        ''' <remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set(ByVal value As ClaveOperacionType)
                Me.claveOperacionField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set(ByVal value As String)
                Me.importeTotalField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RegistroRespuestaConsultaOperacionesSegurosType

        ''' <summary>
        ''' The class is named with a "1" suffix, but the XmlType TypeName keeps the XML type name
        ''' without it. Renaming the class does not change the wire name.
        ''' </summary>
        Private datosOperacionesSegurosField As RespuestaOperacionesSegurosType1

        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' EstadoFactura2Type is shared by the insurance, travel-agency and cash-collection
        ''' records, so they report status in the same way.
        ''' </summary>
        Private estadoOperacionesSegurosField As EstadoFactura2Type

        ''' <remarks/>
        Public Property DatosOperacionesSeguros() As RespuestaOperacionesSegurosType1
            Get
                Return Me.datosOperacionesSegurosField
            End Get
            Set(ByVal value As RespuestaOperacionesSegurosType1)
                Me.datosOperacionesSegurosField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property EstadoOperacionesSeguros() As EstadoFactura2Type
            Get
                Return Me.estadoOperacionesSegurosField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoOperacionesSegurosField = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class EstadoFactura2Type

        ''' <summary>
        ''' The four status fields are independent. A record without errors can leave
        ''' CodigoErrorRegistro and DescripcionErrorRegistro Nothing, and those elements are then
        ''' absent.
        ''' </summary>
        Private timestampUltimaModificacionField As String

        ''' <summary>
        ''' Its type carries a "1" suffix like RespuestaOperacionesSegurosType1. Check the XML type
        ''' name on the enum or class itself before renaming it.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroALVIRIOType1

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        ''' <remarks/>
        Public Property TimestampUltimaModificacion() As String
            Get
                Return Me.timestampUltimaModificacionField
            End Get
            Set(ByVal value As String)
                Me.timestampUltimaModificacionField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property EstadoRegistro() As EstadoRegistroALVIRIOType1
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroALVIRIOType1)
                Me.estadoRegistroField = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
        Public Property CodigoErrorRegistro() As String
            Get
                ' The serializer treats this as xs:integer because of its DataType, but it is
                ' still stored as text. Callers must convert it to a number themselves, and
                ' leading zeros or signs come back as they appeared in the XML.
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property DescripcionErrorRegistro() As String
            Get
                ' Free text paired with CodigoErrorRegistro. The two are not kept consistent by
                ' this class.
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RegistroRespuestaConsultaAgenciasViajesType

        ''' <summary>
        ''' Travel-agency data reuses RespuestaCobrosMetalicoType. Adding a field to that class
        ''' changes both this record and RegistroRespuestaConsultaCobrosMetalicoType.
        ''' </summary>
        Private datosAgenciasViajesField As RespuestaCobrosMetalicoType

        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' Status block of the same shared EstadoFactura2Type, written last after
        ''' DatosPresentacion.
        ''' </summary>
        Private estadoAgenciasViajesField As EstadoFactura2Type

        ''' <remarks/>
        Public Property DatosAgenciasViajes() As RespuestaCobrosMetalicoType
            Get
                Return Me.datosAgenciasViajesField
            End Get
            Set(ByVal value As RespuestaCobrosMetalicoType)
                Me.datosAgenciasViajesField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property EstadoAgenciasViajes() As EstadoFactura2Type
            Get
                Return Me.estadoAgenciasViajesField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoAgenciasViajesField = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RespuestaCobrosMetalicoType

        ''' <summary>
        ''' Same element sequence as RespuestaOperacionesSegurosType1 minus ClaveOperacion:
        ''' Contraparte, ImporteTotal, EntidadSucedida.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Text amount with no numeric handling. Summing totals across records requires parsing
        ''' each string first.
        ''' </summary>
        Private importeTotalField As String

        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        ''' <remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set(ByVal value As String)
                Me.importeTotalField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RegistroRespuestaConsultaCobrosMetalicoType

        ''' <summary>
        ''' Sequence is data, then presentation, then status, matching the insurance and
        ''' travel-agency records. The three differ only in element names.
        ''' </summary>
        Private datosCobroMetalicoField As RespuestaCobrosMetalicoType

        Private datosPresentacionField As DatosPresentacion2Type

        Private estadoCobroMetalicoField As EstadoFactura2Type

        ''' <remarks/>
        Public Property DatosCobroMetalico() As RespuestaCobrosMetalicoType
            Get
                Return Me.datosCobroMetalicoField
            End Get
            Set(ByVal value As RespuestaCobrosMetalicoType)
                Me.datosCobroMetalicoField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property EstadoCobroMetalico() As EstadoFactura2Type
            Get
                Return Me.estadoCobroMetalicoField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoCobroMetalicoField = value
            End Set
        End Property
    End Class

    ''' <remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/RespuestaConsultaLR.xsd")> _
    Public Class RespuestaDetOperIntracomunitariaType

        ''' <summary>
        ''' Unlike the other response shapes, this one has no ImporteTotal or EntidadSucedida. It
        ''' carries only the counterparty and the operation detail.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' A single OperacionIntracomunitariaType, written after Contraparte and omitted when
        ''' Nothing.
        ''' </summary>
        Private detOperIntracomunitariasField As OperacionIntracomunitariaType

        ''' <remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property DetOperIntracomunitarias() As OperacionIntracomunitariaType
            Get
                Return Me.detOperIntracomunitariasField
            End Get
            Set(ByVal value As OperacionIntracomunitariaType)
                Me.detOperIntracomunitariasField = value
            End Set
        End Property
    End Class

End Namespace
