' Maps the XML of a tax-information web service onto plain classes that XmlSerializer reads and
' writes, with no logic beyond field-backed properties. Six query request classes share the base
' ConsultaInformacion, and each adds one typed FiltroConsulta element in the ConsultaLR.xsd
' namespace. Responses have two levels. RespuestaComunBajaType carries the envelope (CSV,
' DatosPresentacion, Cabecera, EstadoEnvio), and each RespuestaLRBaja class derived from it adds a
' repeated RespuestaLinea of one line type, where every line has its own EstadoRegistro,
' CodigoErrorRegistro and DescripcionErrorRegistro. Element names come from property names and
' element order from declaration order, so renaming or reordering a property changes the XML
' contract.
Imports CyriNexClass.alvirioArabaServiceOpTributarias

Namespace alvirioArabaServiceOpTributarias
    ''' <summary>
    ''' Query request for one record family: it inherits every member of ConsultaInformacion and
    ''' adds only FiltroConsulta. XmlSerializer writes base-class members before derived ones, so
    ''' the filter element follows whatever ConsultaInformacion emits. The query classes after this
    ''' one repeat the same shape, each with a different filter type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>
    Public Class LRConsultaAgenciasViajesType
        Inherits ConsultaInformacion

        ''' <summary>
        ''' Backing store for the filter. While it is Nothing the serializer writes no
        ''' FiltroConsulta element, and reading XML that lacks the element leaves it Nothing.
        ''' </summary>
        Private filtroConsultaField As LRFiltroAgenciasViajesType

        ''' <summary>
        ''' The element name comes from this property name and is qualified in the ConsultaLR.xsd
        ''' namespace set on this class; the filter's own child elements follow the namespace of the
        ''' filter class.
        ''' </summary>
        Public Property FiltroConsulta() As LRFiltroAgenciasViajesType
            Get
                Return Me.filtroConsultaField
            End Get
            Set(value As LRFiltroAgenciasViajesType)
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Same query shape as the one above, but the filter is LRFiltroCobrosMetalicoType. A filter
    ''' object built for another query cannot be assigned here, because each query type is bound to
    ''' one filter class at compile time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>
    Public Class LRConsultaCobrosMetalicoType
        Inherits ConsultaInformacion

        ''' <summary>
        ''' Nothing suppresses the FiltroConsulta element when serializing; a set value is written
        ''' with the members of LRFiltroCobrosMetalicoType as its children.
        ''' </summary>
        Private filtroConsultaField As LRFiltroCobrosMetalicoType

        Public Property FiltroConsulta() As LRFiltroCobrosMetalicoType
            Get
                Return Me.filtroConsultaField
            End Get
            Set(value As LRFiltroCobrosMetalicoType)
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Query whose filter is LRFiltroDetOperIntracomunitariasType. Apart from that filter type it
    ''' matches the other ConsultaInformacion subclasses, including the placement of FiltroConsulta
    ''' after the base members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>
    Public Class LRConsultaDetOperIntracomunitariasType
        Inherits ConsultaInformacion

        ''' <summary>
        ''' Nothing here means the query goes out with no filter element at all.
        ''' </summary>
        Private filtroConsultaField As LRFiltroDetOperIntracomunitariasType

        Public Property FiltroConsulta() As LRFiltroDetOperIntracomunitariasType
            Get
                Return Me.filtroConsultaField
            End Get
            Set(value As LRFiltroDetOperIntracomunitariasType)
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Query whose filter is LRFiltroBienInversionType. The XML element is still named
    ''' FiltroConsulta, because the element name comes from the property and not from the filter
    ''' class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>
    Public Class LRConsultaBienesInversionType
        Inherits ConsultaInformacion

        ''' <summary>
        ''' Typed with the singular-named LRFiltroBienInversionType; only objects of that class fit
        ''' this field.
        ''' </summary>
        Private filtroConsultaField As LRFiltroBienInversionType

        Public Property FiltroConsulta() As LRFiltroBienInversionType
            Get
                Return Me.filtroConsultaField
            End Get
            Set(value As LRFiltroBienInversionType)
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Query whose filter is LRFiltroEmitidasType. The XmlType sets no TypeName, so the schema type
    ''' name is the class name LRConsultaEmitidasType, which is the name used whenever xsi:type
    ''' identifies it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>
    Public Class LRConsultaEmitidasType
        Inherits ConsultaInformacion

        ''' <summary>
        ''' Left Nothing, no FiltroConsulta element is written for this query.
        ''' </summary>
        Private filtroConsultaField As LRFiltroEmitidasType

        Public Property FiltroConsulta() As LRFiltroEmitidasType
            Get
                Return Me.filtroConsultaField
            End Get
            Set(value As LRFiltroEmitidasType)
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Query whose filter is LRFiltroRecibidasType, the last of the six ConsultaLR.xsd request
    ''' classes. All six keep their state only in the inherited members plus this one field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>
    Public Class LRConsultaRecibidasType
        Inherits ConsultaInformacion

        Private filtroConsultaField As LRFiltroRecibidasType

        Public Property FiltroConsulta() As LRFiltroRecibidasType
            Get
                Return Me.filtroConsultaField
            End Get
            Set(value As LRFiltroRecibidasType)
                Me.filtroConsultaField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' One result line in a RespuestaLRBajaOperacionesSegurosType response. The line is identified
    ''' by PeriodoLiquidacion, Contraparte and ClaveOperacion and then reports its own outcome, so a
    ''' single response can hold accepted and rejected lines together. Of the line types here it is
    ''' the only one with a ClaveOperacion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Public Class RespuestaOperacionesSegurosBajaType
        ''' <summary>
        ''' Nested anonymous class holding Ejercicio and Periodo. Each line type has its own such
        ''' class, so a period object from another line type cannot be reused here.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaOperacionesSegurosBajaTypePeriodoLiquidacion

        ''' <summary>
        ''' Counterpart as PersonaFisicaJuridicaType, a different class from the
        ''' PersonaFisicaJuridicaESType used for the header's Titular.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' ClaveOperacion is written after Contraparte and before EstadoRegistro, matching
        ''' declaration order; moving this field would reorder the XML.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType

        ''' <summary>
        ''' Outcome of this line alone, independent of the envelope's EstadoEnvio in
        ''' RespuestaComunBajaType.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType

        ''' <summary>
        ''' Error code text. It is declared as String but tagged integer below, so the digits are
        ''' kept exactly as received, with no numeric range to overflow.
        ''' </summary>
        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        ''' <summary>
        ''' Line-level CSV, separate from the envelope-level CSV on RespuestaComunBajaType; both are
        ''' plain strings, and either may be absent, leaving Nothing.
        ''' </summary>
        Private cSVField As String

        Public Property PeriodoLiquidacion() As RespuestaOperacionesSegurosBajaTypePeriodoLiquidacion
            Get
                Return Me.periodoLiquidacionField
            End Get
            Set(value As RespuestaOperacionesSegurosBajaTypePeriodoLiquidacion)
                Me.periodoLiquidacionField = value
            End Set
        End Property

        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set(value As ClaveOperacionType)
                Me.claveOperacionField = value
            End Set
        End Property

        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(value As EstadoRegistroType)
                Me.estadoRegistroField = value
            End Set
        End Property

        ''' <summary>
        ''' DataType integer maps the schema's xsd:integer onto a String. The value is never
        ''' converted to a .NET numeric, so a caller needing a number must parse it and cope with
        ''' Nothing when no error element was present.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(value As String)
                Me.cSVField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' AnonymousType True marks this as the inline type of the PeriodoLiquidacion element rather
    ''' than a named schema type, so the serializer never writes or expects xsi:type for it. The
    ''' three other period classes below have the identical two members but are separate CLR types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Public Class RespuestaOperacionesSegurosBajaTypePeriodoLiquidacion
        ''' <summary>
        ''' Ejercicio is text, not a number, so leading zeros or any other formatting pass through
        ''' unchanged; nothing here checks its length or content.
        ''' </summary>
        Private ejercicioField As String

        ''' <summary>
        ''' Periodo is written after Ejercicio because of declaration order.
        ''' </summary>
        Private periodoField As TipoPeriodoType

        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set(value As String)
                Me.ejercicioField = value
            End Set
        End Property

        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set(value As TipoPeriodoType)
                Me.periodoField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Result line for RespuestaLRBajaAgenciasViajesType. It has the same identification and
    ''' outcome fields as the OperacionesSeguros line minus ClaveOperacion, so the line is keyed
    ''' only by PeriodoLiquidacion and Contraparte.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Public Class RespuestaAgenciasViajesBajaType
        ''' <summary>
        ''' Typed with this class's own nested period class, not the OperacionesSeguros one, even
        ''' though both hold Ejercicio and Periodo.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaAgenciasViajesBajaTypePeriodoLiquidacion

        Private contraparteField As PersonaFisicaJuridicaType

        Private estadoRegistroField As EstadoRegistroType

        ''' <summary>
        ''' Held as text for the same reason as on the other line types: its property maps it to
        ''' xsd:integer without a numeric conversion.
        ''' </summary>
        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        ''' <summary>
        ''' Per-line CSV string; Nothing when the response omits it.
        ''' </summary>
        Private cSVField As String

        Public Property PeriodoLiquidacion() As RespuestaAgenciasViajesBajaTypePeriodoLiquidacion
            Get
                Return Me.periodoLiquidacionField
            End Get
            Set(value As RespuestaAgenciasViajesBajaTypePeriodoLiquidacion)
                Me.periodoLiquidacionField = value
            End Set
        End Property

        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(value As EstadoRegistroType)
                Me.estadoRegistroField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(value As String)
                Me.cSVField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Inline period type for the AgenciasViajes line. It is structurally identical to the other
    ''' period classes, so code converting between them must copy Ejercicio and Periodo member by
    ''' member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Public Class RespuestaAgenciasViajesBajaTypePeriodoLiquidacion
        Private ejercicioField As String

        Private periodoField As TipoPeriodoType

        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set(value As String)
                Me.ejercicioField = value
            End Set
        End Property

        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set(value As TipoPeriodoType)
                Me.periodoField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Result line for RespuestaLRBajaIMetalicoType, keyed by PeriodoLiquidacion and Contraparte,
    ''' with the same six fields in the same order as the AgenciasViajes line.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Public Class RespuestaMetalicoBajaType
        ''' <summary>
        ''' Uses the Metalico line's own period class, not interchangeable with the other period
        ''' classes.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaMetalicoBajaTypePeriodoLiquidacion

        Private contraparteField As PersonaFisicaJuridicaType

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        ''' <summary>
        ''' Per-line CSV; absent elements leave Nothing.
        ''' </summary>
        Private cSVField As String

        Public Property PeriodoLiquidacion() As RespuestaMetalicoBajaTypePeriodoLiquidacion
            Get
                Return Me.periodoLiquidacionField
            End Get
            Set(value As RespuestaMetalicoBajaTypePeriodoLiquidacion)
                Me.periodoLiquidacionField = value
            End Set
        End Property

        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(value As EstadoRegistroType)
                Me.estadoRegistroField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(value As String)
                Me.cSVField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Inline period for the Metalico line; AnonymousType keeps it out of xsi:type handling like
    ''' the other period classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Public Class RespuestaMetalicoBajaTypePeriodoLiquidacion
        Private ejercicioField As String

        Private periodoField As TipoPeriodoType

        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set(value As String)
                Me.ejercicioField = value
            End Set
        End Property

        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set(value As TipoPeriodoType)
                Me.periodoField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Result line for RespuestaLRBajaVentaBienesConsignaType. Unlike the period-keyed lines it has
    ''' no PeriodoLiquidacion or Contraparte. The line is identified by IdRegistroDeclarado, with
    ''' RefExterna as an optional text reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Public Class RespuestaVentaBienesConsignaBajaType
        ''' <summary>
        ''' Identifier of the declared record; it is the first element of each line, ahead of
        ''' RefExterna.
        ''' </summary>
        Private idRegistroDeclaradoField As IdRegistroDeclaradoType

        ''' <summary>
        ''' Free text with no format imposed here; an absent element leaves Nothing.
        ''' </summary>
        Private refExternaField As String

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        Public Property IdRegistroDeclarado() As IdRegistroDeclaradoType
            Get
                Return Me.idRegistroDeclaradoField
            End Get
            Set(value As IdRegistroDeclaradoType)
                Me.idRegistroDeclaradoField = value
            End Set
        End Property

        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(value As String)
                Me.refExternaField = value
            End Set
        End Property

        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(value As EstadoRegistroType)
                Me.estadoRegistroField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(value As String)
                Me.cSVField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Result line identified by IDFactura of type IDFacturaComunitariaType plus an optional
    ''' RefExterna, followed by the usual outcome fields and CSV.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Public Class RespuestaComunitariaBajaType
        ''' <summary>
        ''' Same identifier class as the IDFactura of RespuestaBienBajaType, so one invoice
        ''' identifier object fits either line type.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        Private refExternaField As String

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(value As String)
                Me.refExternaField = value
            End Set
        End Property

        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(value As EstadoRegistroType)
                Me.estadoRegistroField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(value As String)
                Me.cSVField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Result line that combines both keying styles: a PeriodoLiquidacion like the period-keyed
    ''' lines, an IDFactura like the invoice-keyed ones, plus IdentificacionBien. With eight fields
    ''' it is the widest line type here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Public Class RespuestaBienBajaType
        Private periodoLiquidacionField As RespuestaBienBajaTypePeriodoLiquidacion

        ''' <summary>
        ''' Shares IDFacturaComunitariaType with the Comunitaria line.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' IdentificacionBien is plain text placed between IDFactura and RefExterna in the element
        ''' order.
        ''' </summary>
        Private identificacionBienField As String

        Private refExternaField As String

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        Public Property PeriodoLiquidacion() As RespuestaBienBajaTypePeriodoLiquidacion
            Get
                Return Me.periodoLiquidacionField
            End Get
            Set(value As RespuestaBienBajaTypePeriodoLiquidacion)
                Me.periodoLiquidacionField = value
            End Set
        End Property

        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property IdentificacionBien() As String
            Get
                Return Me.identificacionBienField
            End Get
            Set(value As String)
                Me.identificacionBienField = value
            End Set
        End Property

        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(value As String)
                Me.refExternaField = value
            End Set
        End Property

        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(value As EstadoRegistroType)
                Me.estadoRegistroField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(value As String)
                Me.cSVField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Inline period for the Bien line; a separate class with the same two members as the other
    ''' period types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Public Class RespuestaBienBajaTypePeriodoLiquidacion
        Private ejercicioField As String

        Private periodoField As TipoPeriodoType

        Public Property Ejercicio() As String
            Get
                Return Me.ejercicioField
            End Get
            Set(value As String)
                Me.ejercicioField = value
            End Set
        End Property

        Public Property Periodo() As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set(value As TipoPeriodoType)
                Me.periodoField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Result line keyed by IDFactura of type IDFacturaRecibidaNombreBCType.
    ''' RespuestaRecibidaPagoType uses the same invoice class, so both line kinds identify the
    ''' invoice the same way.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Public Class RespuestaRecibidaBajaType
        ''' <summary>
        ''' The field order starts with IDFactura and then RefExterna; the outcome fields follow in
        ''' the fixed order the serializer writes.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaNombreBCType

        Private refExternaField As String

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        Public Property IDFactura() As IDFacturaRecibidaNombreBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set(value As IDFacturaRecibidaNombreBCType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(value As String)
                Me.refExternaField = value
            End Set
        End Property

        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(value As EstadoRegistroType)
                Me.estadoRegistroField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(value As String)
                Me.cSVField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Result line keyed by IDFactura of type IDFacturaExpedidaType; otherwise identical in fields
    ''' and order to the Recibida line.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Public Class RespuestaExpedidaBajaType
        ''' <summary>
        ''' IDFacturaExpedidaType is distinct from the received-invoice identifier, so the two
        ''' invoice-keyed lines cannot share identifier objects.
        ''' </summary>
        Private iDFacturaField As IDFacturaExpedidaType

        Private refExternaField As String

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        Public Property IDFactura() As IDFacturaExpedidaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(value As IDFacturaExpedidaType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(value As String)
                Me.refExternaField = value
            End Set
        End Property

        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(value As EstadoRegistroType)
                Me.estadoRegistroField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(value As String)
                Me.cSVField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Result line keyed by the same IDFacturaRecibidaNombreBCType as the Recibida line. It is the
    ''' only line type here with neither RefExterna nor CSV, so code that reads CSV from line
    ''' objects cannot treat it like the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Public Class RespuestaRecibidaPagoType
        Private iDFacturaField As IDFacturaRecibidaNombreBCType

        ''' <summary>
        ''' Only four fields: the identifier followed by the three outcome fields.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Public Property IDFactura() As IDFacturaRecibidaNombreBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set(value As IDFacturaRecibidaNombreBCType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property EstadoRegistro() As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set(value As EstadoRegistroType)
                Me.estadoRegistroField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>
        Public Property CodigoErrorRegistro() As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set(value As String)
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        Public Property DescripcionErrorRegistro() As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set(value As String)
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Envelope shared by the response classes. Each XmlInclude registers one derived type, so that
    ''' a serializer built for this base type can write and read xsi:type for that subclass. A new
    ''' subclass without an entry here makes serializing it through a base-typed reference fail with
    ''' an InvalidOperationException saying the type was not expected. The envelope members are
    ''' written before the RespuestaLinea elements of any subclass.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaOperacionesSegurosType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaAgenciasViajesType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaIMetalicoType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaVentaBienesConsignaType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaOComunitariasType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaBienesInversionType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFRecibidasType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFEmitidasType)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBajaFRecibidasPagosType)),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Public Class RespuestaComunBajaType
        ''' <summary>
        ''' Envelope CSV for the whole submission, distinct from the CSV carried on individual
        ''' lines; a string, Nothing when absent.
        ''' </summary>
        Private cSVField As String

        ''' <summary>
        ''' This element is in the RespuestaSuministro.xsd namespace, but its children are qualified
        ''' in the SuministroInformacion.xsd namespace set on DatosPresentacionType. A hand-built
        ''' document must use both namespaces accordingly.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacionType

        ''' <summary>
        ''' Header holding the version and the Titular; its member order is fixed by its declaration
        ''' order.
        ''' </summary>
        Private cabeceraField As CabeceraAlvirioBaja

        ''' <summary>
        ''' Overall outcome of the submission. Each RespuestaLinea also carries its own
        ''' EstadoRegistro, so the two levels are read separately.
        ''' </summary>
        Private estadoEnvioField As EstadoEnvioType

        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(value As String)
                Me.cSVField = value
            End Set
        End Property

        Public Property DatosPresentacion() As DatosPresentacionType
            Get
                Return Me.datosPresentacionField
            End Get
            Set(value As DatosPresentacionType)
                Me.datosPresentacionField = value
            End Set
        End Property

        Public Property Cabecera() As CabeceraAlvirioBaja
            Get
                Return Me.cabeceraField
            End Get
            Set(value As CabeceraAlvirioBaja)
                Me.cabeceraField = value
            End Set
        End Property

        Public Property EstadoEnvio() As EstadoEnvioType
            Get
                Return Me.estadoEnvioField
            End Get
            Set(value As EstadoEnvioType)
                Me.estadoEnvioField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Presenter data: NIFPresentador followed by TimestampPresentacion, both plain strings in the
    ''' SuministroInformacion.xsd namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class DatosPresentacionType
        ''' <summary>
        ''' Identifier text of the presenter; no format is checked here.
        ''' </summary>
        Private nIFPresentadorField As String

        ''' <summary>
        ''' The timestamp is kept as text rather than DateTime, so no parsing or time-zone
        ''' conversion happens on read or write. A caller needing a date must parse it and cope with
        ''' Nothing.
        ''' </summary>
        Private timestampPresentacionField As String

        Public Property NIFPresentador() As String
            Get
                Return Me.nIFPresentadorField
            End Get
            Set(value As String)
                Me.nIFPresentadorField = value
            End Set
        End Property

        Public Property TimestampPresentacion() As String
            Get
                Return Me.timestampPresentacionField
            End Get
            Set(value As String)
                Me.timestampPresentacionField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' The cancellation header is in the SuministroInformacion.xsd namespace, like
    ''' DatosPresentacionType. Its element order is IDVersionAlvirio, then Titular.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class CabeceraAlvirioBaja
        ''' <summary>
        ''' Version element typed as VersionAlvirioType, written first in the header.
        ''' </summary>
        Private iDVersionAlvirioField As VersionAlvirioType

        ''' <summary>
        ''' Titular uses PersonaFisicaJuridicaESType, whose members sit in the same
        ''' SuministroInformacion.xsd namespace as this header.
        ''' </summary>
        Private titularField As PersonaFisicaJuridicaESType

        Public Property IDVersionAlvirio() As VersionAlvirioType
            Get
                Return Me.iDVersionAlvirioField
            End Get
            Set(value As VersionAlvirioType)
                Me.iDVersionAlvirioField = value
            End Set
        End Property

        Public Property Titular() As PersonaFisicaJuridicaESType
            Get
                Return Me.titularField
            End Get
            Set(value As PersonaFisicaJuridicaESType)
                Me.titularField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Party identity as three strings written in the order NombreRazon, NIFRepresentante, NIF. Any
    ''' of them left Nothing is omitted from the XML, and no format or checksum is checked here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class PersonaFisicaJuridicaESType
        Private nombreRazonField As String

        ''' <summary>
        ''' NIFRepresentante sits between NombreRazon and NIF in the element order; reordering these
        ''' fields changes the XML.
        ''' </summary>
        Private nIFRepresentanteField As String

        Private nIFField As String

        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set(value As String)
                Me.nombreRazonField = value
            End Set
        End Property

        Public Property NIFRepresentante() As String
            Get
                Return Me.nIFRepresentanteField
            End Get
            Set(value As String)
                Me.nIFRepresentanteField = value
            End Set
        End Property

        Public Property NIF() As String
            Get
                Return Me.nIFField
            End Get
            Set(value As String)
                Me.nIFField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Concrete response for the OperacionesSeguros lines: the envelope from RespuestaComunBajaType
    ''' followed by zero or more RespuestaLinea elements of RespuestaOperacionesSegurosBajaType. Its
    ''' listing in the base class's XmlInclude set lets it round-trip through a base-typed
    ''' reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Public Class RespuestaLRBajaOperacionesSegurosType
        Inherits RespuestaComunBajaType

        ''' <summary>
        ''' Array of line results; while it is Nothing, no RespuestaLinea element is written.
        ''' </summary>
        Private respuestaLineaField() As RespuestaOperacionesSegurosBajaType

        ''' <summary>
        ''' XmlElement on an array flattens it: each item becomes a sibling RespuestaLinea element
        ''' directly inside the response, with no wrapping element. For example, a three-item array
        ''' yields three consecutive RespuestaLinea elements in array order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaOperacionesSegurosBajaType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set(value As RespuestaOperacionesSegurosBajaType())
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Concrete response carrying RespuestaAgenciasViajesBajaType lines; same layout as the
    ''' OperacionesSeguros response, differing only in the line type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Public Class RespuestaLRBajaAgenciasViajesType
        Inherits RespuestaComunBajaType

        Private respuestaLineaField() As RespuestaAgenciasViajesBajaType

        ''' <summary>
        ''' Same flattened RespuestaLinea naming as the other responses, so the element name alone
        ''' does not tell line types apart; the enclosing response class decides which line class is
        ''' used.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaAgenciasViajesBajaType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set(value As RespuestaAgenciasViajesBajaType())
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Concrete response holding RespuestaMetalicoBajaType lines. Note the class name
    ''' RespuestaLRBajaIMetalicoType, the spelling the base class's XmlInclude refers to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Public Class RespuestaLRBajaIMetalicoType
        Inherits RespuestaComunBajaType

        ''' <summary>
        ''' Array of Metalico line results, kept in document order.
        ''' </summary>
        Private respuestaLineaField() As RespuestaMetalicoBajaType

        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaMetalicoBajaType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set(value As RespuestaMetalicoBajaType())
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Concrete response holding RespuestaVentaBienesConsignaBajaType lines. Of the four concrete
    ''' responses in this file, it is the only one whose lines are keyed by IdRegistroDeclarado
    ''' instead of a period.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Public Class RespuestaLRBajaVentaBienesConsignaType
        Inherits RespuestaComunBajaType

        Private respuestaLineaField() As RespuestaVentaBienesConsignaBajaType

        ''' <summary>
        ''' Flattened exactly as on the other responses. The setter stores the array reference it is
        ''' given, so assigning a new array replaces every line at once.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaVentaBienesConsignaBajaType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set(value As RespuestaVentaBienesConsignaBajaType())
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class
End Namespace
