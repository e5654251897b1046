' Holds the data of the ALVIRIO query messages as plain classes that XmlSerializer turns into XML
' and back: request filters, a shared header, and responses about issued invoices with their
' state, mismatch totals, payments, collections and additional-property records. Each class is
' only private fields behind public properties, and its attributes fix element names, schema
' namespaces and element choices. A response record, RegistroRespuestaConsultaEmitidasType, ties
' an invoice key to FacturaRespuestaExpedidaType data, EstadoFacturaType and
' DatosDescuadreContraparteType. The query and response message types derive from
' ConsultaInformacion, which carries the header. Optional values come with a paired XxxSpecified
' flag that has to be set along with the value.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic
Imports System.xml


Namespace alvirioGipuzkoaServiceOpIntracomunitarias
''' <summary>
''' Issued-invoice data inside a query response, built on FacturaRespuestaType. XmlSerializer writes
''' the inherited members first and then the ones declared here in declaration order, so moving a
''' property changes the element sequence that goes over the wire. DebuggerStepThrough makes the
''' debugger step over these accessors, and Serializable also allows runtime serialization of
''' instances.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")> _
Public Class FacturaRespuestaExpedidaType
    Inherits FacturaRespuestaType
    
    ''' <summary>
    ''' Backing array for DatosInmueble; it stays Nothing when the XML carried no such block.
    ''' </summary>
    Private datosInmuebleField() As DatosInmuebleType
    
    ''' <summary>
    ''' The amount is kept as the raw element text, so nothing is parsed or rounded when it is read
    ''' or written.
    ''' </summary>
    Private importeTransmisionInmueblesSujetoAIVAField As String
    
    Private emitidaPorTercerosODestinatarioField As EmitidaPorTercerosType
    
    ''' <summary>
    ''' Presence flag for the element above. The serializer writes that element only while this flag
    ''' is True, and sets it to True when it reads the element, so code that fills the value must
    ''' also set the flag or the value is silently left out.
    ''' </summary>
    Private emitidaPorTercerosODestinatarioFieldSpecified As Boolean
    
    Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField As EmitidaPorTercerosType
    
    Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified As Boolean
    
    Private variosDestinatariosField As VariosDestinatariosType
    
    Private variosDestinatariosFieldSpecified As Boolean
    
    Private cuponField As CuponType
    
    Private cuponFieldSpecified As Boolean
    
    Private facturaSinIdentifDestinatarioAritculo61dField As CompletaSinDestinatarioType
    
    Private facturaSinIdentifDestinatarioAritculo61dFieldSpecified As Boolean
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    Private tipoDesgloseField As FacturaRespuestaExpedidaTypeTipoDesglose
    
    Private cobrosField As FacturaARType

    ''' <summary>
    ''' Written as a DatosInmueble wrapper element with one DetalleInmueble child per entry. A
    ''' Nothing array writes no wrapper. IsNullable false means that Nothing entries are not written
    ''' as nil elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("DetalleInmueble", IsNullable:=false)> _
    Public Property DatosInmueble() As DatosInmuebleType()
        Get
            Return Me.datosInmuebleField
        End Get
        Set
            Me.datosInmuebleField = value
        End Set
    End Property

    ''' <summary>
    ''' The text is passed through unchanged, so the caller decides how the amount is formatted.
    ''' </summary>
    Public Property ImporteTransmisionInmueblesSujetoAIVA() As String
        Get
            Return Me.importeTransmisionInmueblesSujetoAIVAField
        End Get
        Set
            Me.importeTransmisionInmueblesSujetoAIVAField = value
        End Set
    End Property

    ''' <summary>
    ''' Written only when EmitidaPorTercerosODestinatarioSpecified is True; assigning this property
    ''' alone does not change the XML.
    ''' </summary>
    Public Property EmitidaPorTercerosODestinatario() As EmitidaPorTercerosType
        Get
            Return Me.emitidaPorTercerosODestinatarioField
        End Get
        Set
            Me.emitidaPorTercerosODestinatarioField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer finds it by the property name
    ''' plus the Specified suffix, so renaming either property of the pair breaks the link without
    ''' any error.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property EmitidaPorTercerosODestinatarioSpecified() As Boolean
        Get
            Return Me.emitidaPorTercerosODestinatarioFieldSpecified
        End Get
        Set
            Me.emitidaPorTercerosODestinatarioFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Same value-and-flag pattern as EmitidaPorTercerosODestinatario. It reuses
    ''' EmitidaPorTercerosType under a different element name.
    ''' </summary>
    Public Property FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGas() As EmitidaPorTercerosType
        Get
            Return Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField
        End Get
        Set
            Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set to True together with the value above, or that value is not serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasSpecified() As Boolean
        Get
            Return Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified
        End Get
        Set
            Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Optional element, written only when VariosDestinatariosSpecified is True.
    ''' </summary>
    Public Property VariosDestinatarios() As VariosDestinatariosType
        Get
            Return Me.variosDestinatariosField
        End Get
        Set
            Me.variosDestinatariosField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property VariosDestinatariosSpecified() As Boolean
        Get
            Return Me.variosDestinatariosFieldSpecified
        End Get
        Set
            Me.variosDestinatariosFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Optional element. For example, if Cupon is assigned but CuponSpecified is left False, the
    ''' resulting XML has no Cupon element at all.
    ''' </summary>
    Public Property Cupon() As CuponType
        Get
            Return Me.cuponField
        End Get
        Set
            Me.cuponField = value
        End Set
    End Property

    ''' <summary>
    ''' Set by the serializer when a Cupon element is read, so readers should test it before
    ''' trusting Cupon.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CuponSpecified() As Boolean
        Get
            Return Me.cuponFieldSpecified
        End Get
        Set
            Me.cuponFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The element name contains dots, which a VB identifier cannot hold, so the name is fixed
    ''' here. Renaming the property leaves the XML unchanged; editing this string changes the
    ''' element the serializer reads and writes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("FacturaSinIdentifDestinatarioAritculo6.1.d")> _
    Public Property FacturaSinIdentifDestinatarioAritculo61d() As CompletaSinDestinatarioType
        Get
            Return Me.facturaSinIdentifDestinatarioAritculo61dField
        End Get
        Set
            Me.facturaSinIdentifDestinatarioAritculo61dField = value
        End Set
    End Property

    ''' <summary>
    ''' Pairs with FacturaSinIdentifDestinatarioAritculo61d by property name, not by the dotted
    ''' element name.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FacturaSinIdentifDestinatarioAritculo61dSpecified() As Boolean
        Get
            Return Me.facturaSinIdentifDestinatarioAritculo61dFieldSpecified
        End Get
        Set
            Me.facturaSinIdentifDestinatarioAritculo61dFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Has no Specified flag, so the serializer writes Contraparte whenever it is not Nothing and
    ''' leaves it Nothing when the element is absent.
    ''' </summary>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property

    ''' <summary>
    ''' A wrapper whose Item holds exactly one of the two breakdown forms.
    ''' </summary>
    Public Property TipoDesglose() As FacturaRespuestaExpedidaTypeTipoDesglose
        Get
            Return Me.tipoDesgloseField
        End Get
        Set
            Me.tipoDesgloseField = value
        End Set
    End Property

    ''' <summary>
    ''' Omitted from the XML when Nothing.
    ''' </summary>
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
''' Anonymous schema type, with no named type in the schema, that models the choice between a
''' DesgloseFactura element and a DesgloseTipoOperacion element.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")> _
Public Class FacturaRespuestaExpedidaTypeTipoDesglose
    
    Private itemField As Object

    ''' <summary>
    ''' Choice mapping. When writing, the runtime type of Item picks the element name: a
    ''' TipoSinDesgloseType becomes DesgloseFactura and a TipoConDesgloseType becomes
    ''' DesgloseTipoOperacion. When reading, the element name picks the type that is created. An
    ''' object of any other type makes serialization fail.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("DesgloseFactura", GetType(TipoSinDesgloseType)),  _
     System.Xml.Serialization.XmlElementAttribute("DesgloseTipoOperacion", GetType(TipoConDesgloseType))> _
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
''' State block of one returned invoice record: reconciliation state with its timestamp,
''' last-modification timestamp, registration state, and an error code with its text.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")> _
Public Class EstadoFacturaType

    Private estadoCuadreField As EstadoCuadreType

    ''' <summary>
    ''' Presence flag for EstadoCuadre. Because it is separate from the value, the serializer can
    ''' tell an absent element from one that holds the type's default value.
    ''' </summary>
    Private estadoCuadreFieldSpecified As Boolean

    ''' <summary>
    ''' Timestamps stay as strings, so their exact text is kept and no date parsing or time-zone
    ''' conversion takes place.
    ''' </summary>
    Private timestampEstadoCuadreField As String

    Private timestampUltimaModificacionField As String

    ''' <summary>
    ''' EstadoRegistroALVIRIOType1 has no Specified partner here, so the serializer handles it
    ''' without a presence flag.
    ''' </summary>
    Private estadoRegistroField As EstadoRegistroALVIRIOType1

    Private codigoErrorRegistroField As String

    Private descripcionErrorRegistroField As String

    ''' <summary>
    ''' Sent only when EstadoCuadreSpecified is also True.
    ''' </summary>
    Public Property EstadoCuadre() As EstadoCuadreType

        Get
            Return Me.estadoCuadreField
        End Get

        Set(ByVal value As EstadoCuadreType)
            Me.estadoCuadreField = value
        End Set

    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property EstadoCuadreSpecified() As Boolean

        Get
            Return Me.estadoCuadreFieldSpecified
        End Get

        Set(ByVal value As Boolean)
            Me.estadoCuadreFieldSpecified = value
        End Set

    End Property

    Public Property TimestampEstadoCuadre() As String

        Get
            Return Me.timestampEstadoCuadreField
        End Get

        Set(ByVal value As String)
            Me.timestampEstadoCuadreField = value
        End Set

    End Property

    Public Property TimestampUltimaModificacion() As String

        Get
            Return Me.timestampUltimaModificacionField
        End Get

        Set(ByVal value As String)
            Me.timestampUltimaModificacionField = value
        End Set

    End Property

    Public Property EstadoRegistro() As EstadoRegistroALVIRIOType1

        Get
            Return Me.estadoRegistroField
        End Get

        Set(ByVal value As EstadoRegistroALVIRIOType1)
            Me.estadoRegistroField = value
        End Set

    End Property

    ''' <summary>
    ''' DataType integer makes the serializer treat the string as an xs:integer value. The property
    ''' stays a String, so no conversion to a .NET numeric type happens.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
    Public Property CodigoErrorRegistro() As String

        Get
            Return Me.codigoErrorRegistroField
        End Get

        Set(ByVal value As String)
            Me.codigoErrorRegistroField = value
        End Set

    End Property

    Public Property DescripcionErrorRegistro() As String

        Get
            Return Me.descripcionErrorRegistroField
        End Get

        Set(ByVal value As String)
            Me.descripcionErrorRegistroField = value
        End Set

    End Property
End Class

''' <summary>
''' Aggregate amounts attached to a record under DatosDescuadreContraparte. All of them are strings,
''' so any comparison or sum needs explicit parsing by the caller.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")> _
Public Class DatosDescuadreContraparteType

    ''' <summary>
    ''' Stored as text, as the sibling totals below are. Nothing here checks that the value is
    ''' numeric.
    ''' </summary>
    Private sumBaseImponibleISPField As String

    Private sumBaseImponibleField As String

    Private sumCuotaField As String

    Private sumCuotaRecargoEquivalenciaField As String

    ''' <summary>
    ''' The overall amount is stored independently and is not computed from the sums above.
    ''' </summary>
    Private importeTotalField As String

    Public Property SumBaseImponibleISP() As String

        Get
            Return Me.sumBaseImponibleISPField
        End Get

        Set(ByVal value As String)
            Me.sumBaseImponibleISPField = value
        End Set

    End Property

    Public Property SumBaseImponible() As String

        Get
            Return Me.sumBaseImponibleField
        End Get

        Set(ByVal value As String)
            Me.sumBaseImponibleField = value
        End Set

    End Property

    Public Property SumCuota() As String

        Get
            Return Me.sumCuotaField
        End Get

        Set(ByVal value As String)
            Me.sumCuotaField = value
        End Set

    End Property

    Public Property SumCuotaRecargoEquivalencia() As String

        Get
            Return Me.sumCuotaRecargoEquivalenciaField
        End Get

        Set(ByVal value As String)
            Me.sumCuotaRecargoEquivalenciaField = value
        End Set

    End Property

    Public Property ImporteTotal() As String

        Get
            Return Me.importeTotalField
        End Get

        Set(ByVal value As String)
            Me.importeTotalField = value
        End Set

    End Property

End Class

''' <summary>
''' One issued-invoice record in a query response. It ties the invoice key, the invoice data, the
''' submission data, the state and the optional mismatch totals together. Elements appear in the
''' order of the properties below.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")> _
Public Class RegistroRespuestaConsultaEmitidasType

    Private iDFacturaField As IDFacturaExpedidaType

    ''' <summary>
    ''' Reuses FacturaRespuestaExpedidaType, so all of its value-and-flag rules apply inside each
    ''' record.
    ''' </summary>
    Private datosFacturaEmitidaField As FacturaRespuestaExpedidaType

    Private datosPresentacionField As DatosPresentacion2Type

    Private estadoFacturaField As EstadoFacturaType

    ''' <summary>
    ''' Nothing when the record has no mismatch block, in which case no element is written.
    ''' </summary>
    Private datosDescuadreContraparteField As DatosDescuadreContraparteType

    Public Property IDFactura() As IDFacturaExpedidaType

        Get
            Return Me.iDFacturaField
        End Get

        Set(ByVal value As IDFacturaExpedidaType)
            Me.iDFacturaField = value
        End Set

    End Property

    Public Property DatosFacturaEmitida() As FacturaRespuestaExpedidaType

        Get
            Return Me.datosFacturaEmitidaField
        End Get

        Set(ByVal value As FacturaRespuestaExpedidaType)
            Me.datosFacturaEmitidaField = value
        End Set

    End Property

    Public Property DatosPresentacion() As DatosPresentacion2Type

        Get
            Return Me.datosPresentacionField
        End Get

        Set(ByVal value As DatosPresentacion2Type)
            Me.datosPresentacionField = value
        End Set

    End Property

    Public Property EstadoFactura() As EstadoFacturaType

        Get
            Return Me.estadoFacturaField
        End Get

        Set(ByVal value As EstadoFacturaType)
            Me.estadoFacturaField = value
        End Set

    End Property

    Public Property DatosDescuadreContraparte() As DatosDescuadreContraparteType

        Get
            Return Me.datosDescuadreContraparteField
        End Get

        Set(ByVal value As DatosDescuadreContraparteType)
            Me.datosDescuadreContraparteField = value
        End Set

    End Property

