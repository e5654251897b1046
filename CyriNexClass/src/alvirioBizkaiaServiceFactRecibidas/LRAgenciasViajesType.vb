' Record type in the SuministroLR namespace that extends RegistroAlvirio with a counterparty, a
' total amount and a successor entity. XmlSerializer writes the inherited RegistroAlvirio members
' first, then these three in declaration order. LRBajaAgenciasViajesType is the matching removal
' shape and keeps only the counterparty.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")>
Partial Public Class LRAgenciasViajesType


    Inherits RegistroAlvirio

    Private contraparteField As PersonaFisicaJuridicaType

    ''' <summary>
    ''' The amount is held as text, so the decimal separator and precision are whatever the caller
    ''' supplies. No numeric conversion or rounding happens here.
    ''' </summary>
    Private importeTotalField As String

    ''' <summary>
    ''' Optional successor entity. A Nothing value leaves the element out of the XML.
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
