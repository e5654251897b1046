' Defines plain data classes that XmlSerializer turns into XML and back, for a cash-collection
' submission and for the records a register query returns. On the outgoing side,
' SuministroLRCobrosMetalico carries an array of LRCobrosMetalicoType records, each naming a
' counterparty, a total amount and an optional successor entity. On the reply side, every
' RegistroRespuestaConsulta class pairs a data block with a DatosPresentacion2Type, and several
' also carry an EstadoFactura2Type status. PersonaFisicaJuridicaType, IDOtroType and
' PersonaFisicaJuridicaUnicaESType are the shared ways of identifying a person or entity. Every
' property only gets or sets its backing field, so nothing here checks values; whatever the caller
' stores is written out as is.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServiceOpTributarias

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>
    Partial Public Class SuministroLRCobrosMetalico
        Inherits SuministroInformacion

        ''' <summary>
        ''' Base SuministroInformacion members are written before this array. The setter keeps the
        ''' caller's array reference, not a copy, so changing its elements after assignment still
        ''' changes what is serialized. Nothing written means no records appear.
        ''' </summary>
        Private registroLRCobrosMetalicoField() As LRCobrosMetalicoType

        ''' <summary>
        ''' Because XmlElementAttribute sits on an array property, each element becomes its own
        ''' RegistroLRCobrosMetalico element directly under the parent, with no wrapping list
        ''' element. Example: an array of three records yields three sibling
        ''' RegistroLRCobrosMetalico elements in array order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("RegistroLRCobrosMetalico")>
        Public Property RegistroLRCobrosMetalico() As LRCobrosMetalicoType()
            Get
                Return Me.registroLRCobrosMetalicoField
            End Get
            Set
                Me.registroLRCobrosMetalicoField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>
    Partial Public Class LRCobrosMetalicoType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' This is one cash collection record. Its properties are written in declaration order
        ''' after the RegistroAlvirio members, so reordering them changes the element order in the
        ''' output.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' The amount is a String, so the serializer writes the text exactly as given and never
        ''' formats a number. The caller must supply the decimal form the schema expects, and any
        ''' rounding happens before it is assigned here.
        ''' </summary>
        Private importeTotalField As String

        ''' <summary>
        ''' Optional successor entity; when left as Nothing the serializer writes no EntidadSucedida
        ''' element, so only set it when a successor really applies.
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

        ''' <summary>
        ''' Read back from XML, this holds the element text unchanged, so comparing amounts needs an
        ''' explicit numeric parse rather than a string comparison.
        ''' </summary>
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Partial Public Class PersonaFisicaJuridicaType

        ''' <summary>
        ''' Child elements of this type are written in the SuministroInformacion schema namespace
        ''' set on the class attribute, not in the namespace of the record that contains it. This
        ''' holds even when it is nested inside an LRCobrosMetalicoType.
        ''' </summary>
        Private nombreRazonField As String

        ''' <summary>
        ''' Optional representative identifier; Nothing leaves it out of the XML. It is written
        ''' between NombreRazon and the identity element, following declaration order.
        ''' </summary>
        Private nIFRepresentanteField As String

        ''' <summary>
        ''' Holds exactly one identity value: a String for a national identifier or an IDOtroType
        ''' for any other identifier. The Object type is what lets one field carry either choice.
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
        ''' The serializer picks the element name from the runtime type of Item. Example: Item =
        ''' "B12345678" writes a NIF element, and Item = New IDOtroType writes an IDOtro element.
        ''' Any other type makes serialization fail with an InvalidOperationException. On reading,
        ''' the element name decides which of the two types is created, so callers test with TypeOf
        ''' before casting.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)),
        System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))>
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Partial Public Class IDOtroType

        ''' <summary>
        ''' Country code of a foreign identifier. It is only written when CodigoPaisSpecified is
        ''' True.
        ''' </summary>
        Private codigoPaisField As CountryType2

        ''' <summary>
        ''' Companion flag for CodigoPais. XmlSerializer writes CodigoPais only when this is True,
        ''' so setting CodigoPais alone does not put it in the output. When reading, the serializer
        ''' sets the flag True whenever the element is present.
        ''' </summary>
        Private codigoPaisFieldSpecified As Boolean

        ''' <summary>
        ''' Kind of identifier carried in ID. It has no Specified companion here, so the serializer
        ''' handles it by its own type rules alone.
        ''' </summary>
        Private iDTypeField As PersonaFisicaJuridicaIDTypeType

        ''' <summary>
        ''' The identifier text, stored and written verbatim. Together with IDType and the optional
        ''' country code, it makes up the IDOtro element used when the party has no national
        ''' identifier.
        ''' </summary>
        Private idField As String

        Public Property CodigoPais() As CountryType2
            Get
                Return Me.codigoPaisField
            End Get
            Set
                Me.codigoPaisField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnoreAttribute keeps the flag itself out of the XML; the serializer reads it only by
        ''' its name pattern, property name plus Specified. Renaming either property breaks that
        ''' link, and the country code would then be written unconditionally.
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Partial Public Class RegistroRespuestaConsultaPagosType

        ''' <summary>
        ''' Payment data of one returned record. DatosPagoCobroType is also used by
        ''' RegistroRespuestaConsultaCobrosType, so payment and collection replies have the same
        ''' inner shape. They differ only in the element name, DatosPago versus DatosCobro.
        ''' </summary>
        Private datosPagoField As DatosPagoCobroType

        ''' <summary>
        ''' Filing details for the record. Every RegistroRespuestaConsulta class in this namespace
        ''' reuses DatosPresentacion2Type, so a change to it affects all of them.
        ''' </summary>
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Partial Public Class DatosPagoCobroType

        ''' <summary>
        ''' The date is kept as text, and the serializer does no date conversion in either
        ''' direction. Local culture therefore never changes what is sent or received, but the
        ''' caller must supply the schema's date layout.
        ''' </summary>
        Private fechaField As String

        ''' <summary>
        ''' Amount as text, with the same verbatim handling as ImporteTotal. No arithmetic or
        ''' currency handling happens in this class.
        ''' </summary>
        Private importeField As String

        ''' <summary>
        ''' Payment method. It is declared before Cuenta_O_Medio, so it is written before the
        ''' account or method detail.
        ''' </summary>
        Private medioField As MedioPagoType

        ''' <summary>
        ''' Free text naming the account or other means used for the payment, written as given. A
        ''' Nothing value drops the element.
        ''' </summary>
        Private cuenta_O_MedioField As String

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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Partial Public Class DatosPresentacion2Type

        ''' <summary>
        ''' Identifier of whoever filed the record, as returned in query replies. It is a plain
        ''' String, with no NIF or IDOtro choice as in PersonaFisicaJuridicaType.
        ''' </summary>
        Private nIFPresentadorField As String

        ''' <summary>
        ''' Filing timestamp kept as the exact text received, so converting it to a date is left to
        ''' the caller.
        ''' </summary>
        Private timestampPresentacionField As String

        ''' <summary>
        ''' Verification code text returned with the filing, held unchanged.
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Partial Public Class RegistroRespuestaConsultaInmueblesAdicionalesType

        ''' <summary>
        ''' Property data for an additional-property reply record. It reuses DatosInmuebleType, so
        ''' its inner elements are SituacionInmueble followed by ReferenciaCatastral.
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Partial Public Class DatosInmuebleType

        ''' <summary>
        ''' Location of the property. Its element is written before the cadastral reference because
        ''' of declaration order.
        ''' </summary>
        Private situacionInmuebleField As SituacionInmuebleType

        ''' <summary>
        ''' Cadastral reference stored as given; no length or format is enforced by this class.
        ''' </summary>
        Private referenciaCatastralField As String

        Public Property SituacionInmueble() As SituacionInmuebleType
            Get
                Return Me.situacionInmuebleField
            End Get
            Set
                Me.situacionInmuebleField = value
            End Set
        End Property

        Public Property ReferenciaCatastral() As String
            Get
                Return Me.referenciaCatastralField
            End Get
            Set
                Me.referenciaCatastralField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Partial Public Class RegistroRespuestaConsultaCobrosType

        ''' <summary>
        ''' Collection data of the record. It has the same DatosPagoCobroType shape as DatosPago in
        ''' the payments reply, but is written under the DatosCobro element name.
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute(TypeName:="RespuestaOperacionesSegurosType", [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Partial Public Class RespuestaOperacionesSegurosType1

        ''' <summary>
        ''' The TypeName on the class attribute sets the XML type name, so the numeric suffix in the
        ''' class name never appears in the XML. Renaming the class leaves the output unchanged,
        ''' while changing TypeName does not.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Operation key for the insurance record. It sits between Contraparte and ImporteTotal in
        ''' the written order.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType

        ''' <summary>
        ''' Total amount as verbatim text, handled the same way as the other ImporteTotal strings
        ''' here.
        ''' </summary>
        Private importeTotalField As String

        ''' <summary>
        ''' Optional successor. It is identified only by name and NIF through
        ''' PersonaFisicaJuridicaUnicaESType.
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Partial Public Class PersonaFisicaJuridicaUnicaESType

        ''' <summary>
        ''' Unlike PersonaFisicaJuridicaType, this type has a single NIF string and no IDOtro
        ''' choice. A successor entity can therefore only be identified by a national identifier.
        ''' </summary>
        Private nombreRazonField As String

        ''' <summary>
        ''' Written as the NIF element after NombreRazon. A Nothing value omits it, leaving only the
        ''' name.
        ''' </summary>
        Private nIFField As String

        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set
                Me.nombreRazonField = value
            End Set
        End Property

        Public Property NIF() As String
            Get
                Return Me.nIFField
            End Get
            Set
                Me.nIFField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Partial Public Class RegistroRespuestaConsultaOperacionesSegurosType

        ''' <summary>
        ''' Insurance operation data. It uses RespuestaOperacionesSegurosType1, whose XML type name
        ''' differs from its class name.
        ''' </summary>
        Private datosOperacionesSegurosField As RespuestaOperacionesSegurosType1

        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' Status of the stored record. The same EstadoFactura2Type also serves the travel agency,
        ''' cash collection, intra-community and capital goods replies.
        ''' </summary>
        Private estadoOperacionesSegurosField As EstadoFactura2Type

        Public Property DatosOperacionesSeguros() As RespuestaOperacionesSegurosType1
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Partial Public Class EstadoFactura2Type

        ''' <summary>
        ''' Time of the last change to the record, kept as the exact text returned.
        ''' </summary>
        Private timestampUltimaModificacionField As String

        ''' <summary>
        ''' Registration status of the record. It is read alongside the error code and description
        ''' that follow it.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroALVIRIOType1

        ''' <summary>
        ''' Error code for the record. It is kept as text, so a code of any length cannot overflow a
        ''' numeric type.
        ''' </summary>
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

        Public Property EstadoRegistro() As EstadoRegistroALVIRIOType1
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property

        ''' <summary>
        ''' DataType integer maps this String to the schema's integer type instead of plain text,
        ''' while the property stays a String in code. A Nothing value omits the element, which is
        ''' how a record without an error comes back.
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
        ''' Text describing the error. It goes with CodigoErrorRegistro and is Nothing when that
        ''' element was absent.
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Partial Public Class RegistroRespuestaConsultaAgenciasViajesType

        ''' <summary>
        ''' Travel agency data uses the cash collection reply type, so a change to
        ''' RespuestaCobrosMetalicoType changes both replies.
        ''' </summary>
        Private datosAgenciasViajesField As RespuestaCobrosMetalicoType

        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' Status block for the agency record, shaped by EstadoFactura2Type like the other status
        ''' elements.
        ''' </summary>
        Private estadoAgenciasViajesField As EstadoFactura2Type

        ''' <summary>
        ''' The element name DatosAgenciasViajes comes from this property name. It is the only thing
        ''' in the XML that tells this record apart from a cash collection record with the same
        ''' inner data.
        ''' </summary>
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Partial Public Class RespuestaCobrosMetalicoType

        ''' <summary>
        ''' This reply data is shared by the cash collection and travel agency records. The
        ''' contraparte, total amount and optional successor mirror LRCobrosMetalicoType without the
        ''' RegistroAlvirio base.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Total amount text, written verbatim after Contraparte. This class has no RegistroAlvirio
        ''' base, so nothing precedes Contraparte.
        ''' </summary>
        Private importeTotalField As String

        ''' <summary>
        ''' Optional successor entity; Nothing leaves it out of the reply shape.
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Partial Public Class RegistroRespuestaConsultaCobrosMetalicoType

        ''' <summary>
        ''' Cash collection data of a returned record. This is the reply-side counterpart of what
        ''' LRCobrosMetalicoType sends.
        ''' </summary>
        Private datosCobroMetalicoField As RespuestaCobrosMetalicoType

        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' Status of the cash collection record, read through the same EstadoFactura2Type fields as
        ''' the other replies.
        ''' </summary>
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Partial Public Class RespuestaDetOperIntracomunitariaType

        ''' <summary>
        ''' Counterparty of the intra-community operation. It uses the same NIF or IDOtro choice as
        ''' in the cash records.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' The singular property type carries details of one operation, though the element name is
        ''' plural.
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Partial Public Class OperacionIntracomunitariaType

        ''' <summary>
        ''' Kind of intra-community operation. It is declared first, so it is the first child
        ''' element written.
        ''' </summary>
        Private tipoOperacionField As OperacionIntracomunitariaTypeTipoOperacion

        Private claveDeclaradoField As OperacionIntracomunitariaTypeClaveDeclarado

        ''' <summary>
        ''' Member state involved. It has no Specified companion, unlike the regime field at the end
        ''' of this class.
        ''' </summary>
        Private estadoMiembroField As CountryMiembroType

        ''' <summary>
        ''' Period of the operation, kept as text and written verbatim.
        ''' </summary>
        Private plazoOperacionField As String

        Private descripcionBienesField As String

        Private direccionOperadorField As String

        ''' <summary>
        ''' Invoices or documentation reference, written verbatim. The strings in this class are all
        ''' optional in the sense that Nothing omits their element.
        ''' </summary>
        Private facturasODocumentacionField As String

        Private refExternaField As String

        ''' <summary>
        ''' Billing agreement registration number as text. The serializer adds no formatting or
        ''' padding.
        ''' </summary>
        Private numRegistroAcuerdoFacturacionField As String

        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        ''' <summary>
        ''' Regime value that is only written when RegPrevioGGEEoREDEMEoCompetenciaSpecified is
        ''' True.
        ''' </summary>
        Private regPrevioGGEEoREDEMEoCompetenciaField As RegPrevioGGEEoREDEMEoCompetenciaType

        ''' <summary>
        ''' Presence flag for the regime value. It follows the same Specified pattern as
        ''' CodigoPaisSpecified in IDOtroType.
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
        ''' XmlIgnoreAttribute keeps this flag out of the XML. The serializer reads it to decide
        ''' whether to write the regime element, and sets it True when that element is read. Leaving
        ''' it False drops the regime even if a value was assigned.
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Partial Public Class RegistroRespuestaConsultaDetOperIntracomunitariasType

        ''' <summary>
        ''' Identifies the invoice this intra-community reply refers to, by issuer, series number
        ''' and issue date.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        Private datosDetOperIntracomunitariasField As RespuestaDetOperIntracomunitariaType

        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' Status of the invoice record, with the same structure as the status in the other
        ''' replies.
        ''' </summary>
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Partial Public Class IDFacturaComunitariaType

        ''' <summary>
        ''' Issuer of the invoice. Its own type carries the NIF or IDOtro identity choice.
        ''' </summary>
        Private iDEmisorFacturaField As IDFacturaComunitariaTypeIDEmisorFactura

        ''' <summary>
        ''' Invoice series and number as issued, held as text.
        ''' </summary>
        Private numSerieFacturaEmisorField As String

        ''' <summary>
        ''' Issue date as text. No date parsing or formatting is applied.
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Partial Public Class IDFacturaComunitariaTypeIDEmisorFactura

        Private nombreRazonField As String

        ''' <summary>
        ''' Same identity choice as PersonaFisicaJuridicaType.Item, but without NIFRepresentante.
        ''' Only a name and one identifier describe the issuer.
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
        ''' Runtime type chooses the element. A String becomes NIF and an IDOtroType becomes IDOtro;
        ''' any other type fails at serialization time. The AnonymousType flag on this class means
        ''' it has no named XML type of its own.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)),
        System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))>
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaConsultaLR.xsd")>
    Partial Public Class RegistroRespuestaConsultaBienesType

        ''' <summary>
        ''' Invoice identification for a capital goods reply. It reuses IDFacturaComunitariaType
        ''' with the intra-community reply.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' Capital goods data. Its element is named DatosBienInversion even though the type is
        ''' BienDeInversionType.
        ''' </summary>
        Private datosBienInversionField As BienDeInversionType

        Private datosPresentacionField As DatosPresentacion2Type

        ''' <summary>
        ''' Status of the capital goods record, through the shared EstadoFactura2Type.
        ''' </summary>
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Partial Public Class BienDeInversionType

        ''' <summary>
        ''' Identifier of the capital good, as text. The fields of this class are written in
        ''' declaration order, starting here.
        ''' </summary>
        Private identificacionBienField As String

        ''' <summary>
        ''' Date the good started being used, kept as verbatim text.
        ''' </summary>
        Private fechaInicioUtilizacionField As String

        ''' <summary>
        ''' Final annual proration kept as text, so any percentage or decimal layout is whatever the
        ''' caller stored.
        ''' </summary>
        Private prorrataAnualDefinitivaField As String

        ''' <summary>
        ''' Annual deduction adjustment as text. No arithmetic happens in this class.
        ''' </summary>
        Private regularizacionAnualDeduccionField As String

        ''' <summary>
        ''' Identifies the delivery of the good, if any. A Nothing value omits the element.
        ''' </summary>
        Private identificacionEntregaField As String

        ''' <summary>
        ''' Adjustment of the deduction already made, held as text like the other amounts.
        ''' </summary>
        Private regularizacionDeduccionEfectuadaField As String

        Private refExternaField As String

        ''' <summary>
        ''' Billing agreement registration number, with the same verbatim handling as in
        ''' OperacionIntracomunitariaType.
        ''' </summary>
        Private numRegistroAcuerdoFacturacionField As String

        ''' <summary>
        ''' Optional successor entity, written last among the capital goods fields and omitted when
        ''' Nothing.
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

End Namespace
