' Anonymous issuer type of IDFacturaRecibidaType whose only content is one identifier, serialized
' under one of two element names chosen by the value's type.
Imports System.Xml
Imports System.Xml.Serialization

Namespace alvirioArabaServiceCobroEmitidas
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>
    Public Class IDFacturaRecibidaTypeIDEmisorFactura

        ''' <summary>
        ''' A String serializes as NIF and an IDOtroType as IDOtro; after reading, test the runtime
        ''' type of Item to learn which element was received.
        ''' </summary>
        Private itemField As Object

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)),
         System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))>
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set(ByVal value As Object)
                Me.itemField = value
            End Set
        End Property
    End Class
End Namespace
