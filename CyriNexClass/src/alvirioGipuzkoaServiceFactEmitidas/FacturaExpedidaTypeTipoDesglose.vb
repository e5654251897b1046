' Holds the invoice breakdown as an XML choice between two elements, selected by the runtime type
' of Item.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace alvirioGipuzkoaServiceFactEmitidas
    <Serializable>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.7.3056.0")>
    <DebuggerStepThrough>
    <DesignerCategory("code")>
    <XmlType(AnonymousType:=True, Namespace:="https://egoitza.gipuzkoa.eus/ogasuna/alvirio/ficheros/SuministroInformacion.xsd")>
    Public Class FacturaExpedidaTypeTipoDesglose
        Private itemField As Object

        '<summary>
        'Item
        '</summary>
        <XmlElement("DesgloseFactura", GetType(TipoSinDesgloseType))>
        <XmlElement("DesgloseTipoOperacion", GetType(TipoConDesgloseType))>
        Public Property Item As Object
            Get
                ' A TipoSinDesgloseType goes out as DesgloseFactura and a TipoConDesgloseType as
                ' DesgloseTipoOperacion. Reading maps the element name back to that type, and any
                ' other object type makes serialization fail.
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
    End Class
End Namespace
