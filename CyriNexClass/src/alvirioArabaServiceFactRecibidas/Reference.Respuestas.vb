' Maps the XML replies of the RespuestaSuministro and SuministroInformacion schemas to objects
' that XmlSerializer reads and writes. A reply envelope derives from RespuestaComunAltaType or
' RespuestaComunBajaType and adds a RespuestaLinea array with one object per declared record. Each
' line carries its own EstadoRegistro, error code and text, CSV and an optional
' RegistroDuplicadoType. Every class is a plain holder: each private field sits behind a property
' whose getter and setter only read and write it, with no checks, defaults or shared state. The
' XmlType, XmlElement and XmlInclude attributes decide element names, namespaces and which derived
' types the serializer accepts, so renaming a property or moving a class to another namespace
' changes the XML it matches.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alvirioArabaServiceFactRecibidas
    
    ''' <summary>
    ''' Cancellation reply whose lines are RespuestaComunitariaBajaType objects, with the common
    ''' members inherited from RespuestaComunBajaType. The Baja envelopes below differ only in the
    ''' element type of RespuestaLinea, so a reply must be read as the matching class to get typed
    ''' lines.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaLRBajaOComunitariasType
        Inherits RespuestaComunBajaType
        
        ''' <summary>
        ''' Starts as Nothing and stays Nothing until the setter or the serializer assigns it, so
        ''' code that loops over RespuestaLinea must test for Nothing first.
        ''' </summary>
        Private respuestaLineaField() As RespuestaComunitariaBajaType
        
        ''' <summary>
        ''' Without an array wrapper, each item is written as its own sibling RespuestaLinea element
        ''' directly under the envelope; a reply with three such elements yields an array of three
        ''' objects in the order they appear.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaComunitariaBajaType()
            Get
                ' Returns the stored array itself rather than a copy, so changing an item through
                ' the result changes this reply.
                Return Me.respuestaLineaField
            End Get
            Set
                ' Keeps the caller's array reference, so later edits to that array show through
                ' this property.
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The DebuggerStepThrough attribute makes the debugger step over these one-line accessors
    ''' instead of stopping in them. This envelope holds cancellation lines typed
    ''' RespuestaBienBajaType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaLRBajaBienesInversionType
        Inherits RespuestaComunBajaType
        
        ''' <summary>
        ''' Holds only RespuestaBienBajaType items; a line of another Baja type cannot be stored
        ''' here without a conversion.
        ''' </summary>
        Private respuestaLineaField() As RespuestaBienBajaType
        
        ''' <summary>
        ''' The element name is fixed as RespuestaLinea whatever the property is called, so renaming
        ''' the property does not change the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaBienBajaType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Cancellation envelope whose lines are RespuestaRecibidaBajaType objects; apart from the line
    ''' type it matches the other Baja envelopes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaLRBajaFRecibidasType
        Inherits RespuestaComunBajaType
        
        ''' <summary>
        ''' Nothing until assigned; an envelope with no RespuestaLinea elements gives callers
        ''' nothing to iterate.
        ''' </summary>
        Private respuestaLineaField() As RespuestaRecibidaBajaType
        
        ''' <summary>
        ''' Each RespuestaLinea element becomes one RespuestaRecibidaBajaType item, kept in document
        ''' order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaRecibidaBajaType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Cancellation envelope for lines typed RespuestaExpedidaBajaType, sharing its common members
    ''' with the other RespuestaComunBajaType envelopes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaLRBajaFEmitidasType
        Inherits RespuestaComunBajaType
        
        ''' <summary>
        ''' Stored by reference and exposed unchanged; nothing here checks the array's length or
        ''' whether it holds Nothing items.
        ''' </summary>
        Private respuestaLineaField() As RespuestaExpedidaBajaType
        
        ''' <summary>
        ''' RespuestaLinea elements are repeated siblings with no wrapper, so a single line gives a
        ''' one-item array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaExpedidaBajaType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Unlike its sibling envelopes, these lines are RespuestaRecibidaPagoType and not a Baja line
    ''' type, so code that handles the Baja envelopes together cannot assume a shared line class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaLRBajaFRecibidasPagosType
        Inherits RespuestaComunBajaType
        
        ''' <summary>
        ''' Typed RespuestaRecibidaPagoType; an array of any other line class will not compile here.
        ''' </summary>
        Private respuestaLineaField() As RespuestaRecibidaPagoType
        
        ''' <summary>
        ''' Mapped to repeated RespuestaLinea elements just like the other envelopes, so one reader
        ''' loop shape fits them all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaRecibidaPagoType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper that holds only a header and sits in the SuministroInformacion namespace, so its
    ''' Cabecera child is read and written in that namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Public Class SuministroInformacionBaja
        
        ''' <summary>
        ''' The header type is CabeceraAlvirioBaja, not the CabeceraAlvirio used on submission replies, so
        ''' the two cannot be assigned to each other.
        ''' </summary>
        Private cabeceraField As CabeceraAlvirioBaja
        
        ''' <summary>
        ''' Nothing until set; XmlSerializer writes no Cabecera element when it is Nothing.
        ''' </summary>
        Public Property Cabecera() As CabeceraAlvirioBaja
            Get
                Return Me.cabeceraField
            End Get
            Set
                Me.cabeceraField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One reply line identified by IdRegistroDeclarado rather than by an invoice identifier. Its
    ''' members follow the line pattern used throughout: identifier, RefExterna, EstadoRegistro,
    ''' CodigoErrorRegistro, DescripcionErrorRegistro, CSV and RegistroDuplicado, written in that
    ''' order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaVentaBienesConsignaType
        
        ''' <summary>
        ''' Identifies the declared record this line answers; it is Nothing if the reply omits the
        ''' element.
        ''' </summary>
        Private idRegistroDeclaradoField As IdRegistroDeclaradoType
        
        ''' <summary>
        ''' Plain text with no format or length checks in this class; Nothing when the element is
        ''' absent.
        ''' </summary>
        Private refExternaField As String
        
        ''' <summary>
        ''' Status of this single line, kept apart from the envelope's EstadoEnvio; the class does
        ''' not derive one from the other.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType
        
        ''' <summary>
        ''' Holds the text of an xsd:integer, so no numeric parsing or range limit applies while it
        ''' is stored.
        ''' </summary>
        Private codigoErrorRegistroField As String
        
        ''' <summary>
        ''' Free text carried beside CodigoErrorRegistro; nothing here keeps the two consistent.
        ''' </summary>
        Private descripcionErrorRegistroField As String
        
        ''' <summary>
        ''' Per-line CSV, separate from the CSV on RespuestaComunAltaType, which belongs to the
        ''' whole envelope.
        ''' </summary>
        Private cSVField As String
        
        ''' <summary>
        ''' Nothing unless the reply includes a RegistroDuplicado element for this line.
        ''' </summary>
        Private registroDuplicadoField As RegistroDuplicadoType
        
        Public Property IdRegistroDeclarado() As IdRegistroDeclaradoType
            Get
                Return Me.idRegistroDeclaradoField
            End Get
            Set
                Me.idRegistroDeclaradoField = value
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
        
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Marked as xsd:integer but held in a String, so values of any length fit. To compare
        ''' codes as numbers, parse them first: for example, "0042" and "42" differ as strings but
        ''' are both 42 after parsing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property
        
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored text exactly as read; no trimming or validation happens in the
        ''' accessor.
        ''' </summary>
        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set
                Me.cSVField = value
            End Set
        End Property
        
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                Return Me.registroDuplicadoField
            End Get
            Set
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Declared in the SuministroInformacion namespace, so its child elements are matched there
    ''' even though the RegistroDuplicado element sits inside a RespuestaSuministro line. Moving it
    ''' to another namespace would leave its members unread.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Public Class RegistroDuplicadoType
        
        ''' <summary>
        ''' The type here is EstadoRegistroALVIRIOType, a different type from the EstadoRegistroType on
        ''' the line that holds this object. A value from one cannot be assigned to the other
        ''' without a conversion.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroALVIRIOType
        
        ''' <summary>
        ''' Kept as text of an xsd:integer, like the line's own code; the two codes are separate
        ''' fields and neither is copied into the other.
        ''' </summary>
        Private codigoErrorRegistroField As String
        
        ''' <summary>
        ''' Describes the error for the RegistroDuplicado block only, not for the line that holds
        ''' it.
        ''' </summary>
        Private descripcionErrorRegistroField As String
        
        Public Property EstadoRegistro() As EstadoRegistroALVIRIOType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The integer DataType only describes the XML form; the value is still a String, so
        ''' callers parse it when they need a number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing when the reply has no description for this block.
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
    ''' Reply line identified by PeriodoLiquidacion, Contraparte and ClaveOperacion instead of an
    ''' invoice identifier; the status members after those match the other lines.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaOperacionesSegurosType
        
        ''' <summary>
        ''' Typed with a class that serves only this line, so a PeriodoLiquidacion from
        ''' RespuestaAgenciasViajesType or RespuestaMetalicoType cannot be assigned here even though
        ''' each has Ejercicio and Periodo. Copy the two values across instead.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaOperacionesSegurosTypePeriodoLiquidacion
        
        ''' <summary>
        ''' Uses PersonaFisicaJuridicaType, not the PersonaFisicaJuridicaESType held by
        ''' CabeceraAlvirio.Titular, so the two cannot be assigned to each other.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        ''' <summary>
        ''' Present on this line type only; the agency and cash lines below have no ClaveOperacion.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType
        
        Private estadoRegistroField As EstadoRegistroType
        
        Private codigoErrorRegistroField As String
        
        Private descripcionErrorRegistroField As String
        
        Private cSVField As String
        
        ''' <summary>
        ''' Nothing unless the reply carries a RegistroDuplicado block for this line.
        ''' </summary>
        Private registroDuplicadoField As RegistroDuplicadoType
        
        ''' <summary>
        ''' Both Ejercicio and Periodo live inside this nested object, so reading them needs a
        ''' Nothing check on PeriodoLiquidacion first.
        ''' </summary>
        Public Property PeriodoLiquidacion() As RespuestaOperacionesSegurosTypePeriodoLiquidacion
            Get
                Return Me.periodoLiquidacionField
            End Get
            Set
                Me.periodoLiquidacionField = value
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
        
        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set
                Me.claveOperacionField = value
            End Set
        End Property
        
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text of an xsd:integer; leading zeros and very long values are kept exactly as received.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property
        
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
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
        
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                Return Me.registroDuplicadoField
            End Get
            Set
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The anonymous-type setting makes the serializer treat this class as the inline type of the
    ''' PeriodoLiquidacion element, so no xsi:type name is written for it or expected on it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaOperacionesSegurosTypePeriodoLiquidacion
        
        ''' <summary>
        ''' Held as String with no parsing or range check, so any text in the element is accepted
        ''' here.
        ''' </summary>
        Private ejercicioField As String
        
        ''' <summary>
        ''' Plain field with no default set in this class.
        ''' </summary>
        Private periodoField As TipoPeriodoType
        
        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set
                Me.ejercicioField = value
            End Set
        End Property
        
        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set
                Me.periodoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same line shape as RespuestaOperacionesSegurosType without ClaveOperacion:
    ''' PeriodoLiquidacion and Contraparte identify the line, then the status members follow.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaAgenciasViajesType
        
        ''' <summary>
        ''' Typed with its own nested period class, which cannot be swapped with the identically
        ''' shaped period classes of the other lines.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaAgenciasViajesTypePeriodoLiquidacion
        
        ''' <summary>
        ''' Contraparte uses PersonaFisicaJuridicaType, matching the other period-based lines.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType
        
        Private estadoRegistroField As EstadoRegistroType
        
        Private codigoErrorRegistroField As String
        
        Private descripcionErrorRegistroField As String
        
        Private cSVField As String
        
        Private registroDuplicadoField As RegistroDuplicadoType
        
        Public Property PeriodoLiquidacion() As RespuestaAgenciasViajesTypePeriodoLiquidacion
            Get
                Return Me.periodoLiquidacionField
            End Get
            Set
                Me.periodoLiquidacionField = value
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
        
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The value stays a String, so comparing with a numeric constant requires parsing first.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property
        
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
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
        
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                Return Me.registroDuplicadoField
            End Get
            Set
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Inline type of the PeriodoLiquidacion element on RespuestaAgenciasViajesType; written
    ''' without an xsi:type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaAgenciasViajesTypePeriodoLiquidacion
        
        ''' <summary>
        ''' Text only; the class does not check that it holds a year.
        ''' </summary>
        Private ejercicioField As String
        
        Private periodoField As TipoPeriodoType
        
        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set
                Me.ejercicioField = value
            End Set
        End Property
        
        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set
                Me.periodoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Line shape identical to RespuestaAgenciasViajesType but a distinct class, so a line of one
    ''' kind cannot be stored in the other's envelope.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaMetalicoType
        
        ''' <summary>
        ''' Uses its own nested period class, so assigning another line's period object will not
        ''' compile.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaMetalicoTypePeriodoLiquidacion
        
        Private contraparteField As PersonaFisicaJuridicaType
        
        Private estadoRegistroField As EstadoRegistroType
        
        Private codigoErrorRegistroField As String
        
        Private descripcionErrorRegistroField As String
        
        Private cSVField As String
        
        Private registroDuplicadoField As RegistroDuplicadoType
        
        Public Property PeriodoLiquidacion() As RespuestaMetalicoTypePeriodoLiquidacion
            Get
                Return Me.periodoLiquidacionField
            End Get
            Set
                Me.periodoLiquidacionField = value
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
        
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' As on every line, the error code is xsd:integer text in a String and no parsing happens
        ''' here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property
        
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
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
        
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                Return Me.registroDuplicadoField
            End Get
            Set
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Inline type of PeriodoLiquidacion on RespuestaMetalicoType; the anonymous setting means no
    ''' xsi:type is written for it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaMetalicoTypePeriodoLiquidacion
        
        ''' <summary>
        ''' Stored as given, with no trimming or parsing.
        ''' </summary>
        Private ejercicioField As String
        
        Private periodoField As TipoPeriodoType
        
        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set
                Me.ejercicioField = value
            End Set
        End Property
        
        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set
                Me.periodoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply line identified by an IDFacturaComunitariaType, followed by the same RefExterna,
    ''' status, error, CSV and RegistroDuplicado members as the other lines.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaComunitariaType
        
        ''' <summary>
        ''' Uses IDFacturaComunitariaType, which RespuestaBienType also uses, so identifiers can
        ''' pass between those two line types directly.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType
        
        Private refExternaField As String
        
        Private estadoRegistroField As EstadoRegistroType
        
        Private codigoErrorRegistroField As String
        
        Private descripcionErrorRegistroField As String
        
        Private cSVField As String
        
        Private registroDuplicadoField As RegistroDuplicadoType
        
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
        
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as text of an xsd:integer so any number of digits fits.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property
        
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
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
        
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                Return Me.registroDuplicadoField
            End Get
            Set
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The only line here that carries a period, an invoice identifier and IdentificacionBien
    ''' together; all three are independent and any of them may be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaBienType
        
        ''' <summary>
        ''' Typed with its own nested period class, separate from the other PeriodoLiquidacion
        ''' classes even though the shape matches.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaBienTypePeriodoLiquidacion
        
        Private iDFacturaField As IDFacturaComunitariaType
        
        ''' <summary>
        ''' Plain text with no format checks in this class.
        ''' </summary>
        Private identificacionBienField As String
        
        Private refExternaField As String
        
        Private estadoRegistroField As EstadoRegistroType
        
        Private codigoErrorRegistroField As String
        
        Private descripcionErrorRegistroField As String
        
        Private cSVField As String
        
        Private registroDuplicadoField As RegistroDuplicadoType
        
        Public Property PeriodoLiquidacion() As RespuestaBienTypePeriodoLiquidacion
            Get
                Return Me.periodoLiquidacionField
            End Get
            Set
                Me.periodoLiquidacionField = value
            End Set
        End Property
        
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
        
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A String holding xsd:integer text; parse it before any numeric comparison.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property
        
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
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
        
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                Return Me.registroDuplicadoField
            End Get
            Set
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Inline type of PeriodoLiquidacion on RespuestaBienType; the serializer writes it without an
    ''' xsi:type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaBienTypePeriodoLiquidacion
        
        Private ejercicioField As String
        
        Private periodoField As TipoPeriodoType
        
        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set
                Me.ejercicioField = value
            End Set
        End Property
        
        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set
                Me.periodoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply line identified by an IDFacturaRecibidaType; the remaining members follow the common
    ''' line pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaRecibidaType
        
        ''' <summary>
        ''' IDFacturaRecibidaType is not interchangeable with the expedida or comunitaria identifier
        ''' types used by other lines.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaType
        
        Private refExternaField As String
        
        Private estadoRegistroField As EstadoRegistroType
        
        Private codigoErrorRegistroField As String
        
        Private descripcionErrorRegistroField As String
        
        Private cSVField As String
        
        Private registroDuplicadoField As RegistroDuplicadoType
        
        Public Property IDFactura() As IDFacturaRecibidaType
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
        
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text of an xsd:integer, held without conversion.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property
        
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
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
        
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                Return Me.registroDuplicadoField
            End Get
            Set
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply line identified by an IDFacturaExpedidaType, with the usual status, error, CSV and
    ''' RegistroDuplicado members after it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaExpedidaType
        
        ''' <summary>
        ''' IDFacturaExpedidaType differs from the identifier types of the other lines, so only this
        ''' line class accepts it.
        ''' </summary>
        Private iDFacturaField As IDFacturaExpedidaType
        
        Private refExternaField As String
        
        Private estadoRegistroField As EstadoRegistroType
        
        Private codigoErrorRegistroField As String
        
        Private descripcionErrorRegistroField As String
        
        Private cSVField As String
        
        Private registroDuplicadoField As RegistroDuplicadoType
        
        Public Property IDFactura() As IDFacturaExpedidaType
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
        
        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as text; no numeric range applies while it is stored.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property
        
        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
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
        
        Public Property RegistroDuplicado() As RegistroDuplicadoType
            Get
                Return Me.registroDuplicadoField
            End Get
            Set
                Me.registroDuplicadoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The XmlInclude list names eight derived envelope types, so when a member or parameter is
    ''' declared as RespuestaComunAltaType the serializer can read or write an xsi:type naming any
    ''' of them. A derived class missing from this list makes serialization through the base type
    ''' fail with an InvalidOperationException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRVentaBienesConsignaType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLROperacionesSegurosType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRAgenciasViajesType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRIMetalicoType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLROComunitariasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBienesInversionType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRFRecibidasType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRFEmitidasType))>  _
    Public Class RespuestaComunAltaType
        
        ''' <summary>
        ''' CSV for the whole envelope, separate from the CSV each response line carries.
        ''' </summary>
        Private cSVField As String
        
        ''' <summary>
        ''' Nothing when the reply has no DatosPresentacion element; nothing is filled in by
        ''' default.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacionType
        
        ''' <summary>
        ''' The header type here is CabeceraAlvirio, from the SuministroInformacion namespace.
        ''' Cancellation requests use CabeceraAlvirioBaja instead.
        ''' </summary>
        Private cabeceraField As CabeceraAlvirio
        
        ''' <summary>
        ''' Status of the whole send, stored apart from each line's EstadoRegistro; reading both
        ''' gives the result per record.
        ''' </summary>
        Private estadoEnvioField As EstadoEnvioType
        
        ''' <summary>
        ''' Returns the stored text unchanged.
        ''' </summary>
        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set
                Me.cSVField = value
            End Set
        End Property
        
        Public Property DatosPresentacion() As DatosPresentacionType
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing until set or read from a reply; when it is Nothing, XmlSerializer writes no
        ''' Cabecera element.
        ''' </summary>
        Public Property Cabecera() As CabeceraAlvirio
            Get
                Return Me.cabeceraField
            End Get
            Set
                Me.cabeceraField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain accessor; setting it has no effect on any line's EstadoRegistro.
        ''' </summary>
        Public Property EstadoEnvio() As EstadoEnvioType
            Get
                Return Me.estadoEnvioField
            End Get
            Set
                Me.estadoEnvioField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This class uses the SuministroInformacion namespace, so its child elements are matched there
    ''' even though the enclosing reply uses the RespuestaSuministro one. Changing the namespace
    ''' leaves IDVersionAlvirio, Titular and TipoComunicacion unread.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
    Public Class CabeceraAlvirio
        
        ''' <summary>
        ''' Plain field with no default in this class.
        ''' </summary>
        Private iDVersionAlvirioField As VersionAlvirioType
        
        ''' <summary>
        ''' Uses PersonaFisicaJuridicaESType, unlike Contraparte on the lines, which uses
        ''' PersonaFisicaJuridicaType.
        ''' </summary>
        Private titularField As PersonaFisicaJuridicaESType
        
        ''' <summary>
        ''' Nothing here checks that it agrees with the kind of envelope that holds this header.
        ''' </summary>
        Private tipoComunicacionField As ClaveTipoComunicacionType
        
        ''' <summary>
        ''' The elements are written in declaration order, so keep IDVersionAlvirio, Titular and
        ''' TipoComunicacion in the schema's sequence.
        ''' </summary>
        Public Property IDVersionAlvirio() As VersionAlvirioType
            Get
                Return Me.iDVersionAlvirioField
            End Get
            Set
                Me.iDVersionAlvirioField = value
            End Set
        End Property
        
        Public Property Titular() As PersonaFisicaJuridicaESType
            Get
                Return Me.titularField
            End Get
            Set
                Me.titularField = value
            End Set
        End Property
        
        Public Property TipoComunicacion() As ClaveTipoComunicacionType
            Get
                Return Me.tipoComunicacionField
            End Get
            Set
                Me.tipoComunicacionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Inherits CSV, DatosPresentacion, Cabecera and EstadoEnvio and adds RespuestaLinea.
    ''' XmlSerializer writes base members before derived ones, so RespuestaLinea elements follow
    ''' EstadoEnvio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaLRVentaBienesConsignaType
        Inherits RespuestaComunAltaType
        
        ''' <summary>
        ''' Nothing until assigned; check for Nothing before looping.
        ''' </summary>
        Private respuestaLineaField() As RespuestaVentaBienesConsignaType
        
        ''' <summary>
        ''' Each item is written as a separate RespuestaLinea sibling, with no enclosing list
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaVentaBienesConsignaType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Submission envelope whose lines are RespuestaOperacionesSegurosType and that is listed among
    ''' the XmlInclude types on the base class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaLROperacionesSegurosType
        Inherits RespuestaComunAltaType
        
        ''' <summary>
        ''' Holds lines identified by period, counterparty and ClaveOperacion rather than by
        ''' invoice.
        ''' </summary>
        Private respuestaLineaField() As RespuestaOperacionesSegurosType
        
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaOperacionesSegurosType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Submission envelope whose lines are RespuestaAgenciasViajesType; it is registered on the
    ''' base through XmlInclude.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaLRAgenciasViajesType
        Inherits RespuestaComunAltaType
        
        ''' <summary>
        ''' Stored by reference, so changes to the caller's array show through.
        ''' </summary>
        Private respuestaLineaField() As RespuestaAgenciasViajesType
        
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaAgenciasViajesType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Submission envelope whose lines are RespuestaMetalicoType, registered on the base class
    ''' through XmlInclude under this exact class name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>  _
    Public Class RespuestaLRIMetalicoType
        Inherits RespuestaComunAltaType
        
        ''' <summary>
        ''' Typed RespuestaMetalicoType; lines of RespuestaAgenciasViajesType cannot be stored here
        ''' despite having the same members.
        ''' </summary>
        Private respuestaLineaField() As RespuestaMetalicoType
        
        ''' <summary>
        ''' Each RespuestaLinea element becomes one item, kept in document order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaMetalicoType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    
End Namespace
