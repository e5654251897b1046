' Maps the XML replies to cancellation (Baja) submissions onto plain classes that
' System.Xml.Serialization.XmlSerializer reads and writes, along with the header, presenter and
' duplicate-record blocks they contain. Each class keeps one private field per element behind a
' property that only stores and returns it, so all checking is left to the serializer and to the
' callers. A reply is read as one of the eight RespuestaLRBaja…Type classes. Each inherits the
' envelope members CSV, DatosPresentacion, Cabecera and EstadoEnvio from RespuestaComunBajaType
' and adds a flat array of RespuestaLinea elements. Classes tagged with the SuministroInformacion
' namespace put their child elements in that namespace, and the rest use the RespuestaSuministro
' namespace, so moving a member between classes changes the XML it matches.
Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServiceFactRecibidas
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([AnonymousType]:=True,
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaBienBajaTypePeriodoLiquidacion

        ''' <summary>
        ''' Kept as text, so the value is written back exactly as it was read; nothing here checks
        ''' that it is numeric or of a set length, and a Nothing value leaves the Ejercicio element
        ''' out of the output.
        ''' </summary>
        Private ejercicioField As String

        ''' <summary>
        ''' TipoPeriodoType is declared outside this file; the serializer maps this field to the
        ''' Periodo element through the property below, not through the field name.
        ''' </summary>
        Private periodoField As TipoPeriodoType

        '''<remarks/>
        Public Property Ejercicio() As String
            Get
                ' XmlSerializer calls this getter when writing and the setter when reading, so any
                ' logic added to either accessor runs on every round trip through XML.
                Return Me.ejercicioField
            End Get
            Set(ByVal value As String)
                ' No validation happens on assignment; an out-of-range value is only noticed by
                ' the serializer or the receiving service.
                Me.ejercicioField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Periodo() As TipoPeriodoType
            Get
                ' Returns the stored value unchanged; the property name, not the field name, sets
                ' the XML element name, so renaming Periodo changes the XML this class matches.
                Return Me.periodoField
            End Get
            Set(ByVal value As TipoPeriodoType)
                Me.periodoField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaRecibidaBajaType

        ''' <summary>
        ''' The identifier block for this line, typed IDFacturaRecibidaNombreBCType;
        ''' RespuestaExpedidaBajaType below has the same six members and differs only in the type of
        ''' this one.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaNombreBCType

        ''' <summary>
        ''' A Nothing value omits RefExterna when writing, and the field stays Nothing after reading
        ''' a line that lacks the element.
        ''' </summary>
        Private refExternaField As String

        ''' <summary>
        ''' Status of this single line, held apart from EstadoEnvio on the reply envelope; nothing
        ''' in these classes derives one from the other, so each has to be read on its own.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType

        ''' <summary>
        ''' Stored as String although its property declares DataType integer, so a code of any
        ''' length fits without the limits of Integer or Long; compare it as text or parse it
        ''' explicitly.
        ''' </summary>
        Private codigoErrorRegistroField As String

        ''' <summary>
        ''' Free text paired with CodigoErrorRegistro, but the two fields are independent and either
        ''' can be set without the other.
        ''' </summary>
        Private descripcionErrorRegistroField As String

        ''' <summary>
        ''' CSV for this line only, distinct from the CSV that RespuestaComunBajaType holds for the
        ''' whole reply.
        ''' </summary>
        Private cSVField As String

        '''<remarks/>
        Public Property IDFactura() As IDFacturaRecibidaNombreBCType
            Get
                ' Hands out the stored object itself, so editing its members through the returned
                ' reference changes this line as well.
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaRecibidaNombreBCType)
                ' Stores the reference given; the caller and this line then share one identifier
                ' object.
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroType)
                Me.estadoRegistroField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                ' With DataType integer the element is treated as xs:integer while the value stays
                ' literal text, e.g. an element containing 1234 yields the String "1234".
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                ' Nothing leaves CodigoErrorRegistro out of the written XML.
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        '''<remarks/>
        Public Property CSV() As String
            Get
                ' The getter returns the raw text; no decoding or trimming is done on the CSV
                ' value.
                Return Me.cSVField
            End Get
            Set(ByVal value As String)
                Me.cSVField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaExpedidaBajaType

        ''' <summary>
        ''' The one member that sets this class apart from RespuestaRecibidaBajaType; code handling
        ''' both line kinds has to branch on the class, because the member names match.
        ''' </summary>
        Private iDFacturaField As IDFacturaExpedidaType

        Private refExternaField As String

        ''' <summary>
        ''' Per-line status, as in the received-invoice line class, and just as independent of the
        ''' envelope's EstadoEnvio.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType

        ''' <summary>
        ''' Text kept for an xs:integer element, so the value is not bounded by any .NET numeric
        ''' range.
        ''' </summary>
        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        '''<remarks/>
        Public Property IDFactura() As IDFacturaExpedidaType
            Get
                ' Returns the stored IDFacturaExpedidaType reference directly, without copying it.
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaExpedidaType)
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroType)
                Me.estadoRegistroField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                ' The DataType integer attribute above governs how the serializer treats this
                ' String; the accessor itself passes the text through untouched.
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        '''<remarks/>
        Public Property CSV() As String
            Get
                ' Returns the per-line CSV; compare with the envelope CSV on
                ' RespuestaLRBajaFEmitidasType, which belongs to the whole reply.
                Return Me.cSVField
            End Get
            Set(ByVal value As String)
                Me.cSVField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaRecibidaPagoType

        ''' <summary>
        ''' This line class has only four members; unlike the two cancellation line classes above,
        ''' it has no RefExterna and no CSV, so generic code reading those members must not expect
        ''' them here.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaNombreBCType

        ''' <summary>
        ''' Status for this payment line, separate from the envelope's EstadoEnvio.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType

        ''' <summary>
        ''' Text mapped to xs:integer through the property's DataType, so the code is read as
        ''' digits, not converted to a number.
        ''' </summary>
        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        '''<remarks/>
        Public Property IDFactura() As IDFacturaRecibidaNombreBCType
            Get
                ' Uses the same identifier type as RespuestaRecibidaBajaType, so one identifier
                ' object can be shared between the two line kinds if a caller assigns it to both.
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaRecibidaNombreBCType)
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroType)
                Me.estadoRegistroField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DescripcionErrorRegistro() As String
            Get
                ' Returns whatever description text was read, or Nothing when the element was
                ' absent.
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd"),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaOperacionesSegurosType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaAgenciasViajesType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaIMetalicoType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaOComunitariasType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaBienesInversionType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFRecibidasType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFEmitidasType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFRecibidasPagosType))>
    Partial Public Class RespuestaComunBajaType

        ''' <summary>
        ''' CSV for the reply as a whole; RespuestaRecibidaBajaType and RespuestaExpedidaBajaType
        ''' each also carry a CSV per line.
        ''' </summary>
        Private cSVField As String

        ''' <summary>
        ''' DatosPresentacionType is mapped to the SuministroInformacion namespace, so its
        ''' NIFPresentador and TimestampPresentacion children are matched in that namespace even
        ''' though this reply type uses RespuestaSuministro.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacionType

        ''' <summary>
        ''' This header uses CabeceraAlvirioBaja, the same class as SuministroInformacionBaja.Cabecera.
        ''' A change to that class affects both the request header and the response header.
        ''' </summary>
        Private cabeceraField As CabeceraAlvirioBaja

        ''' <summary>
        ''' Status of the whole submission, kept apart from each line's EstadoRegistro; the
        ''' serializer fills both independently from the XML.
        ''' </summary>
        Private estadoEnvioField As EstadoEnvioType

        '''<remarks/>
        Public Property CSV() As String
            Get
                ' Because RespuestaComunBajaType lists all eight reply classes with XmlInclude,
                ' these inherited accessors serve every reply kind, and a base-typed reference to
                ' a derived object is written with an xsi:type naming that derived class.
                Return Me.cSVField
            End Get
            Set(ByVal value As String)
                Me.cSVField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DatosPresentacion() As DatosPresentacionType
            Get
                ' Returns the stored presenter block, or Nothing when the reply had no
                ' DatosPresentacion element.
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacionType)
                Me.datosPresentacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Cabecera() As CabeceraAlvirioBaja
            Get
                ' Returns the shared instance; if one CabeceraAlvirioBaja object is put on both a
                ' SuministroInformacionBaja request and a reply, an edit made through either is
                ' seen by both.
                Return Me.cabeceraField
            End Get
            Set(ByVal value As CabeceraAlvirioBaja)
                Me.cabeceraField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoEnvio() As EstadoEnvioType
            Get
                ' Returns the envelope status read from EstadoEnvio.
                Return Me.estadoEnvioField
            End Get
            Set(ByVal value As EstadoEnvioType)
                Me.estadoEnvioField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Partial Public Class DatosPresentacionType

        ''' <summary>
        ''' Held as plain text with no format check, so whatever the caller sets is written
        ''' unchanged.
        ''' </summary>
        Private nIFPresentadorField As String

        ''' <summary>
        ''' A String rather than a DateTime, so the timestamp keeps the exact text the service sent
        ''' and no time-zone conversion happens; parse it explicitly if a date value is needed.
        ''' </summary>
        Private timestampPresentacionField As String

        '''<remarks/>
        Public Property NIFPresentador() As String
            Get
                ' XmlSerializer writes NIFPresentador before TimestampPresentacion because they
                ' are declared in that order; reordering the properties changes the element order.
                Return Me.nIFPresentadorField
            End Get
            Set(ByVal value As String)
                Me.nIFPresentadorField = value
            End Set
        End Property

        '''<remarks/>
        Public Property TimestampPresentacion() As String
            Get
                ' Returns the raw timestamp text.
                Return Me.timestampPresentacionField
            End Get
            Set(ByVal value As String)
                Me.timestampPresentacionField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Partial Public Class CabeceraAlvirioBaja

        ''' <summary>
        ''' Declared before Titular, and XmlSerializer writes members in declaration order, so
        ''' moving these fields changes the element order of every header, whether it sits on a
        ''' request or on a reply.
        ''' </summary>
        Private iDVersionAlvirioField As VersionAlvirioType

        ''' <summary>
        ''' References PersonaFisicaJuridicaESType below; a Nothing value leaves Titular out of the
        ''' header.
        ''' </summary>
        Private titularField As PersonaFisicaJuridicaESType

        '''<remarks/>
        Public Property IDVersionAlvirio() As VersionAlvirioType
            Get
                ' VersionAlvirioType is declared outside this file; the value passes through
                ' unchanged.
                Return Me.iDVersionAlvirioField
            End Get
            Set(ByVal value As VersionAlvirioType)
                Me.iDVersionAlvirioField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Titular() As PersonaFisicaJuridicaESType
            Get
                ' Returns the stored person object by reference, so an edit to it affects every
                ' header that holds the same instance.
                Return Me.titularField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaESType)
                Me.titularField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Partial Public Class PersonaFisicaJuridicaESType

        ''' <summary>
        ''' The three members are written in the order NombreRazon, NIFRepresentante, NIF, following
        ''' their declaration here.
        ''' </summary>
        Private nombreRazonField As String

        ''' <summary>
        ''' Optional in practice for this class: a Nothing value simply drops NIFRepresentante from
        ''' the output, and nothing requires it to differ from NIF.
        ''' </summary>
        Private nIFRepresentanteField As String

        ''' <summary>
        ''' Stored as text with no checksum or length check, so any string set here is sent as
        ''' given.
        ''' </summary>
        Private nIFField As String

        '''<remarks/>
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set(ByVal value As String)
                Me.nombreRazonField = value
            End Set
        End Property

        '''<remarks/>
        Public Property NIFRepresentante() As String
            Get
                Return Me.nIFRepresentanteField
            End Get
            Set(ByVal value As String)
                Me.nIFRepresentanteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property NIF() As String
            Get
                ' Returns the NIF text exactly as stored.
                Return Me.nIFField
            End Get
            Set(ByVal value As String)
                Me.nIFField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaLRBajaOperacionesSegurosType
        Inherits RespuestaComunBajaType

        ''' <summary>
        ''' Backing array for the repeated RespuestaLinea elements; a Nothing array writes no lines
        ''' at all.
        ''' </summary>
        Private respuestaLineaField() As RespuestaOperacionesSegurosBajaType

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaOperacionesSegurosBajaType()
            Get
                ' XmlElementAttribute on this property makes each array item a direct
                ' RespuestaLinea child of the reply with no wrapping element, e.g. an array of
                ' three items yields three sibling RespuestaLinea elements.
                Return Me.respuestaLineaField
            End Get
            Set(ByVal value As RespuestaOperacionesSegurosBajaType())
                ' Keeps the caller's array reference, so later changes the caller makes to that
                ' array also show up here.
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaLRBajaAgenciasViajesType
        Inherits RespuestaComunBajaType

        ''' <summary>
        ''' Element type is RespuestaAgenciasViajesBajaType, not the RespuestaAgenciasViajesType
        ''' class declared further down in this file.
        ''' </summary>
        Private respuestaLineaField() As RespuestaAgenciasViajesBajaType

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaAgenciasViajesBajaType()
            Get
                ' Callers should be ready for Nothing as well as an empty array before iterating
                ' these lines.
                Return Me.respuestaLineaField
            End Get
            Set(ByVal value As RespuestaAgenciasViajesBajaType())
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaLRBajaIMetalicoType
        Inherits RespuestaComunBajaType

        ''' <summary>
        ''' Element type is RespuestaMetalicoBajaType, a different class from RespuestaMetalicoType
        ''' in this file.
        ''' </summary>
        Private respuestaLineaField() As RespuestaMetalicoBajaType

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaMetalicoBajaType()
            Get
                ' Returns the array itself; replacing an element through it changes this reply.
                Return Me.respuestaLineaField
            End Get
            Set(ByVal value As RespuestaMetalicoBajaType())
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaLRBajaOComunitariasType
        Inherits RespuestaComunBajaType

        ''' <summary>
        ''' Holds RespuestaComunitariaBajaType lines, not the RespuestaComunitariaType class
        ''' declared below.
        ''' </summary>
        Private respuestaLineaField() As RespuestaComunitariaBajaType

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaComunitariaBajaType()
            Get
                ' Same flat RespuestaLinea mapping as the other reply classes, since the
                ' XmlElementAttribute on this property uses the same name.
                Return Me.respuestaLineaField
            End Get
            Set(ByVal value As RespuestaComunitariaBajaType())
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaLRBajaBienesInversionType
        Inherits RespuestaComunBajaType

        ''' <summary>
        ''' Holds RespuestaBienBajaType lines; RespuestaBienBajaTypePeriodoLiquidacion at the top of
        ''' this file is a separate anonymous class.
        ''' </summary>
        Private respuestaLineaField() As RespuestaBienBajaType

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaBienBajaType()
            Get
                ' Returns the stored line array without copying it.
                Return Me.respuestaLineaField
            End Get
            Set(ByVal value As RespuestaBienBajaType())
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaLRBajaFRecibidasType
        Inherits RespuestaComunBajaType

        ''' <summary>
        ''' Lines are RespuestaRecibidaBajaType from this file, whose IDFactura is
        ''' IDFacturaRecibidaNombreBCType.
        ''' </summary>
        Private respuestaLineaField() As RespuestaRecibidaBajaType

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaRecibidaBajaType()
            Get
                ' Each returned element carries its own EstadoRegistro, which has to be checked
                ' alongside the inherited EstadoEnvio.
                Return Me.respuestaLineaField
            End Get
            Set(ByVal value As RespuestaRecibidaBajaType())
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaLRBajaFEmitidasType
        Inherits RespuestaComunBajaType

        ''' <summary>
        ''' Lines are RespuestaExpedidaBajaType from this file, identified by IDFacturaExpedidaType.
        ''' </summary>
        Private respuestaLineaField() As RespuestaExpedidaBajaType

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaExpedidaBajaType()
            Get
                ' Returns the stored array; iterate it to read each line's status and CSV.
                Return Me.respuestaLineaField
            End Get
            Set(ByVal value As RespuestaExpedidaBajaType())
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaLRBajaFRecibidasPagosType
        Inherits RespuestaComunBajaType

        ''' <summary>
        ''' Lines are RespuestaRecibidaPagoType, which carry neither RefExterna nor CSV.
        ''' </summary>
        Private respuestaLineaField() As RespuestaRecibidaPagoType

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaRecibidaPagoType()
            Get
                ' Returns the stored payment-line array, or Nothing if none was set or read.
                Return Me.respuestaLineaField
            End Get
            Set(ByVal value As RespuestaRecibidaPagoType())
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Partial Public Class SuministroInformacionBaja

        ''' <summary>
        ''' This cancellation request wrapper carries only the header. It shares CabeceraAlvirioBaja
        ''' with the response classes.
        ''' </summary>
        Private cabeceraField As CabeceraAlvirioBaja

        '''<remarks/>
        Public Property Cabecera() As CabeceraAlvirioBaja
            Get
                ' The request wrapper exposes only this header, and the header class is the same
                ' one the reply envelope uses.
                Return Me.cabeceraField
            End Get
            Set(ByVal value As CabeceraAlvirioBaja)
                ' Assigning an instance that is also set on a reply makes both objects share it.
                Me.cabeceraField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaOperacionesSegurosType

        ''' <summary>
        ''' Each reply line class here has its own anonymous PeriodoLiquidacion class with the same
        ''' two members; they are distinct types, so values have to be copied member by member
        ''' between them.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaOperacionesSegurosTypePeriodoLiquidacion

        ''' <summary>
        ''' Typed PersonaFisicaJuridicaType, declared outside this file, which is a different class
        ''' from the PersonaFisicaJuridicaESType used by the header.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Among the line classes shown in this file, only this one has ClaveOperacion; it sits
        ''' between Contraparte and EstadoRegistro in the written order.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType

        ''' <summary>
        ''' Per-line status of type EstadoRegistroType, which differs from the
        ''' EstadoRegistroALVIRIOType used inside RegistroDuplicado.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType

        ''' <summary>
        ''' Error code kept as text for an xs:integer element.
        ''' </summary>
        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        ''' <summary>
        ''' Per-line CSV, independent of any CSV on an enclosing reply.
        ''' </summary>
        Private cSVField As String

        ''' <summary>
        ''' Stays Nothing unless the reply includes a RegistroDuplicado block for this line.
        ''' </summary>
        Private registroDuplicadoField As RegistroDuplicadoType

        '''<remarks/>
        Public Property PeriodoLiquidacion() As RespuestaOperacionesSegurosTypePeriodoLiquidacion
            Get
                ' Returns the anonymous period object by reference.
                Return Me.periodoLiquidacionField
            End Get
            Set(ByVal value As RespuestaOperacionesSegurosTypePeriodoLiquidacion)
                Me.periodoLiquidacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                ' Returns the stored ClaveOperacionType value; ClaveOperacionType is declared
                ' outside this file.
                Return Me.claveOperacionField
            End Get
            Set(ByVal value As ClaveOperacionType)
                Me.claveOperacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroType)
                Me.estadoRegistroField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        '''<remarks/>
        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(ByVal value As String)
                Me.cSVField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                ' Returns the duplicate block or Nothing; check for Nothing before reading its
                ' members.
                Return Me.registroDuplicadoField
            End Get
            Set(ByVal value As RegistroDuplicadoType)
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaOperacionesSegurosTypePeriodoLiquidacion

        ''' <summary>
        ''' Same layout as the other PeriodoLiquidacion classes: Ejercicio as text, then Periodo.
        ''' </summary>
        Private ejercicioField As String

        Private periodoField As TipoPeriodoType

        '''<remarks/>
        Public Property Ejercicio() As String
            Get
                ' AnonymousType on this class means no named schema type backs it, so it appears
                ' only inline under its parent's PeriodoLiquidacion element.
                Return Me.ejercicioField
            End Get
            Set(ByVal value As String)
                Me.ejercicioField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set(ByVal value As TipoPeriodoType)
                Me.periodoField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Partial Public Class RegistroDuplicadoType

        ''' <summary>
        ''' This class uses the SuministroInformacion namespace, so its child elements must arrive
        ''' in it. Its status is EstadoRegistroALVIRIOType, a different type from the EstadoRegistroType
        ''' on the owning line.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroALVIRIOType

        ''' <summary>
        ''' The duplicate block's own code, separate from CodigoErrorRegistro on the owning line;
        ''' both can be set at the same time.
        ''' </summary>
        Private codigoErrorRegistroField As String

        ''' <summary>
        ''' Description text for the duplicate block, stored independently of the owning line's
        ''' description.
        ''' </summary>
        Private descripcionErrorRegistroField As String

        '''<remarks/>
        Public Property EstadoRegistro() As EstadoRegistroALVIRIOType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroALVIRIOType)
                Me.estadoRegistroField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                ' DataType integer applies here as on the line classes, with the value held as
                ' literal digits in a String.
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DescripcionErrorRegistro() As String
            Get
                ' Returns the description text, or Nothing when it was absent.
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaAgenciasViajesType

        ''' <summary>
        ''' Like the insurance line class but without ClaveOperacion, so its members run
        ''' PeriodoLiquidacion, Contraparte, EstadoRegistro and onward.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaAgenciasViajesTypePeriodoLiquidacion

        ''' <summary>
        ''' Same PersonaFisicaJuridicaType as on the other line classes, not the header's ES
        ''' variant.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Per-line status, unrelated to the status type inside RegistroDuplicado.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        ''' <summary>
        ''' Nothing unless the reply marks this line with a RegistroDuplicado block.
        ''' </summary>
        Private registroDuplicadoField As RegistroDuplicadoType

        '''<remarks/>
        Public Property PeriodoLiquidacion() As RespuestaAgenciasViajesTypePeriodoLiquidacion
            Get
                ' Returns this class's own anonymous period type, which cannot be assigned to
                ' another line class's PeriodoLiquidacion.
                Return Me.periodoLiquidacionField
            End Get
            Set(ByVal value As RespuestaAgenciasViajesTypePeriodoLiquidacion)
                Me.periodoLiquidacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroType)
                Me.estadoRegistroField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        '''<remarks/>
        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(ByVal value As String)
                Me.cSVField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                ' Returns the duplicate block by reference.
                Return Me.registroDuplicadoField
            End Get
            Set(ByVal value As RegistroDuplicadoType)
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaAgenciasViajesTypePeriodoLiquidacion

        ''' <summary>
        ''' Ejercicio stays text, so the value is round-tripped exactly as read.
        ''' </summary>
        Private ejercicioField As String

        ''' <summary>
        ''' Periodo uses TipoPeriodoType, the same type as in the other period classes.
        ''' </summary>
        Private periodoField As TipoPeriodoType

        '''<remarks/>
        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set(ByVal value As String)
                Me.ejercicioField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set(ByVal value As TipoPeriodoType)
                Me.periodoField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaMetalicoType

        ''' <summary>
        ''' Same member layout as RespuestaAgenciasViajesType, with its own anonymous period class.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaMetalicoTypePeriodoLiquidacion

        ''' <summary>
        ''' Contraparte again uses PersonaFisicaJuridicaType.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        ''' <summary>
        ''' Stays Nothing when no duplicate block accompanies the line.
        ''' </summary>
        Private registroDuplicadoField As RegistroDuplicadoType

        '''<remarks/>
        Public Property PeriodoLiquidacion() As RespuestaMetalicoTypePeriodoLiquidacion
            Get
                ' Returns the RespuestaMetalicoTypePeriodoLiquidacion instance, which is distinct
                ' from the period classes of the other line types.
                Return Me.periodoLiquidacionField
            End Get
            Set(ByVal value As RespuestaMetalicoTypePeriodoLiquidacion)
                Me.periodoLiquidacionField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroType)
                Me.estadoRegistroField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                ' The error code comes back as text for an xs:integer element.
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        '''<remarks/>
        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(ByVal value As String)
                Me.cSVField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                Return Me.registroDuplicadoField
            End Get
            Set(ByVal value As RegistroDuplicadoType)
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaMetalicoTypePeriodoLiquidacion

        ''' <summary>
        ''' Ejercicio as text, written before Periodo because of declaration order.
        ''' </summary>
        Private ejercicioField As String

        Private periodoField As TipoPeriodoType

        '''<remarks/>
        Public Property Ejercicio() As String
            Get
                ' Accessors pass values straight through with no checks, as in every class here.
                Return Me.ejercicioField
            End Get
            Set(ByVal value As String)
                Me.ejercicioField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set(ByVal value As TipoPeriodoType)
                Me.periodoField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
     Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaComunitariaType

        ''' <summary>
        ''' Unlike the insurance, travel-agency and cash line classes, this one identifies its line
        ''' by IDFactura and RefExterna instead of PeriodoLiquidacion and Contraparte.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' A Nothing value omits RefExterna from the written line.
        ''' </summary>
        Private refExternaField As String

        ''' <summary>
        ''' Per-line status of type EstadoRegistroType.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        ''' <summary>
        ''' Per-line CSV for this intra-community line.
        ''' </summary>
        Private cSVField As String

        ''' <summary>
        ''' Optional duplicate block; its own status type differs from this line's.
        ''' </summary>
        Private registroDuplicadoField As RegistroDuplicadoType

        '''<remarks/>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                ' Returns the IDFacturaComunitariaType reference as stored;
                ' IDFacturaComunitariaType is declared outside this file.
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(ByVal value As EstadoRegistroType)
                Me.estadoRegistroField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(ByVal value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        '''<remarks/>
        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(ByVal value As String)
                Me.cSVField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                ' This stays Nothing unless a duplicate block is present. Its status type is
                ' EstadoRegistroALVIRIOType, not EstadoRegistroType.
                Return Me.registroDuplicadoField
            End Get
            Set(ByVal value As RegistroDuplicadoType)
                ' Setting Nothing removes the RegistroDuplicado element from the next
                ' serialization of this line.
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class


End Namespace
