' Holds the issuer inside IDFacturaImputacionType as an anonymous XML type, with NombreRazon
' followed by NIF, both stored and returned unchanged. It has the same two members as
' PersonaFisicaJuridicaUnicaESType but is a separate class, so the two are not interchangeable.
Namespace alvirioBizkaiaServiceFactRecibidas

    '''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
Partial Public Class IDFacturaImputacionTypeIDEmisorFactura

        Private nombreRazonField As String

        ''' <summary>
        ''' The NIF gets no format or checksum check. Any string is accepted, and null omits the
        ''' element.
        ''' </summary>
        Private nIFField As String

        '''<remarks/>
        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set
                Me.nombreRazonField = value
            End Set
        End Property

        '''<remarks/>
        Public Property NIF() As String
            Get
                Return Me.nIFField
            End Get
            Set
                Me.nIFField = value
            End Set
        End Property
    End Class
End Namespace
