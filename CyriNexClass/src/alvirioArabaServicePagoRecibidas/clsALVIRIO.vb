' Defines the data classes that XmlSerializer maps to and from the records of a query response,
' with one Registro...Type class per returned record kind. Each record class nests shared parts.
' Every record carries a DatosPresentacion2Type. Several records carry an EstadoFactura2Type
' status. Party data goes through PersonaFisicaJuridicaType or PersonaFisicaJuridicaUnicaESType.
' Through their XmlType attributes, the types are split between the SuministroInformacion and
' RespuestaConsultaLR schema namespaces, and the serializer qualifies each type's content with its
' own namespace. Every property simply stores and returns its field with no validation, so dates,
' amounts and identifiers travel as unparsed text.
Namespace alvirioArabaServicePagoRecibidas

''' <summary>
''' Identifies a party by a free-form ID, an ID type and an optional country.
''' PersonaFisicaJuridicaType and both IDEmisorFactura classes use it as the IDOtro branch of their
''' Item choice, the alternative to a plain NIF string. DebuggerStepThrough makes the debugger step
''' over these accessors, and Serializable also allows runtime serialization outside XML.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")> _
Public Class IDOtroType
    Inherits Object

    ''' <summary>
    ''' This value is written to XML only while codigoPaisFieldSpecified is True, so setting
    ''' CodigoPais alone does not put a country in the output.
    ''' </summary>
    Private codigoPaisField As CountryType2

    ''' <summary>
    ''' This presence flag is paired with CodigoPais by the serializer's Specified naming
    ''' convention. When reading, it becomes True only if the CodigoPais element was present.
    ''' Otherwise it stays False and CodigoPais keeps its default.
    ''' </summary>
    Private codigoPaisFieldSpecified As Boolean

    ''' <summary>
    ''' Unlike CodigoPais, this member has no Specified flag, so the serializer decides whether to
    ''' write it from the value alone.
    ''' </summary>
    Private iDTypeField As PersonaFisicaJuridicaIDTypeType

    ''' <summary>
    ''' This is free text that is stored and returned unchanged. Nothing here trims it, checks its
    ''' length, or checks it against IDType or CodigoPais.
    ''' </summary>
    Private idField As String

    ''' <summary>
    ''' A plain accessor. Whether the value reaches the XML depends on CodigoPaisSpecified, not on
    ''' this property.
    ''' </summary>
    Public Property CodigoPais() As CountryType2
        Get
            Return Me.codigoPaisField
        End Get
        Set
            Me.codigoPaisField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the document. Code that sets CodigoPais must also set
    ''' this to True, or the country is silently dropped on serialization.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CodigoPaisSpecified() As Boolean
        Get
            Return Me.codigoPaisFieldSpecified
        End Get
        Set
            Me.codigoPaisFieldSpecified = value
        End Set
    End Property

    Public Property IDType() As PersonaFisicaJuridicaIDTypeType
        Get
            Return Me.iDTypeField
        End Get
        Set
            Me.iDTypeField = value
        End Set
    End Property

    Public Property ID() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds one payment record of the query response: the payment details plus the submission data. It
''' shares DatosPagoCobroType with RegistroRespuestaConsultaCobrosType, so a change to that class
''' reshapes both record kinds.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
Public Class RegistroRespuestaConsultaPagosType
    Inherits Object

    ''' <summary>
    ''' A Nothing value leaves the DatosPago element out of the serialized record, because the
    ''' serializer skips null reference members by default.
    ''' </summary>
    Private datosPagoField As DatosPagoCobroType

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

''' <summary>
''' Holds payment or collection details shared by the payment and collection records. The parent
''' writes this content under DatosPago or DatosCobro, but the inner elements are the same in both.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")> _
Public Class DatosPagoCobroType
    Inherits Object

    ''' <summary>
    ''' The date is kept as a String, so the serializer passes the text through without parsing it
    ''' or converting it by culture. Whatever format the caller stores here is exactly what gets
    ''' written.
    ''' </summary>
    Private fechaField As String

    ''' <summary>
    ''' The amount is held as text rather than Decimal, so no rounding or decimal-separator
    ''' conversion happens here. A value such as 1234.50 is written character for character, and the
    ''' caller owns its format.
    ''' </summary>
    Private importeField As String

    Private medioField As MedioPagoType

    ''' <summary>
    ''' A single text field for the account or other means. The class does not check that its
    ''' content matches the kind given in Medio.
    ''' </summary>
    Private cuenta_O_MedioField As String

    ''' <summary>
    ''' The getter returns the stored text as-is. Any conversion to a date must happen in the
    ''' calling code, and it can fail there if the text is malformed.
    ''' </summary>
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

