' Defines the per-record result types that report on submitted records, one class per record
' family, plus the anonymous PeriodoLiquidacion classes nested in four of them. Each record class
' combines the record's identifying data with EstadoRegistro, CodigoErrorRegistro and
' DescripcionErrorRegistro. All except RespuestaRecibidaPagoType also carry CSV. The classes hold
' no logic and share no state; XmlSerializer fills or writes their properties in declaration
' order. The four PeriodoLiquidacion classes have the same two members but are distinct types, so
' moving a period from one result type to another means copying Ejercicio and Periodo one by one.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServiceFactEmitidas
    ''' <summary>
    ''' Result for one record of the OperacionesSeguros family, identified by settlement period,
    ''' counterparty and ClaveOperacion. Of the eight record classes here, it is the only one with
    ''' ClaveOperacion, so code that handles them together cannot rely on that member.
    ''' </summary>
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Public Class RespuestaOperacionesSegurosBajaType
        ''' <summary>
        ''' The period lives in an anonymous nested type, so no xsi:type name is ever written for
        ''' it.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaOperacionesSegurosBajaTypePeriodoLiquidacion

        ''' <summary>
        ''' The same PersonaFisicaJuridicaType is used by FacturaExpedidaType.Contraparte, so
        ''' counterparty data from request and response can be compared without conversion.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        Private claveOperacionField As ClaveOperacionType

        ''' <summary>
        ''' Outcome for this one record, separate from the EstadoEnvio of the whole response held in
        ''' RespuestaComunBajaType.
        ''' </summary>
        Private estadoRegistroField As EstadoRegistroType

        ''' <summary>
        ''' The schema declares an integer but the value is held as String, so codes keep their
        ''' exact text whatever their length. Comparing against a number needs an explicit parse
        ''' such as Integer.TryParse.
        ''' </summary>
        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        ''' <summary>
        ''' Stored exactly as read; nothing here interprets it.
        ''' </summary>
        Private cSVField As String

        '<summary>
        'PeriodoLiquidacion
        '</summary>
        Public Property PeriodoLiquidacion As RespuestaOperacionesSegurosBajaTypePeriodoLiquidacion
            Get
                ' Nothing when the response had no PeriodoLiquidacion element, so check it before
                ' reading Ejercicio or Periodo.
                Return Me.periodoLiquidacionField
            End Get
            Set
                Me.periodoLiquidacionField = value
            End Set
        End Property

        '<summary>
        'Contraparte
        '</summary>
        Public Property Contraparte As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property

        '<summary>
        'ClaveOperacion
        '</summary>
        Public Property ClaveOperacion As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set
                Me.claveOperacionField = value
            End Set
        End Property

        '<summary>
        'EstadoRegistro
        '</summary>
        Public Property EstadoRegistro As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property

        '<summary>
        'CodigoErrorRegistro
        '</summary>
        <XmlElement(DataType:="integer")>
        Public Property CodigoErrorRegistro As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                ' The setter stores any text, digits or not; the integer DataType matters only
                ' when XmlSerializer writes or reads the value.
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        '<summary>
        'DescripcionErrorRegistro
        '</summary>
        Public Property DescripcionErrorRegistro As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        '<summary>
        'CSV
        '</summary>
        Public Property CSV As String
            Get
                Return Me.cSVField
            End Get
            Set
                Me.cSVField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Anonymous nested type, written only inside its parent's PeriodoLiquidacion element and never
    ''' under a type name of its own.
    ''' </summary>
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(AnonymousType:=True, Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Public Class RespuestaOperacionesSegurosBajaTypePeriodoLiquidacion
        ''' <summary>
        ''' Year kept as text, so leading zeros or spaces survive unchanged and no range is checked.
        ''' </summary>
        Private ejercicioField As String

        ''' <summary>
        ''' TipoPeriodoType is shared by all four PeriodoLiquidacion classes, so a Periodo value can
        ''' be assigned across them directly, unlike the period objects themselves.
        ''' </summary>
        Private periodoField As TipoPeriodoType

        '<summary>
        'Ejercicio
        '</summary>
        Public Property Ejercicio As String
            Get
                Return Me.ejercicioField
            End Get
            Set
                Me.ejercicioField = value
            End Set
        End Property

        '<summary>
        'Periodo
        '</summary>
        Public Property Periodo As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set
                Me.periodoField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Result for one AgenciasViajes record, with the same members as
    ''' RespuestaOperacionesSegurosBajaType except that ClaveOperacion is absent.
    ''' </summary>
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Public Class RespuestaAgenciasViajesBajaType
        ''' <summary>
        ''' Typed with its own anonymous period class, not the one from
        ''' RespuestaOperacionesSegurosBajaType, even though both hold Ejercicio and Periodo.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaAgenciasViajesBajaTypePeriodoLiquidacion

        Private contraparteField As PersonaFisicaJuridicaType

        Private estadoRegistroField As EstadoRegistroType

        ''' <summary>
        ''' Error code as text for the integer schema type; stays Nothing when the response has no
        ''' CodigoErrorRegistro element.
        ''' </summary>
        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        '<summary>
        'PeriodoLiquidacion
        '</summary>
        Public Property PeriodoLiquidacion As RespuestaAgenciasViajesBajaTypePeriodoLiquidacion
            Get
                ' Nothing when the element was absent, as with the other period properties.
                Return Me.periodoLiquidacionField
            End Get
            Set
                Me.periodoLiquidacionField = value
            End Set
        End Property

        '<summary>
        'Contraparte
        '</summary>
        Public Property Contraparte As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property

        '<summary>
        'EstadoRegistro
        '</summary>
        Public Property EstadoRegistro As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property

        '<summary>
        'CodigoErrorRegistro
        '</summary>
        <XmlElement(DataType:="integer")>
        Public Property CodigoErrorRegistro As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        '<summary>
        'DescripcionErrorRegistro
        '</summary>
        Public Property DescripcionErrorRegistro As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        '<summary>
        'CSV
        '</summary>
        Public Property CSV As String
            Get
                Return Me.cSVField
            End Get
            Set
                Me.cSVField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same two members as the other period classes; it is a separate type only because
    ''' AnonymousType ties it to this parent's element.
    ''' </summary>
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(AnonymousType:=True, Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Public Class RespuestaAgenciasViajesBajaTypePeriodoLiquidacion
        ''' <summary>
        ''' Year held as text with no range check, as in the other period classes.
        ''' </summary>
        Private ejercicioField As String

        Private periodoField As TipoPeriodoType

        '<summary>
        'Ejercicio
        '</summary>
        Public Property Ejercicio As String
            Get
                Return Me.ejercicioField
            End Get
            Set
                Me.ejercicioField = value
            End Set
        End Property

        '<summary>
        'Periodo
        '</summary>
        Public Property Periodo As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set
                Me.periodoField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Result for one Metalico record. Its members match RespuestaAgenciasViajesBajaType one for
    ''' one, but neither class inherits from the other, so a value of one cannot be assigned to the
    ''' other.
    ''' </summary>
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Public Class RespuestaMetalicoBajaType
        ''' <summary>
        ''' Typed with this class's own period type, so a period read from another result type has
        ''' to be copied member by member.
        ''' </summary>
        Private periodoLiquidacionField As RespuestaMetalicoBajaTypePeriodoLiquidacion

        Private contraparteField As PersonaFisicaJuridicaType

        Private estadoRegistroField As EstadoRegistroType

        ''' <summary>
        ''' Same rule as the other result types: integer schema value kept as text, parsed only by
        ''' callers that need a number.
        ''' </summary>
        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        '<summary>
        'PeriodoLiquidacion
        '</summary>
        Public Property PeriodoLiquidacion As RespuestaMetalicoBajaTypePeriodoLiquidacion
            Get
                Return Me.periodoLiquidacionField
            End Get
            Set
                Me.periodoLiquidacionField = value
            End Set
        End Property

        '<summary>
        'Contraparte
        '</summary>
        Public Property Contraparte As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set
                Me.contraparteField = value
            End Set
        End Property

        '<summary>
        'EstadoRegistro
        '</summary>
        Public Property EstadoRegistro As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property

        '<summary>
        'CodigoErrorRegistro
        '</summary>
        <XmlElement(DataType:="integer")>
        Public Property CodigoErrorRegistro As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        '<summary>
        'DescripcionErrorRegistro
        '</summary>
        Public Property DescripcionErrorRegistro As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        '<summary>
        'CSV
        '</summary>
        Public Property CSV As String
            Get
                Return Me.cSVField
            End Get
            Set
                Me.cSVField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Anonymous period class for RespuestaMetalicoBajaType, identical in shape to the other three.
    ''' </summary>
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(AnonymousType:=True, Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Public Class RespuestaMetalicoBajaTypePeriodoLiquidacion
        ''' <summary>
        ''' Text year, written back exactly as stored.
        ''' </summary>
        Private ejercicioField As String

        Private periodoField As TipoPeriodoType

        '<summary>
        'Ejercicio
        '</summary>
        Public Property Ejercicio As String
            Get
                Return Me.ejercicioField
            End Get
            Set
                Me.ejercicioField = value
            End Set
        End Property

        '<summary>
        'Periodo
        '</summary>
        Public Property Periodo As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set
                Me.periodoField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Result for one Comunitaria record, identified by IDFactura and RefExterna instead of a
    ''' period and counterparty.
    ''' </summary>
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Public Class RespuestaComunitariaBajaType
        ''' <summary>
        ''' Uses IDFacturaComunitariaType, the same identifier type as
        ''' RespuestaBienBajaType.IDFactura.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' RefExterna comes back as text; matching a result to the request record that carried it
        ''' is up to the caller, as nothing in these classes links them.
        ''' </summary>
        Private refExternaField As String

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        '<summary>
        'IDFactura
        '</summary>
        Public Property IDFactura As IDFacturaComunitariaType
            Get
                ' Nothing when the response omitted IDFactura, so check it before reading its
                ' members.
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property

        '<summary>
        'RefExterna
        '</summary>
        Public Property RefExterna As String
            Get
                Return Me.refExternaField
            End Get
            Set
                Me.refExternaField = value
            End Set
        End Property

        '<summary>
        'EstadoRegistro
        '</summary>
        Public Property EstadoRegistro As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property

        '<summary>
        'CodigoErrorRegistro
        '</summary>
        <XmlElement(DataType:="integer")>
        Public Property CodigoErrorRegistro As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        '<summary>
        'DescripcionErrorRegistro
        '</summary>
        Public Property DescripcionErrorRegistro As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        '<summary>
        'CSV
        '</summary>
        Public Property CSV As String
            Get
                Return Me.cSVField
            End Get
            Set
                Me.cSVField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Result for one Bien record, the only class here that combines a period, an invoice
    ''' identifier and an IdentificacionBien.
    ''' </summary>
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Public Class RespuestaBienBajaType
        Private periodoLiquidacionField As RespuestaBienBajaTypePeriodoLiquidacion

        ''' <summary>
        ''' Declared with IDFacturaComunitariaType, the same identifier type used by
        ''' RespuestaComunitariaBajaType.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' Identification of the item as plain text, written exactly as stored.
        ''' </summary>
        Private identificacionBienField As String

        Private refExternaField As String

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        '<summary>
        'PeriodoLiquidacion
        '</summary>
        Public Property PeriodoLiquidacion As RespuestaBienBajaTypePeriodoLiquidacion
            Get
                Return Me.periodoLiquidacionField
            End Get
            Set
                Me.periodoLiquidacionField = value
            End Set
        End Property

        '<summary>
        'IDFactura
        '</summary>
        Public Property IDFactura As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property

        '<summary>
        'IdentificacionBien
        '</summary>
        Public Property IdentificacionBien As String
            Get
                Return Me.identificacionBienField
            End Get
            Set
                Me.identificacionBienField = value
            End Set
        End Property

        '<summary>
        'RefExterna
        '</summary>
        Public Property RefExterna As String
            Get
                Return Me.refExternaField
            End Get
            Set
                Me.refExternaField = value
            End Set
        End Property

        '<summary>
        'EstadoRegistro
        '</summary>
        Public Property EstadoRegistro As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property

        '<summary>
        'CodigoErrorRegistro
        '</summary>
        <XmlElement(DataType:="integer")>
        Public Property CodigoErrorRegistro As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        '<summary>
        'DescripcionErrorRegistro
        '</summary>
        Public Property DescripcionErrorRegistro As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        '<summary>
        'CSV
        '</summary>
        Public Property CSV As String
            Get
                Return Me.cSVField
            End Get
            Set
                Me.cSVField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Anonymous period class for RespuestaBienBajaType; same two members as the other period
    ''' classes, but a distinct type.
    ''' </summary>
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(AnonymousType:=True, Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Public Class RespuestaBienBajaTypePeriodoLiquidacion
        ''' <summary>
        ''' Year as text; no parsing or validation happens here.
        ''' </summary>
        Private ejercicioField As String

        Private periodoField As TipoPeriodoType

        '<summary>
        'Ejercicio
        '</summary>
        Public Property Ejercicio As String
            Get
                Return Me.ejercicioField
            End Get
            Set
                Me.ejercicioField = value
            End Set
        End Property

        '<summary>
        'Periodo
        '</summary>
        Public Property Periodo As TipoPeriodoType
            Get
                Return Me.periodoField
            End Get
            Set
                Me.periodoField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Result for one Recibida record, identified by IDFactura and RefExterna with no period or
    ''' counterparty.
    ''' </summary>
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Public Class RespuestaRecibidaBajaType
        ''' <summary>
        ''' IDFacturaRecibidaNombreBCType is also the identifier type of RespuestaRecibidaPagoType,
        ''' so both kinds of result can be keyed on one identifier type.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaNombreBCType

        Private refExternaField As String

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        '<summary>
        'IDFactura
        '</summary>
        Public Property IDFactura As IDFacturaRecibidaNombreBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property

        '<summary>
        'RefExterna
        '</summary>
        Public Property RefExterna As String
            Get
                Return Me.refExternaField
            End Get
            Set
                Me.refExternaField = value
            End Set
        End Property

        '<summary>
        'EstadoRegistro
        '</summary>
        Public Property EstadoRegistro As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property

        '<summary>
        'CodigoErrorRegistro
        '</summary>
        <XmlElement(DataType:="integer")>
        Public Property CodigoErrorRegistro As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        '<summary>
        'DescripcionErrorRegistro
        '</summary>
        Public Property DescripcionErrorRegistro As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        '<summary>
        'CSV
        '</summary>
        Public Property CSV As String
            Get
                Return Me.cSVField
            End Get
            Set
                Me.cSVField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Result for one Expedida record, with the same member layout as RespuestaRecibidaBajaType but
    ''' its own identifier type.
    ''' </summary>
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Public Class RespuestaExpedidaBajaType
        ''' <summary>
        ''' Declared as IDFacturaExpedidaType, a different type from the IDFacturaExpedidaBCType
        ''' that LRBajaExpedidasType sends. Relating a result to its request record therefore means
        ''' comparing members rather than reusing the request's object.
        ''' </summary>
        Private iDFacturaField As IDFacturaExpedidaType

        Private refExternaField As String

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        Private descripcionErrorRegistroField As String

        Private cSVField As String

        '<summary>
        'IDFactura
        '</summary>
        Public Property IDFactura As IDFacturaExpedidaType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property

        '<summary>
        'RefExterna
        '</summary>
        Public Property RefExterna As String
            Get
                Return Me.refExternaField
            End Get
            Set
                Me.refExternaField = value
            End Set
        End Property

        '<summary>
        'EstadoRegistro
        '</summary>
        Public Property EstadoRegistro As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property

        '<summary>
        'CodigoErrorRegistro
        '</summary>
        <XmlElement(DataType:="integer")>
        Public Property CodigoErrorRegistro As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        '<summary>
        'DescripcionErrorRegistro
        '</summary>
        Public Property DescripcionErrorRegistro As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
            End Set
        End Property

        '<summary>
        'CSV
        '</summary>
        Public Property CSV As String
            Get
                Return Me.cSVField
            End Get
            Set
                Me.cSVField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Result for one RecibidaPago record. It has neither CSV nor RefExterna, so
    ''' DescripcionErrorRegistro is the last element written.
    ''' </summary>
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Public Class RespuestaRecibidaPagoType
        ''' <summary>
        ''' Same identifier type as RespuestaRecibidaBajaType.IDFactura.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaNombreBCType

        Private estadoRegistroField As EstadoRegistroType

        Private codigoErrorRegistroField As String

        ''' <summary>
        ''' Last field of the class; code that reads CSV from the other result types must not expect
        ''' one here.
        ''' </summary>
        Private descripcionErrorRegistroField As String

        '<summary>
        'IDFactura
        '</summary>
        Public Property IDFactura As IDFacturaRecibidaNombreBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set
                Me.iDFacturaField = value
            End Set
        End Property

        '<summary>
        'EstadoRegistro
        '</summary>
        Public Property EstadoRegistro As EstadoRegistroType
            Get
                Return Me.estadoRegistroField
            End Get
            Set
                Me.estadoRegistroField = value
            End Set
        End Property

        '<summary>
        'CodigoErrorRegistro
        '</summary>
        <XmlElement(DataType:="integer")>
        Public Property CodigoErrorRegistro As String
            Get
                Return Me.codigoErrorRegistroField
            End Get
            Set
                Me.codigoErrorRegistroField = value
            End Set
        End Property

        '<summary>
        'DescripcionErrorRegistro
        '</summary>
        Public Property DescripcionErrorRegistro As String
            Get
                Return Me.descripcionErrorRegistroField
            End Get
            Set
                Me.descripcionErrorRegistroField = value
            End Set
        End Property
    End Class
End Namespace
