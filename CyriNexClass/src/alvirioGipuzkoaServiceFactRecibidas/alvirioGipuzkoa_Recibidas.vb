' Maps invoice records, counterparties, VAT breakdowns, query keys and period filters onto XML
' elements for System.Xml.Serialization.XmlSerializer, so the program can read and write these
' documents as plain objects. FacturaRespuestaType holds the fields every invoice record shares,
' and its XmlInclude list names the derived record kinds, so an xsi:type attribute in the XML
' chooses which subclass is built on reading. Each property only stores and returns its private
' field: nothing is parsed, validated, defaulted or converted, and amounts and dates stay strings
' from end to end. An optional element with a Boolean …Specified companion is written only while
' that flag is True, and reading XML sets the flag when the element is present. Nested objects and
' arrays left as Nothing are left out of the output.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization


Namespace alvirioGipuzkoaServiceFactRecibidas
''' <summary>
''' XmlInclude registers the four derived record types with the serializer. Without it, serializing
''' a subclass instance held in a FacturaRespuestaType reference fails, and XML whose xsi:type names
''' a subclass cannot be read back into that subclass. The type sits in the RespuestaConsultaLR
''' schema namespace, while most helper types below use the SuministroInformacion one, so the
''' element prefixes differ within one document.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRespuestaInformadaProveedorType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRespuestaInformadaClienteType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRespuestaRecibidaType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRespuestaExpedidaType))>  _
Public Class FacturaRespuestaType
    
    ''' <summary>
    ''' Has no Specified companion, so the serializer never leaves this element out because of a
    ''' flag. Whatever the field holds at write time is emitted, even if the caller never set it.
    ''' </summary>
    Private tipoFacturaField As ClaveTipoFacturaType
    
    Private tipoRectificativaField As ClaveTipoRectificativaType
    
    ''' <summary>
    ''' Backs TipoRectificativaSpecified and starts as False. Assigning TipoRectificativa alone
    ''' therefore leaves the element out of the XML until this flag is also set True. After reading,
    ''' False means the element was absent, and the value field then holds its type's default.
    ''' </summary>
    Private tipoRectificativaFieldSpecified As Boolean
    
    ''' <summary>
    ''' When this is Nothing the FacturasAgrupadas wrapper is omitted altogether. An empty array
    ''' still writes an empty wrapper element, so Nothing and a zero-length array produce different
    ''' XML.
    ''' </summary>
    Private facturasAgrupadasField() As IDFacturaARType
    
    ''' <summary>
    ''' Uses the same IDFacturaARType item class as facturasAgrupadasField, so one identifier object
    ''' fits either list. The two lists are independent, and nothing here stops the same invoice
    ''' from appearing in both.
    ''' </summary>
    Private facturasRectificadasField() As IDFacturaARType
    
    ''' <summary>
    ''' A single object holding three rectified amounts. If it is Nothing, the ImporteRectificacion
    ''' element is not written, whatever TipoRectificativa holds.
    ''' </summary>
    Private importeRectificacionField As DesgloseRectificacionType
    
    ''' <summary>
    ''' Kept as text and copied unchanged both ways, so the caller decides the date format. A value
    ''' in the wrong format only shows up when a consumer of the XML checks it.
    ''' </summary>
    Private fechaOperacionField As String
    
    ''' <summary>
    ''' The main key is not gated by a Specified flag, while the two additional keys below are. So
    ''' this one is always considered for output, and the others only when their flags are True.
    ''' </summary>
    Private claveRegimenEspecialOTrascendenciaField As IdOperacionesTrascendenciaTributariaType
    
    ''' <summary>
    ''' First additional key. It appears in the XML only when
    ''' ClaveRegimenEspecialOTrascendenciaAdicional1Specified is True.
    ''' </summary>
    Private claveRegimenEspecialOTrascendenciaAdicional1Field As IdOperacionesTrascendenciaTributariaType
    
    Private claveRegimenEspecialOTrascendenciaAdicional1FieldSpecified As Boolean
    
    Private claveRegimenEspecialOTrascendenciaAdicional2Field As IdOperacionesTrascendenciaTributariaType
    
    Private claveRegimenEspecialOTrascendenciaAdicional2FieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain text with no length or format check here. Nothing leaves the element out, and an empty
    ''' string is written as an empty element.
    ''' </summary>
    Private numRegistroAcuerdoFacturacionField As String
    
    ''' <summary>
    ''' Amounts are strings, so no rounding or culture conversion happens in this class. For
    ''' example, "1210.00" is written as 1210.00, and "1.210,00" is written exactly as given. Any
    ''' agreement with the VAT lines is up to the caller.
    ''' </summary>
    Private importeTotalField As String
    
    ''' <summary>
    ''' Same string handling as ImporteTotal. The two amounts are separate elements, and no rule
    ''' ties them together in this code.
    ''' </summary>
    Private baseImponibleACosteField As String
    
    Private descripcionOperacionField As String
    
    ''' <summary>
    ''' A free reference string carried through as is. When Nothing, the element is left out.
    ''' </summary>
    Private refExternaField As String
    
    ''' <summary>
    ''' Optional like the other flagged elements: it is emitted only when
    ''' FacturaSimplificadaArticulos72_73Specified is True.
    ''' </summary>
    Private facturaSimplificadaArticulos72_73Field As SimplificadaCualificadaType
    
    Private facturaSimplificadaArticulos72_73FieldSpecified As Boolean
    
    ''' <summary>
    ''' A nested party object. A non-Nothing value is always serialized, since no Specified flag
    ''' gates it.
    ''' </summary>
    Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
    
    ''' <summary>
    ''' Paired with regPrevioGGEEoREDEMEoCompetenciaFieldSpecified below, which decides whether the
    ''' element is written.
    ''' </summary>
    Private regPrevioGGEEoREDEMEoCompetenciaField As RegPrevioGGEEoREDEMEoCompetenciaType
    
    Private regPrevioGGEEoREDEMEoCompetenciaFieldSpecified As Boolean
    
    ''' <summary>
    ''' Paired with macrodatoFieldSpecified. When reading, a missing Macrodato element leaves that
    ''' flag False, so callers should test the flag before trusting this value.
    ''' </summary>
    Private macrodatoField As MacrodatoType
    
    Private macrodatoFieldSpecified As Boolean
    
    Public Property TipoFactura() As ClaveTipoFacturaType
        Get
            Return Me.tipoFacturaField
        End Get
        Set
            ' Stores the value with no check; an out-of-range or default value fails only when a
            ' consumer of the XML rejects it.
            Me.tipoFacturaField = value
        End Set
    End Property
    
    Public Property TipoRectificativa() As ClaveTipoRectificativaType
        Get
            Return Me.tipoRectificativaField
        End Get
        Set
            Me.tipoRectificativaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer still finds it by its name,
    ''' the property name plus Specified, and uses it to decide whether TipoRectificativa is written
    ''' and to record whether it was read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TipoRectificativaSpecified() As Boolean
        Get
            Return Me.tipoRectificativaFieldSpecified
        End Get
        Set
            Me.tipoRectificativaFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Writes the array as a FacturasAgrupadas wrapper with one IDFacturaAgrupada child per entry.
    ''' For example, two entries give two IDFacturaAgrupada children in array order. IsNullable
    ''' false means no xsi:nil placeholder is written for a Nothing entry.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("IDFacturaAgrupada", IsNullable:=false)>  _
    Public Property FacturasAgrupadas() As IDFacturaARType()
        Get
            Return Me.facturasAgrupadasField
        End Get
        Set
            Me.facturasAgrupadasField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same wrapper-and-item layout as FacturasAgrupadas, but the items are named
    ''' IDFacturaRectificada. Renaming either the property or the item name changes the XML and
    ''' breaks reading of existing documents.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("IDFacturaRectificada", IsNullable:=false)>  _
    Public Property FacturasRectificadas() As IDFacturaARType()
        Get
            Return Me.facturasRectificadasField
        End Get
        Set
            Me.facturasRectificadasField = value
        End Set
    End Property
    
    Public Property ImporteRectificacion() As DesgloseRectificacionType
        Get
            ' Returns the stored reference itself, so changes made through it change this record.
            Return Me.importeRectificacionField
        End Get
        Set
            Me.importeRectificacionField = value
        End Set
    End Property
    
    Public Property FechaOperacion() As String
        Get
            Return Me.fechaOperacionField
        End Get
        Set
            Me.fechaOperacionField = value
        End Set
    End Property
    
    Public Property ClaveRegimenEspecialOTrascendencia() As IdOperacionesTrascendenciaTributariaType
        Get
            Return Me.claveRegimenEspecialOTrascendenciaField
        End Get
        Set
            Me.claveRegimenEspecialOTrascendenciaField = value
        End Set
    End Property
    
    Public Property ClaveRegimenEspecialOTrascendenciaAdicional1() As IdOperacionesTrascendenciaTributariaType
        Get
            Return Me.claveRegimenEspecialOTrascendenciaAdicional1Field
        End Get
        Set
            Me.claveRegimenEspecialOTrascendenciaAdicional1Field = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of the Adicional2 flag. Setting only Adicional2Specified to True writes the
    ''' second additional key with no first one, because nothing here enforces an order between
    ''' them.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ClaveRegimenEspecialOTrascendenciaAdicional1Specified() As Boolean
        Get
            Return Me.claveRegimenEspecialOTrascendenciaAdicional1FieldSpecified
        End Get
        Set
            Me.claveRegimenEspecialOTrascendenciaAdicional1FieldSpecified = value
        End Set
    End Property
    
    Public Property ClaveRegimenEspecialOTrascendenciaAdicional2() As IdOperacionesTrascendenciaTributariaType
        Get
            Return Me.claveRegimenEspecialOTrascendenciaAdicional2Field
        End Get
        Set
            Me.claveRegimenEspecialOTrascendenciaAdicional2Field = value
        End Set
    End Property
    
    ''' <summary>
    ''' Controls output of ClaveRegimenEspecialOTrascendenciaAdicional2 in the same way, and is set
    ''' on reading when that element appears.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ClaveRegimenEspecialOTrascendenciaAdicional2Specified() As Boolean
        Get
            Return Me.claveRegimenEspecialOTrascendenciaAdicional2FieldSpecified
        End Get
        Set
            Me.claveRegimenEspecialOTrascendenciaAdicional2FieldSpecified = value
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
    
    Public Property ImporteTotal() As String
        Get
            Return Me.importeTotalField
        End Get
        Set
            Me.importeTotalField = value
        End Set
    End Property
    
    Public Property BaseImponibleACoste() As String
        Get
            Return Me.baseImponibleACosteField
        End Get
        Set
            Me.baseImponibleACosteField = value
        End Set
    End Property
    
    Public Property DescripcionOperacion() As String
        Get
            Return Me.descripcionOperacionField
        End Get
        Set
            Me.descripcionOperacionField = value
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
    
    ''' <summary>
    ''' The explicit element name is needed because the XML name contains dots, which a VB
    ''' identifier cannot hold. Reading matches this exact string, so it must stay character for
    ''' character as written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("FacturaSimplificadaArticulos7.2_7.3")>  _
    Public Property FacturaSimplificadaArticulos72_73() As SimplificadaCualificadaType
        Get
            Return Me.facturaSimplificadaArticulos72_73Field
        End Get
        Set
            Me.facturaSimplificadaArticulos72_73Field = value
        End Set
    End Property
    
    ''' <summary>
    ''' False by default, so FacturaSimplificadaArticulos72_73 is omitted until the caller opts in.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FacturaSimplificadaArticulos72_73Specified() As Boolean
        Get
            Return Me.facturaSimplificadaArticulos72_73FieldSpecified
        End Get
        Set
            Me.facturaSimplificadaArticulos72_73FieldSpecified = value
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
    
    Public Property RegPrevioGGEEoREDEMEoCompetencia() As RegPrevioGGEEoREDEMEoCompetenciaType
        Get
            Return Me.regPrevioGGEEoREDEMEoCompetenciaField
        End Get
        Set
            Me.regPrevioGGEEoREDEMEoCompetenciaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Gates RegPrevioGGEEoREDEMEoCompetencia on output and reports its presence after reading.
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
    
    Public Property Macrodato() As MacrodatoType
        Get
            Return Me.macrodatoField
        End Get
        Set
            Me.macrodatoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Gates Macrodato on output and reports its presence after reading. This is the last element
    ''' of the shared sequence, so subclass elements follow it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MacrodatoSpecified() As Boolean
        Get
            Return Me.macrodatoFieldSpecified
        End Get
        Set
            Me.macrodatoFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Identifies another invoice by its serial number and issue date. FacturaRespuestaType uses it as
''' the item type of both the grouped list and the rectified list.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Public Class IDFacturaARType
    
    ''' <summary>
    ''' A string written verbatim. An empty value still produces an element, while Nothing leaves it
    ''' out.
    ''' </summary>
    Private numSerieFacturaEmisorField As String
    
    ''' <summary>
    ''' A date kept as text, in whatever format the caller supplies.
    ''' </summary>
    Private fechaExpedicionFacturaEmisorField As String
    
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
''' Groups three rectification amounts under ImporteRectificacion. All three are strings, with no
''' arithmetic or consistency check between them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Public Class DesgloseRectificacionType
    
    Private baseRectificadaField As String
    
    Private cuotaRectificadaField As String
    
    ''' <summary>
    ''' Separate from CuotaRectificada; leaving it Nothing omits just this element while the other
    ''' two are still written.
    ''' </summary>
    Private cuotaRecargoRectificadoField As String
    
    Public Property BaseRectificada() As String
        Get
            Return Me.baseRectificadaField
        End Get
        Set
            Me.baseRectificadaField = value
        End Set
    End Property
    
    Public Property CuotaRectificada() As String
        Get
            Return Me.cuotaRectificadaField
        End Get
        Set
            Me.cuotaRectificadaField = value
        End Set
    End Property
    
    Public Property CuotaRecargoRectificado() As String
        Get
            Return Me.cuotaRecargoRectificadoField
        End Get
        Set
            Me.cuotaRecargoRectificadoField = value
        End Set
    End Property
End Class

''' <summary>
''' A record kind that adds a VAT breakdown, a booking date and payments to the shared fields. The
''' serializer writes the base class elements first, then these in declaration order, so moving
''' properties here changes the element order in the output.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
Public Class FacturaRespuestaInformadaClienteType
    Inherits FacturaRespuestaType
    
    ''' <summary>
    ''' Uses the same breakdown class as FacturaRespuestaRecibidaType, so code that fills a
    ''' breakdown works for both record kinds.
    ''' </summary>
    Private desgloseFacturaField As DesgloseFacturaRecibidasType
    
    Private fechaRegContableField As String
    
    ''' <summary>
    ''' Despite its plural name, this holds a single FacturaARType object, not an array.
    ''' </summary>
    Private pagosField As FacturaARType
    
    Public Property DesgloseFactura() As DesgloseFacturaRecibidasType
        Get
            Return Me.desgloseFacturaField
        End Get
        Set
            Me.desgloseFacturaField = value
        End Set
    End Property
    
    Public Property FechaRegContable() As String
        Get
            Return Me.fechaRegContableField
        End Get
        Set
            Me.fechaRegContableField = value
        End Set
    End Property
    
    Public Property Pagos() As FacturaARType
        Get
            Return Me.pagosField
        End Get
        Set
            Me.pagosField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds two VAT lists whose items are both named DetalleIVA. They are told apart only by their
