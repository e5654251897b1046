' Defines plain data classes that XmlSerializer turns into the filter and record elements of XML
' requests, and can read back from XML into objects. Each class keeps one private field per public
' property, and none of them validates anything, so values reach the XML exactly as the caller set
' them. The top-level filter and record classes derive from RegistroAlvirio and nest the smaller
' identification classes declared alongside them, which the caller must create and attach before
' serializing. Reference members left as Nothing are omitted. Each Boolean ...Specified flag
' decides whether its paired member is written at all.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports BrisaNex

Namespace alvirioGipuzkoaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
Public Class LRFiltroAgenciasViajesTypeClavePaginacion
    Inherits Object
    
    ''' <summary>
    ''' The AnonymousType setting gives this class no schema type name of its own; it only describes
    ''' the content of the element that references it. If an instance is attached but Contraparte is
    ''' Nothing, the element is written with no children. Serializable lets runtime formatters copy
    ''' private fields like this one, while XmlSerializer reads and writes through the public
    ''' property, so renaming the field affects only the former.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    '''<remarks/>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            ' Setters in this file store whatever they are given, Nothing included. No copy is
            ' made, so later changes to the assigned object show up in the serialized output.
            Me.contraparteField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
Public Class LRFiltroCobrosMetalicoType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' This class derives from RegistroAlvirio, so an instance can be passed wherever a RegistroAlvirio is
    ''' expected. Any reference property left as Nothing is omitted from the XML, so only the
    ''' filters actually set are sent.
    ''' </summary>
    Private contraparteField As ContraparteConsultaType
    
    ''' <summary>
    ''' The caller builds a RangoFechaPresentacionType and assigns it here. Leaving this Nothing
    ''' drops the date-range element from the request instead of sending an empty range.
    ''' </summary>
    Private fechaPresentacionField As RangoFechaPresentacionType
    
    ''' <summary>
    ''' Written only when CobroModificadoSpecified is True. With the flag left at its default of
    ''' False, the serializer skips this member even if a value was assigned, so setting the value
    ''' alone has no effect on the XML.
    ''' </summary>
    Private cobroModificadoField As FacturaModificadaType
    
    ''' <summary>
    ''' Paired with CobroModificado by name alone. The serializer reads the flag when writing and
    ''' sets it to True when it reads a CobroModificado element, so code reading a response should
    ''' check the flag before relying on CobroModificado.
    ''' </summary>
    Private cobroModificadoFieldSpecified As Boolean
    
    ''' <summary>
    ''' The key uses its own anonymous class, so its shape is tied to this filter. It holds a single
    ''' counterpart identity of type PersonaFisicaJuridicaType, unlike the ContraparteConsultaType
    ''' used by the Contraparte filter above.
    ''' </summary>
    Private clavePaginacionField As LRFiltroCobrosMetalicoTypeClavePaginacion
    
    '''<remarks/>
    Public Property Contraparte() As ContraparteConsultaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FechaPresentacion() As RangoFechaPresentacionType
        Get
            Return Me.fechaPresentacionField
        End Get
        Set
            Me.fechaPresentacionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CobroModificado() As FacturaModificadaType
        Get
            Return Me.cobroModificadoField
        End Get
        Set
            Me.cobroModificadoField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CobroModificadoSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag out of the XML itself; its only job is to steer whether
            ' CobroModificado is emitted or to report whether it was read.
            Return Me.cobroModificadoFieldSpecified
        End Get
        Set
            Me.cobroModificadoFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ClavePaginacion() As LRFiltroCobrosMetalicoTypeClavePaginacion
        Get
            Return Me.clavePaginacionField
        End Get
        Set
            Me.clavePaginacionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