''' <summary>
''' Holds the submission data attached to every Registro...Type record in this file. Because all
''' nine record kinds share this one class, adding or reordering a member here changes the XML shape
''' of all of them.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")> _
Public Class DatosPresentacion2Type
    Inherits Object

    ''' <summary>
    ''' The presenter identifier is stored as given, with no format check.
    ''' </summary>
    Private nIFPresentadorField As String

    ''' <summary>
    ''' The timestamp stays a String so that the exact received text is kept. The serializer neither
    ''' parses nor reformats it, and comparing two timestamps here compares text, not instants.
    ''' </summary>
    Private timestampPresentacionField As String

    ''' <summary>
    ''' An opaque code stored as received. Nothing in this class reads or interprets it.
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

''' <summary>
''' Pairs one DatosInmuebleType with submission data. Unlike the invoice-style records, it has no
''' status member.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
Public Class RegistroRespuestaConsultaInmueblesAdicionalesType
    Inherits Object

    ''' <summary>
    ''' The names are plural, but the type holds a single DatosInmuebleType, so each record of this
    ''' kind carries one entry, and several entries mean several records.
    ''' </summary>
    Private datosInmueblesAdicionalesField As DatosInmuebleType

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

''' <summary>
''' Pairs a location value with a cadastral reference. The reference is plain text with no format or
''' length check.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")> _
Public Class DatosInmuebleType
    Inherits Object

    Private situacionInmuebleField As SituacionInmuebleType

    Private referenciaCatastralField As String

    Public Property SituacionInmueble() As SituacionInmuebleType
        Get
            Return Me.situacionInmuebleField
        End Get
        Set
            Me.situacionInmuebleField = value
        End Set
    End Property

    ''' <summary>
    ''' The reference is stored and returned unchanged. Callers that compare references must handle
    ''' case and whitespace themselves.
    ''' </summary>
    Public Property ReferenciaCatastral() As String
        Get
            Return Me.referenciaCatastralField
        End Get
        Set
            Me.referenciaCatastralField = value
        End Set
    End Property
End Class

''' <summary>
''' The collection counterpart of the payment record. It carries the same DatosPagoCobroType content
''' under the element name DatosCobro.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
Public Class RegistroRespuestaConsultaCobrosType
    Inherits Object

    ''' <summary>
    ''' Shares its type with DatosPago in the payment record, so the same formatting rules for Fecha
    ''' and Importe apply to both.
    ''' </summary>
    Private datosCobroField As DatosPagoCobroType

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