End Class

''' <summary>
''' Invoice key from the SuministroInformacion namespace, while the record that holds it belongs to
''' RespuestaConsultaLR. The serializer therefore qualifies this type's child elements with a
''' different namespace than the parent's.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
Public Class IDFacturaExpedidaType

    ''' <summary>
    ''' Anonymous issuer type that holds only the NIF.
    ''' </summary>
    Private iDEmisorFacturaField As IDFacturaExpedidaTypeIDEmisorFactura

    Private numSerieFacturaEmisorField As String

    ''' <summary>
    ''' Extra series and number that IDFacturaExpedidaBCType lacks; apart from this the two keys
    ''' have the same members.
    ''' </summary>
    Private numSerieFacturaEmisorResumenFinField As String

    ''' <summary>
    ''' The issue date is kept as text, so its format is whatever the XML carries.
    ''' </summary>
    Private fechaExpedicionFacturaEmisorField As String

    Public Property IDEmisorFactura() As IDFacturaExpedidaTypeIDEmisorFactura

        Get
            Return Me.iDEmisorFacturaField
        End Get

        Set(ByVal value As IDFacturaExpedidaTypeIDEmisorFactura)
            Me.iDEmisorFacturaField = value
        End Set

    End Property

    Public Property NumSerieFacturaEmisor() As String

        Get
            Return Me.numSerieFacturaEmisorField
        End Get

        Set(ByVal value As String)
            Me.numSerieFacturaEmisorField = value
        End Set

    End Property

    Public Property NumSerieFacturaEmisorResumenFin() As String

        Get
            Return Me.numSerieFacturaEmisorResumenFinField
        End Get

        Set(ByVal value As String)
            Me.numSerieFacturaEmisorResumenFinField = value
        End Set

    End Property

    Public Property FechaExpedicionFacturaEmisor() As String

        Get
            Return Me.fechaExpedicionFacturaEmisorField
        End Get

        Set(ByVal value As String)
            Me.fechaExpedicionFacturaEmisorField = value
        End Set

    End Property