Public Class LRFiltroCobrosMetalicoTypeClavePaginacion
    Inherits Object
    
    ''' <summary>
    ''' Same single-member shape as LRFiltroAgenciasViajesTypeClavePaginacion, but it is a separate
    ''' class. An instance of one cannot be assigned to the ClavePaginacion of the other filter; its
    ''' Contraparte has to be copied across instead.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    '''<remarks/>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
Public Class LRFiltroDetOperIntracomunitariasType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Invoice identity used as a filter. See IDFacturaConsulta1TypeIDEmisorFactura for how the
    ''' emitter element is chosen between NIF and IDOtro. Nothing sends the filter without an
    ''' invoice element.
    ''' </summary>
    Private iDFacturaField As IDFacturaConsulta1Type
    
    Private fechaPresentacionField As RangoFechaPresentacionType
    
    ''' <summary>
    ''' Paired with FacturaModificadaSpecified below. As with CobroModificado in
    ''' LRFiltroCobrosMetalicoType, assigning a value here writes nothing until the flag is set to
    ''' True.
    ''' </summary>
    Private facturaModificadaField As FacturaModificadaType
    
    ''' <summary>
    ''' Defaults to False, so a filter built without touching this flag never carries
    ''' FacturaModificada.
    ''' </summary>
    Private facturaModificadaFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed as IDFacturaComunitariaType, the same class that LROperacionIntracomunitariaType and
    ''' LRBajaOperacionIntracomunitariaType use for IDFactura. An IDFactura value from either of
    ''' those can therefore be assigned here without conversion.
    ''' </summary>
    Private clavePaginacionField As IDFacturaComunitariaType
    
    '''<remarks/>
    Public Property IDFactura() As IDFacturaConsulta1Type
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FechaPresentacion() As RangoFechaPresentacionType
        Get
            Return Me.fechaPresentacionField
        End Get
        Set
            Me.fechaPresentacionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FacturaModificada() As FacturaModificadaType
        Get
            Return Me.facturaModificadaField
        End Get
        Set
            Me.facturaModificadaField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FacturaModificadaSpecified() As Boolean
        Get
            Return Me.facturaModificadaFieldSpecified
        End Get
        Set
            Me.facturaModificadaFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ClavePaginacion() As IDFacturaComunitariaType
        Get
            Return Me.clavePaginacionField
        End Get
        Set
            Me.clavePaginacionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Public Class IDFacturaConsulta1Type
    Inherits Object
    
    ''' <summary>
    ''' The emitter is nested in its own anonymous class. NumSerieFacturaEmisor and
    ''' FechaExpedicionFacturaEmisor follow it as plain text elements in declaration order.
    ''' </summary>
    Private iDEmisorFacturaField As IDFacturaConsulta1TypeIDEmisorFactura
    
    ''' <summary>
    ''' Nothing omits the element, whereas an empty string writes an empty element that the
    ''' receiving side sees as present.
    ''' </summary>
    Private numSerieFacturaEmisorField As String
    
    ''' <summary>
    ''' Kept as a String, so no date parsing or formatting happens here. The caller must supply the
    ''' exact text the schema expects, and a DateTime would have to be formatted before assignment.
    ''' </summary>
    Private fechaExpedicionFacturaEmisorField As String
    
    '''<remarks/>
    Public Property IDEmisorFactura() As IDFacturaConsulta1TypeIDEmisorFactura
        Get
            Return Me.iDEmisorFacturaField
        End Get
        Set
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
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Public Class IDFacturaConsulta1TypeIDEmisorFactura
    Inherits Object
    
    ''' <summary>
    ''' Written before the NIF or IDOtro element because it is declared first. Nothing leaves only
    ''' the identifier element.
    ''' </summary>
    Private nombreRazonField As String
    
    ''' <summary>
    ''' Holds either a String or an IDOtroType, and the serializer picks the element name from the
    ''' runtime type. A String value s is written as an NIF element with text s, and an IDOtroType
    ''' is written as an IDOtro element. Any other type makes serialization throw
    ''' InvalidOperationException, and Nothing writes neither element.
    ''' </summary>
    Private itemField As Object
    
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
    <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)),  _
     System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))>  _
    Public Property Item() As Object
        Get
            ' On reading, this returns a String when the XML held NIF and an IDOtroType when it
            ' held IDOtro, so callers must test the type before casting.
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
Public Class LRFiltroBienInversionType
    Inherits RegistroAlvirio
    
    Private iDFacturaField As IDFacturaConsulta1Type
    
    ''' <summary>
    ''' Same date-range class as the other filters. An instance shared between filters is serialized
    ''' once per filter that holds it.
    ''' </summary>
    Private fechaPresentacionField As RangoFechaPresentacionType
    
    Private facturaModificadaField As FacturaModificadaType
    
    ''' <summary>
    ''' Defaults to False, so FacturaModificada above stays out of the XML unless this is set to
    ''' True.
    ''' </summary>
    Private facturaModificadaFieldSpecified As Boolean
    
    ''' <summary>
    ''' Adds IdentificacionBien to the invoice identity. ClavePaginacionBienType declares the same
    ''' member, so this filter and its key have the same shape apart from the date and
    ''' FacturaModificada filters.
    ''' </summary>
    Private identificacionBienField As String
    
    ''' <summary>
    ''' The key class combines an emitter, NumSerieFacturaEmisor, FechaExpedicionFacturaEmisor and
    ''' IdentificacionBien in one object.
    ''' </summary>
    Private clavePaginacionField As ClavePaginacionBienType
    
    '''<remarks/>
    Public Property IDFactura() As IDFacturaConsulta1Type
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FechaPresentacion() As RangoFechaPresentacionType
        Get
            Return Me.fechaPresentacionField
        End Get
        Set
            Me.fechaPresentacionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FacturaModificada() As FacturaModificadaType
        Get
            Return Me.facturaModificadaField
        End Get
        Set
            Me.facturaModificadaField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FacturaModificadaSpecified() As Boolean
        Get
            Return Me.facturaModificadaFieldSpecified
        End Get
        Set
            Me.facturaModificadaFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IdentificacionBien() As String
        Get
            Return Me.identificacionBienField
        End Get
        Set
            Me.identificacionBienField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ClavePaginacion() As ClavePaginacionBienType
        Get
            Return Me.clavePaginacionField
        End Get
        Set
            Me.clavePaginacionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Public Class ClavePaginacionBienType
    Inherits Object
    
    ''' <summary>
    ''' A separate anonymous emitter class with the same members as
    ''' IDFacturaConsulta1TypeIDEmisorFactura. Objects of one cannot be assigned to the other, so
    ''' copying an emitter from a filter into this key means copying NombreRazon and Item one by
    ''' one.
    ''' </summary>
    Private iDEmisorFacturaField As ClavePaginacionBienTypeIDEmisorFactura
    
    Private numSerieFacturaEmisorField As String
    
    Private fechaExpedicionFacturaEmisorField As String
    
    ''' <summary>
    ''' Declared last, so it is written after the date element. Nothing omits it, and an empty
    ''' string writes an empty element.
    ''' </summary>
    Private identificacionBienField As String
    
    '''<remarks/>
    Public Property IDEmisorFactura() As ClavePaginacionBienTypeIDEmisorFactura
        Get
            Return Me.iDEmisorFacturaField
        End Get
        Set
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
    Public Property IdentificacionBien() As String
        Get
            Return Me.identificacionBienField
        End Get
        Set
            Me.identificacionBienField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Public Class ClavePaginacionBienTypeIDEmisorFactura
    Inherits Object
    
    Private nombreRazonField As String
    
    ''' <summary>
    ''' Same NIF or IDOtro choice as in IDFacturaConsulta1TypeIDEmisorFactura. A value of any type
    ''' other than String or IDOtroType causes an InvalidOperationException when serialized.
    ''' </summary>
    Private itemField As Object
    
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

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
Public Class LRFiltroRecibidasType
    Inherits RegistroAlvirio
    
    Private iDFacturaField As IDFacturaConsulta1Type
    
    Private fechaPresentacionField As RangoFechaPresentacionType
    
    ''' <summary>
    ''' Reuses RangoFechaPresentacionType, so both date ranges share one class but are independent
    ''' objects. Assigning the same instance to FechaPresentacion and FechaCuadre makes them change
    ''' together and writes the same range twice.
    ''' </summary>
    Private fechaCuadreField As RangoFechaPresentacionType
    
    Private facturaModificadaField As FacturaModificadaType
    
    ''' <summary>
    ''' Defaults to False. A FacturaModificada value assigned without setting this flag is silently
    ''' left out of the request.
    ''' </summary>
    Private facturaModificadaFieldSpecified As Boolean
    
    ''' <summary>
    ''' Written only when EstadoCuadreSpecified is True, following the same pairing rule as
    ''' FacturaModificada.
    ''' </summary>
    Private estadoCuadreField As EstadoCuadreType
    
    ''' <summary>
    ''' Independent of facturaModificadaFieldSpecified. Each flag controls only the member whose
    ''' name it carries, so one can be on while the other is off.
    ''' </summary>
    Private estadoCuadreFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed as IDFacturaRecibidaNombreBCType, the same class LRBajaRecibidasType uses for
    ''' IDFactura, so one object model serves both the key here and the identity of that record.
    ''' </summary>
    Private clavePaginacionField As IDFacturaRecibidaNombreBCType
    
    '''<remarks/>
    Public Property IDFactura() As IDFacturaConsulta1Type
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FechaPresentacion() As RangoFechaPresentacionType
        Get
            Return Me.fechaPresentacionField
        End Get
        Set
            Me.fechaPresentacionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FechaCuadre() As RangoFechaPresentacionType
        Get
            Return Me.fechaCuadreField
        End Get
        Set
            Me.fechaCuadreField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FacturaModificada() As FacturaModificadaType
        Get
            Return Me.facturaModificadaField
        End Get
        Set
            Me.facturaModificadaField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FacturaModificadaSpecified() As Boolean
        Get
            Return Me.facturaModificadaFieldSpecified
        End Get
        Set
            Me.facturaModificadaFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property EstadoCuadre() As EstadoCuadreType
        Get
            Return Me.estadoCuadreField
        End Get
        Set
            Me.estadoCuadreField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EstadoCuadreSpecified() As Boolean
        Get
            Return Me.estadoCuadreFieldSpecified
        End Get
        Set
            Me.estadoCuadreFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ClavePaginacion() As IDFacturaRecibidaNombreBCType
        Get
            Return Me.clavePaginacionField
        End Get
        Set
            Me.clavePaginacionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")>  _
Public Class LRFiltroEmitidasType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' The serializer writes these elements in the order the properties are declared, so reordering
    ''' the properties reorders the elements in the request. Members inherited from RegistroAlvirio are
    ''' written before these.
    ''' </summary>
    Private iDFacturaField As IDFacturaConsulta2Type
    
    ''' <summary>
    ''' This filter takes the counterpart as a separate member, while LRFiltroRecibidasType has no
    ''' Contraparte member. The IDFacturaConsulta2Type used above carries no emitter element.
    ''' </summary>
    Private contraparteField As ContraparteConsultaType
    
    Private fechaPresentacionField As RangoFechaPresentacionType
    
    Private fechaCuadreField As RangoFechaPresentacionType
    
    Private facturaModificadaField As FacturaModificadaType
    
    ''' <summary>
    ''' Defaults to False. Like the other Specified flags, it is ignored in the XML and only gates
    ''' FacturaModificada.
    ''' </summary>
    Private facturaModificadaFieldSpecified As Boolean
    
    Private estadoCuadreField As EstadoCuadreType
    
    ''' <summary>
    ''' Set to True together with EstadoCuadre when filtering on that state. Leaving it False drops
    ''' EstadoCuadre even when a value is stored.
    ''' </summary>
    Private estadoCuadreFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed as IDFacturaExpedidaBCType, the same class LRBajaExpedidasType uses for IDFactura,
    ''' rather than the IDFacturaExpedidaType used by LRfacturasEmitidasType.
    ''' </summary>
    Private clavePaginacionField As IDFacturaExpedidaBCType
    
    '''<remarks/>
    Public Property IDFactura() As IDFacturaConsulta2Type
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Contraparte() As ContraparteConsultaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FechaPresentacion() As RangoFechaPresentacionType
        Get
            Return Me.fechaPresentacionField
        End Get
        Set
            Me.fechaPresentacionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FechaCuadre() As RangoFechaPresentacionType
        Get
            Return Me.fechaCuadreField
        End Get
        Set
            Me.fechaCuadreField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FacturaModificada() As FacturaModificadaType
        Get
            Return Me.facturaModificadaField
        End Get
        Set
            Me.facturaModificadaField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FacturaModificadaSpecified() As Boolean
        Get
            Return Me.facturaModificadaFieldSpecified
        End Get
        Set
            Me.facturaModificadaFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property EstadoCuadre() As EstadoCuadreType
        Get
            Return Me.estadoCuadreField
        End Get
        Set
            Me.estadoCuadreField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EstadoCuadreSpecified() As Boolean
        Get
            Return Me.estadoCuadreFieldSpecified
        End Get
        Set
            Me.estadoCuadreFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ClavePaginacion() As IDFacturaExpedidaBCType
        Get
            Return Me.clavePaginacionField
        End Get
        Set
            Me.clavePaginacionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Public Class IDFacturaConsulta2Type
    Inherits Object
    
    ''' <summary>
    ''' Has only number and date elements and no emitter member, unlike IDFacturaConsulta1Type. Both
    ''' are strings written verbatim, and Nothing omits the element.
    ''' </summary>
    Private numSerieFacturaEmisorField As String
    
    Private fechaExpedicionFacturaEmisorField As String
    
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
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
Public Class LRBajaOperacionIntracomunitariaType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' This record carries only IDFactura and RefExterna. LROperacionIntracomunitariaType, which
    ''' uses the same IDFactura type, adds Contraparte and OperacionIntracomunitaria.
    ''' </summary>
    Private iDFacturaField As IDFacturaComunitariaType
    
    ''' <summary>
    ''' Free text written as given. Nothing omits the element, and an empty string writes an empty
    ''' element.
    ''' </summary>
    Private refExternaField As String
    
    '''<remarks/>
    Public Property IDFactura() As IDFacturaComunitariaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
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
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
Public Class LROperacionIntracomunitariaType
    Inherits RegistroAlvirio
    
    Private iDFacturaField As IDFacturaComunitariaType
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' Nests OperacionIntracomunitariaType as built by the caller. Nothing leaves the record with
    ''' IDFactura and Contraparte only.
    ''' </summary>
    Private operacionIntracomunitariaField As OperacionIntracomunitariaType
    
    '''<remarks/>
    Public Property IDFactura() As IDFacturaComunitariaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property OperacionIntracomunitaria() As OperacionIntracomunitariaType
        Get
            Return Me.operacionIntracomunitariaField
        End Get
        Set
            Me.operacionIntracomunitariaField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
Public Class LRBajaRegistroLROperacionesSegurosType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Carries Contraparte and ClaveOperacion, the same first two members, with the same types, as
    ''' LROperacionesSegurosType, without ImporteTotal or EntidadSucedida.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    Private claveOperacionField As ClaveOperacionType
    
    '''<remarks/>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ClaveOperacion() As ClaveOperacionType
        Get
            Return Me.claveOperacionField
        End Get
        Set
            Me.claveOperacionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
Public Class LROperacionesSegurosType
    Inherits RegistroAlvirio
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    Private claveOperacionField As ClaveOperacionType
    
    ''' <summary>
    ''' Kept as text, so no Decimal formatting or rounding happens here. For example, "1234.50" is
    ''' written as 1234.50, and a value formatted with a comma separator would be written with the
    ''' comma, so the caller owns the number format.
    ''' </summary>
    Private importeTotalField As String
    
    ''' <summary>
    ''' Nothing omits the element. When set, it is written after ImporteTotal because of declaration
    ''' order.
    ''' </summary>
    Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
    
    '''<remarks/>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ClaveOperacion() As ClaveOperacionType
        Get
            Return Me.claveOperacionField
        End Get
        Set
            Me.claveOperacionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ImporteTotal() As String
        Get
            Return Me.importeTotalField
        End Get
        Set
            Me.importeTotalField = value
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
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
Public Class LRBajaCobrosMetalicoType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Only a counterpart is carried, while LRCobrosMetalicoType with the same Contraparte type
    ''' adds ImporteTotal and EntidadSucedida.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    '''<remarks/>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
Public Class LRCobrosMetalicoType
    Inherits RegistroAlvirio
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' Same text-only handling as ImporteTotal in LROperacionesSegurosType: the caller formats the
    ''' number before assignment.
    ''' </summary>
    Private importeTotalField As String
    
    Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
    
    '''<remarks/>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ImporteTotal() As String
        Get
            Return Me.importeTotalField
        End Get
        Set
            Me.importeTotalField = value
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
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
Public Class LRBajaAgenciasViajesType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Mirrors LRBajaCobrosMetalicoType, with a single Contraparte of type
    ''' PersonaFisicaJuridicaType and no other members.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    '''<remarks/>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
