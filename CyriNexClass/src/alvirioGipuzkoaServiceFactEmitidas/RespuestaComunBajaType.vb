' Common part of the responses to cancellation submissions, holding the CSV string, presentation
' data, the cancellation header and the send status as plain XmlSerializer properties. The eight
' XmlInclude attributes register the derived response types. A value declared as this class can
' therefore be written or read as any of them, with xsi:type naming the actual class. A new
' subclass left out of this list cannot be serialized through a member declared as this base type.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServiceFactEmitidas
    <Serializable>
    <XmlInclude(GetType(RespuestaLRBajaOperacionesSegurosType))>
    <XmlInclude(GetType(RespuestaLRBajaAgenciasViajesType))>
    <XmlInclude(GetType(RespuestaLRBajaIMetalicoType))>
    <XmlInclude(GetType(RespuestaLRBajaOComunitariasType))>
    <XmlInclude(GetType(RespuestaLRBajaBienesInversionType))>
    <XmlInclude(GetType(RespuestaLRBajaFRecibidasType))>
    <XmlInclude(GetType(RespuestaLRBajaFEmitidasType))>
    <XmlInclude(GetType(RespuestaLRBajaFRecibidasPagosType))>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/RespuestaSuministro.xsd")>
    Public Class RespuestaComunBajaType
        ''' <summary>
        ''' Kept as text exactly as received; nothing in these classes parses it.
        ''' </summary>
        Private cSVField As String

        Private datosPresentacionField As DatosPresentacionType

        Private cabeceraField As CabeceraAlvirioBaja

        ''' <summary>
        ''' Status of the whole send, distinct from the EstadoRegistro that each per-record type in
        ''' RespuestaSuministro.vb carries.
        ''' </summary>
        Private estadoEnvioField As EstadoEnvioType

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

        '<summary>
        'DatosPresentacion
        '</summary>
        Public Property DatosPresentacion As DatosPresentacionType
            Get
                Return Me.datosPresentacionField
            End Get
            Set
                Me.datosPresentacionField = value
            End Set
        End Property

        '<summary>
        'Cabecera
        '</summary>
        Public Property Cabecera As CabeceraAlvirioBaja
            Get
                Return Me.cabeceraField
            End Get
            Set
                Me.cabeceraField = value
            End Set
        End Property

        '<summary>
        'EstadoEnvio
        '</summary>
        Public Property EstadoEnvio As EstadoEnvioType
            Get
                Return Me.estadoEnvioField
            End Get
            Set
                Me.estadoEnvioField = value
            End Set
        End Property
    End Class
End Namespace
