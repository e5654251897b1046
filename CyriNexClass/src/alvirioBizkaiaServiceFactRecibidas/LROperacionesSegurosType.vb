' Record type in the SuministroLR namespace that extends RegistroAlvirio with a counterparty, an
' operation key, a total amount and a successor entity, written in that order after the inherited
' members. It differs from LRCobrosMetalicoType only by the added ClaveOperacion.
' LRBajaRegistroLROperacionesSegurosType keeps just the counterparty and operation key for
' removal.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")>
Partial Public Class LROperacionesSegurosType


    Inherits RegistroAlvirio

    Private contraparteField As PersonaFisicaJuridicaType

    ''' <summary>
    ''' Operation key, placed between the counterparty and the amount in the output.
    ''' </summary>
    Private claveOperacionField As ClaveOperacionType

    ''' <summary>
    ''' Text amount written verbatim. Separators and precision are left to the caller.
    ''' </summary>
    Private importeTotalField As String

    ''' <summary>
    ''' Optional successor entity. Nothing means the element is omitted.
    ''' </summary>
    Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

    '''<remarks/>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set(value As PersonaFisicaJuridicaType)
            Me.contraparteField = value
        End Set
    End Property

    '''<remarks/>
    Public Property ClaveOperacion() As ClaveOperacionType
        Get
            Return Me.claveOperacionField
        End Get
        Set(value As ClaveOperacionType)
            Me.claveOperacionField = value
        End Set
    End Property

    '''<remarks/>
    Public Property ImporteTotal() As String
        Get
            Return Me.importeTotalField
        End Get
        Set(value As String)
            Me.importeTotalField = value
        End Set
    End Property

    '''<remarks/>
    Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
        Get
            Return Me.entidadSucedidaField
        End Get
        Set(value As PersonaFisicaJuridicaUnicaESType)
            Me.entidadSucedidaField = value
        End Set
    End Property

End Class
End Namespace
