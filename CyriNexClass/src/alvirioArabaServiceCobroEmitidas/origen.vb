' Defines XmlSerializer-mapped data classes for three XML namespaces: query filters and their key
' types under ConsultaLR.xsd, record bodies under SuministroLR.xsd, and a query header plus a
' polymorphic query base under SuministroInformacion.xsd. None of the classes has logic. Each
' private field is reached through a plain get/set property, and since there are no XmlElement
' attributes, the serializer takes element names from property names and writes them in
' declaration order. Optional values use the serializer's Specified convention: a companion
' Boolean, hidden with XmlIgnore, decides whether the matching element is written, and the
' serializer sets it when the element is read. ConsultaInformacion registers its possible runtime
' types with XmlInclude so they survive a round trip through a base-typed reference.
Imports System.Xml.Serialization

Namespace alvirioArabaServiceCobroEmitidas
'NOTA: el código generado puede requerir, como mínimo, .NET Framework 4.5 o .NET Core/Standard 2.0.


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRFiltroAgenciasViajesTypeClavePaginacion
    
    ''' <summary>
    ''' Marked AnonymousType, so the serializer maps the class to an unnamed schema type: it is
    ''' written as the content of whatever element holds it and is never named in an xsi:type
    ''' attribute. The single Contraparte is a PersonaFisicaJuridicaType. Leaving it Nothing makes
    ''' the serializer skip the Contraparte element, so the holding key element comes out with no
    ''' children.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' With no XmlElement attribute, the element is named after the property. Renaming Contraparte
    ''' therefore changes the XML produced and stops XML that uses the old name from being read into
    ''' it.
    ''' </summary>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
End Class

''' <summary>
''' Query filter for cash-collection entries, in the ConsultaLR.xsd namespace. The serializer writes
''' the RegistroAlvirio base members before the members declared here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRFiltroCobrosMetalicoType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    ''' <summary>
    ''' The filter-side counterpart is a ContraparteConsultaType, whereas the ClavePaginacion key
    ''' below holds a PersonaFisicaJuridicaType, so the two Contraparte members are filled from
    ''' different types.
    ''' </summary>
    Private contraparteField As ContraparteConsultaType
    
    ''' <summary>
    ''' Holds a RangoFechaPresentacionType range. A Nothing reference makes the serializer leave the
    ''' FechaPresentacion element out of the filter.
    ''' </summary>
    Private fechaPresentacionField As RangoFechaPresentacionType
    
    ''' <summary>
    ''' Paired with cobroModificadoFieldSpecified: the serializer emits CobroModificado only while
    ''' that flag is True. Assigning CobroModificado and forgetting the flag yields a filter without
    ''' the element. After deserializing a message that lacks the element, this field keeps its
    ''' default.
    ''' </summary>
    Private cobroModificadoField As FacturaModificadaType
    
    ''' <summary>
    ''' Backing store for the Specified flag. It starts False, so a new filter writes no
    ''' CobroModificado until a caller sets it.
    ''' </summary>
    Private cobroModificadoFieldSpecified As Boolean
    
    Private clavePaginacionField As LRFiltroCobrosMetalicoTypeClavePaginacion
    
    Public Property Contraparte() As ContraparteConsultaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
    
    Public Property FechaPresentacion() As RangoFechaPresentacionType
        Get
            Return Me.fechaPresentacionField
        End Get
        Set
            Me.fechaPresentacionField = value
        End Set
    End Property
    
    Public Property CobroModificado() As FacturaModificadaType
        Get
            Return Me.cobroModificadoField
        End Get
        Set
            Me.cobroModificadoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer links it to CobroModificado
    ''' purely by the name CobroModificado plus Specified, so renaming one without the other breaks
    ''' the pairing. On reading, the serializer sets it True when the element is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CobroModificadoSpecified() As Boolean
        Get
            Return Me.cobroModificadoFieldSpecified
        End Get
        Set
            Me.cobroModificadoFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Declared last, so ClavePaginacion is the final element of the filter. Because the serializer
    ''' follows declaration order, moving this property moves the element.
    ''' </summary>
    Public Property ClavePaginacion() As LRFiltroCobrosMetalicoTypeClavePaginacion
        Get
            Return Me.clavePaginacionField
        End Get
        Set
            Me.clavePaginacionField = value
        End Set
    End Property
End Class

''' <summary>
''' Anonymous key type for LRFiltroCobrosMetalicoType.ClavePaginacion, with the same single
''' PersonaFisicaJuridicaType Contraparte as LRFiltroAgenciasViajesTypeClavePaginacion. The two
''' classes are unrelated .NET types, so an instance of one cannot be assigned where the other is
''' expected.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRFiltroCobrosMetalicoTypeClavePaginacion
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
End Class