End Class

''' <summary>
''' Anonymous type holding only the issuer NIF. Its members match those of
''' IDFacturaExpedidaBCTypeIDEmisorFactura, but the two are separate .NET types and cannot be
''' assigned to each other.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
Public Class IDFacturaExpedidaTypeIDEmisorFactura

    Private nIFField As String

    Public Property NIF() As String

        Get
            Return Me.nIFField
        End Get

        Set(ByVal value As String)
            Me.nIFField = value
        End Set

    End Property

End Class

''' <summary>
''' Filter from the ConsultaLR namespace that narrows a lookup to one issued invoice through its
''' key.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")> _
Public Class LRFiltroInmueblesAdicionalesType

    Private iDFacturaField As IDFacturaExpedidaBCType

    Public Property IDFactura() As IDFacturaExpedidaBCType

        Get
            Return Me.iDFacturaField
        End Get

        Set(ByVal value As IDFacturaExpedidaBCType)
            Me.iDFacturaField = value
        End Set

    End Property

End Class

''' <summary>
''' Issued-invoice key made of issuer NIF, series and number, and issue date. The
''' additional-properties filter, the collections filter, the additional-properties response and the
''' collections response use it.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
Public Class IDFacturaExpedidaBCType

    Private iDEmisorFacturaField As IDFacturaExpedidaBCTypeIDEmisorFactura

    ''' <summary>
    ''' Series and number as plain text, with no length or format check in this class.
    ''' </summary>
    Private numSerieFacturaEmisorField As String

    Private fechaExpedicionFacturaEmisorField As String

    Public Property IDEmisorFactura() As IDFacturaExpedidaBCTypeIDEmisorFactura

        Get
            Return Me.iDEmisorFacturaField
        End Get

        Set(ByVal value As IDFacturaExpedidaBCTypeIDEmisorFactura)
            Me.iDEmisorFacturaField = value
        End Set

    End Property

    Public Property NumSerieFacturaEmisor() As String

        Get
            Return Me.numSerieFacturaEmisorField
        End Get

        Set(ByVal value As String)
            Me.numSerieFacturaEmisorField = value
        End Set

    End Property

    Public Property FechaExpedicionFacturaEmisor() As String

        Get
            Return Me.fechaExpedicionFacturaEmisorField
        End Get

        Set(ByVal value As String)
            Me.fechaExpedicionFacturaEmisorField = value
        End Set

    End Property

