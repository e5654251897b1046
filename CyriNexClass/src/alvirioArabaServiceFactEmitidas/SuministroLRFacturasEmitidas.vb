' Defines the data classes that XmlSerializer reads and writes for query-response and supply
' records, each bound by its XmlType attribute to one of two schema namespaces. Each class is a
' property bag: public properties wrap private fields without logic, and the serializer turns each
' property into a child element in declaration order. The record wrapper classes group a payload
' class, a presentation block and a status class, and some also hold an identifier. The payload
' classes hold counterpart and successor-entity objects from the other namespace. Dates, amounts
' and codes are kept as strings, with no parsing, and two optional elements are switched on and
' off by paired Specified flags.
Imports System.Xml.Serialization



Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class DepositoType

        ''' <summary>
        ''' Every class here carries Serializable and DebuggerStepThrough. Runtime serialization
        ''' copies these private fields, while XmlSerializer goes through the public properties, and
        ''' the debugger steps over the accessors. Because no IsNullable is set, a reference member
        ''' left as Nothing is omitted from the XML rather than written as an empty element.
        ''' </summary>
        Private depositarioField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' The warehouse address is plain text with no trimming or length check. An empty string
        ''' still produces an empty element, while Nothing produces none, so the two are not
        ''' interchangeable in the output.
        ''' </summary>
        Private direccionAlmacenField As String

        ''' <summary>
        ''' The setter stores the reference it is given without copying it. Caller and record then
        ''' share one PersonaFisicaJuridicaType instance, and later edits to it appear when this
        ''' record is serialized.
        ''' </summary>
        Public Property Depositario() As PersonaFisicaJuridicaType
            Get
                Return Me.depositarioField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.depositarioField = value
            End Set
        End Property

        ''' <summary>
        ''' No XmlElement attribute overrides the name, so the element is named after the property.
        ''' Renaming the property therefore renames the element in every document this class reads
        ''' or writes.
        ''' </summary>
        Public Property DireccionAlmacen() As String
            Get
                Return Me.direccionAlmacenField
            End Get
            Set(ByVal value As String)
                Me.direccionAlmacenField = value
            End Set
        End Property
    End Class

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="RespuestaVentaBienesConsignaType", [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaVentaBienesConsignaType1

        ''' <summary>
        ''' The XmlType TypeName binds this class to the schema type
        ''' RespuestaVentaBienesConsignaType. The trailing 1 exists only on the .NET side, and
        ''' renaming the class leaves the XML type name unchanged.
        ''' </summary>
        Private claveDeclaranteField As TipoClaveDeclaranteType

        ''' <summary>
        ''' Elements come out in the order the properties are declared: ClaveDeclarante,
        ''' TipoOperacion, Contraparte, SustitutoDestinatarioInicial, Deposito,
        ''' OperacionIntracomunitaria. Reordering the members can change the sequence the schema
        ''' expects.
        ''' </summary>
        Private tipoOperacionField As TipoOperacionType

        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Contraparte and this member share the type PersonaFisicaJuridicaType, so in the XML they
        ''' are told apart only by element name. Reading code must pick the right property, not test
        ''' the type.
        ''' </summary>
        Private sustitutoDestinatarioInicialField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' DepositoType is bound to the SuministroInformacion namespace, so its inner elements use
        ''' that namespace even though this payload belongs to RespuestaConsultaLR. Both namespaces
        ''' therefore appear inside one record.
        ''' </summary>
        Private depositoField As DepositoType

        ''' <summary>
        ''' The element is named OperacionIntracomunitaria after the property, but its content has
        ''' the shape of VentaBienesConsignaType. Changing either the name or the type alters the
        ''' XML independently of the other.
        ''' </summary>
        Private operacionIntracomunitariaField As VentaBienesConsignaType

        Public Property ClaveDeclarante() As TipoClaveDeclaranteType
            Get
                Return Me.claveDeclaranteField
            End Get
            Set(ByVal value As TipoClaveDeclaranteType)
                Me.claveDeclaranteField = value
            End Set
        End Property

        Public Property TipoOperacion() As TipoOperacionType
            Get
                Return Me.tipoOperacionField
            End Get
            Set(ByVal value As TipoOperacionType)
                Me.tipoOperacionField = value
            End Set
        End Property

        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        Public Property SustitutoDestinatarioInicial() As PersonaFisicaJuridicaType
            Get
                Return Me.sustitutoDestinatarioInicialField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.sustitutoDestinatarioInicialField = value
            End Set
        End Property

        Public Property Deposito() As DepositoType
            Get
                Return Me.depositoField
            End Get
            Set(ByVal value As DepositoType)
                Me.depositoField = value
            End Set
        End Property

        Public Property OperacionIntracomunitaria() As VentaBienesConsignaType
            Get
                Return Me.operacionIntracomunitariaField
            End Get
            Set(ByVal value As VentaBienesConsignaType)
                Me.operacionIntracomunitariaField = value
            End Set
        End Property
    End Class

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaVentaBienesConsignaType

        ''' <summary>
        ''' A consignment-sale response record holds four parts, written in this order: the
        ''' declared-record identifier, the sale payload, the presentation block and the status
        ''' block. Any of them left as Nothing is simply omitted from the output.
        ''' </summary>
        Private idRegistroDeclaradoField As IdRegistroDeclaradoType

        ''' <summary>
        ''' The member is typed with the suffixed class. Its XmlType TypeName still makes the
        ''' content the schema type without the 1, so the element content matches
        ''' RespuestaVentaBienesConsignaType.
        ''' </summary>
        Private datosVentaBienesConsignaField As RespuestaVentaBienesConsignaType1

        ''' <summary>
        ''' All seven record wrapper classes here use DatosPresentacion2Type for their presentation
        ''' member. A change to that class alters the presentation block of every record kind at
        ''' once.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' The status uses EstadoFactura2Type, which has no reconciliation members. Of the wrappers
        ''' here, only the received-invoice record uses EstadoFacturaType instead.
        ''' </summary>
        Private estadoVentaBienesConsignaField As EstadoFactura2Type

        Public Property IdRegistroDeclarado() As IdRegistroDeclaradoType
            Get
                Return Me.idRegistroDeclaradoField
            End Get
            Set(ByVal value As IdRegistroDeclaradoType)
                Me.idRegistroDeclaradoField = value
            End Set
        End Property

        Public Property DatosVentaBienesConsigna() As RespuestaVentaBienesConsignaType1
            Get
                Return Me.datosVentaBienesConsignaField
            End Get
            Set(ByVal value As RespuestaVentaBienesConsignaType1)
                Me.datosVentaBienesConsignaField = value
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

        Public Property EstadoVentaBienesConsigna() As EstadoFactura2Type
            Get
                Return Me.estadoVentaBienesConsignaField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoVentaBienesConsignaField = value
            End Set
        End Property
    End Class

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class IdRegistroDeclaradoType

        ''' <summary>
        ''' The exercise is stored as a string, and nothing parses it. Any text, digits or not, is
        ''' accepted and written back unchanged, so callers that need a number must convert it
        ''' themselves.
        ''' </summary>
        Private ejercicioField As String

        ''' <summary>
        ''' Members are written in the order Ejercicio, Periodo, IdRegistro. The class is bound to
        ''' the SuministroInformacion namespace, so these elements use that namespace even when they
        ''' sit inside a RespuestaConsultaLR record.
        ''' </summary>
        Private periodoField As TipoPeriodoType

        ''' <summary>
        ''' The identifier is free text with no format or uniqueness check in this class. Duplicates
        ''' across records are not detected here.
        ''' </summary>
        Private idRegistroField As String

        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set(ByVal value As String)
                Me.ejercicioField = value
            End Set
        End Property

        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set(ByVal value As TipoPeriodoType)
                Me.periodoField = value
            End Set
        End Property

        Public Property IdRegistro() As String
            Get
                Return Me.idRegistroField
            End Get
            Set(ByVal value As String)
                Me.idRegistroField = value
            End Set
        End Property
    End Class

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class EstadoFactura2Type

        ''' <summary>
        ''' The last-modification timestamp is kept as the exact text received or assigned. Sorting
        ''' or comparing by time requires parsing it first, since string order and time order can
        ''' differ when formats vary.
        ''' </summary>
        Private timestampUltimaModificacionField As String

        ''' <summary>
        ''' The record status comes first in the status block after the timestamp. The error code
        ''' and description follow in declaration order.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroALVIRIOType1

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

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
        ''' DataType integer binds the element to the schema's integer type while the .NET value
        ''' stays a String. This class never converts it to a number, so arithmetic or comparisons
        ''' need explicit parsing, and leading zeros survive a read and write unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        ''' <summary>
        ''' The error description is text paired with the code above. Both are plain fields with no
        ''' rule tying them together, so one can be set while the other is Nothing.
        ''' </summary>
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
    End Class

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="RespuestaOperacionesSegurosType", [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaOperacionesSegurosType1

        ''' <summary>
        ''' The TypeName attribute maps this class to the schema type
        ''' RespuestaOperacionesSegurosType. The suffix 1 is only in the .NET name, so the class can
        ''' be renamed without touching the XML.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' ClaveOperacion sits between the counterpart and the total. This member is what separates
        ''' this payload from RespuestaCobrosMetalicoType, which otherwise holds the same three
        ''' members.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType

        ''' <summary>
        ''' The total amount is text written verbatim. A value stored as "1500.00" goes out exactly
        ''' as "1500.00", so the decimal separator and precision are whatever the caller supplied;
        ''' no rounding or culture formatting happens here.
        ''' </summary>
        Private importeTotalField As String

        ''' <summary>
        ''' The successor entity uses PersonaFisicaJuridicaUnicaESType, a different type from the
        ''' counterpart's PersonaFisicaJuridicaType. Values cannot be assigned between the two
        ''' members without conversion.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set(ByVal value As ClaveOperacionType)
                Me.claveOperacionField = value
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

        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaOperacionesSegurosType

        ''' <summary>
        ''' This record wrapper has no identifier member, only payload, presentation and status. The
        ''' travel-agency and cash-collection wrappers share the same three-part layout.
        ''' </summary>
        Private datosOperacionesSegurosField As RespuestaOperacionesSegurosType1

        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' The status block shares EstadoFactura2Type with the other non-received records, so
        ''' status handling code can treat them alike.
        ''' </summary>
        Private estadoOperacionesSegurosField As EstadoFactura2Type

        Public Property DatosOperacionesSeguros() As RespuestaOperacionesSegurosType1
            Get
                Return Me.datosOperacionesSegurosField
            End Get
            Set(ByVal value As RespuestaOperacionesSegurosType1)
                Me.datosOperacionesSegurosField = value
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

        Public Property EstadoOperacionesSeguros() As EstadoFactura2Type
            Get
                Return Me.estadoOperacionesSegurosField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoOperacionesSegurosField = value
            End Set
        End Property
    End Class

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaAgenciasViajesType

        ''' <summary>
        ''' The travel-agency payload is typed as RespuestaCobrosMetalicoType, the same class the
        ''' cash-collection record uses. Any change to that class alters the XML of both record
        ''' kinds.
        ''' </summary>
        Private datosAgenciasViajesField As RespuestaCobrosMetalicoType

        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' The element name EstadoAgenciasViajes comes from the property. The content is the common
        ''' EstadoFactura2Type status shape.
        ''' </summary>
        Private estadoAgenciasViajesField As EstadoFactura2Type

        Public Property DatosAgenciasViajes() As RespuestaCobrosMetalicoType
            Get
                Return Me.datosAgenciasViajesField
            End Get
            Set(ByVal value As RespuestaCobrosMetalicoType)
                Me.datosAgenciasViajesField = value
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

        Public Property EstadoAgenciasViajes() As EstadoFactura2Type
            Get
                Return Me.estadoAgenciasViajesField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoAgenciasViajesField = value
            End Set
        End Property
    End Class

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaCobrosMetalicoType

        ''' <summary>
        ''' This payload is shared by two record wrappers. It carries a counterpart, a total and a
        ''' successor entity, in that order, with no operation key.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' The amount is stored as a string and serialized without conversion. Totals must be
        ''' parsed before any sum or comparison with local figures.
        ''' </summary>
        Private importeTotalField As String

        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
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

        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaCobrosMetalicoType

        ''' <summary>
        ''' The cash-collection payload uses the same class as the travel-agency payload. Code that
        ''' fills one can be reused for the other.
        ''' </summary>
        Private datosCobroMetalicoField As RespuestaCobrosMetalicoType

        Private datosPresentacionField As DatosPresentacion2Type

        Private estadoCobroMetalicoField As EstadoFactura2Type

        Public Property DatosCobroMetalico() As RespuestaCobrosMetalicoType
            Get
                Return Me.datosCobroMetalicoField
            End Get
            Set(ByVal value As RespuestaCobrosMetalicoType)
                Me.datosCobroMetalicoField = value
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

        Public Property EstadoCobroMetalico() As EstadoFactura2Type
            Get
                Return Me.estadoCobroMetalicoField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoCobroMetalicoField = value
            End Set
        End Property
    End Class

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RespuestaDetOperIntracomunitariaType

        ''' <summary>
        ''' The counterpart is written first, followed by the detail block.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Despite the plural name, this holds a single OperacionIntracomunitariaType, not a
        ''' collection. At most one detail element is written per record, and none when it is
        ''' Nothing.
        ''' </summary>
        Private detOperIntracomunitariasField As OperacionIntracomunitariaType

        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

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

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class OperacionIntracomunitariaType

        ''' <summary>
        ''' TipoOperacion and ClaveDeclarado use types named after this class plus the element name.
        ''' They are distinct from TipoOperacionType used elsewhere in this file, so values of one
        ''' cannot be assigned to the other.
        ''' </summary>
        Private tipoOperacionField As OperacionIntracomunitariaTypeTipoOperacion

        Private claveDeclaradoField As OperacionIntracomunitariaTypeClaveDeclarado

        ''' <summary>
        ''' The member state uses CountryMiembroType and is written third, after the operation type
        ''' and declared key.
        ''' </summary>
        Private estadoMiembroField As CountryMiembroType

        ''' <summary>
        ''' The term, goods description, operator address and documentation are free text. This
        ''' class enforces no length or content limits, so any schema limits are only checked if
        ''' something validates the produced XML.
        ''' </summary>
        Private plazoOperacionField As String

        Private descripcionBienesField As String

        Private direccionOperadorField As String

        Private facturasODocumentacionField As String

        ''' <summary>
        ''' The external reference and the billing-agreement number are optional text. Leaving
        ''' either as Nothing drops its element, while an empty string writes an empty one.
        ''' </summary>
        Private refExternaField As String

        Private numRegistroAcuerdoFacturacionField As String

        ''' <summary>
        ''' The successor entity is written just before the optional previous-registration element,
        ''' following declaration order.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        ''' <summary>
        ''' This is the backing value of an optional element. It is written only when the Specified
        ''' flag below is True, so assigning a value here alone leaves the output unchanged.
        ''' </summary>
        Private regPrevioGGEEoREDEMEoCompetenciaField As RegPrevioGGEEoREDEMEoCompetenciaType

        ''' <summary>
        ''' XmlSerializer links this flag to the field above through the Specified naming pattern.
        ''' On reading, it is set True only when the element was present, which separates a missing
        ''' element from one that holds the type's default value.
        ''' </summary>
        Private regPrevioGGEEoREDEMEoCompetenciaFieldSpecified As Boolean

        Public Property TipoOperacion() As OperacionIntracomunitariaTypeTipoOperacion
            Get
                Return Me.tipoOperacionField
            End Get
            Set(ByVal value As OperacionIntracomunitariaTypeTipoOperacion)
                Me.tipoOperacionField = value
            End Set
        End Property

        Public Property ClaveDeclarado() As OperacionIntracomunitariaTypeClaveDeclarado
            Get
                Return Me.claveDeclaradoField
            End Get
            Set(ByVal value As OperacionIntracomunitariaTypeClaveDeclarado)
                Me.claveDeclaradoField = value
            End Set
        End Property

        Public Property EstadoMiembro() As CountryMiembroType
            Get
                Return Me.estadoMiembroField
            End Get
            Set(ByVal value As CountryMiembroType)
                Me.estadoMiembroField = value
            End Set
        End Property

        Public Property PlazoOperacion() As String
            Get
                Return Me.plazoOperacionField
            End Get
            Set(ByVal value As String)
                Me.plazoOperacionField = value
            End Set
        End Property

        Public Property DescripcionBienes() As String
            Get
                Return Me.descripcionBienesField
            End Get
            Set(ByVal value As String)
                Me.descripcionBienesField = value
            End Set
        End Property

        Public Property DireccionOperador() As String
            Get
                Return Me.direccionOperadorField
            End Get
            Set(ByVal value As String)
                Me.direccionOperadorField = value
            End Set
        End Property

        Public Property FacturasODocumentacion() As String
            Get
                Return Me.facturasODocumentacionField
            End Get
            Set(ByVal value As String)
                Me.facturasODocumentacionField = value
            End Set
        End Property

        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = value
            End Set
        End Property

        Public Property NumRegistroAcuerdoFacturacion() As String
            Get
                Return Me.numRegistroAcuerdoFacturacionField
            End Get
            Set(ByVal value As String)
                Me.numRegistroAcuerdoFacturacionField = value
            End Set
        End Property

        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property

        ''' <summary>
        ''' For example, setting this property but leaving RegPrevioGGEEoREDEMEoCompetenciaSpecified
        ''' False yields XML with no such element. Setting both writes the element after
        ''' EntidadSucedida.
        ''' </summary>
        Public Property RegPrevioGGEEoREDEMEoCompetencia() As RegPrevioGGEEoREDEMEoCompetenciaType
            Get
                Return Me.regPrevioGGEEoREDEMEoCompetenciaField
            End Get
            Set(ByVal value As RegPrevioGGEEoREDEMEoCompetenciaType)
                Me.regPrevioGGEEoREDEMEoCompetenciaField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML. The name must stay exactly the data property's
        ''' name plus Specified, or the serializer stops pairing it and always writes the value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RegPrevioGGEEoREDEMEoCompetenciaSpecified() As Boolean
            Get
                Return Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified = value
            End Set
        End Property
    End Class

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaDetOperIntracomunitariasType

        ''' <summary>
        ''' The invoice identifier uses IDFacturaComunitariaType, which the capital-goods record
        ''' also uses. Changes to that class affect both record kinds.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' The detail payload wraps the counterpart and a single intra-community operation, written
        ''' after the identifier.
        ''' </summary>
        Private datosDetOperIntracomunitariasField As RespuestaDetOperIntracomunitariaType

        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' The property is named EstadoFactura but typed EstadoFactura2Type. The element name
        ''' follows the property, while the content has the reduced status shape without
        ''' reconciliation fields.
        ''' </summary>
        Private estadoFacturaField As EstadoFactura2Type

        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property DatosDetOperIntracomunitarias() As RespuestaDetOperIntracomunitariaType
            Get
                Return Me.datosDetOperIntracomunitariasField
            End Get
            Set(ByVal value As RespuestaDetOperIntracomunitariaType)
                Me.datosDetOperIntracomunitariasField = value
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

        Public Property EstadoFactura() As EstadoFactura2Type
            Get
                Return Me.estadoFacturaField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoFacturaField = value
            End Set
        End Property
    End Class

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaComunitariaType

        ''' <summary>
        ''' The issuer is written first, then the series number, then the issue date. The issuer
        ''' type is an inline schema type holding a name and a NIF-or-IDOtro choice.
        ''' </summary>
        Private iDEmisorFacturaField As IDFacturaComunitariaTypeIDEmisorFactura

        ''' <summary>
        ''' The series number is kept as text, so leading zeros and separators are preserved
        ''' exactly.
        ''' </summary>
        Private numSerieFacturaEmisorField As String

        ''' <summary>
        ''' The issue date is a string that keeps whatever format was set or received. Nothing in
        ''' this class checks it against a pattern, so invalid dates pass through unchanged.
        ''' </summary>
        Private fechaExpedicionFacturaEmisorField As String

        Public Property IDEmisorFactura() As IDFacturaComunitariaTypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaTypeIDEmisorFactura)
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

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaComunitariaTypeIDEmisorFactura

        ''' <summary>
        ''' AnonymousType True maps this class to an unnamed type defined inline in the schema. It
        ''' has no schema type name of its own, and the name field is written before the identifier
        ''' choice.
        ''' </summary>
        Private nombreRazonField As String

        ''' <summary>
        ''' The field is typed Object because it holds one of two alternatives chosen at run time,
        ''' as set by the attributes on Item.
        ''' </summary>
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
        ''' The choice is mapped by runtime type: a String is written as a NIF element, and an
        ''' IDOtroType instance as an IDOtro element. When reading, the element name found decides
        ''' which type is stored, so callers must test with TypeOf before casting. Any other type
        ''' cannot be mapped, and serialization fails.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)),  _
         System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set(ByVal value As Object)
                Me.itemField = value
            End Set
        End Property
    End Class

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaBienesType

        ''' <summary>
        ''' The capital-goods record reuses the community invoice identifier, then holds the asset
        ''' payload, presentation and status in that order.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' The asset payload is bound to the SuministroInformacion namespace, so its inner elements
        ''' use that namespace inside this RespuestaConsultaLR record.
        ''' </summary>
        Private datosBienInversionField As BienDeInversionType

        Private datosPresentacionField As DatosPresentacion2Type

        Private estadoFacturaField As EstadoFactura2Type

        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property DatosBienInversion() As BienDeInversionType
            Get
                Return Me.datosBienInversionField
            End Get
            Set(ByVal value As BienDeInversionType)
                Me.datosBienInversionField = value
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

        Public Property EstadoFactura() As EstadoFactura2Type
            Get
                Return Me.estadoFacturaField
            End Get
            Set(ByVal value As EstadoFactura2Type)
                Me.estadoFacturaField = value
            End Set
        End Property
    End Class

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class BienDeInversionType

        ''' <summary>
        ''' Every member except the successor entity is a String. Dates, proration and
        ''' regularisation figures are therefore carried as text with no parsing or range checks.
        ''' </summary>
        Private identificacionBienField As String

        Private fechaInicioUtilizacionField As String

        ''' <summary>
        ''' A proration stored as "45" is written back as "45". No percentage arithmetic, bounds
        ''' check or normalisation happens in this class.
        ''' </summary>
        Private prorrataAnualDefinitivaField As String

        ''' <summary>
        ''' The annual regularisation and the regularisation actually made are separate text fields.
        ''' No rule here keeps them consistent with each other or with the proration.
        ''' </summary>
        Private regularizacionAnualDeduccionField As String

        Private identificacionEntregaField As String

        Private regularizacionDeduccionEfectuadaField As String

        ''' <summary>
        ''' The external reference and the agreement number are optional, as in
        ''' OperacionIntracomunitariaType. Nothing drops the element, and an empty string writes it
        ''' empty.
        ''' </summary>
        Private refExternaField As String

        Private numRegistroAcuerdoFacturacionField As String

        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        Public Property IdentificacionBien() As String
            Get
                Return Me.identificacionBienField
            End Get
            Set(ByVal value As String)
                Me.identificacionBienField = value
            End Set
        End Property

        Public Property FechaInicioUtilizacion() As String
            Get
                Return Me.fechaInicioUtilizacionField
            End Get
            Set(ByVal value As String)
                Me.fechaInicioUtilizacionField = value
            End Set
        End Property

        Public Property ProrrataAnualDefinitiva() As String
            Get
                Return Me.prorrataAnualDefinitivaField
            End Get
            Set(ByVal value As String)
                Me.prorrataAnualDefinitivaField = value
            End Set
        End Property

        Public Property RegularizacionAnualDeduccion() As String
            Get
                Return Me.regularizacionAnualDeduccionField
            End Get
            Set(ByVal value As String)
                Me.regularizacionAnualDeduccionField = value
            End Set
        End Property

        Public Property IdentificacionEntrega() As String
            Get
                Return Me.identificacionEntregaField
            End Get
            Set(ByVal value As String)
                Me.identificacionEntregaField = value
            End Set
        End Property

        Public Property RegularizacionDeduccionEfectuada() As String
            Get
                Return Me.regularizacionDeduccionEfectuadaField
            End Get
            Set(ByVal value As String)
                Me.regularizacionDeduccionEfectuadaField = value
            End Set
        End Property

        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = value
            End Set
        End Property

        Public Property NumRegistroAcuerdoFacturacion() As String
            Get
                Return Me.numRegistroAcuerdoFacturacionField
            End Get
            Set(ByVal value As String)
                Me.numRegistroAcuerdoFacturacionField = value
            End Set
        End Property

        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class RegistroRespuestaConsultaRecibidasType

        ''' <summary>
        ''' The received-invoice record is the only wrapper here with five members and the only one
        ''' using EstadoFacturaType. It also carries a counterpart mismatch block at the end.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaType

        ''' <summary>
        ''' The received-invoice payload follows the identifier. It is written only when set, like
        ''' the other reference members.
        ''' </summary>
        Private datosFacturaRecibidaField As FacturaRespuestaRecibidaType

        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' This status type adds the reconciliation state and its timestamp to the common status
        ''' fields. Code written for EstadoFactura2Type does not accept it without conversion.
        ''' </summary>
        Private estadoFacturaField As EstadoFacturaType

        ''' <summary>
        ''' The mismatch sums come last in the record, after the status. When Nothing, the element
        ''' is omitted, which on reading is what a missing element yields.
        ''' </summary>
        Private datosDescuadreContraparteField As DatosDescuadreContraparteType

        Public Property IDFactura() As IDFacturaRecibidaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaRecibidaType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property DatosFacturaRecibida() As FacturaRespuestaRecibidaType
            Get
                Return Me.datosFacturaRecibidaField
            End Get
            Set(ByVal value As FacturaRespuestaRecibidaType)
                Me.datosFacturaRecibidaField = value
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

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaRecibidaType

        ''' <summary>
        ''' The received-invoice identifier adds a closing summary series number between the series
        ''' number and the issue date.
        ''' </summary>
        Private iDEmisorFacturaField As IDFacturaRecibidaTypeIDEmisorFactura

        Private numSerieFacturaEmisorField As String

        ''' <summary>
        ''' This member sits between NumSerieFacturaEmisor and FechaExpedicionFacturaEmisor in
        ''' declaration order. Moving it changes the element sequence and can break schema order.
        ''' </summary>
        Private numSerieFacturaEmisorResumenFinField As String

        ''' <summary>
        ''' The issue date is text kept exactly as set, with no format validation in this class.
        ''' </summary>
        Private fechaExpedicionFacturaEmisorField As String

        Public Property IDEmisorFactura() As IDFacturaRecibidaTypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set(ByVal value As IDFacturaRecibidaTypeIDEmisorFactura)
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

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Partial Public Class IDFacturaRecibidaTypeIDEmisorFactura

        ''' <summary>
        ''' Unlike the community issuer, this inline issuer type has no name member. It holds only
        ''' the NIF-or-IDOtro choice.
        ''' </summary>
        Private itemField As Object

        ''' <summary>
        ''' A String value is written as NIF and an IDOtroType value as IDOtro. On reading, the
        ''' element name decides the stored type. A value of any other type cannot be mapped and
        ''' makes serialization fail.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)),  _
         System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set(ByVal value As Object)
                Me.itemField = value
            End Set
        End Property
    End Class

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class EstadoFacturaType

        ''' <summary>
        ''' EstadoCuadre is written only when EstadoCuadreSpecified is True. After reading, a False
        ''' flag means the element was absent and this field holds its type's default.
        ''' </summary>
        Private estadoCuadreField As EstadoCuadreType

        ''' <summary>
        ''' This is the presence flag for EstadoCuadre, read and set by XmlSerializer through the
        ''' Specified naming pattern rather than called by code here.
        ''' </summary>
        Private estadoCuadreFieldSpecified As Boolean

        ''' <summary>
        ''' The reconciliation timestamp is a plain string and has no presence flag. It is written
        ''' whenever it is not Nothing, independently of EstadoCuadreSpecified.
        ''' </summary>
        Private timestampEstadoCuadreField As String

        Private timestampUltimaModificacionField As String

        Private estadoRegistroField As EstadoRegistroALVIRIOType1

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Public Property EstadoCuadre() As EstadoCuadreType
            Get
                Return Me.estadoCuadreField
            End Get
            Set(ByVal value As EstadoCuadreType)
                Me.estadoCuadreField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML. Renaming it breaks the pairing with
        ''' EstadoCuadre, after which the reconciliation state would always be written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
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
        ''' The error code is bound to the schema integer type while stored as a String. The text is
        ''' kept as is, and no numeric conversion happens in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        ''' <summary>
        ''' The error description is free text, independent of the code above. Either can be Nothing
        ''' without the other.
        ''' </summary>
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
    End Class

End Namespace

Namespace alvirioArabaServiceFactEmitidas

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>  _
    Partial Public Class DatosDescuadreContraparteType

        ''' <summary>
        ''' The five sums are kept as text. Comparing them with local totals needs each string
        ''' parsed first: "100.50" and "100.5" differ as strings but are equal as decimals.
        ''' </summary>
        Private sumBaseImponibleISPField As String

        ''' <summary>
        ''' The taxable base sum is written after the reverse-charge base sum, following declaration
        ''' order.
        ''' </summary>
        Private sumBaseImponibleField As String

        Private sumCuotaField As String

        ''' <summary>
        ''' The equivalence-surcharge quota sum is plain text, with no relation to SumCuota enforced
        ''' here.
        ''' </summary>
        Private sumCuotaRecargoEquivalenciaField As String

        ''' <summary>
        ''' The total is the last element of the mismatch block. It is stored and written verbatim
        ''' like the other sums.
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

End Namespace
