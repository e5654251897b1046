' Pairs a counterparty with the details of an intra-community operation, forming the middle level
' between RegistroRespuestaConsultaDetOperIntracomunitariasType and OperacionIntracomunitariaType.
' Both members are plain references, written in declaration order and omitted when Nothing.
Imports System.Xml
Imports System.Xml.Serialization

Namespace alvirioArabaServiceCobroEmitidas
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/RespuestaConsultaLR.xsd")>
    Public Class RespuestaDetOperIntracomunitariaType

        ''' <summary>
        ''' Typed PersonaFisicaJuridicaType like FacturaRespuestaRecibidaType.Contraparte, while the
        ''' EntidadSucedida members elsewhere use PersonaFisicaJuridicaUnicaESType.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' The element is named after the property, DetOperIntracomunitarias, not after its type,
        ''' since no XmlElement attribute overrides it.
        ''' </summary>
        Private detOperIntracomunitariasField As OperacionIntracomunitariaType

        '''<remarks/>
        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DetOperIntracomunitarias() As OperacionIntracomunitariaType
            Get
                Return Me.detOperIntracomunitariasField
            End Get
            Set(ByVal value As OperacionIntracomunitariaType)
                Me.detOperIntracomunitariasField = value
            End Set
        End Property
    End Class
End Namespace
