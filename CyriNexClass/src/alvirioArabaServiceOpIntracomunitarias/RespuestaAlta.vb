Imports System.Xml.Serialization

Namespace alvirioArabaServiceOpIntracomunitarias



    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd"),
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLROperacionesSegurosType)),
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRAgenciasViajesType)),
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRIMetalicoType)),
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLROComunitariasType)),
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRBienesInversionType)),
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRFRecibidasType)),
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaLRFEmitidasType))>
    Partial Public Class RespuestaComunAltaType

        ''' <summary>
        ''' Each subclass listed in XmlInclude can be written through a reference typed as
        ''' RespuestaComunAltaType, with xsi:type naming the subclass. A new subclass left off the
        ''' list makes such serialization throw InvalidOperationException. These members are written
        ''' before a subclass's RespuestaLinea elements.
        ''' </summary>
        Private cSVField As String

        ''' <summary>
        ''' The DatosPresentacion element comes after CSV because the serializer writes these
        ''' properties in the order they are declared. Reordering the fields' properties changes the
        ''' element order in the output.
        ''' </summary>
        Private datosPresentacionField As DatosPresentacionType

        ''' <summary>
        ''' This header is CabeceraAlvirio, not the CabeceraAlvirioBaja used by cancellation replies.
        ''' </summary>
        Private cabeceraField As CabeceraAlvirio

        ''' <summary>
        ''' If the EstadoEnvio element is missing from incoming XML, deserialization leaves this
        ''' field at its type's default value.
        ''' </summary>
        Private estadoEnvioField As EstadoEnvioType

        ''' <summary>
        ''' With no XmlElement attribute, the element name is the property name, CSV. A Nothing
        ''' value leaves the element out on serialization, and a missing element leaves the property
        ''' Nothing.
        ''' </summary>
        Public Property CSV() As String
            Get
                Return Me.cSVField
            End Get
            Set(ByVal value As String)
                ' Value and value are the same parameter, since Visual Basic ignores case in
                ' names.
                Me.cSVField = Value
            End Set
        End Property

        ''' <summary>
        ''' The setter stores the caller's reference rather than a copy, so later edits to that
        ''' object show up in this reply.
        ''' </summary>
        Public Property DatosPresentacion() As DatosPresentacionType
            Get
                Return Me.datosPresentacionField
            End Get
            Set(ByVal value As DatosPresentacionType)
                Me.datosPresentacionField = Value
            End Set
        End Property

        ''' <summary>
        ''' The Cabecera element sits in the RespuestaSuministro.xsd namespace of this class. Its
        ''' child elements take the SuministroInformacion.xsd namespace from CabeceraAlvirio's
        ''' XmlType.
        ''' </summary>
        Public Property Cabecera() As CabeceraAlvirio
            Get
                Return Me.cabeceraField
            End Get
            Set(ByVal value As CabeceraAlvirio)
                Me.cabeceraField = Value
            End Set
        End Property

        ''' <summary>
        ''' EstadoEnvio is declared last, so it is written after Cabecera and before any subclass
        ''' members.
        ''' </summary>
        Public Property EstadoEnvio() As EstadoEnvioType
            Get
                Return Me.estadoEnvioField
            End Get
            Set(ByVal value As EstadoEnvioType)
                Me.estadoEnvioField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Partial Public Class CabeceraAlvirio

        ''' <summary>
        ''' The declaration order here fixes the header's child element order: IDVersionAlvirio,
        ''' then Titular, then TipoComunicacion.
        ''' </summary>
        Private iDVersionAlvirioField As VersionAlvirioType

        ''' <summary>
        ''' Titular holds a reference that stays Nothing if deserialized XML has no Titular element.
        ''' </summary>
        Private titularField As PersonaFisicaJuridicaESType

        ''' <summary>
        ''' TipoComunicacion exists only on this submission header.
        ''' </summary>
        Private tipoComunicacionField As ClaveTipoComunicacionType

        ''' <summary>
        ''' IDVersionAlvirio is a plain pass-through to its field, with no validation on get or set.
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
        ''' Assigning Titular shares the given object with the caller rather than copying it.
        ''' </summary>
        Public Property Titular() As PersonaFisicaJuridicaESType
            Get
                Return Me.titularField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaESType)
                Me.titularField = Value
            End Set
        End Property

        ''' <summary>
        ''' TipoComunicacion is written last inside the header element.
        ''' </summary>
        Public Property TipoComunicacion() As ClaveTipoComunicacionType
            Get
                Return Me.tipoComunicacionField
            End Get
            Set(ByVal value As ClaveTipoComunicacionType)
                Me.tipoComunicacionField = Value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaSuministro.xsd")>
    Partial Public Class RespuestaLROperacionesSegurosType
        Inherits RespuestaComunAltaType

        ''' <summary>
        ''' This backing array stays Nothing until a setter or the deserializer assigns it.
        ''' </summary>
        Private respuestaLineaField() As RespuestaOperacionesSegurosType

        ''' <summary>
        ''' The array maps to repeated RespuestaLinea elements with no wrapper. It may be Nothing
        ''' when the reply holds no lines, and the getter returns the stored array, not a copy.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RespuestaLinea")>
        Public Property RespuestaLinea() As RespuestaOperacionesSegurosType()
            Get
                ' Callers must check for Nothing before looping over the lines.
                Return Me.respuestaLineaField
            End Get
            Set(ByVal value As RespuestaOperacionesSegurosType())
                ' The caller's array is kept as is. Replacing elements in it afterwards changes
                ' this reply's lines, and the setter does no length or null checks.
                Me.respuestaLineaField = Value
            End Set
        End Property

    End Class

End Namespace