''' wrapper elements, InversionSujetoPasivo and DesgloseIVA, and each list uses its own item class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Public Class DesgloseFacturaRecibidasType
    
    Private inversionSujetoPasivoField() As DetalleIVARecibida2Type
    
    Private desgloseIVAField() As DetalleIVARecibidaType
    
    ''' <summary>
    ''' Items here are DetalleIVARecibida2Type, which lacks the two compensation fields. Putting a
    ''' DetalleIVARecibidaType in this array does not compile, because the two classes are
    ''' unrelated.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("DetalleIVA", IsNullable:=false)>  _
    Public Property InversionSujetoPasivo() As DetalleIVARecibida2Type()
        Get
            Return Me.inversionSujetoPasivoField
        End Get
        Set
            Me.inversionSujetoPasivoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Items are DetalleIVARecibidaType. A Nothing array omits the DesgloseIVA wrapper, and each
    ''' element in turn is written as DetalleIVA.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("DetalleIVA", IsNullable:=false)>  _
    Public Property DesgloseIVA() As DetalleIVARecibidaType()
        Get
            Return Me.desgloseIVAField
        End Get
        Set
            Me.desgloseIVAField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds the five VAT line values also found in DetalleIVARecibidaType, without the two
''' compensation values. It is a separate class with no shared base, so converting between the two
''' means copying fields.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Public Class DetalleIVARecibida2Type
    
    Private tipoImpositivoField As String
    
    Private baseImponibleField As String
    
    ''' <summary>
    ''' Tax amounts are plain strings; nothing checks that the amount matches the base and rate held
    ''' in the sibling fields.
    ''' </summary>
    Private cuotaSoportadaField As String
    
    Private tipoRecargoEquivalenciaField As String
    
    Private cuotaRecargoEquivalenciaField As String
    
    Public Property TipoImpositivo() As String
        Get
            Return Me.tipoImpositivoField
        End Get
        Set
            Me.tipoImpositivoField = value
        End Set
    End Property
    
    Public Property BaseImponible() As String
        Get
            Return Me.baseImponibleField
        End Get
        Set
            Me.baseImponibleField = value
        End Set
    End Property
    
    Public Property CuotaSoportada() As String
        Get
            Return Me.cuotaSoportadaField
        End Get
        Set
            Me.cuotaSoportadaField = value
        End Set
    End Property
    
    Public Property TipoRecargoEquivalencia() As String
        Get
            Return Me.tipoRecargoEquivalenciaField
        End Get
        Set
            Me.tipoRecargoEquivalenciaField = value
        End Set
    End Property
    
    Public Property CuotaRecargoEquivalencia() As String
        Get
            Return Me.cuotaRecargoEquivalenciaField
        End Get
        Set
            Me.cuotaRecargoEquivalenciaField = value
        End Set
    End Property