End Class

''' <summary>
''' Anonymous NIF holder used only inside IDFacturaExpedidaBCType.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
Public Class IDFacturaExpedidaBCTypeIDEmisorFactura

    Private nIFField As String

    Public Property NIF() As String

        Get
            Return Me.nIFField
        End Get

        Set(ByVal value As String)
            Me.nIFField = value
        End Set

    End Property

End Class

''' <summary>
''' Filter for a payments query: an invoice key whose issuer has a name and an identifier, plus an
''' optional paging key.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")> _
Public Class LRFiltroPagosType

    Private iDFacturaField As IDFacturaRecibidaNombreBCType

    ''' <summary>
    ''' The paging key is a Double and so can never be Nothing; ClavePaginacionSpecified alone
    ''' decides whether it is sent. For example, ClavePaginacion 0 with the flag False sends no
    ''' element, and the same value with the flag True sends an element with the value 0.
    ''' </summary>
    Private clavePaginacionField As Double

    Private clavePaginacionFieldSpecified As Boolean

    Public Property IDFactura() As IDFacturaRecibidaNombreBCType

        Get
            Return Me.iDFacturaField
        End Get

        Set(ByVal value As IDFacturaRecibidaNombreBCType)
            Me.iDFacturaField = value
        End Set

    End Property

    Public Property ClavePaginacion() As Double

        Get
            Return Me.clavePaginacionField
        End Get

        Set(ByVal value As Double)
            Me.clavePaginacionField = value
        End Set

    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag out of the XML; it pairs with ClavePaginacion by name.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ClavePaginacionSpecified() As Boolean

        Get
            Return Me.clavePaginacionFieldSpecified
        End Get

        Set(ByVal value As Boolean)
            Me.clavePaginacionFieldSpecified = value
        End Set

    End Property