''' <summary>
''' Filter whose elements come out in the order Contraparte, ClaveOperacion, FechaPresentacion,
''' OperacionModificada, ClavePaginacion, after the inherited ones. Two members are optional through
''' Specified flags. For example, setting Contraparte and FechaPresentacion, leaving both flags
''' False and leaving ClavePaginacion Nothing produces just those two elements beyond the inherited
''' ones.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRFiltroOperacionesSegurosType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    Private contraparteField As ContraparteConsultaType
    
    ''' <summary>
    ''' Guarded by claveOperacionFieldSpecified: the serializer ignores this value until
    ''' ClaveOperacionSpecified is set True.
    ''' </summary>
    Private claveOperacionField As ClaveOperacionType
    
    Private claveOperacionFieldSpecified As Boolean
    
    Private fechaPresentacionField As RangoFechaPresentacionType
    
    Private operacionModificadaField As FacturaModificadaType
    
    Private operacionModificadaFieldSpecified As Boolean
    
    Private clavePaginacionField As LRFiltroOperacionesSegurosTypeClavePaginacion
    
    Public Property Contraparte() As ContraparteConsultaType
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
    
    ''' <summary>
    ''' Must be set True alongside ClaveOperacion for the value to reach the XML. Deserialization
    ''' sets it when the element was present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ClaveOperacionSpecified() As Boolean
        Get
            Return Me.claveOperacionFieldSpecified
        End Get
        Set
            Me.claveOperacionFieldSpecified = value
        End Set
    End Property
    
    Public Property FechaPresentacion() As RangoFechaPresentacionType
        Get
            Return Me.fechaPresentacionField
        End Get
        Set
            Me.fechaPresentacionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same FacturaModificadaType as CobroModificado and FacturaModificada in the sibling filters.
    ''' Here it is written under the element name OperacionModificada, because the property name
    ''' decides the element name.
    ''' </summary>
    Public Property OperacionModificada() As FacturaModificadaType
        Get
            Return Me.operacionModificadaField
        End Get
        Set
            Me.operacionModificadaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Controls OperacionModificada the same way ClaveOperacionSpecified controls ClaveOperacion.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OperacionModificadaSpecified() As Boolean
        Get
            Return Me.operacionModificadaFieldSpecified
        End Get
        Set
            Me.operacionModificadaFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Key object of type LRFiltroOperacionesSegurosTypeClavePaginacion. Nothing omits the whole
    ''' ClavePaginacion element.
    ''' </summary>
    Public Property ClavePaginacion() As LRFiltroOperacionesSegurosTypeClavePaginacion
        Get
            Return Me.clavePaginacionField
        End Get
        Set
            Me.clavePaginacionField = value
        End Set
    End Property
End Class