End Class

''' <summary>
''' Extends the five VAT line values with two compensation values, which are written after the other
''' five.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Public Class DetalleIVARecibidaType
    
    Private tipoImpositivoField As String
    
    Private baseImponibleField As String
    
    Private cuotaSoportadaField As String
    
    Private tipoRecargoEquivalenciaField As String
    
    Private cuotaRecargoEquivalenciaField As String
    
    ''' <summary>
    ''' Optional like every string here: Nothing leaves it out, and there is no check against
    ''' ImporteCompensacionREAGYP.
    ''' </summary>
    Private porcentCompensacionREAGYPField As String
    
    Private importeCompensacionREAGYPField As String
    
    Public Property TipoImpositivo() As String
        Get
            Return Me.tipoImpositivoField
        End Get
        Set
            Me.tipoImpositivoField = value
        End Set
    End Property
    
    Public Property BaseImponible() As String
        Get
            Return Me.baseImponibleField
        End Get
        Set
            Me.baseImponibleField = value
        End Set
    End Property
    
    Public Property CuotaSoportada() As String
        Get
            Return Me.cuotaSoportadaField
        End Get
        Set
            Me.cuotaSoportadaField = value
        End Set
    End Property
    
    Public Property TipoRecargoEquivalencia() As String
        Get
            Return Me.tipoRecargoEquivalenciaField
        End Get
        Set
            Me.tipoRecargoEquivalenciaField = value
        End Set
    End Property
    
    Public Property CuotaRecargoEquivalencia() As String
        Get
            Return Me.cuotaRecargoEquivalenciaField
        End Get
        Set
            Me.cuotaRecargoEquivalenciaField = value
        End Set
    End Property
    
    Public Property PorcentCompensacionREAGYP() As String
        Get
            Return Me.porcentCompensacionREAGYPField
        End Get
        Set
            Me.porcentCompensacionREAGYPField = value
        End Set
    End Property
    
    Public Property ImporteCompensacionREAGYP() As String
        Get
            Return Me.importeCompensacionREAGYPField
        End Get
        Set
            Me.importeCompensacionREAGYPField = value
        End Set
    End Property
End Class

''' <summary>
''' Shares DesgloseFactura, FechaRegContable and Pagos with FacturaRespuestaInformadaClienteType,
''' and adds Contraparte and CuotaDeducible. The resulting element order after the base fields is
''' DesgloseFactura, Contraparte, FechaRegContable, CuotaDeducible, Pagos.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
Public Class FacturaRespuestaRecibidaType
    Inherits FacturaRespuestaType
    
    Private desgloseFacturaField As DesgloseFacturaRecibidasType
    
    ''' <summary>
    ''' The counterparty of this record. Its Item property holds either a NIF string or an
    ''' IDOtroType.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    Private fechaRegContableField As String
    
    ''' <summary>
    ''' A string amount with no link enforced to the CuotaSoportada values in the breakdown.
    ''' </summary>
    Private cuotaDeducibleField As String
    
    Private pagosField As FacturaARType
    
    Public Property DesgloseFactura() As DesgloseFacturaRecibidasType
        Get
            Return Me.desgloseFacturaField
        End Get
        Set
            Me.desgloseFacturaField = value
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
    
    Public Property FechaRegContable() As String
        Get
            Return Me.fechaRegContableField
        End Get
        Set
            Me.fechaRegContableField = value
        End Set
    End Property
    
    Public Property CuotaDeducible() As String
        Get
            Return Me.cuotaDeducibleField
        End Get
        Set
            Me.cuotaDeducibleField = value
        End Set
    End Property
    
    Public Property Pagos() As FacturaARType
        Get
            Return Me.pagosField
        End Get
        Set
            Me.pagosField = value
        End Set
    End Property
End Class

''' <summary>
''' Describes a party by name, an optional representative and one identifier. The identifier is held
''' in Item as either a plain NIF string or an IDOtroType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Public Class PersonaFisicaJuridicaType
    
    Private nombreRazonField As String
    
    Private nIFRepresentanteField As String
    
    ''' <summary>
    ''' Declared as Object because it holds one of two unrelated types. The runtime type picks the
    ''' element name.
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
    ''' The element name follows the runtime type. Assigning a String writes a NIF element, and
    ''' assigning an IDOtroType writes an IDOtro element. Any other type makes serialization fail.
    ''' On reading, whichever element appears decides the stored type, so callers should test with
    ''' TypeOf before casting.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)),  _
     System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))>  _
    Public Property Item() As Object
        Get
            ' Returns the untyped value as stored; Nothing means neither identifier element was
            ' present.
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
End Class

''' <summary>
''' A record kind with property, recipient and breakdown details. Five of its optional elements are
''' gated by Specified flags, so each must be set True alongside its value to appear in the output.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
Public Class FacturaRespuestaExpedidaType
    Inherits FacturaRespuestaType
    
    ''' <summary>
    ''' Written as a DatosInmueble wrapper with DetalleInmueble children. Nothing omits the wrapper.
    ''' </summary>
    Private datosInmuebleField() As DatosInmuebleType
    
    Private importeTransmisionInmueblesSujetoAIVAField As String
    
    ''' <summary>
    ''' Paired with emitidaPorTercerosODestinatarioFieldSpecified, which decides whether the element
    ''' is written.
    ''' </summary>
    Private emitidaPorTercerosODestinatarioField As EmitidaPorTercerosType
    
    Private emitidaPorTercerosODestinatarioFieldSpecified As Boolean
    
    ''' <summary>
    ''' Uses the same type as EmitidaPorTercerosODestinatario, but it is a separate element with its
    ''' own flag, so setting one does not affect the other.
    ''' </summary>
    Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField As EmitidaPorTercerosType
    
    Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified As Boolean
    
    Private variosDestinatariosField As VariosDestinatariosType
    
    Private variosDestinatariosFieldSpecified As Boolean
    
    ''' <summary>
    ''' Paired with cuponFieldSpecified; assigning it without setting that flag True leaves it out
    ''' of the XML.
    ''' </summary>
    Private cuponField As CuponType
    
    Private cuponFieldSpecified As Boolean
    
    ''' <summary>
    ''' Paired with its Specified flag below. The XML name for this property is set explicitly on
    ''' its attribute.
    ''' </summary>
    Private facturaSinIdentifDestinatarioAritculo61dField As CompletaSinDestinatarioType
    
    Private facturaSinIdentifDestinatarioAritculo61dFieldSpecified As Boolean
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' Wraps a choice of two breakdown forms. See FacturaRespuestaExpedidaTypeTipoDesglose for how
    ''' the chosen form maps to an element name.
    ''' </summary>
    Private tipoDesgloseField As FacturaRespuestaExpedidaTypeTipoDesglose
    
    ''' <summary>
    ''' A single FacturaARType, in the position where the received record kinds carry Pagos.
    ''' </summary>
    Private cobrosField As FacturaARType
    
    <System.Xml.Serialization.XmlArrayItemAttribute("DetalleInmueble", IsNullable:=false)>  _
    Public Property DatosInmueble() As DatosInmuebleType()
        Get
            Return Me.datosInmuebleField
        End Get
        Set
            Me.datosInmuebleField = value
        End Set
    End Property
    
    Public Property ImporteTransmisionInmueblesSujetoAIVA() As String
        Get
            Return Me.importeTransmisionInmueblesSujetoAIVAField
        End Get
        Set
            Me.importeTransmisionInmueblesSujetoAIVAField = value
        End Set
    End Property
    
    Public Property EmitidaPorTercerosODestinatario() As EmitidaPorTercerosType
        Get
            Return Me.emitidaPorTercerosODestinatarioField
        End Get
        Set
            Me.emitidaPorTercerosODestinatarioField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML, while the serializer still uses it by name to
    ''' decide whether EmitidaPorTercerosODestinatario is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EmitidaPorTercerosODestinatarioSpecified() As Boolean
        Get
            Return Me.emitidaPorTercerosODestinatarioFieldSpecified
        End Get
        Set
            Me.emitidaPorTercerosODestinatarioFieldSpecified = value
        End Set
    End Property
    
    Public Property FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGas() As EmitidaPorTercerosType
        Get
            Return Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField
        End Get
        Set
            Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasSpecified() As Boolean
        Get
            Return Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified
        End Get
        Set
            Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified = value
        End Set
    End Property
    
    Public Property VariosDestinatarios() As VariosDestinatariosType
        Get
            Return Me.variosDestinatariosField
        End Get
        Set
            Me.variosDestinatariosField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property VariosDestinatariosSpecified() As Boolean
        Get
            Return Me.variosDestinatariosFieldSpecified
        End Get
        Set
            Me.variosDestinatariosFieldSpecified = value
        End Set
    End Property
    
    Public Property Cupon() As CuponType
        Get
            Return Me.cuponField
        End Get
        Set
            Me.cuponField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CuponSpecified() As Boolean
        Get
            Return Me.cuponFieldSpecified
        End Get
        Set
            Me.cuponFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The explicit name is required because the XML name contains dots. Reading matches it
    ''' exactly, so it must stay character for character as written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("FacturaSinIdentifDestinatarioAritculo6.1.d")>  _
    Public Property FacturaSinIdentifDestinatarioAritculo61d() As CompletaSinDestinatarioType
        Get
            Return Me.facturaSinIdentifDestinatarioAritculo61dField
        End Get
        Set
            Me.facturaSinIdentifDestinatarioAritculo61dField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FacturaSinIdentifDestinatarioAritculo61dSpecified() As Boolean
        Get
            Return Me.facturaSinIdentifDestinatarioAritculo61dFieldSpecified
        End Get
        Set
            Me.facturaSinIdentifDestinatarioAritculo61dFieldSpecified = value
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
    
    Public Property TipoDesglose() As FacturaRespuestaExpedidaTypeTipoDesglose
        Get
            Return Me.tipoDesgloseField
        End Get
        Set
            Me.tipoDesgloseField = value
        End Set
    End Property
    
    Public Property Cobros() As FacturaARType
        Get
            Return Me.cobrosField
        End Get
        Set
            Me.cobrosField = value
        End Set
    End Property