End Class

''' <summary>
''' Invoice key whose issuer is given by a name and one identifier. The payments filter and the
''' payments responses use it.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
Public Class IDFacturaRecibidaNombreBCType

    Private iDEmisorFacturaField As IDFacturaRecibidaNombreBCTypeIDEmisorFactura

    Private numSerieFacturaEmisorField As String

    Private fechaExpedicionFacturaEmisorField As String

    Public Property IDEmisorFactura() As IDFacturaRecibidaNombreBCTypeIDEmisorFactura

        Get
            Return Me.iDEmisorFacturaField
        End Get

        Set(ByVal value As IDFacturaRecibidaNombreBCTypeIDEmisorFactura)
            Me.iDEmisorFacturaField = value
        End Set

    End Property

    Public Property NumSerieFacturaEmisor() As String

        Get
            Return Me.numSerieFacturaEmisorField
        End Get

        Set(ByVal value As String)
            Me.numSerieFacturaEmisorField = value
        End Set

    End Property

    Public Property FechaExpedicionFacturaEmisor() As String

        Get
            Return Me.fechaExpedicionFacturaEmisorField
        End Get

        Set(ByVal value As String)
            Me.fechaExpedicionFacturaEmisorField = value
        End Set

    End Property

End Class

''' <summary>
''' Anonymous issuer type: NombreRazon plus a single identifier chosen through Item.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
Public Class IDFacturaRecibidaNombreBCTypeIDEmisorFactura

    Private nombreRazonField As String

    Private itemField As Object

    Public Property NombreRazon() As String

        Get
            Return Me.nombreRazonField
        End Get

        Set(ByVal value As String)
            Me.nombreRazonField = value
        End Set

    End Property

    ''' <summary>
    ''' Choice mapping. A String in Item is written as an NIF element and an IDOtroType as an IDOtro
    ''' element, and reading reverses the mapping. Any other type fails at serialization.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)),  _
     System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))> _
    Public Property Item() As Object

        Get
            Return Me.itemField
        End Get

        Set(ByVal value As Object)
            Me.itemField = value
        End Set

    End Property