''' <summary>
''' Anonymous key holding Contraparte and ClaveOperacion, the same two members as
''' LRBajaRegistroLROperacionesSegurosType. Unlike the filter, it declares no
''' ClaveOperacionSpecified. ClaveOperacion here therefore goes through no Specified check and is
''' written whenever the key object is serialized, subject only to the serializer's null handling.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRFiltroOperacionesSegurosTypeClavePaginacion
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    Private claveOperacionField As ClaveOperacionType
    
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
End Class

''' <summary>
''' Filter over IDFactura, FechaPresentacion and FacturaModificada whose ClavePaginacion is an
''' IDFacturaComunitariaType. LROperacionIntracomunitariaType and
''' LRBajaOperacionIntracomunitariaType use that same type as IDFactura, so an identifier of that
''' type from those records can be assigned to this key as is.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRFiltroDetOperIntracomunitariasType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    ''' <summary>
    ''' IDFacturaConsulta1Type is shared with LRFiltroBienInversionType and LRFiltroRecibidasType,
    ''' while LRFiltroEmitidasType uses IDFacturaConsulta2Type instead.
    ''' </summary>
    Private iDFacturaField As IDFacturaConsulta1Type
    
    Private fechaPresentacionField As RangoFechaPresentacionType
    
    Private facturaModificadaField As FacturaModificadaType
    
    Private facturaModificadaFieldSpecified As Boolean
    
    Private clavePaginacionField As IDFacturaComunitariaType
    
    Public Property IDFactura() As IDFacturaConsulta1Type
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    Public Property FechaPresentacion() As RangoFechaPresentacionType
        Get
            Return Me.fechaPresentacionField
        End Get
        Set
            Me.fechaPresentacionField = value
        End Set
    End Property
    
    Public Property FacturaModificada() As FacturaModificadaType
        Get
            Return Me.facturaModificadaField
        End Get
        Set
            Me.facturaModificadaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FacturaModificadaSpecified() As Boolean
        Get
            Return Me.facturaModificadaFieldSpecified
        End Get
        Set
            Me.facturaModificadaFieldSpecified = value
        End Set
    End Property
    
    Public Property ClavePaginacion() As IDFacturaComunitariaType
        Get
            Return Me.clavePaginacionField
        End Get
        Set
            Me.clavePaginacionField = value
        End Set
    End Property
End Class

