' Carries the header that query requests send: a version value and the Titular party object, both
' serialized by XmlSerializer into the SuministroInformacion.xsd namespace. The accessors store
' whatever they are given, without checks.
Namespace alvirioBizkaiaServiceFactRecibidas
    ''' <summary>
    ''' Header for every query. XmlSerializer writes IDVersionAlvirio before Titular, in declaration
    ''' order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>  _
    Public Class CabeceraConsultaAlvirio

        Private iDVersionAlvirioField As VersionAlvirioType

        ''' <summary>
        ''' Left as Nothing, the Titular element is omitted, and the header is still written with
        ''' IDVersionAlvirio alone.
        ''' </summary>
        Private titularField As PersonaFisicaJuridicaUnicaESType

        '''<remarks/>
        Public Property IDVersionAlvirio() As VersionAlvirioType
            Get
                Return Me.iDVersionAlvirioField
            End Get
            Set(ByVal value As VersionAlvirioType)
                Me.iDVersionAlvirioField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Titular() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.titularField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.titularField = value
            End Set
        End Property
    End Class

End Namespace
