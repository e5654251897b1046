Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServiceFactEmitidas
    ''' <summary>
    ''' One cancellation record for an issued invoice. The serializer writes members inherited from
    ''' RegistroAlvirio before IDFactura and RefExterna.
    ''' </summary>
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroLR.xsd")>
    Public Class LRBajaExpedidasType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Uses the BC invoice-id type; the matching response type uses a different id type.
        ''' </summary>
        Private iDFacturaField As IDFacturaExpedidaBCType

        Private refExternaField As String

        '<summary>
        'IDFactura
        '</summary>
        Public Property IDFactura As IDFacturaExpedidaBCType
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
    End Class
End Namespace