''' <summary>
''' Filter adding IdentificacionBien to the IDFactura, date range and modification flag it shares
''' with LRFiltroDetOperIntracomunitariasType. Its key type is ClavePaginacionBienType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRFiltroBienInversionType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    Private iDFacturaField As IDFacturaConsulta1Type
    
    Private fechaPresentacionField As RangoFechaPresentacionType
    
    Private facturaModificadaField As FacturaModificadaType
    
    Private facturaModificadaFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain text written as is. Nothing here checks its length or format, and Nothing drops the
    ''' element.
    ''' </summary>
    Private identificacionBienField As String
    
    Private clavePaginacionField As ClavePaginacionBienType
    
    Public Property IDFactura() As IDFacturaConsulta1Type
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    Public Property FechaPresentacion() As RangoFechaPresentacionType
        Get
            Return Me.fechaPresentacionField
        End Get
        Set
            Me.fechaPresentacionField = value
        End Set
    End Property
    
    Public Property FacturaModificada() As FacturaModificadaType
        Get
            Return Me.facturaModificadaField
        End Get
        Set
            Me.facturaModificadaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FacturaModificadaSpecified() As Boolean
        Get
            Return Me.facturaModificadaFieldSpecified
        End Get
        Set
            Me.facturaModificadaFieldSpecified = value
        End Set
    End Property
    
    Public Property IdentificacionBien() As String
        Get
            Return Me.identificacionBienField
        End Get
        Set
            Me.identificacionBienField = value
        End Set
    End Property
    
    Public Property ClavePaginacion() As ClavePaginacionBienType
        Get
            Return Me.clavePaginacionField
        End Get
        Set
            Me.clavePaginacionField = value
        End Set
    End Property
End Class

''' <summary>
''' Filter with two RangoFechaPresentacionType ranges and two Specified-guarded members. Element
''' order is IDFactura, FechaPresentacion, FechaCuadre, FacturaModificada, EstadoCuadre,
''' ClavePaginacion. An omitted member simply drops out of that sequence rather than leaving a
''' placeholder.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRFiltroRecibidasType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    Private iDFacturaField As IDFacturaConsulta1Type
    
    Private fechaPresentacionField As RangoFechaPresentacionType
    
    ''' <summary>
    ''' Same range type as FechaPresentacion but a separate element. Assigning one range object to
    ''' both writes it twice, once under each element name.
    ''' </summary>
    Private fechaCuadreField As RangoFechaPresentacionType
    
    Private facturaModificadaField As FacturaModificadaType
    
    Private facturaModificadaFieldSpecified As Boolean
    
    ''' <summary>
    ''' Guarded by estadoCuadreFieldSpecified, which is independent of the FacturaModificada flag,
    ''' so either, both or neither element may be written.
    ''' </summary>
    Private estadoCuadreField As EstadoCuadreType
    
    Private estadoCuadreFieldSpecified As Boolean
    
    ''' <summary>
    ''' Key of type IDFacturaRecibidaNombreBCType, the type LRBajaRecibidasType uses for its
    ''' IDFactura.
    ''' </summary>
    Private clavePaginacionField As IDFacturaRecibidaNombreBCType
    
    Public Property IDFactura() As IDFacturaConsulta1Type
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    Public Property FechaPresentacion() As RangoFechaPresentacionType
        Get
            Return Me.fechaPresentacionField
        End Get
        Set
            Me.fechaPresentacionField = value
        End Set
    End Property
    
    Public Property FechaCuadre() As RangoFechaPresentacionType
        Get
            Return Me.fechaCuadreField
        End Get
        Set
            Me.fechaCuadreField = value
        End Set
    End Property
    
    Public Property FacturaModificada() As FacturaModificadaType
        Get
            Return Me.facturaModificadaField
        End Get
        Set
            Me.facturaModificadaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FacturaModificadaSpecified() As Boolean
        Get
            Return Me.facturaModificadaFieldSpecified
        End Get
        Set
            Me.facturaModificadaFieldSpecified = value
        End Set
    End Property
    
    Public Property EstadoCuadre() As EstadoCuadreType
        Get
            Return Me.estadoCuadreField
        End Get
        Set
            Me.estadoCuadreField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EstadoCuadreSpecified() As Boolean
        Get
            Return Me.estadoCuadreFieldSpecified
        End Get
        Set
            Me.estadoCuadreFieldSpecified = value
        End Set
    End Property
    
    Public Property ClavePaginacion() As IDFacturaRecibidaNombreBCType
        Get
            Return Me.clavePaginacionField
        End Get
        Set
            Me.clavePaginacionField = value
        End Set
    End Property
End Class

