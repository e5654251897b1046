' Declares the XML-bound classes for filters and responses in the ConsultaLR, RespuestaConsultaLR
' and SuministroInformacion schemas. The filter classes identify an invoice by issuer, series
' number and date, and some of them carry a pagination key. The response classes all derive from
' ConsultaInformacion and share its Cabecera. The first derived level adds the invoice or period,
' the paging indicator and the result. A second level adds the repeated record elements. Because
' XmlSerializer writes base-class members before derived ones, Cabecera always comes first. The
' XmlInclude lists let a serializer built for a base type handle the derived classes named in
' them.
Imports System.Math
Imports System.Security.Cryptography.X509Certificates
Imports BrisaNex
Imports ET_System
Imports CyriNexClass.VelmevexClass

Namespace alvirioArabaServiceFactEmitidas

    ''' <summary>
    ''' Holds one returned record for an issued invoice, in five parts. Every part is a reference
    ''' property. A part left Nothing is simply absent from the written XML. A part whose element is
    ''' missing when reading stays Nothing, so check each part before dereferencing it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RegistroRespuestaConsultaEmitidasType

        ''' <summary>
        ''' The five elements are written in the order the properties are declared. Reordering the
        ''' properties therefore reorders the XML sequence that the RespuestaConsultaLR schema
        ''' validates.
        ''' </summary>
        Private iDFacturaField As IDFacturaExpedidaType
        Private datosFacturaEmitidaField As FacturaRespuestaExpedidaType
        Private datosPresentacionField As DatosPresentacion2Type
        Private estadoFacturaField As EstadoFacturaType
        Private datosDescuadreContraparteField As DatosDescuadreContraparteType

        Public Property IDFactura() As IDFacturaExpedidaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(value As IDFacturaExpedidaType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property DatosFacturaEmitida() As FacturaRespuestaExpedidaType
            Get
                Return Me.datosFacturaEmitidaField
            End Get
            Set(value As FacturaRespuestaExpedidaType)
                Me.datosFacturaEmitidaField = value
            End Set
        End Property

        Public Property DatosPresentacion() As DatosPresentacion2Type
            Get
                Return Me.datosPresentacionField
            End Get
            Set(value As DatosPresentacion2Type)
                Me.datosPresentacionField = value
            End Set
        End Property

        Public Property EstadoFactura() As EstadoFacturaType
            Get
                Return Me.estadoFacturaField
            End Get
            Set(value As EstadoFacturaType)
                Me.estadoFacturaField = value
            End Set
        End Property

        Public Property DatosDescuadreContraparte() As DatosDescuadreContraparteType
            Get
                Return Me.datosDescuadreContraparteField
            End Get
            Set(value As DatosDescuadreContraparteType)
                Me.datosDescuadreContraparteField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Filters by Ejercicio and Periodo, optionally narrowed by IdRegistro, a FechaPresentacion
    ''' range and OperacionModificada. Unlike LRFiltroCobrosType and LRFiltroPagosType, its
    ''' pagination key is a nested element holding an IdRegistro string, not a Double.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>
    Public Class LRFiltroVentaBienesConsignaType

        ''' <summary>
        ''' Ejercicio is a String, so the serializer writes whatever text is set, with no numeric
        ''' formatting or range check. When it is Nothing, the element is omitted.
        ''' </summary>
        Private ejercicioField As String
        Private periodoField As TipoPeriodoType
        Private idRegistroField As String
        Private fechaPresentacionField As RangoFechaPresentacionType
        Private operacionModificadaField As FacturaModificadaType
        ''' <summary>
        ''' OperacionModificada is a value type, so XmlSerializer would otherwise always write it,
        ''' even at its default value. While this flag is False, the element is left out.
        ''' </summary>
        Private operacionModificadaFieldSpecified As Boolean
        ''' <summary>
        ''' This key is a class, so it needs no Specified flag: Nothing leaves it out. Any instance
        ''' is written, even one whose IdRegistro is Nothing. In that case the output is an empty
        ''' ClavePaginacion element, which is not the same as omitting the key.
        ''' </summary>
        Private clavePaginacionField As LRFiltroVentaBienesConsignaTypeClavePaginacion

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

        ''' <summary>
        ''' This IdRegistro and ClavePaginacion.IdRegistro are separate elements at different
        ''' depths. Setting one does not fill in the other.
        ''' </summary>
        Public Property IdRegistro() As String
            Get
                Return Me.idRegistroField
            End Get
            Set(value As String)
                Me.idRegistroField = value
            End Set
        End Property

        Public Property FechaPresentacion() As RangoFechaPresentacionType
            Get
                Return Me.fechaPresentacionField
            End Get
            Set(value As RangoFechaPresentacionType)
                Me.fechaPresentacionField = value
            End Set
        End Property

        Public Property OperacionModificada() As FacturaModificadaType
            Get
                Return Me.operacionModificadaField
            End Get
            Set(value As FacturaModificadaType)
                Me.operacionModificadaField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property OperacionModificadaSpecified() As Boolean
            Get
                Return Me.operacionModificadaFieldSpecified
            End Get
            Set(value As Boolean)
                Me.operacionModificadaFieldSpecified = value
            End Set
        End Property

        Public Property ClavePaginacion() As LRFiltroVentaBienesConsignaTypeClavePaginacion
            Get
                Return Me.clavePaginacionField
            End Get
            Set(value As LRFiltroVentaBienesConsignaTypeClavePaginacion)
                Me.clavePaginacionField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Desde and Hasta are plain strings. No date parsing, ordering check or validation happens
    ''' here, and the text is sent as set. A bound left Nothing is simply not written.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class RangoFechaPresentacionType

        Private desdeField As String
        Private hastaField As String

        Public Property Desde() As String
            Get
                Return Me.desdeField
            End Get
            Set(value As String)
                Me.desdeField = value
            End Set
        End Property

        Public Property Hasta() As String
            Get
                Return Me.hastaField
            End Get
            Set(value As String)
                Me.hastaField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' AnonymousType:=True maps this class to the unnamed type declared inline for the
    ''' ClavePaginacion element. The serializer therefore uses no schema type name for it, and it
    ''' exists only as the content of that element.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>
    Public Class LRFiltroVentaBienesConsignaTypeClavePaginacion

        Private idRegistroField As String

        Public Property IdRegistro() As String
            Get
                Return Me.idRegistroField
            End Get
            Set(value As String)
                Me.idRegistroField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Carries only the issued-invoice identifier. Unlike LRFiltroCobrosType, it has no pagination
    ''' key and no Specified flag to manage.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategory("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>
    Public Class LRFiltroInmueblesAdicionalesType

        Private iDFacturaField As IDFacturaExpedidaBCType

        Public Property IDFactura() As IDFacturaExpedidaBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set(value As IDFacturaExpedidaBCType)
                Me.iDFacturaField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Identifies an issued invoice by issuer NIF, series number and issue date.
    ''' LRFiltroCobrosType, LRFiltroInmueblesAdicionalesType, RespuestaConsultaInmueblesType and
    ''' RespuestaConsultaFacturaCobrosType all reference this type, so a change to it alters all of
    ''' them.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class IDFacturaExpedidaBCType

        ''' <summary>
        ''' The issuer sits in its own IDEmisorFactura element that holds only NIF.
        ''' IDFacturaRecibidaNombreBCType differs: its issuer also carries NombreRazon and a choice
        ''' between NIF and IDOtro.
        ''' </summary>
        Private iDEmisorFacturaField As IDFacturaExpedidaBCTypeIDEmisorFactura
        Private numSerieFacturaEmisorField As String
        ''' <summary>
        ''' The issue date is kept as text and is passed through unchanged. The caller must supply
        ''' it in the form the schema expects, because nothing here converts a date value.
        ''' </summary>
        Private fechaExpedicionFacturaEmisorField As String

        Public Property IDEmisorFactura() As IDFacturaExpedidaBCTypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set(value As IDFacturaExpedidaBCTypeIDEmisorFactura)
                Me.iDEmisorFacturaField = value
            End Set
        End Property

        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set(value As String)
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property

        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set(value As String)
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' This anonymous type is the content of IDEmisorFactura. If the wrapper object is set but NIF
    ''' is Nothing, the output is an empty IDEmisorFactura element. If the wrapper itself is
    ''' Nothing, the element is omitted.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class IDFacturaExpedidaBCTypeIDEmisorFactura

        Private nIFField As String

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
    ''' Has the same shape as LRFiltroCobrosType: an invoice plus an optional Double pagination key.
    ''' Here, though, the invoice is an IDFacturaRecibidaNombreBCType, so the issuer also needs
    ''' NombreRazon and either NIF or IDOtro.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/ConsultaLR.xsd")>
    Public Class LRFiltroPagosType

        Private iDFacturaField As IDFacturaRecibidaNombreBCType
        Private clavePaginacionField As Double
        ''' <summary>
        ''' Works the same way as the other ClavePaginacionSpecified flags. ClavePaginacion is
        ''' written only while this is True, so setting the key without raising the flag sends no
        ''' key.
        ''' </summary>
        Private clavePaginacionFieldSpecified As Boolean

        Public Property IDFactura() As IDFacturaRecibidaNombreBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set(value As IDFacturaRecibidaNombreBCType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property ClavePaginacion() As Double
            Get
                Return Me.clavePaginacionField
            End Get
            Set(value As Double)
                Me.clavePaginacionField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ClavePaginacionSpecified() As Boolean
            Get
                Return Me.clavePaginacionFieldSpecified
            End Get
            Set(value As Boolean)
                Me.clavePaginacionFieldSpecified = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' LRFiltroPagosType and RespuestaConsultaFacturaPagosType both use this identifier, so the
    ''' filter and the response describe the invoice with the same element layout.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class IDFacturaRecibidaNombreBCType

        Private iDEmisorFacturaField As IDFacturaRecibidaNombreBCTypeIDEmisorFactura
        Private numSerieFacturaEmisorField As String
        Private fechaExpedicionFacturaEmisorField As String

        Public Property IDEmisorFactura() As IDFacturaRecibidaNombreBCTypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set(value As IDFacturaRecibidaNombreBCTypeIDEmisorFactura)
                Me.iDEmisorFacturaField = value
            End Set
        End Property

        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set(value As String)
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property

        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set(value As String)
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property
    End Class


    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class IDFacturaRecibidaNombreBCTypeIDEmisorFactura

        Private nombreRazonField As String
        ''' <summary>
        ''' Item holds one of two alternatives, and the XmlElement attributes on the property choose
        ''' the element name from the runtime type.
        ''' </summary>
        Private itemField As Object

        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set(value As String)
                Me.nombreRazonField = value
            End Set
        End Property

        ''' <summary>
        ''' When writing, a String in Item produces a NIF element and an IDOtroType produces an
        ''' IDOtro element. Any other type makes serialization fail. When reading, the element name
        ''' decides the type, so test Item with TypeOf before casting. NombreRazon is declared first
        ''' and is written before whichever alternative is chosen.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)),
        System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))>
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set(value As Object)
                Me.itemField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Root of the query and response classes, and holds only Cabecera. The XmlInclude list lets a
    ''' serializer created for this base type write any listed class with an xsi:type and read it
    ''' back into that class. A new subclass missing from this list fails when it is serialized
    ''' through a ConsultaInformacion reference.
    ''' </summary>
    <System.SerializableAttribute(),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaFacturaPagosType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaPagosType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaInmueblesType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaInmueblesAdicionalesType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaFacturaCobrosType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaCobrosType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRVentaBVType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRVentaBienesConsignaType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLROperacionesSegurosType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRAgenciasViajesType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRCobrosMetalicoType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRDetOperIntracomunitariasType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRBienesInversionType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasRecibidasType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasEmitidasType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaVentaBienesConsignaType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaInmueblesAdicionalesType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaPagosType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(ConsultaCobrosType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaLROperacionesSegurosType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaAgenciasViajesType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaCobrosMetalicoType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaDetOperIntracomunitariasType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaBienesInversionType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaEmitidasType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(LRConsultaRecibidasType)),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class ConsultaInformacion

        ''' <summary>
        ''' Because base-class members are written before derived ones, Cabecera is the first child
        ''' of every derived response in this file. The header's own field order is handled by
        ''' CabeceraConsultaAlvirio.
        ''' </summary>
        Private cabeceraField As CabeceraConsultaAlvirio

        Public Property Cabecera() As CabeceraConsultaAlvirio
            Get
                Return Me.cabeceraField
            End Get
            Set(value As CabeceraConsultaAlvirio)
                Me.cabeceraField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' First level of the payments response: the invoice, the paging indicator and the result. It
    ''' has its own XmlInclude for RespuestaConsultaPagosType, so a serializer created directly for
    ''' this class, and not only one created for ConsultaInformacion, also accepts that subclass.
    ''' </summary>
    <System.SerializableAttribute(),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaPagosType)),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaFacturaPagosType
        Inherits ConsultaInformacion

        ''' <summary>
        ''' Uses IDFacturaRecibidaNombreBCType, the same identifier type as
        ''' LRFiltroPagosType.IDFactura. An instance taken from the filter can therefore be assigned
        ''' here without conversion.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaNombreBCType
        Private indicadorPaginacionField As IndicadorPaginacionType
        Private resultadoConsultaField As ResultadoConsultaType

        Public Property IDFactura() As IDFacturaRecibidaNombreBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set(value As IDFacturaRecibidaNombreBCType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property IndicadorPaginacion() As IndicadorPaginacionType
            Get
                Return Me.indicadorPaginacionField
            End Get
            Set(value As IndicadorPaginacionType)
                Me.indicadorPaginacionField = value
            End Set
        End Property

        Public Property ResultadoConsulta() As ResultadoConsultaType
            Get
                Return Me.resultadoConsultaField
            End Get
            Set(value As ResultadoConsultaType)
                Me.resultadoConsultaField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Adds the payment records and a pagination key. The full element order is: Cabecera,
    ''' IDFactura, IndicadorPaginacion, ResultadoConsulta, each RegistroRespuestaConsultaPagos, and
    ''' then ClavePaginacion when its flag is set.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaPagosType
        Inherits RespuestaConsultaFacturaPagosType

        ''' <summary>
        ''' Because the XmlElement attribute is on an array, each entry becomes a sibling
        ''' RegistroRespuestaConsultaPagos element with no wrapper element. For example, three
        ''' entries give three consecutive elements. An array that is Nothing or empty writes none.
        ''' </summary>
        Private registroRespuestaConsultaPagosField() As RegistroRespuestaConsultaPagosType
        ''' <summary>
        ''' A Double, like LRFiltroPagosType.ClavePaginacion, so the value can be copied into that
        ''' filter without conversion. It is written after the records, and only when
        ''' ClavePaginacionSpecified is True.
        ''' </summary>
        Private clavePaginacionField As Double
        Private clavePaginacionFieldSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaPagos")>
        Public Property RegistroRespuestaConsultaPagos() As RegistroRespuestaConsultaPagosType()
            Get
                Return Me.registroRespuestaConsultaPagosField
            End Get
            Set(value As RegistroRespuestaConsultaPagosType())
                Me.registroRespuestaConsultaPagosField = value
            End Set
        End Property

        Public Property ClavePaginacion() As Double
            Get
                Return Me.clavePaginacionField
            End Get
            Set(value As Double)
                Me.clavePaginacionField = value
            End Set
        End Property

        ''' <summary>
        ''' When reading, this becomes True only if a ClavePaginacion element was present. Check it
        ''' before using ClavePaginacion, because a value of 0 alone does not show whether a key
        ''' came back.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ClavePaginacionSpecified() As Boolean
            Get
                Return Me.clavePaginacionFieldSpecified
            End Get
            Set(value As Boolean)
                Me.clavePaginacionFieldSpecified = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Unlike the payments and collections responses, this level has no IndicadorPaginacion. That
    ''' matches LRFiltroInmueblesAdicionalesType, which has no pagination key. The XmlInclude lets a
    ''' serializer for this class also handle RespuestaConsultaInmueblesAdicionalesType.
    ''' </summary>
    <System.SerializableAttribute(),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaInmueblesAdicionalesType)),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaInmueblesType
        Inherits ConsultaInformacion

        Private iDFacturaField As IDFacturaExpedidaBCType
        Private resultadoConsultaField As ResultadoConsultaType

        Public Property IDFactura() As IDFacturaExpedidaBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set(value As IDFacturaExpedidaBCType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property ResultadoConsulta() As ResultadoConsultaType
            Get
                Return Me.resultadoConsultaField
            End Get
            Set(value As ResultadoConsultaType)
                Me.resultadoConsultaField = value
            End Set
        End Property
    End Class


    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaInmueblesAdicionalesType
        Inherits RespuestaConsultaInmueblesType

        ''' <summary>
        ''' Each entry is written as its own RegistroRespuestaConsultaInmueblesAdicionales element,
        ''' directly after ResultadoConsulta. There is no wrapper element, and nothing is written
        ''' when the array is Nothing or empty.
        ''' </summary>
        Private registroRespuestaConsultaInmueblesAdicionalesField() As RegistroRespuestaConsultaInmueblesAdicionalesType

        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaInmueblesAdicionales")>
        Public Property RegistroRespuestaConsultaInmueblesAdicionales() As RegistroRespuestaConsultaInmueblesAdicionalesType()
            Get
                Return Me.registroRespuestaConsultaInmueblesAdicionalesField
            End Get
            Set(value As RegistroRespuestaConsultaInmueblesAdicionalesType())
                Me.registroRespuestaConsultaInmueblesAdicionalesField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Mirrors RespuestaConsultaFacturaPagosType, but identifies the invoice with
    ''' IDFacturaExpedidaBCType, the type used by LRFiltroCobrosType. The issuer is therefore given
    ''' by NIF only.
    ''' </summary>
    <System.SerializableAttribute(),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaCobrosType)),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaFacturaCobrosType
        Inherits ConsultaInformacion

        Private iDFacturaField As IDFacturaExpedidaBCType
        Private indicadorPaginacionField As IndicadorPaginacionType
        Private resultadoConsultaField As ResultadoConsultaType

        Public Property IDFactura() As IDFacturaExpedidaBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set(value As IDFacturaExpedidaBCType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property IndicadorPaginacion() As IndicadorPaginacionType
            Get
                Return Me.indicadorPaginacionField
            End Get
            Set(value As IndicadorPaginacionType)
                Me.indicadorPaginacionField = value
            End Set
        End Property

        Public Property ResultadoConsulta() As ResultadoConsultaType
            Get
                Return Me.resultadoConsultaField
            End Get
            Set(value As ResultadoConsultaType)
                Me.resultadoConsultaField = value
            End Set
        End Property
    End Class


    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaCobrosType
        Inherits RespuestaConsultaFacturaCobrosType

        ''' <summary>
        ''' The collection records are repeated RegistroRespuestaConsultaCobros elements that follow
        ''' ResultadoConsulta. They are written in array order, with no wrapper element.
        ''' </summary>
        Private registroRespuestaConsultaCobrosField() As RegistroRespuestaConsultaCobrosType
        Private clavePaginacionField As Double
        ''' <summary>
        ''' The Double pagination key comes last in the element sequence and appears only when its
        ''' flag is True, just as in RespuestaConsultaPagosType.
        ''' </summary>
        Private clavePaginacionFieldSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaCobros")>
        Public Property RegistroRespuestaConsultaCobros() As RegistroRespuestaConsultaCobrosType()
            Get
                Return Me.registroRespuestaConsultaCobrosField
            End Get
            Set(value As RegistroRespuestaConsultaCobrosType())
                Me.registroRespuestaConsultaCobrosField = value
            End Set
        End Property

        Public Property ClavePaginacion() As Double
            Get
                Return Me.clavePaginacionField
            End Get
            Set(value As Double)
                Me.clavePaginacionField = value
            End Set
        End Property

        ''' <summary>
        ''' Set when reading only if ClavePaginacion was present in the XML. Setting ClavePaginacion
        ''' alone does not raise this flag, and while it stays False the key is not written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ClavePaginacionSpecified() As Boolean
            Get
                Return Me.clavePaginacionFieldSpecified
            End Get
            Set(value As Boolean)
                Me.clavePaginacionFieldSpecified = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Ejercicio and Periodo are direct children here. In RespuestaConsultaLRFacturasType they are
    ''' wrapped in a PeriodoLiquidacion element, so code that handles both kinds of response must
    ''' read them from different paths.
    ''' </summary>
    <System.SerializableAttribute(),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRVentaBienesConsignaType)),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaLRVentaBVType
        Inherits ConsultaInformacion

        ''' <summary>
        ''' Kept as text, like the filter's Ejercicio, so it is passed through without numeric
        ''' conversion. When it is Nothing, the element is omitted.
        ''' </summary>
        Private ejercicioField As String
        Private periodoField As TipoPeriodoType
        Private indicadorPaginacionField As IndicadorPaginacionType
        Private resultadoConsultaField As ResultadoConsultaType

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

        Public Property IndicadorPaginacion() As IndicadorPaginacionType
            Get
                Return Me.indicadorPaginacionField
            End Get
            Set(value As IndicadorPaginacionType)
                Me.indicadorPaginacionField = value
            End Set
        End Property

        Public Property ResultadoConsulta() As ResultadoConsultaType
            Get
                Return Me.resultadoConsultaField
            End Get
            Set(value As ResultadoConsultaType)
                Me.resultadoConsultaField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Adds the records to the RespuestaConsultaLRVentaBVType fields. Its elements follow Cabecera,
    ''' Ejercicio, Periodo, IndicadorPaginacion and ResultadoConsulta, in that order.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaLRVentaBienesConsignaType
        Inherits RespuestaConsultaLRVentaBVType

        Private registroRespuestaConsultaLRDetOperacionIntracomunitariaVentasEnConsignaField() As RegistroRespuestaConsultaVentaBienesConsignaType

        ''' <summary>
        ''' The XML element name is fixed by this attribute and differs from the record's class
        ''' name. Renaming the property or the class leaves the XML unchanged, but editing this
        ''' string changes which elements are written and matched when reading.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRDetOperacionIntracomunitariaVentasEnConsigna")>
        Public Property RegistroRespuestaConsultaLRDetOperacionIntracomunitariaVentasEnConsigna() As RegistroRespuestaConsultaVentaBienesConsignaType()
            Get
                Return Me.registroRespuestaConsultaLRDetOperacionIntracomunitariaVentasEnConsignaField
            End Get
            Set(value As RegistroRespuestaConsultaVentaBienesConsignaType())
                Me.registroRespuestaConsultaLRDetOperacionIntracomunitariaVentasEnConsignaField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Shared base for the response classes named in its XmlInclude list, two of which are declared
    ''' below. Each of them inherits PeriodoLiquidacion, IndicadorPaginacion and ResultadoConsulta,
    ''' and then adds its own repeated record element.
    ''' </summary>
    <System.SerializableAttribute(),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLROperacionesSegurosType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRAgenciasViajesType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRCobrosMetalicoType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRDetOperIntracomunitariasType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRBienesInversionType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasRecibidasType)),
    System.Xml.Serialization.XmlIncludeAttribute(GetType(RespuestaConsultaLRFacturasEmitidasType)),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaLRFacturasType
        Inherits ConsultaInformacion

        ''' <summary>
        ''' The period is a nested object. Leaving it Nothing drops the whole PeriodoLiquidacion
        ''' element, including both Ejercicio and Periodo.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaConsultaLRFacturasTypePeriodoLiquidacion
        Private indicadorPaginacionField As IndicadorPaginacionType
        Private resultadoConsultaField As ResultadoConsultaType

        Public Property PeriodoLiquidacion() As RespuestaConsultaLRFacturasTypePeriodoLiquidacion
            Get
                Return Me.periodoLiquidacionField
            End Get
            Set(value As RespuestaConsultaLRFacturasTypePeriodoLiquidacion)
                Me.periodoLiquidacionField = value
            End Set
        End Property

        Public Property IndicadorPaginacion() As IndicadorPaginacionType
            Get
                Return Me.indicadorPaginacionField
            End Get
            Set(value As IndicadorPaginacionType)
                Me.indicadorPaginacionField = value
            End Set
        End Property

        Public Property ResultadoConsulta() As ResultadoConsultaType
            Get
                Return Me.resultadoConsultaField
            End Get
            Set(value As ResultadoConsultaType)
                Me.resultadoConsultaField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' This anonymous type exists only as the content of PeriodoLiquidacion and has no schema type
    ''' name of its own. It holds the same two fields that RespuestaConsultaLRVentaBVType carries
    ''' directly.
    ''' </summary>
    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaLRFacturasTypePeriodoLiquidacion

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


    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaLROperacionesSegurosType
        Inherits RespuestaConsultaLRFacturasType

        ''' <summary>
        ''' Written as repeated RegistroRespuestaConsultaLROperacionesSeguros elements after the
        ''' inherited ResultadoConsulta. The attribute fixes that element name, independent of the
        ''' record's class name.
        ''' </summary>
        Private registroRespuestaConsultaLROperacionesSegurosField() As RegistroRespuestaConsultaOperacionesSegurosType

        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLROperacionesSeguros")>
        Public Property RegistroRespuestaConsultaLROperacionesSeguros() As RegistroRespuestaConsultaOperacionesSegurosType()
            Get
                Return Me.registroRespuestaConsultaLROperacionesSegurosField
            End Get
            Set(value As RegistroRespuestaConsultaOperacionesSegurosType())
                Me.registroRespuestaConsultaLROperacionesSegurosField = value
            End Set
        End Property
    End Class


    <System.SerializableAttribute(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RespuestaConsultaLRAgenciasViajesType
        Inherits RespuestaConsultaLRFacturasType

        ''' <summary>
        ''' Written as repeated RegistroRespuestaConsultaLRAgenciasViajes elements after the
        ''' inherited fields. Nothing is written when the array is Nothing or empty.
        ''' </summary>
        Private registroRespuestaConsultaLRAgenciasViajesField() As RegistroRespuestaConsultaAgenciasViajesType

        <System.Xml.Serialization.XmlElementAttribute("RegistroRespuestaConsultaLRAgenciasViajes")>
        Public Property RegistroRespuestaConsultaLRAgenciasViajes() As RegistroRespuestaConsultaAgenciasViajesType()
            Get
                Return Me.registroRespuestaConsultaLRAgenciasViajesField
            End Get
            Set(value As RegistroRespuestaConsultaAgenciasViajesType())
                Me.registroRespuestaConsultaLRAgenciasViajesField = value
            End Set
        End Property
    End Class

End Namespace
