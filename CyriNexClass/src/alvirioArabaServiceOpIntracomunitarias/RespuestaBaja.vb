' Plain data classes that XmlSerializer maps to and from XML in two schema namespaces:
' SuministroInformacion for the request side and RespuestaSuministro for most of the response
' side. On the request side, SuministroInformacionBaja holds a CabeceraAlvirioBaja header, which
' in turn holds a version and a PersonaFisicaJuridicaESType holder. On the response side, each
' RespuestaLRBaja*Type list class inherits RespuestaComunBajaType and adds a flat RespuestaLinea
' array of per-record results. The per-record classes shown identify a record by a
' PeriodoLiquidacion, an IDFactura or both, and then report EstadoRegistro, an error code and
' description, CSV and a nested RegistroDuplicadoType. Every property only reads or writes its own
' private field, so instances share no state and need no call order; the serializer builds the
' graph when reading and walks it in member declaration order when writing.
Imports System.Xml.Serialization

Namespace alvirioArabaServiceOpIntracomunitarias


    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Partial Public Class DatosPresentacionType

        ''' <summary>
        ''' The class does no parsing. TimestampPresentacion is a String, not a DateTime, so the
        ''' serializer writes exactly the text that was set, in whatever format it has, and reading
        ''' keeps the incoming text unchanged.
        ''' </summary>
        Private nIFPresentadorField As String

        Private timestampPresentacionField As String

        ''' <summary>
        ''' With no XmlElement attribute, the element name is the property name. A Nothing string
        ''' makes XmlSerializer leave the element out entirely rather than write an empty element.
        ''' </summary>
        Public Property NIFPresentador() As String
            Get
                Return Me.nIFPresentadorField
            End Get
            Set(ByVal value As String)
                Me.nIFPresentadorField = Value
            End Set
        End Property

        ''' <summary>
        ''' Declared after NIFPresentador, so its element follows NIFPresentador in the output;
        ''' swapping the two property declarations swaps the two elements.
        ''' </summary>
        Public Property TimestampPresentacion() As String
            Get
                Return Me.timestampPresentacionField
            End Get
            Set(ByVal value As String)
                Me.timestampPresentacionField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Partial Public Class CabeceraAlvirioBaja

        ''' <summary>
        ''' The cancellation header carries only the version and the holder. Unlike CabeceraAlvirio, it
        ''' has no TipoComunicacion. The serializer writes members in the order the properties are
        ''' declared, so keep that order in step with the schema sequence when adding or moving
        ''' members.
        ''' </summary>
        Private iDVersionAlvirioField As VersionAlvirioType

        ''' <summary>
        ''' This is the same PersonaFisicaJuridicaESType used by CabeceraAlvirio, so a change to that
        ''' class alters both headers.
        ''' </summary>
        Private titularField As PersonaFisicaJuridicaESType

        ''' <summary>
        ''' The getter and setter pass straight through to the field with no checks. XmlSerializer
        ''' only round-trips a non-collection member that has both a public getter and a public
        ''' setter, so removing this setter would silently drop IDVersionAlvirio from the XML.
        ''' </summary>
        Public Property IDVersionAlvirio() As VersionAlvirioType
            Get
                Return Me.iDVersionAlvirioField
            End Get
            Set(ByVal value As VersionAlvirioType)
                Me.iDVersionAlvirioField = Value
            End Set
        End Property

        ''' <summary>
        ''' The holder object is stored as given, not copied. If one PersonaFisicaJuridicaESType
        ''' instance is assigned to several headers, a single edit to it shows up in all of them
        ''' when they are serialized.
        ''' </summary>
        Public Property Titular() As PersonaFisicaJuridicaESType
            Get
                Return Me.titularField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaESType)
                Me.titularField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Partial Public Class PersonaFisicaJuridicaESType

        ''' <summary>
        ''' The holder data is three free strings with no length or format check in this class, so
        ''' any limits come from the schema rather than from here. Written output follows
        ''' declaration order: NombreRazon, then NIFRepresentante, then NIF.
        ''' </summary>
        Private nombreRazonField As String

        Private nIFRepresentanteField As String

        Private nIFField As String

        ''' <summary>
        ''' NombreRazon is written first of the three elements. Text is stored exactly as set,
        ''' including any leading or trailing spaces.
        ''' </summary>
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set(ByVal value As String)
                Me.nombreRazonField = Value
            End Set
        End Property

        ''' <summary>
        ''' If NIFRepresentante is left as Nothing, its element is omitted, so the holder serializes
        ''' with only NombreRazon and NIF.
        ''' </summary>
        Public Property NIFRepresentante() As String
            Get
                Return Me.nIFRepresentanteField
            End Get
            Set(ByVal value As String)
                Me.nIFRepresentanteField = Value
            End Set
        End Property

        ''' <summary>
        ''' NIF is the last element of the holder. Setting it does not touch NombreRazon or
        ''' NIFRepresentante; each field is independent.
        ''' </summary>
        Public Property NIF() As String
            Get
                Return Me.nIFField
            End Get
            Set(ByVal value As String)
                Me.nIFField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaLRBajaOperacionesSegurosType
        Inherits RespuestaComunBajaType

        ''' <summary>
        ''' Adds the per-record results to the members inherited from RespuestaComunBajaType.
        ''' XmlSerializer writes a base class's members before a derived class's members, so the
        ''' RespuestaLinea elements always come after the common part.
        ''' </summary>
        Private respuestaLineaField() As RespuestaOperacionesSegurosBajaType

        ''' <summary>
        ''' XmlElement on an array makes the array flat: each item becomes its own RespuestaLinea
        ''' element directly under the parent, with no wrapper element. For example, three items
        ''' give three sibling RespuestaLinea elements, and a Nothing array writes none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaOperacionesSegurosBajaType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set(ByVal value As RespuestaOperacionesSegurosBajaType())
                ' The array reference is stored as given. Changing an element of the caller's
                ' array after the assignment also changes what this object serializes.
                Me.respuestaLineaField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaLRBajaAgenciasViajesType
        Inherits RespuestaComunBajaType

        ''' <summary>
        ''' Same pattern as the other RespuestaLRBaja list classes: the inherited common members,
        ''' then a flat list, here of RespuestaAgenciasViajesBajaType.
        ''' </summary>
        Private respuestaLineaField() As RespuestaAgenciasViajesBajaType

        ''' <summary>
        ''' The element name is fixed to RespuestaLinea, not the property or item type name. This
        ''' lets every list class in the file use the same element name for its lines while each
        ''' keeps its own item type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaAgenciasViajesBajaType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set(ByVal value As RespuestaAgenciasViajesBajaType())
                Me.respuestaLineaField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaLRBajaIMetalicoType
        Inherits RespuestaComunBajaType

        ''' <summary>
        ''' The list class for RespuestaMetalicoBajaType lines. It adds nothing beyond the array, so
        ''' everything else in the response comes from RespuestaComunBajaType.
        ''' </summary>
        Private respuestaLineaField() As RespuestaMetalicoBajaType

        ''' <summary>
        ''' Items are written in array index order, so index 0 becomes the first RespuestaLinea.
        ''' When reading, the array is built in document order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaMetalicoBajaType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set(ByVal value As RespuestaMetalicoBajaType())
                Me.respuestaLineaField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaLRBajaOComunitariasType
        Inherits RespuestaComunBajaType

        ''' <summary>
        ''' The list class whose lines are RespuestaComunitariaBajaType. Its layout is the same as
        ''' its siblings; only the item type differs.
        ''' </summary>
        Private respuestaLineaField() As RespuestaComunitariaBajaType

        ''' <summary>
        ''' The item type decides which members each RespuestaLinea can hold. An item of an
        ''' unrelated type cannot be stored, because the array is strongly typed.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaComunitariaBajaType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set(ByVal value As RespuestaComunitariaBajaType())
                Me.respuestaLineaField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaLRBajaBienesInversionType
        Inherits RespuestaComunBajaType

        ''' <summary>
        ''' The list class whose lines are RespuestaBienBajaType, following the same
        ''' inherit-then-append layout.
        ''' </summary>
        Private respuestaLineaField() As RespuestaBienBajaType

        ''' <summary>
        ''' With a Nothing array, no RespuestaLinea element is written, so the serialized response
        ''' holds only the inherited common members.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaBienBajaType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set(ByVal value As RespuestaBienBajaType())
                Me.respuestaLineaField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaLRBajaFRecibidasType
        Inherits RespuestaComunBajaType

        ''' <summary>
        ''' The list class whose lines are RespuestaRecibidaBajaType.
        ''' </summary>
        Private respuestaLineaField() As RespuestaRecibidaBajaType

        ''' <summary>
        ''' This is the same flat mapping as the other list classes: one RespuestaLinea element per
        ''' array item, with no enclosing element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaRecibidaBajaType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set(ByVal value As RespuestaRecibidaBajaType())
                Me.respuestaLineaField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaLRBajaFEmitidasType
        Inherits RespuestaComunBajaType

        ''' <summary>
        ''' The list class whose lines are RespuestaExpedidaBajaType.
        ''' </summary>
        Private respuestaLineaField() As RespuestaExpedidaBajaType

        ''' <summary>
        ''' The setter does no copying or validation. An array containing Nothing entries is stored
        ''' as it is.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaExpedidaBajaType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set(ByVal value As RespuestaExpedidaBajaType())
                Me.respuestaLineaField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaLRBajaFRecibidasPagosType
        Inherits RespuestaComunBajaType

        ''' <summary>
        ''' Unlike the other list classes in this file, the item type here is
        ''' RespuestaRecibidaPagoType rather than a name ending in BajaType. The element name is
        ''' still RespuestaLinea.
        ''' </summary>
        Private respuestaLineaField() As RespuestaRecibidaPagoType

        ''' <summary>
        ''' The same flat RespuestaLinea mapping as its siblings. The item type is the only thing
        ''' that sets this class apart.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaRecibidaPagoType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set(ByVal value As RespuestaRecibidaPagoType())
                Me.respuestaLineaField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Partial Public Class SuministroInformacionBaja

        ''' <summary>
        ''' The top-level request object for this data. It holds only the header; with Cabecera left
        ''' as Nothing, the serialized object has no child elements.
        ''' </summary>
        Private cabeceraField As CabeceraAlvirioBaja

        ''' <summary>
        ''' The header is stored by reference, so one CabeceraAlvirioBaja can be shared by several
        ''' requests, and a change made through any of them reaches all of them.
        ''' </summary>
        Public Property Cabecera() As CabeceraAlvirioBaja
            Get
                Return Me.cabeceraField
            End Get
            Set(ByVal value As CabeceraAlvirioBaja)
                Me.cabeceraField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaOperacionesSegurosType

        ''' <summary>
        ''' A per-record result. PeriodoLiquidacion, Contraparte and ClaveOperacion identify the
        ''' record, and the remaining five members carry the outcome. Elements are written in
        ''' declaration order, eight at most.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaOperacionesSegurosTypePeriodoLiquidacion

        Private contraparteField As PersonaFisicaJuridicaType

        Private claveOperacionField As ClaveOperacionType

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        Private registroDuplicadoField As RegistroDuplicadoType

        ''' <summary>
        ''' The period type is declared with AnonymousType:=True, so it maps to an unnamed type tied
        ''' to this element. That is why there is a separate period class per parent, even though
        ''' all four period classes in this file have the same two members.
        ''' </summary>
        Public Property PeriodoLiquidacion() As RespuestaOperacionesSegurosTypePeriodoLiquidacion
            Get
                Return Me.periodoLiquidacionField
            End Get
            Set(ByVal value As RespuestaOperacionesSegurosTypePeriodoLiquidacion)
                Me.periodoLiquidacionField = Value
            End Set
        End Property

        ''' <summary>
        ''' The Contraparte is stored by reference. Nothing omits the element.
        ''' </summary>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = Value
            End Set
        End Property

        ''' <summary>
        ''' ClaveOperacion exists only on this record type; RespuestaAgenciasViajesType and
        ''' RespuestaMetalicoType have no such member.
        ''' </summary>
        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set(ByVal value As ClaveOperacionType)
                Me.claveOperacionField = Value
            End Set
        End Property

        ''' <summary>
        ''' This is EstadoRegistroType, not the EstadoRegistroALVIRIOType used inside
        ''' RegistroDuplicadoType.
        ''' </summary>
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroType)
                Me.estadoRegistroField = Value
            End Set
        End Property

        ''' <summary>
        ''' DataType "integer" maps the element to xs:integer, which XmlSerializer binds to String
        ''' because that schema type has no size limit. Codes therefore arrive as text; for example,
        ''' an element containing 12 is read as the string "12", and comparisons should be done on
        ''' text or after parsing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = Value
            End Set
        End Property

        ''' <summary>
        ''' Free text that sits alongside CodigoErrorRegistro. The class does not link the two, so
        ''' setting one neither sets nor clears the other.
        ''' </summary>
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = Value
            End Set
        End Property

        ''' <summary>
        ''' CSV is a plain string stored as given; this class imposes no format on it.
        ''' </summary>
        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(ByVal value As String)
                Me.cSVField = Value
            End Set
        End Property

        ''' <summary>
        ''' A separate nested object that has its own state and error pair. Left as Nothing, the
        ''' RegistroDuplicado element is omitted.
        ''' </summary>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                Return Me.registroDuplicadoField
            End Get
            Set(ByVal value As RegistroDuplicadoType)
                Me.registroDuplicadoField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaOperacionesSegurosTypePeriodoLiquidacion

        ''' <summary>
        ''' Ejercicio is a String, not a number, so leading zeros or any other text survive a round
        ''' trip unchanged. Periodo is written after Ejercicio.
        ''' </summary>
        Private ejercicioField As String

        ''' <summary>
        ''' The period value is typed TipoPeriodoType and is stored as set, with no check that it
        ''' fits the Ejercicio.
        ''' </summary>
        Private periodoField As TipoPeriodoType

        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set(ByVal value As String)
                Me.ejercicioField = Value
            End Set
        End Property

        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set(ByVal value As TipoPeriodoType)
                Me.periodoField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Partial Public Class RegistroDuplicadoType

        ''' <summary>
        ''' The state here is EstadoRegistroALVIRIOType, a different type from the EstadoRegistroType
        ''' found on the line records. Values cannot be compared across the two without a
        ''' conversion.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroALVIRIOType

        ''' <summary>
        ''' This uses the same integer-as-string mapping as the line records. It is a separate error
        ''' pair, independent of the CodigoErrorRegistro and DescripcionErrorRegistro of the record
        ''' that contains this object.
        ''' </summary>
        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        ''' <summary>
        ''' This type is in the SuministroInformacion namespace, while the records that hold it are
        ''' in RespuestaSuministro. The RegistroDuplicado element therefore takes its parent's
        ''' namespace, and its child elements take this one.
        ''' </summary>
        Public Property EstadoRegistro() As EstadoRegistroALVIRIOType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroALVIRIOType)
                Me.estadoRegistroField = Value
            End Set
        End Property

        ''' <summary>
        ''' A Nothing value omits the element, so a duplicate entry can carry a state with no error
        ''' code.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = Value
            End Set
        End Property

        ''' <summary>
        ''' Written last, after EstadoRegistro and CodigoErrorRegistro, following declaration order.
        ''' </summary>
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaAgenciasViajesType

        ''' <summary>
        ''' The same shape as RespuestaOperacionesSegurosType but without ClaveOperacion: seven
        ''' members in declaration order, beginning with PeriodoLiquidacion and Contraparte.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaAgenciasViajesTypePeriodoLiquidacion

        Private contraparteField As PersonaFisicaJuridicaType

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        Private registroDuplicadoField As RegistroDuplicadoType

        ''' <summary>
        ''' Uses its own anonymous period class, so a
        ''' RespuestaOperacionesSegurosTypePeriodoLiquidacion instance cannot be assigned here even
        ''' though the members match.
        ''' </summary>
        Public Property PeriodoLiquidacion() As RespuestaAgenciasViajesTypePeriodoLiquidacion
            Get
                Return Me.periodoLiquidacionField
            End Get
            Set(ByVal value As RespuestaAgenciasViajesTypePeriodoLiquidacion)
                Me.periodoLiquidacionField = Value
            End Set
        End Property

        ''' <summary>
        ''' The counterpart is stored by reference; Nothing omits the element.
        ''' </summary>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = Value
            End Set
        End Property

        ''' <summary>
        ''' The record state, typed EstadoRegistroType like the other line records in this file.
        ''' </summary>
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroType)
                Me.estadoRegistroField = Value
            End Set
        End Property

        ''' <summary>
        ''' An xs:integer kept as String; see the other records for how values read back as text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = Value
            End Set
        End Property

        ''' <summary>
        ''' Unvalidated text that is independent of the error code.
        ''' </summary>
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = Value
            End Set
        End Property

        ''' <summary>
        ''' Stored as given, with no format applied.
        ''' </summary>
        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(ByVal value As String)
                Me.cSVField = Value
            End Set
        End Property

        ''' <summary>
        ''' The nested duplicate information; Nothing omits the element.
        ''' </summary>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                Return Me.registroDuplicadoField
            End Get
            Set(ByVal value As RegistroDuplicadoType)
                Me.registroDuplicadoField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaAgenciasViajesTypePeriodoLiquidacion

        ''' <summary>
        ''' Holds the same two members as the other period classes but is a distinct anonymous type
        ''' tied to RespuestaAgenciasViajesType.
        ''' </summary>
        Private ejercicioField As String

        Private periodoField As TipoPeriodoType

        ''' <summary>
        ''' Ejercicio is kept as text, so any string set here is written unchanged.
        ''' </summary>
        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set(ByVal value As String)
                Me.ejercicioField = Value
            End Set
        End Property

        ''' <summary>
        ''' TipoPeriodoType is written after Ejercicio.
        ''' </summary>
        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set(ByVal value As TipoPeriodoType)
                Me.periodoField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaMetalicoType

        ''' <summary>
        ''' Member for member the same as RespuestaAgenciasViajesType, but a separate class. An
        ''' instance of one cannot be used where the other is expected, so code that handles both
        ''' has to handle each class.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaMetalicoTypePeriodoLiquidacion

        Private contraparteField As PersonaFisicaJuridicaType

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        Private registroDuplicadoField As RegistroDuplicadoType

        ''' <summary>
        ''' Uses its own anonymous period class, in the same way as the other records with a
        ''' PeriodoLiquidacion.
        ''' </summary>
        Public Property PeriodoLiquidacion() As RespuestaMetalicoTypePeriodoLiquidacion
            Get
                Return Me.periodoLiquidacionField
            End Get
            Set(ByVal value As RespuestaMetalicoTypePeriodoLiquidacion)
                Me.periodoLiquidacionField = Value
            End Set
        End Property

        ''' <summary>
        ''' The counterpart is stored by reference; Nothing omits the element.
        ''' </summary>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = Value
            End Set
        End Property

        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroType)
                Me.estadoRegistroField = Value
            End Set
        End Property

        ''' <summary>
        ''' DataType "integer" binds xs:integer to String, so the code is never converted to a
        ''' number here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = Value
            End Set
        End Property

        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = Value
            End Set
        End Property

        ''' <summary>
        ''' Stored and written exactly as set.
        ''' </summary>
        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(ByVal value As String)
                Me.cSVField = Value
            End Set
        End Property

        ''' <summary>
        ''' The nested duplicate information; Nothing omits the element.
        ''' </summary>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                Return Me.registroDuplicadoField
            End Get
            Set(ByVal value As RegistroDuplicadoType)
                Me.registroDuplicadoField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaMetalicoTypePeriodoLiquidacion

        ''' <summary>
        ''' Another anonymous period class with Ejercicio as text and Periodo as TipoPeriodoType; it
        ''' belongs only to RespuestaMetalicoType.
        ''' </summary>
        Private ejercicioField As String

        Private periodoField As TipoPeriodoType

        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set(ByVal value As String)
                Me.ejercicioField = Value
            End Set
        End Property

        ''' <summary>
        ''' Periodo follows Ejercicio in the output because of declaration order.
        ''' </summary>
        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set(ByVal value As TipoPeriodoType)
                Me.periodoField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaComunitariaType

        ''' <summary>
        ''' Identifies the record by IDFactura and RefExterna instead of a period and counterpart,
        ''' then adds the same five outcome members as the other records.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        Private refExternaField As String

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        Private registroDuplicadoField As RegistroDuplicadoType

        ''' <summary>
        ''' Typed IDFacturaComunitariaType, which is also used by RespuestaBienType, so a change to
        ''' that type affects both records.
        ''' </summary>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = Value
            End Set
        End Property

        ''' <summary>
        ''' RefExterna is free text stored as given and written immediately after IDFactura.
        ''' </summary>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = Value
            End Set
        End Property

        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroType)
                Me.estadoRegistroField = Value
            End Set
        End Property

        ''' <summary>
        ''' An xs:integer bound to String, the same as on every record in this file.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = Value
            End Set
        End Property

        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = Value
            End Set
        End Property

        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(ByVal value As String)
                Me.cSVField = Value
            End Set
        End Property

        ''' <summary>
        ''' Nested duplicate information that carries its own state and error pair.
        ''' </summary>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                Return Me.registroDuplicadoField
            End Get
            Set(ByVal value As RegistroDuplicadoType)
                Me.registroDuplicadoField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaBienType

        ''' <summary>
        ''' Combines both identification styles: PeriodoLiquidacion, then IDFactura,
        ''' IdentificacionBien and RefExterna, followed by the five outcome members. That makes nine
        ''' elements at most, in declaration order.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaBienTypePeriodoLiquidacion

        Private iDFacturaField As IDFacturaComunitariaType

        Private identificacionBienField As String

        Private refExternaField As String

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        Private registroDuplicadoField As RegistroDuplicadoType

        ''' <summary>
        ''' Uses its own anonymous period class, RespuestaBienTypePeriodoLiquidacion.
        ''' </summary>
        Public Property PeriodoLiquidacion() As RespuestaBienTypePeriodoLiquidacion
            Get
                Return Me.periodoLiquidacionField
            End Get
            Set(ByVal value As RespuestaBienTypePeriodoLiquidacion)
                Me.periodoLiquidacionField = Value
            End Set
        End Property

        ''' <summary>
        ''' The same IDFacturaComunitariaType as RespuestaComunitariaType.IDFactura.
        ''' </summary>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = Value
            End Set
        End Property

        ''' <summary>
        ''' IdentificacionBien is a plain string with no format check, written between IDFactura and
        ''' RefExterna.
        ''' </summary>
        Public Property IdentificacionBien() As String
            Get
                Return Me.identificacionBienField
            End Get
            Set(ByVal value As String)
                Me.identificacionBienField = Value
            End Set
        End Property

        ''' <summary>
        ''' RefExterna is written after IdentificacionBien; moving either property declaration
        ''' changes the element order.
        ''' </summary>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = Value
            End Set
        End Property

        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroType)
                Me.estadoRegistroField = Value
            End Set
        End Property

        ''' <summary>
        ''' The error code is kept as text because of the xs:integer mapping.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = Value
            End Set
        End Property

        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = Value
            End Set
        End Property

        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(ByVal value As String)
                Me.cSVField = Value
            End Set
        End Property

        ''' <summary>
        ''' Nothing omits the RegistroDuplicado element.
        ''' </summary>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                Return Me.registroDuplicadoField
            End Get
            Set(ByVal value As RegistroDuplicadoType)
                Me.registroDuplicadoField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaBienTypePeriodoLiquidacion

        ''' <summary>
        ''' The anonymous period class for RespuestaBienType, with the same two members as the other
        ''' period classes.
        ''' </summary>
        Private ejercicioField As String

        Private periodoField As TipoPeriodoType

        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set(ByVal value As String)
                Me.ejercicioField = Value
            End Set
        End Property

        ''' <summary>
        ''' Periodo is typed TipoPeriodoType and written after Ejercicio.
        ''' </summary>
        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set(ByVal value As TipoPeriodoType)
                Me.periodoField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaRecibidaType

        ''' <summary>
        ''' The same layout as RespuestaComunitariaType, except that IDFactura is
        ''' IDFacturaRecibidaType.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaType

        Private refExternaField As String

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        Private registroDuplicadoField As RegistroDuplicadoType

        ''' <summary>
        ''' The IDFactura type differs from that of RespuestaComunitariaType and
        ''' RespuestaExpedidaType, so invoice identifiers cannot be moved between these records
        ''' without conversion.
        ''' </summary>
        Public Property IDFactura() As IDFacturaRecibidaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaRecibidaType)
                Me.iDFacturaField = Value
            End Set
        End Property

        ''' <summary>
        ''' Free text written after IDFactura.
        ''' </summary>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = Value
            End Set
        End Property

        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroType)
                Me.estadoRegistroField = Value
            End Set
        End Property

        ''' <summary>
        ''' xs:integer held as String.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = Value
            End Set
        End Property

        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = Value
            End Set
        End Property

        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(ByVal value As String)
                Me.cSVField = Value
            End Set
        End Property

        ''' <summary>
        ''' Nothing omits the element.
        ''' </summary>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                Return Me.registroDuplicadoField
            End Get
            Set(ByVal value As RegistroDuplicadoType)
                Me.registroDuplicadoField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaExpedidaType

        ''' <summary>
        ''' The same layout as RespuestaRecibidaType, except that IDFactura is
        ''' IDFacturaExpedidaType.
        ''' </summary>
        Private iDFacturaField As IDFacturaExpedidaType

        Private refExternaField As String

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        Private registroDuplicadoField As RegistroDuplicadoType

        ''' <summary>
        ''' Typed IDFacturaExpedidaType, which is only used here among the classes in this file.
        ''' </summary>
        Public Property IDFactura() As IDFacturaExpedidaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaExpedidaType)
                Me.iDFacturaField = Value
            End Set
        End Property

        ''' <summary>
        ''' Free text stored as given.
        ''' </summary>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = Value
            End Set
        End Property

        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroType)
                Me.estadoRegistroField = Value
            End Set
        End Property

        ''' <summary>
        ''' xs:integer held as String, so values beyond the range of a numeric type still survive.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = Value
            End Set
        End Property

        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = Value
            End Set
        End Property

        ''' <summary>
        ''' Stored and written exactly as set.
        ''' </summary>
        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(ByVal value As String)
                Me.cSVField = Value
            End Set
        End Property

        ''' <summary>
        ''' This is the last member, so RegistroDuplicado is the final element of each
        ''' issued-invoice record; Nothing omits it.
        ''' </summary>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                Return Me.registroDuplicadoField
            End Get
            Set(ByVal value As RegistroDuplicadoType)
                Me.registroDuplicadoField = Value
            End Set
        End Property

    End Class

End Namespace