''' <summary>
''' Adds Contraparte to the member set of LRFiltroRecibidasType and takes its IDFactura as
''' IDFacturaConsulta2Type. Its key, IDFacturaExpedidaBCType, matches the IDFactura type of
''' LRBajaExpedidasType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>  _
Public Class LRFiltroEmitidasType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    ''' <summary>
    ''' The only filter here typed IDFacturaConsulta2Type; the other filters with an IDFactura use
    ''' IDFacturaConsulta1Type.
    ''' </summary>
    Private iDFacturaField As IDFacturaConsulta2Type
    
    Private contraparteField As ContraparteConsultaType
    
    Private fechaPresentacionField As RangoFechaPresentacionType
    
    Private fechaCuadreField As RangoFechaPresentacionType
    
    Private facturaModificadaField As FacturaModificadaType
    
    Private facturaModificadaFieldSpecified As Boolean
    
    Private estadoCuadreField As EstadoCuadreType
    
    Private estadoCuadreFieldSpecified As Boolean
    
    Private clavePaginacionField As IDFacturaExpedidaBCType
    
    Public Property IDFactura() As IDFacturaConsulta2Type
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written between IDFactura and FechaPresentacion because of declaration order.
    ''' </summary>
    Public Property Contraparte() As ContraparteConsultaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
    
    Public Property FechaPresentacion() As RangoFechaPresentacionType
        Get
            Return Me.fechaPresentacionField
        End Get
        Set
            Me.fechaPresentacionField = value
        End Set
    End Property
    
    Public Property FechaCuadre() As RangoFechaPresentacionType
        Get
            Return Me.fechaCuadreField
        End Get
        Set
            Me.fechaCuadreField = value
        End Set
    End Property
    
    Public Property FacturaModificada() As FacturaModificadaType
        Get
            Return Me.facturaModificadaField
        End Get
        Set
            Me.facturaModificadaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FacturaModificadaSpecified() As Boolean
        Get
            Return Me.facturaModificadaFieldSpecified
        End Get
        Set
            Me.facturaModificadaFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Emitted only when EstadoCuadreSpecified is True, exactly as in LRFiltroRecibidasType.
    ''' </summary>
    Public Property EstadoCuadre() As EstadoCuadreType
        Get
            Return Me.estadoCuadreField
        End Get
        Set
            Me.estadoCuadreField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EstadoCuadreSpecified() As Boolean
        Get
            Return Me.estadoCuadreFieldSpecified
        End Get
        Set
            Me.estadoCuadreFieldSpecified = value
        End Set
    End Property
    
    Public Property ClavePaginacion() As IDFacturaExpedidaBCType
        Get
            Return Me.clavePaginacionField
        End Get
        Set
            Me.clavePaginacionField = value
        End Set
    End Property
End Class

''' <summary>
''' Record in the SuministroLR.xsd namespace carrying IDFactura and RefExterna. Compared with
''' LROperacionIntracomunitariaType, it drops Contraparte and OperacionIntracomunitaria but keeps
''' the same IDFacturaComunitariaType identifier.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Public Class LRBajaOperacionIntracomunitariaType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    Private iDFacturaField As IDFacturaComunitariaType
    
    ''' <summary>
    ''' Free text, neither checked nor trimmed here. If it is left Nothing, no RefExterna element is
    ''' written.
    ''' </summary>
    Private refExternaField As String
    
    Public Property IDFactura() As IDFacturaComunitariaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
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
End Class

''' <summary>
''' Record whose three members are written in the order IDFactura, Contraparte,
''' OperacionIntracomunitaria, after the inherited ones.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Public Class LROperacionIntracomunitariaType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    Private iDFacturaField As IDFacturaComunitariaType
    
    ''' <summary>
    ''' Uses PersonaFisicaJuridicaType, as each SuministroLR record here does for Contraparte. The
    ''' filters use ContraparteConsultaType instead.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    Private operacionIntracomunitariaField As OperacionIntracomunitariaType
    
    Public Property IDFactura() As IDFacturaComunitariaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
    
    Public Property OperacionIntracomunitaria() As OperacionIntracomunitariaType
        Get
            Return Me.operacionIntracomunitariaField
        End Get
        Set
            Me.operacionIntracomunitariaField = value
        End Set
    End Property
End Class

''' <summary>
''' Record with only Contraparte and ClaveOperacion. LROperacionesSegurosType declares these two
''' first and then adds ImporteTotal and EntidadSucedida, so the shared pair lines up at the start
''' of both.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Public Class LRBajaRegistroLROperacionesSegurosType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' Has no Specified companion, so the serializer applies no opt-in check to ClaveOperacion in
    ''' this record.
    ''' </summary>
    Private claveOperacionField As ClaveOperacionType
    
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
End Class