End Class

''' <summary>
''' AnonymousType means this class maps to a type declared inline inside TipoDesglose, so it has no
''' schema type name of its own and is not written with xsi:type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>  _
Public Class FacturaRespuestaExpedidaTypeTipoDesglose
    
    Private itemField As Object
    
    ''' <summary>
    ''' Choice by runtime type: a TipoSinDesgloseType is written as DesgloseFactura, and a
    ''' TipoConDesgloseType as DesgloseTipoOperacion. Any other type makes serialization fail. After
    ''' reading, the stored type shows which form was present.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("DesgloseFactura", GetType(TipoSinDesgloseType)),  _
     System.Xml.Serialization.XmlElementAttribute("DesgloseTipoOperacion", GetType(TipoConDesgloseType))>  _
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
''' Carries an invoice key: the issuer's name and NIF, the invoice serial number and the issue date.
''' All three members are written in that order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Public Class ClavePaginacionProveedorType
    
    ''' <summary>
    ''' A nested anonymous class. The element appears only when this is not Nothing.
    ''' </summary>
    Private iDEmisorFacturaField As ClavePaginacionProveedorTypeIDEmisorFactura
    
    Private numSerieFacturaEmisorField As String
    
    Private fechaExpedicionFacturaEmisorField As String
    
    Public Property IDEmisorFactura() As ClavePaginacionProveedorTypeIDEmisorFactura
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
''' An inline type with just the name and NIF of the issuer. The NIF is a plain string here, unlike
''' the NIF-or-IDOtro choice in PersonaFisicaJuridicaType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Public Class ClavePaginacionProveedorTypeIDEmisorFactura
    
    Private nombreRazonField As String
    
    Private nIFField As String
    
    Public Property NombreRazon() As String
        Get
            Return Me.nombreRazonField
        End Get
        Set
            Me.nombreRazonField = value
        End Set
    End Property
    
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
''' Has the same first three members as ClavePaginacionProveedorType, plus Cliente. The two classes
''' are distinct, so a value of one cannot be passed where the other is expected.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Public Class ClavePaginacionClienteType
    
    Private iDEmisorFacturaField As ClavePaginacionClienteTypeIDEmisorFactura
    
    Private numSerieFacturaEmisorField As String
    
    Private fechaExpedicionFacturaEmisorField As String
    
    ''' <summary>
    ''' Written last, after the invoice date. Nothing omits it, leaving a key with only the issuer
    ''' fields.
    ''' </summary>
    Private clienteField As PersonaFisicaJuridicaUnicaESType
    
    Public Property IDEmisorFactura() As ClavePaginacionClienteTypeIDEmisorFactura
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
    
    Public Property Cliente() As PersonaFisicaJuridicaUnicaESType
        Get
            Return Me.clienteField
        End Get
        Set
            Me.clienteField = value
        End Set
    End Property