''' <summary>
''' The body of an insurance-operation record: counterparty, operation key, total amount and
''' successor entity. Its shape matches RespuestaCobrosMetalicoType plus the extra ClaveOperacion
''' member.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
Public Class RespuestaOperacionesSegurosType
    Inherits Object

    ''' <summary>
    ''' The counterparty uses PersonaFisicaJuridicaType, so it can be identified either by NIF or by
    ''' IDOtro, through that class's Item choice.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType

    Private claveOperacionField As ClaveOperacionType

    ''' <summary>
    ''' The total is kept as unparsed text, like the other amounts in this file, so sums across
    ''' records need explicit parsing by the caller.
    ''' </summary>
    Private importeTotalField As String

    ''' <summary>
    ''' Uses the NIF-only party type rather than PersonaFisicaJuridicaType, so a successor entity
    ''' can only be given by name and NIF, never through IDOtro.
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
''' Describes a party whose identifier is a choice between a NIF string and an IDOtroType. Both
''' branches are stored in the single Item member.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")> _
Public Class PersonaFisicaJuridicaType
    Inherits Object

    Private nombreRazonField As String

    ''' <summary>
    ''' An optional representative identifier, kept separate from the party's own identifier in
    ''' Item.
    ''' </summary>
    Private nIFRepresentanteField As String

    ''' <summary>
    ''' Typed as Object so it can hold either branch of the choice. The runtime type of the stored
    ''' value decides which element the serializer writes.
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
    ''' The two XmlElement attributes map String to the NIF element and IDOtroType to the IDOtro
    ''' element. For example, assigning a String writes NIF, while assigning a New IDOtroType writes
    ''' IDOtro. When reading, the element found decides which type Item receives. A value of any
    ''' other type is rejected by the serializer.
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

''' <summary>
''' Describes a party identified only by name and NIF, with no IDOtro alternative. Every
''' EntidadSucedida member in this file uses this type.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")> _
Public Class PersonaFisicaJuridicaUnicaESType
    Inherits Object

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

    ''' <summary>
    ''' The NIF as plain text. This type has no way to express a foreign identifier.
    ''' </summary>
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
''' Holds one insurance-operation record with three parts: the operation body, the submission data
''' and a status that reuses EstadoFactura2Type.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
Public Class RegistroRespuestaConsultaOperacionesSegurosType
    Inherits Object

    Private datosOperacionesSegurosField As RespuestaOperacionesSegurosType

    Private datosPresentacionField As DatosPresentacion2Type

    ''' <summary>
    ''' Serialized under the element name EstadoOperacionesSeguros, even though its class is the one
    ''' used for invoice status in the intra-community and investment-goods records.
    ''' </summary>
    Private estadoOperacionesSegurosField As EstadoFactura2Type

    Public Property DatosOperacionesSeguros() As RespuestaOperacionesSegurosType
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

''' <summary>
''' Holds the processing status of a stored record: last modification time, state, and an error code
''' with its description. The insurance, travel agency, cash, intra-community and investment-goods
''' records share it. The received-invoice record uses EstadoFacturaType instead, so code written
''' for this class does not apply there.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
Public Class EstadoFactura2Type
    Inherits Object

    ''' <summary>
    ''' The timestamp stays text, as elsewhere, so ordering records by it compares strings, not
    ''' times.
    ''' </summary>
    Private timestampUltimaModificacionField As String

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
    ''' DataType integer types the element as an XML Schema integer while the value stays a String.
    ''' This class does no numeric parsing, so no fixed numeric range applies and a long code cannot
    ''' overflow here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
    Public Property CodigoErrorRegistro() As String
        Get
            Return Me.codigoErrorRegistroField
        End Get
        Set
            Me.codigoErrorRegistroField = value
        End Set
    End Property

    ''' <summary>
    ''' Paired with CodigoErrorRegistro, but nothing here keeps the two consistent, so either one
    ''' can be set without the other.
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
''' A travel agency record whose body reuses RespuestaCobrosMetalicoType. Its content has the same
''' shape as a cash collection record and differs only in the element names chosen by these
''' properties.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
Public Class RegistroRespuestaConsultaAgenciasViajesType
    Inherits Object

    ''' <summary>
    ''' Shares its type with DatosCobroMetalico, so any change to RespuestaCobrosMetalicoType
    ''' reshapes both records at once.
    ''' </summary>
    Private datosAgenciasViajesField As RespuestaCobrosMetalicoType

    Private datosPresentacionField As DatosPresentacion2Type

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

''' <summary>
''' The body used by both the cash collection and the travel agency records: counterparty, total
''' amount and successor entity, with no operation key.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
Public Class RespuestaCobrosMetalicoType
    Inherits Object

    ''' <summary>
    ''' The counterparty follows the NIF or IDOtro choice of PersonaFisicaJuridicaType.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType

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
''' Holds one cash collection record: the body, the submission data, and an EstadoFactura2Type
''' status written under EstadoCobroMetalico.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
Public Class RegistroRespuestaConsultaCobrosMetalicoType
    Inherits Object

    Private datosCobroMetalicoField As RespuestaCobrosMetalicoType

    Private datosPresentacionField As DatosPresentacion2Type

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