''' <summary>
''' Full record of Contraparte, ClaveOperacion, ImporteTotal and EntidadSucedida, written in that
''' order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Public Class LROperacionesSegurosType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    Private claveOperacionField As ClaveOperacionType
    
    ''' <summary>
    ''' The amount is a String, so the serializer writes exactly the text supplied and parses
    ''' nothing on read. Formatting is up to the caller. For example, a Decimal 1234.5 turned into
    ''' text with ToString under a culture that uses a comma becomes 1234,5, while the invariant
    ''' culture gives 1234.5, and either string is sent unchanged.
    ''' </summary>
    Private importeTotalField As String
    
    ''' <summary>
    ''' PersonaFisicaJuridicaUnicaESType is the same type as CabeceraConsultaAlvirio.Titular.
    ''' Nothing omits the element.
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
''' Carries only Contraparte beyond the inherited members, the same shape as
''' LRBajaAgenciasViajesType. Like that class, it sits beside a fuller record that adds ImporteTotal
''' and EntidadSucedida.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Public Class LRBajaCobrosMetalicoType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
End Class

''' <summary>
''' Same three members in the same order as LRAgenciasViajesType; only the class, and therefore the
''' XML type name, differs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Public Class LRCobrosMetalicoType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' Amount held as text and written verbatim, like ImporteTotal in LROperacionesSegurosType.
    ''' </summary>
    Private importeTotalField As String
    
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
''' Reduced counterpart of LRAgenciasViajesType holding just Contraparte.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Public Class LRBajaAgenciasViajesType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
End Class

''' <summary>
''' Contraparte, ImporteTotal and EntidadSucedida, written in that order after the inherited
''' members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Public Class LRAgenciasViajesType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' Stored as text, with no numeric check or rounding before it is serialized.
    ''' </summary>
    Private importeTotalField As String
    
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
''' Record holding IDFactura, IdentificacionBien and RefExterna. Its identifier type is
''' IDFacturaComunitariaType, as in LRBienesInversionType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Public Class LRBajaBienesInversionType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    Private iDFacturaField As IDFacturaComunitariaType
    
    ''' <summary>
    ''' Same String member name as in LRFiltroBienInversionType, so both write an IdentificacionBien
    ''' element.
    ''' </summary>
    Private identificacionBienField As String
    
    Private refExternaField As String
    
    Public Property IDFactura() As IDFacturaComunitariaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    Public Property IdentificacionBien() As String
        Get
            Return Me.identificacionBienField
        End Get
        Set
            Me.identificacionBienField = value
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
End Class

''' <summary>
''' Record pairing an IDFacturaComunitariaType identifier with a BienesInversion value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Public Class LRBienesInversionType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    Private iDFacturaField As IDFacturaComunitariaType
    
    ''' <summary>
    ''' Declared as a single BienDeInversionType rather than an array, despite the plural property
    ''' name.
    ''' </summary>
    Private bienesInversionField As BienDeInversionType
    
    Public Property IDFactura() As IDFacturaComunitariaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    Public Property BienesInversion() As BienDeInversionType
        Get
            Return Me.bienesInversionField
        End Get
        Set
            Me.bienesInversionField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds IDFactura as IDFacturaRecibidaNombreBCType, the type LRFiltroRecibidasType uses for
''' ClavePaginacion, plus RefExterna.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Public Class LRBajaRecibidasType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    Private iDFacturaField As IDFacturaRecibidaNombreBCType
    
    Private refExternaField As String
    
    Public Property IDFactura() As IDFacturaRecibidaNombreBCType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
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
End Class

''' <summary>
''' IDFactura is declared here as IDFacturaRecibidaType, a different declared type from the
''' IDFacturaRecibidaNombreBCType used by LRBajaRecibidasType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Public Class LRFacturasRecibidasType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    Private iDFacturaField As IDFacturaRecibidaType
    
    Private facturaRecibidaField As FacturaRecibidaType
    
    Public Property IDFactura() As IDFacturaRecibidaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    Public Property FacturaRecibida() As FacturaRecibidaType
        Get
            Return Me.facturaRecibidaField
        End Get
        Set
            Me.facturaRecibidaField = value
        End Set
    End Property