End Class

''' <summary>
''' Same shape as ClavePaginacionProveedorTypeIDEmisorFactura but a separate inline type, so
''' instances are not interchangeable.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Public Class ClavePaginacionClienteTypeIDEmisorFactura
    
    Private nombreRazonField As String
    
    Private nIFField As String
    
    Public Property NombreRazon() As String
        Get
            Return Me.nombreRazonField
        End Get
        Set
            Me.nombreRazonField = value
        End Set
    End Property
    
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
''' A date range held as two strings. Nothing checks their format or order, so a Desde later than
''' Hasta is stored and written unchanged.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Public Class RangoFechaType
    
    Private desdeField As String
    
    Private hastaField As String
    
    Public Property Desde() As String
        Get
            Return Me.desdeField
        End Get
        Set
            Me.desdeField = value
        End Set
    End Property
    
    Public Property Hasta() As String
        Get
            Return Me.hastaField
        End Get
        Set
            Me.hastaField = value
        End Set
    End Property
End Class

''' <summary>
''' Base class carrying the imputation period. Its XmlInclude list registers four filter types as
''' derived kinds, so any of them can be written or read through a RegistroAlvirioImputacion
''' reference with an xsi:type attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroFactInformadasAgrupadasProveedorType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroFactInformadasProveedorType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroFactInformadasAgrupadasClienteType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRFiltroFactInformadasClienteType))>  _
Public Class RegistroAlvirioImputacion
    
    ''' <summary>
    ''' The outer PeriodoImputacion element wraps an inner element of the same name. The XML nests
    ''' as PeriodoImputacion, then EjercicioImputacion followed by another PeriodoImputacion.
    ''' </summary>
    Private periodoImputacionField As RegistroAlvirioImputacionPeriodoImputacion
    
    Public Property PeriodoImputacion() As RegistroAlvirioImputacionPeriodoImputacion
        Get
            Return Me.periodoImputacionField
        End Get
        Set
            Me.periodoImputacionField = value
        End Set
    End Property
End Class

''' <summary>
''' Inline type for the wrapper. It has a year string and a period value, written in that order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>  _
Public Class RegistroAlvirioImputacionPeriodoImputacion
    
    ''' <summary>
    ''' The year is text, so no numeric range is checked here.
    ''' </summary>
    Private ejercicioImputacionField As String
    
    ''' <summary>
    ''' Has no Specified flag, so its current value is emitted whenever the wrapper object exists.
    ''' </summary>
    Private periodoImputacionField As TipoPeriodoType
    
    Public Property EjercicioImputacion() As String
        Get
            Return Me.ejercicioImputacionField
        End Get
        Set
            Me.ejercicioImputacionField = value
        End Set
    End Property
    
    Public Property PeriodoImputacion() As TipoPeriodoType
        Get
            Return Me.periodoImputacionField
        End Get
        Set
            Me.periodoImputacionField = value
        End Set
    End Property
End Class

End Namespace