''' <summary>
''' Pairs the counterparty with the details of one intra-community operation. The record's invoice
''' key is one level up, in RegistroRespuestaConsultaDetOperIntracomunitariasType.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
Public Class RespuestaDetOperIntracomunitariaType
    Inherits Object

    Private contraparteField As PersonaFisicaJuridicaType

    ''' <summary>
    ''' Despite the plural name, this member holds a single OperacionIntracomunitariaType.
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
''' Holds the detail of one intra-community operation: mostly free text plus typed keys and a member
''' state. Only RegPrevioGGEEoREDEMEoCompetencia can be made optional through a Specified flag.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")> _
Public Class OperacionIntracomunitariaType
    Inherits Object

    Private tipoOperacionField As OperacionIntracomunitariaTypeTipoOperacion

    Private claveDeclaradoField As OperacionIntracomunitariaTypeClaveDeclarado

    Private estadoMiembroField As CountryMiembroType

    ''' <summary>
    ''' The text fields from here on are written exactly as given. None of them has a length, format
    ''' or emptiness check in this class.
    ''' </summary>
    Private plazoOperacionField As String

    Private descripcionBienesField As String

    Private direccionOperadorField As String

    Private facturasODocumentacionField As String

    Private refExternaField As String

    Private numRegistroAcuerdoFacturacionField As String

    ''' <summary>
    ''' The successor can only be a name-and-NIF party, matching the other EntidadSucedida members.
    ''' </summary>
    Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

    ''' <summary>
    ''' This value reaches the XML only when regPrevioGGEEoREDEMEoCompetenciaFieldSpecified is True.
    ''' </summary>
    Private regPrevioGGEEoREDEMEoCompetenciaField As RegPrevioGGEEoREDEMEoCompetenciaType

    ''' <summary>
    ''' Set to True by the serializer when the element is read, and left False when the element is
    ''' absent. Callers must set it themselves before writing.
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

    Public Property RegPrevioGGEEoREDEMEoCompetencia() As RegPrevioGGEEoREDEMEoCompetenciaType
        Get
            Return Me.regPrevioGGEEoREDEMEoCompetenciaField
        End Get
        Set
            Me.regPrevioGGEEoREDEMEoCompetenciaField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore hides this flag from the document. If it is left False, any value assigned to
    ''' RegPrevioGGEEoREDEMEoCompetencia is dropped on serialization.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property RegPrevioGGEEoREDEMEoCompetenciaSpecified() As Boolean
        Get
            Return Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified
        End Get
        Set
            Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' An invoice-level record: the invoice key, the operation details, the submission data and an
''' EstadoFactura2Type status.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
Public Class RegistroRespuestaConsultaDetOperIntracomunitariasType
    Inherits Object

    ''' <summary>
    ''' Uses IDFacturaComunitariaType, whose issuer can carry a name next to the NIF or IDOtro
    ''' choice.
    ''' </summary>
    Private iDFacturaField As IDFacturaComunitariaType

    Private datosDetOperIntracomunitariasField As RespuestaDetOperIntracomunitariaType

    Private datosPresentacionField As DatosPresentacion2Type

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
''' An invoice key made of issuer, series number and issue date. Unlike IDFacturaRecibidaType, it
''' has no second series number.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")> _
Public Class IDFacturaComunitariaType
    Inherits Object

    Private iDEmisorFacturaField As IDFacturaComunitariaTypeIDEmisorFactura

    Private numSerieFacturaEmisorField As String

    ''' <summary>
    ''' The issue date is text, so two spellings of the same date count as different keys when
    ''' matched as strings.
    ''' </summary>
    Private fechaExpedicionFacturaEmisorField As String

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
''' AnonymousType:=True means the schema gives this issuer no type name of its own, so it appears
''' only inline under IDEmisorFactura. It adds NombreRazon to the NIF or IDOtro choice.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")> _
Public Class IDFacturaComunitariaTypeIDEmisorFactura
    Inherits Object

    Private nombreRazonField As String

    ''' <summary>
    ''' Holds either branch of the issuer identifier. Leaving it Nothing writes no identifier
    ''' element.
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
    ''' The same mapping as in PersonaFisicaJuridicaType: a String is written as NIF, an IDOtroType
    ''' is written as IDOtro, and any other type is rejected when serializing.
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

''' <summary>
''' An investment-goods record that reuses the community invoice key IDFacturaComunitariaType,
''' together with the asset data, the submission data and an EstadoFactura2Type status.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
Public Class RegistroRespuestaConsultaBienesType
    Inherits Object

    Private iDFacturaField As IDFacturaComunitariaType

    Private datosBienInversionField As BienDeInversionType

    Private datosPresentacionField As DatosPresentacion2Type

    Private estadoFacturaField As EstadoFactura2Type

    Public Property IDFactura() As IDFacturaComunitariaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property

    Public Property DatosBienInversion() As BienDeInversionType
        Get
            Return Me.datosBienInversionField
        End Get
        Set
            Me.datosBienInversionField = value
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
''' Investment-good data held entirely as text, apart from the successor entity. Prorrata and
''' regularization figures are therefore neither parsed nor range-checked here.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")> _
Public Class BienDeInversionType
    Inherits Object

    Private identificacionBienField As String

    Private fechaInicioUtilizacionField As String

    ''' <summary>
    ''' Stored as text, so a figure such as 75.5 stays exactly as entered. Any rounding or
    ''' percentage range check belongs to the caller.
    ''' </summary>
    Private prorrataAnualDefinitivaField As String

    Private regularizacionAnualDeduccionField As String

    Private identificacionEntregaField As String

    ''' <summary>
    ''' Text, like the other figures in this class. It is not derived from
    ''' RegularizacionAnualDeduccion, and the two are not compared.
    ''' </summary>
    Private regularizacionDeduccionEfectuadaField As String

    Private refExternaField As String

    Private numRegistroAcuerdoFacturacionField As String

    ''' <summary>
    ''' The successor uses the NIF-only party type.
    ''' </summary>
    Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

    Public Property IdentificacionBien() As String
        Get
            Return Me.identificacionBienField
        End Get
        Set
            Me.identificacionBienField = value
        End Set
    End Property

    Public Property FechaInicioUtilizacion() As String
        Get
            Return Me.fechaInicioUtilizacionField
        End Get
        Set
            Me.fechaInicioUtilizacionField = value
        End Set
    End Property

    Public Property ProrrataAnualDefinitiva() As String
        Get
            Return Me.prorrataAnualDefinitivaField
        End Get
        Set
            Me.prorrataAnualDefinitivaField = value
        End Set
    End Property

    Public Property RegularizacionAnualDeduccion() As String
        Get
            Return Me.regularizacionAnualDeduccionField
        End Get
        Set
            Me.regularizacionAnualDeduccionField = value
        End Set
    End Property

    Public Property IdentificacionEntrega() As String
        Get
            Return Me.identificacionEntregaField
        End Get
        Set
            Me.identificacionEntregaField = value
        End Set
    End Property

    Public Property RegularizacionDeduccionEfectuada() As String
        Get
            Return Me.regularizacionDeduccionEfectuadaField
        End Get
        Set
            Me.regularizacionDeduccionEfectuadaField = value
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
End Class

''' <summary>
''' The received-invoice record. It is the only record in this file with a DatosDescuadreContraparte
''' member, and the only one whose status uses EstadoFacturaType instead of EstadoFactura2Type.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")> _
Public Class RegistroRespuestaConsultaRecibidasType
    Inherits Object

    ''' <summary>
    ''' Its issuer type holds only the NIF or IDOtro choice, with no name member.
    ''' </summary>
    Private iDFacturaField As IDFacturaRecibidaType

    Private datosFacturaRecibidaField As FacturaRespuestaRecibidaType

    Private datosPresentacionField As DatosPresentacion2Type

    ''' <summary>
    ''' This is a different status class from the EstadoFactura2Type used by the other records, so
    ''' status-reading code must handle the two separately.
    ''' </summary>
    Private estadoFacturaField As EstadoFacturaType

    Private datosDescuadreContraparteField As DatosDescuadreContraparteType

    Public Property IDFactura() As IDFacturaRecibidaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property

    Public Property DatosFacturaRecibida() As FacturaRespuestaRecibidaType
        Get
            Return Me.datosFacturaRecibidaField
        End Get
        Set
            Me.datosFacturaRecibidaField = value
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

    Public Property EstadoFactura() As EstadoFacturaType
        Get
            Return Me.estadoFacturaField
        End Get
        Set
            Me.estadoFacturaField = value
        End Set
    End Property

    Public Property DatosDescuadreContraparte() As DatosDescuadreContraparteType
        Get
            Return Me.datosDescuadreContraparteField
        End Get
        Set
            Me.datosDescuadreContraparteField = value
        End Set
    End Property
End Class

''' <summary>
''' The key of a received invoice. NumSerieFacturaEmisorResumenFin adds a second series number next
''' to NumSerieFacturaEmisor. The class does not check that both numbers belong to one range, or
''' that the second follows the first.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")> _
Public Class IDFacturaRecibidaType
    Inherits Object

    Private iDEmisorFacturaField As IDFacturaRecibidaTypeIDEmisorFactura

    Private numSerieFacturaEmisorField As String

    ''' <summary>
    ''' Stored independently of NumSerieFacturaEmisor. Setting only one of the two is allowed here.
    ''' </summary>
    Private numSerieFacturaEmisorResumenFinField As String

    Private fechaExpedicionFacturaEmisorField As String

    Public Property IDEmisorFactura() As IDFacturaRecibidaTypeIDEmisorFactura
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

    ''' <summary>
    ''' The issue date is text, so it is neither parsed nor normalised before being written.
    ''' </summary>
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
''' An anonymous issuer wrapper whose only content is the NIF or IDOtro choice.
''' </summary>
<Serializable(), _
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")> _
Public Class IDFacturaRecibidaTypeIDEmisorFactura
    Inherits Object

    ''' <summary>
    ''' Holds either a String, written as NIF, or an IDOtroType, written as IDOtro. If it is left
    ''' Nothing, the serializer writes no identifier element, leaving IDEmisorFactura empty.
    ''' </summary>
    Private itemField As Object

    ''' <summary>
    ''' The runtime type of the value picks the element name. Reading sets Item to a String or an
    ''' IDOtroType, according to which element appears in the document.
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

End Namespace