End Class

''' <summary>
''' Collections counterpart of LRFiltroPagosType, keyed by the issued-invoice key instead of the
''' named-issuer key.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/ConsultaLR.xsd")> _
Public Class LRFiltroCobrosType

    Private iDFacturaField As IDFacturaExpedidaBCType

    ''' <summary>
    ''' Same rule as in the payments filter: the flag, not the value, decides whether the paging key
    ''' is present.
    ''' </summary>
    Private clavePaginacionField As Double

    Private clavePaginacionFieldSpecified As Boolean

    Public Property IDFactura() As IDFacturaExpedidaBCType

        Get
            Return Me.iDFacturaField
        End Get

        Set(ByVal value As IDFacturaExpedidaBCType)
            Me.iDFacturaField = value
        End Set

    End Property

    Public Property ClavePaginacion() As Double

        Get
            Return Me.clavePaginacionField
        End Get

        Set(ByVal value As Double)
            Me.clavePaginacionField = value
        End Set

    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ClavePaginacionSpecified() As Boolean

        Get
            Return Me.clavePaginacionFieldSpecified
        End Get

        Set(ByVal value As Boolean)
            Me.clavePaginacionFieldSpecified = value
        End Set

    End Property

End Class

''' <summary>
''' Header available on every ConsultaInformacion-derived message: a version identifier and one
''' titular.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
Public Class CabeceraConsultaAlvirio

    Private iDVersionAlvirioField As VersionAlvirioType

    ''' <summary>
    ''' A single holder of type PersonaFisicaJuridicaUnicaESType; this class allows one value, not
    ''' an array.
    ''' </summary>
    Private titularField As PersonaFisicaJuridicaUnicaESType

    Public Property IDVersionAlvirio() As VersionAlvirioType

        Get
            Return Me.iDVersionAlvirioField
        End Get

        Set(ByVal value As VersionAlvirioType)
            Me.iDVersionAlvirioField = value
        End Set

    End Property

    Public Property Titular() As PersonaFisicaJuridicaUnicaESType

        Get
            Return Me.titularField
        End Get

        Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
            Me.titularField = value
        End Set

    End Property

