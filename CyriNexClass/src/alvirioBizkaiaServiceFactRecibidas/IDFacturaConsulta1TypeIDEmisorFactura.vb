' Issuer block for IDFacturaConsulta1Type, declared as an anonymous schema type that pairs a name
' with a single identifier element. Its shape matches ClavePaginacionBienTypeIDEmisorFactura, but
' the two are separate classes and cannot be assigned to each other.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>
Partial Public Class IDFacturaConsulta1TypeIDEmisorFactura

    Private nombreRazonField As String

    ''' <summary>
    ''' When the value is a String it is written as NIF, and when it is an IDOtroType it is written
    ''' as IDOtro. Any other runtime type makes serialization fail, and on reading the element name
    ''' chooses the type.
    ''' </summary>
    Private itemField As Object

    '''<remarks/>
    Public Property NombreRazon() As String
        Get
            Return Me.nombreRazonField
        End Get
        Set(value As String)
            Me.nombreRazonField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType))>
    <System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))>
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set(value As Object)
            Me.itemField = value
        End Set
    End Property

End Class
End Namespace
