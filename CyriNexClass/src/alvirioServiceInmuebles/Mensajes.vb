' Request and response roots of this web reference, as in the agency's schemas.
Namespace alvirioServiceInmuebles

    ''' <summary>
    ''' Header shared by both directions of the submission: SuministroInformacionInmuebles.Cabecera
    ''' sends it, and RespuestaInmueblesType.Cabecera reads it back. A header built for a request
    ''' can therefore be compared with the one echoed in the reply. Its two child elements are
    ''' written in property order, IDVersionAlvirio then Titular.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Class CabeceraAlvirioCobrosPagos

        ''' <summary>
        ''' This enum has no companion Specified flag, so the serializer always writes the element.
        ''' A header created with New and never assigned still sends the enum's default value
        ''' instead of leaving the element out.
        ''' </summary>
        Private iDVersionAlvirioField As VersionAlvirioType

        ''' <summary>
        ''' Titular uses the ES person variant, which holds NIF as a plain String field rather than
        ''' the NIF/IDOtro choice of PersonaFisicaJuridicaType. Left Nothing, the Titular element is
        ''' simply omitted.
        ''' </summary>
        Private titularField As PersonaFisicaJuridicaESType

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
    End Class

    ''' <summary>
    ''' One DetalleIVA entry of SujetaTypeNoExenta.DesgloseIVA. All five members are Strings, so the
    ''' serializer writes exactly the text assigned, for example "1000.00", with no parsing,
    ''' rounding or culture formatting. Any member left Nothing is dropped from the XML rather than
    ''' sent empty.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Class DetalleIVAEmitidaType

        Private tipoImpositivoField As String

        Private baseImponibleField As String

        Private cuotaRepercutidaField As String

        ''' <summary>
        ''' The RecargoEquivalencia pair exists here but not in DetalleIVAEmitidaPrestacionType.
        ''' Code that moves entries between the two item types has nowhere to put these two values.
        ''' </summary>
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

        Public Property CuotaRepercutida() As String
            Get
                Return Me.cuotaRepercutidaField
            End Get
            Set
                Me.cuotaRepercutidaField = value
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
    ''' One record of SuministroLRInmueblesAdicionales.RegistroLRInmueblesAdicionales. Because it
    ''' inherits RegistroAlvirio, the serializer writes the inherited PeriodoLiquidacion element
    ''' before IDFactura and DatosInmueble; base-class members precede derived ones.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")>  _
    Public Class LRInmueblesType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Same IDFacturaExpedidaType as RespuestaExpedidaInmueblesType.IDFactura, which is what
        ''' allows a response line to be paired with the record that produced it.
        ''' </summary>
        Private iDFacturaField As IDFacturaExpedidaType

        ''' <summary>
        ''' A single DatosInmuebleType here, not an array as in FacturaExpedidaType.DatosInmueble.
        ''' Nothing omits the element.
        ''' </summary>
        Private datosInmuebleField As DatosInmuebleType

        Public Property IDFactura() As IDFacturaExpedidaType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property DatosInmueble() As DatosInmuebleType
            Get
                Return Me.datosInmuebleField
            End Get
            Set
                Me.datosInmuebleField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One RespuestaLinea of the submission response, read back per record. CodigoErrorRegistro and
    ''' DescripcionErrorRegistro stay Nothing when the reply carries no such elements, so test them
    ''' before use.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Public Class RespuestaExpedidaInmueblesType

        Private iDFacturaField As IDFacturaExpedidaType

        Private refExternaField As String

        ''' <summary>
        ''' If the element text matches no member of EstadoRegistroType, deserialization throws. An
        ''' unexpected status value therefore fails the whole call instead of arriving as a default.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType

        ''' <summary>
        ''' Kept as raw text; no numeric conversion is done on read.
        ''' </summary>
        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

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
    End Class

    ''' <summary>
    ''' Top-level part of the submission response. The serializer reads CSV, DatosPresentacion,
    ''' Cabecera and EstadoEnvio in that property order, and RespuestaLRInmueblesType appends its
    ''' repeated RespuestaLinea elements after them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Public Class RespuestaInmueblesType

        ''' <summary>
        ''' Plain String; Nothing when the response has no CSV element.
        ''' </summary>
        Private cSVField As String

        Private datosPresentacionField As DatosPresentacionType

        Private cabeceraField As CabeceraAlvirioCobrosPagos

        ''' <summary>
        ''' Same enum rule as EstadoRegistro: a value with no matching EstadoEnvioType member makes
        ''' reading the response throw.
        ''' </summary>
        Private estadoEnvioField As EstadoEnvioType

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

        Public Property Cabecera() As CabeceraAlvirioCobrosPagos
            Get
                Return Me.cabeceraField
            End Get
            Set
                Me.cabeceraField = value
            End Set
        End Property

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
    ''' Return type of alvirioService.SuministroLRInmueblesAdicionales. Inheriting
    ''' RespuestaInmueblesType puts the four header members first; this class only adds the
    ''' per-record lines.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/RespuestaSuministro.xsd")>  _
    Public Class RespuestaLRInmueblesType
        Inherits RespuestaInmueblesType

        Private respuestaLineaField() As RespuestaExpedidaInmueblesType

        ''' <summary>
        ''' No wrapper element: each array entry is a RespuestaLinea element placed directly inside
        ''' the response, so there is no enclosing list element to look for.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>  _
        Public Property RespuestaLinea() As RespuestaExpedidaInmueblesType()
            Get
                Return Me.respuestaLineaField
            End Get
            Set
                Me.respuestaLineaField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Anonymous type, so it has no XML type name of its own and appears only as
    ''' SujetaPrestacionType.NoExenta. Its DesgloseIVA carries DetalleIVAEmitidaPrestacionType
    ''' entries, the three-member variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Class SujetaPrestacionTypeNoExenta

        Private tipoNoExentaField As TipoOperacionSujetaNoExentaType

        Private desgloseIVAField() As DetalleIVAEmitidaPrestacionType

        Public Property TipoNoExenta() As TipoOperacionSujetaNoExentaType
            Get
                Return Me.tipoNoExentaField
            End Get
            Set
                Me.tipoNoExentaField = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized as a DesgloseIVA wrapper containing one DetalleIVA element per entry. Nothing
        ''' drops the wrapper entirely, while a zero-length array still writes an empty DesgloseIVA
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("DetalleIVA", IsNullable:=false)>  _
        Public Property DesgloseIVA() As DetalleIVAEmitidaPrestacionType()
            Get
                Return Me.desgloseIVAField
            End Get
            Set
                Me.desgloseIVAField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Counterpart of SujetaPrestacionTypeNoExenta used under SujetaType.NoExenta. The only
    ''' difference is the item type, DetalleIVAEmitidaType, which adds the RecargoEquivalencia pair.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Class SujetaTypeNoExenta

        Private tipoNoExentaField As TipoOperacionSujetaNoExentaType

        Private desgloseIVAField() As DetalleIVAEmitidaType

        Public Property TipoNoExenta() As TipoOperacionSujetaNoExentaType
            Get
                Return Me.tipoNoExentaField
            End Get
            Set
                Me.tipoNoExentaField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("DetalleIVA", IsNullable:=false)>  _
        Public Property DesgloseIVA() As DetalleIVAEmitidaType()
            Get
                Return Me.desgloseIVAField
            End Get
            Set
                Me.desgloseIVAField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Base of the submission root. It contributes only Cabecera, which the serializer writes
    ''' before anything a derived class adds.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroInformacion.xsd")>  _
    Public Class SuministroInformacionInmuebles

        Private cabeceraField As CabeceraAlvirioCobrosPagos

        Public Property Cabecera() As CabeceraAlvirioCobrosPagos
            Get
                Return Me.cabeceraField
            End Get
            Set
                Me.cabeceraField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Argument of alvirioService.SuministroLRInmueblesAdicionales. AnonymousType leaves it without
    ''' an XML type name, so the root element name comes from the XmlElement attribute on that
    ''' method's parameter. The body is Cabecera followed by the records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/SuministroLR.xsd")>  _
    Public Class SuministroLRInmueblesAdicionales
        Inherits SuministroInformacionInmuebles

        Private registroLRInmueblesAdicionalesField() As LRInmueblesType

        ''' <summary>
        ''' No wrapper: each LRInmueblesType becomes one RegistroLRInmueblesAdicionales element
        ''' directly after Cabecera. An empty or Nothing array sends a body with the header alone.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroLRInmueblesAdicionales")>  _
        Public Property RegistroLRInmueblesAdicionales() As LRInmueblesType()
            Get
                Return Me.registroLRInmueblesAdicionalesField
            End Get
            Set
                Me.registroLRInmueblesAdicionalesField = value
            End Set
        End Property
    End Class

End Namespace