End Class

''' <summary>
''' Common base of the query and query-response messages, whose only member is the header. Each
''' XmlInclude registers a derived message type, so that XmlSerializer, given this base type, can
''' write and read those instances with an xsi:type marker. A new derived message that is not added
''' to this list cannot be serialized through the base type.
''' </summary>
<System.SerializableAttribute(),  _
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
 System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaRecibidasType)),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")> _
Public Class ConsultaInformacion

    ''' <summary>
    ''' Because it is inherited, the header is written before any member of a derived class.
    ''' </summary>
    Private cabeceraField As CabeceraConsultaAlvirio

    Public Property Cabecera() As CabeceraConsultaAlvirio

        Get
            Return Me.cabeceraField
        End Get

        Set(ByVal value As CabeceraConsultaAlvirio)
            Me.cabeceraField = value
        End Set

    End Property

End Class

''' <summary>
''' Payments response for one invoice without the record list. The XmlInclude lets a member typed as
''' this class hold a RespuestaConsultaPagosType instance.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaPagosType)),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")> _
Public Class RespuestaConsultaFacturaPagosType
    Inherits ConsultaInformacion
    
    ''' <summary>
    ''' Uses the named-issuer key, matching what LRFiltroPagosType sends.
    ''' </summary>
    Private iDFacturaField As IDFacturaRecibidaNombreBCType
    
    Private indicadorPaginacionField As IndicadorPaginacionType
    
    Private resultadoConsultaField As ResultadoConsultaType

    Public Property IDFactura() As IDFacturaRecibidaNombreBCType

        Get
            Return Me.iDFacturaField
        End Get

        Set(ByVal value As IDFacturaRecibidaNombreBCType)
            Me.iDFacturaField = value
        End Set

    End Property

    Public Property IndicadorPaginacion() As IndicadorPaginacionType

        Get
            Return Me.indicadorPaginacionField
        End Get

        Set(ByVal value As IndicadorPaginacionType)
            Me.indicadorPaginacionField = value
        End Set

    End Property

   Public Property ResultadoConsulta() As ResultadoConsultaType

        Get
            Return Me.resultadoConsultaField
        End Get

        Set(ByVal value As ResultadoConsultaType)
            Me.resultadoConsultaField = value
        End Set

    End Property

End Class

''' <summary>
''' Full payments response. Its elements are written in the order Cabecera, IDFactura,
''' IndicadorPaginacion, ResultadoConsulta, then the records and the paging key declared here.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")> _
Public Class RespuestaConsultaPagosType
    Inherits RespuestaConsultaFacturaPagosType

    Private registroRespuestaConsultaPagosField() As RegistroRespuestaConsultaPagosType

    ''' <summary>
    ''' Paging key that comes with this page of results. An absent element leaves it at 0, so check
    ''' ClavePaginacionSpecified before using it in a follow-up LRFiltroPagosType.
    ''' </summary>
    Private clavePaginacionField As Double

    Private clavePaginacionFieldSpecified As Boolean

    ''' <summary>
    ''' There is no XmlArray wrapper: each record is a repeated RegistroRespuestaConsultaPagos
    ''' element placed directly in the response, and reading gathers them into this array. The array
    ''' is Nothing when no record element was present.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaPagos")> _
    Public Property RegistroRespuestaConsultaPagos() As RegistroRespuestaConsultaPagosType()
        Get
            Return Me.registroRespuestaConsultaPagosField
        End Get
        Set
            Me.registroRespuestaConsultaPagosField = value
        End Set
    End Property
    Public Property ClavePaginacion() As Double

        Get
            Return Me.clavePaginacionField
        End Get

        Set(ByVal value As Double)
            Me.clavePaginacionField = value
        End Set

    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ClavePaginacionSpecified() As Boolean

        Get
            Return Me.clavePaginacionFieldSpecified
        End Get

        Set(ByVal value As Boolean)
            Me.clavePaginacionFieldSpecified = value
        End Set

    End Property