End Class

''' <summary>
''' IDFactura is an IDFacturaExpedidaBCType, the key type of LRFiltroEmitidasType, alongside
''' RefExterna.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Public Class LRBajaExpedidasType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    Private iDFacturaField As IDFacturaExpedidaBCType
    
    Private refExternaField As String
    
    Public Property IDFactura() As IDFacturaExpedidaBCType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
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
End Class

''' <summary>
''' XmlType gives no TypeName, so the XML type name is the class name exactly as spelled, lower-case
''' f included. Renaming the class changes that name in any xsi:type the serializer writes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Public Class LRfacturasEmitidasType
    Inherits CyriNexClass.alvirioArabaServiceCobroEmitidas.RegistroAlvirio
    
    ''' <summary>
    ''' IDFacturaExpedidaType is a different declared type from the IDFacturaExpedidaBCType of
    ''' LRBajaExpedidasType.
    ''' </summary>
    Private iDFacturaField As IDFacturaExpedidaType
    
    Private facturaExpedidaField As FacturaExpedidaType
    
    Public Property IDFactura() As IDFacturaExpedidaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    Public Property FacturaExpedida() As FacturaExpedidaType
        Get
            Return Me.facturaExpedidaField
        End Get
        Set
            Me.facturaExpedidaField = value
        End Set
    End Property
End Class

''' <summary>
''' Header in the SuministroInformacion.xsd namespace. Unlike the LR classes, it does not inherit
''' RegistroAlvirio, so only IDVersionAlvirio and Titular are written, in that order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
Public Class CabeceraConsultaAlvirio
    
    ''' <summary>
    ''' Has no Specified companion, so nothing here lets a caller suppress the element beyond the
    ''' serializer's own null handling.
    ''' </summary>
    Private iDVersionAlvirioField As VersionAlvirioType
    
    Private titularField As PersonaFisicaJuridicaUnicaESType
    
    Public Property IDVersionAlvirio() As VersionAlvirioType
        Get
            Return Me.iDVersionAlvirioField
        End Get
        Set
            Me.iDVersionAlvirioField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shares PersonaFisicaJuridicaUnicaESType with EntidadSucedida on the record classes.
    ''' </summary>
    Public Property Titular() As PersonaFisicaJuridicaUnicaESType
        Get
            Return Me.titularField
        End Get
        Set
            Me.titularField = value
        End Set
    End Property
End Class

''' <summary>
''' The XmlInclude list names twenty-four types so the serializer knows them in advance: an object
''' of a listed type held in a ConsultaInformacion reference is written with an xsi:type attribute
''' naming it and read back as that type. A type missing from the list makes the serializer throw on
''' such an object, so any new type used this way needs its own entry here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaFacturaPagosType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaPagosType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaInmueblesType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaInmueblesAdicionalesType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaFacturaCobrosType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaCobrosType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLROperacionesSegurosType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRAgenciasViajesType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRCobrosMetalicoType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRDetOperIntracomunitariasType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRBienesInversionType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasRecibidasType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasEmitidasType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaInmueblesAdicionalesType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaPagosType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaCobrosType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaLROperacionesSegurosType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaAgenciasViajesType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaCobrosMetalicoType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaDetOperIntracomunitariasType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaBienesInversionType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaEmitidasType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaRecibidasType))>  _
Public Class ConsultaInformacion
    
    ''' <summary>
    ''' The only member declared on the class. A listed type that derives from ConsultaInformacion
    ''' writes Cabecera ahead of its own members.
    ''' </summary>
    Private cabeceraField As CabeceraConsultaAlvirio
    
    Public Property Cabecera() As CabeceraConsultaAlvirio
        Get
            Return Me.cabeceraField
        End Get
        Set
            Me.cabeceraField = value
        End Set
    End Property
End Class
End Namespace