Public Class LRAgenciasViajesType
    Inherits RegistroAlvirio
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' Written verbatim as text. Setting a numeric value requires converting it to String first,
    ''' and that conversion decides the separator used.
    ''' </summary>
    Private importeTotalField As String
    
    ''' <summary>
    ''' Optional. Nothing leaves the record with Contraparte and ImporteTotal only.
    ''' </summary>
    Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
    
    '''<remarks/>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ImporteTotal() As String
        Get
            Return Me.importeTotalField
        End Get
        Set
            Me.importeTotalField = value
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
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
Public Class LRBajaBienesInversionType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Needs both IDFactura and IdentificacionBien to point at a record, matching the pair that
    ''' LRBienesInversionType and ClavePaginacionBienType combine, although the classes differ.
    ''' </summary>
    Private iDFacturaField As IDFacturaComunitariaType
    
    Private identificacionBienField As String
    
    ''' <summary>
    ''' Declared last, so it is written after IdentificacionBien. Nothing omits it.
    ''' </summary>
    Private refExternaField As String
    
    '''<remarks/>
    Public Property IDFactura() As IDFacturaComunitariaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IdentificacionBien() As String
        Get
            Return Me.identificacionBienField
        End Get
        Set
            Me.identificacionBienField = value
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
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
Public Class LRBienesInversionType
    Inherits RegistroAlvirio
    
    Private iDFacturaField As IDFacturaComunitariaType
    
    ''' <summary>
    ''' Nests BienDeInversionType as built by the caller. IdentificacionBien is not a direct member
    ''' here, unlike LRBajaBienesInversionType.
    ''' </summary>
    Private bienesInversionField As BienDeInversionType
    
    '''<remarks/>
    Public Property IDFactura() As IDFacturaComunitariaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property BienesInversion() As BienDeInversionType
        Get
            Return Me.bienesInversionField
        End Get
        Set
            Me.bienesInversionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
Public Class LRBajaRecibidasType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Uses IDFacturaRecibidaNombreBCType, the class that LRFiltroRecibidasType takes as
    ''' ClavePaginacion, so a key value of that type can be assigned here directly.
    ''' </summary>
    Private iDFacturaField As IDFacturaRecibidaNombreBCType
    
    Private refExternaField As String
    
    '''<remarks/>
    Public Property IDFactura() As IDFacturaRecibidaNombreBCType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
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
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
Public Class LRBajaExpedidasType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Uses IDFacturaExpedidaBCType, the class that LRFiltroEmitidasType takes as ClavePaginacion,
    ''' rather than the IDFacturaExpedidaType used by LRfacturasEmitidasType.
    ''' </summary>
    Private iDFacturaField As IDFacturaExpedidaBCType
    
    Private refExternaField As String
    
    '''<remarks/>
    Public Property IDFactura() As IDFacturaExpedidaBCType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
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
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>  _
Public Class LRfacturasEmitidasType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Typed as IDFacturaExpedidaType, which differs from the IDFacturaExpedidaBCType used by
    ''' LRBajaExpedidasType. An identity built for one cannot be assigned to the other.
    ''' </summary>
    Private iDFacturaField As IDFacturaExpedidaType
    
    ''' <summary>
    ''' Holds the invoice body as a FacturaExpedidaType built by the caller. Nothing leaves the
    ''' record with IDFactura only.
    ''' </summary>
    Private facturaExpedidaField As FacturaExpedidaType
    
    '''<remarks/>
    Public Property IDFactura() As IDFacturaExpedidaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FacturaExpedida() As FacturaExpedidaType
        Get
            Return Me.facturaExpedidaField
        End Get
        Set
            Me.facturaExpedidaField = value
        End Set
    End Property
End Class

End Namespace