End Class

''' <summary>
''' Base response for the additional-properties query. Unlike the payments and collections
''' responses, it has no paging indicator.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaInmueblesAdicionalesType)),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")> _
Public Class RespuestaConsultaInmueblesType
    Inherits ConsultaInformacion

    Private iDFacturaField As IDFacturaExpedidaBCType

    Private resultadoConsultaField As ResultadoConsultaType

    Public Property IDFactura() As IDFacturaExpedidaBCType

        Get
            Return Me.iDFacturaField
        End Get

        Set(ByVal value As IDFacturaExpedidaBCType)
            Me.iDFacturaField = value
        End Set

    End Property

    Public Property ResultadoConsulta() As ResultadoConsultaType

        Get
            Return Me.resultadoConsultaField
        End Get

        Set(ByVal value As ResultadoConsultaType)
            Me.resultadoConsultaField = value
        End Set

    End Property

End Class

''' <summary>
''' Adds the repeated record list after the inherited header, invoice key and result.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")> _
Public Class RespuestaConsultaInmueblesAdicionalesType
    Inherits RespuestaConsultaInmueblesType

    Private registroRespuestaConsultaInmueblesAdicionalesField() As RegistroRespuestaConsultaInmueblesAdicionalesType

    ''' <summary>
    ''' Repeated sibling elements with no wrapper, collected into the array when read and Nothing
    ''' when none are present.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaInmueblesAdicionales")> _
    Public Property RegistroRespuestaConsultaInmueblesAdicionales() As RegistroRespuestaConsultaInmueblesAdicionalesType()

        Get
            Return Me.registroRespuestaConsultaInmueblesAdicionalesField
        End Get

        Set(ByVal value As RegistroRespuestaConsultaInmueblesAdicionalesType())
            Me.registroRespuestaConsultaInmueblesAdicionalesField = value
        End Set

    End Property

End Class

''' <summary>
''' Base response for collections, shaped like RespuestaConsultaFacturaPagosType but keyed by the
''' issued-invoice key. Its XmlInclude registers RespuestaConsultaCobrosType as a subtype.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaCobrosType)),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")> _
Public Class RespuestaConsultaFacturaCobrosType
    Inherits ConsultaInformacion

    ''' <summary>
    ''' Same key type as LRFiltroCobrosType.IDFactura, so a filter's key can be compared member by
    ''' member with the one returned here.
    ''' </summary>
    Private iDFacturaField As IDFacturaExpedidaBCType

    Private indicadorPaginacionField As IndicadorPaginacionType

    Private resultadoConsultaField As ResultadoConsultaType

    Public Property IDFactura() As IDFacturaExpedidaBCType

        Get
            Return Me.iDFacturaField
        End Get

        Set(ByVal value As IDFacturaExpedidaBCType)
            Me.iDFacturaField = value
        End Set

    End Property

    Public Property IndicadorPaginacion() As IndicadorPaginacionType

        Get
            Return Me.indicadorPaginacionField
        End Get

        Set(ByVal value As IndicadorPaginacionType)
            Me.indicadorPaginacionField = value
        End Set

    End Property

    Public Property ResultadoConsulta() As ResultadoConsultaType

        Get
            Return Me.resultadoConsultaField
        End Get

        Set(ByVal value As ResultadoConsultaType)
            Me.resultadoConsultaField = value
        End Set

    End Property

End Class
End Namespace
