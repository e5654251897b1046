' Intra-community operation record: a RegistroAlvirio subtype that holds an
' IDFacturaComunitariaType invoice key, a counterparty and an OperacionIntracomunitariaType detail
' block. The three are written in declaration order after the inherited members.
' LRBajaOperacionIntracomunitariaType reuses the same key type for removal, and
' LRFiltroDetOperIntracomunitariasType uses it for its pagination key.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")>
Partial Public Class LROperacionIntracomunitariaType

    Inherits RegistroAlvirio

    ''' <summary>
    ''' Key shared with the removal record and the detail filter's pagination key.
    ''' </summary>
    Private iDFacturaField As IDFacturaComunitariaType

    ''' <summary>
    ''' Counterparty, omitted from the XML when Nothing.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType

    ''' <summary>
    ''' Operation detail block, serialized as a nested element.
    ''' </summary>
    Private operacionIntracomunitariaField As OperacionIntracomunitariaType

    '''<remarks/>
    Public Property IDFactura() As IDFacturaComunitariaType
        Get
            Return Me.iDFacturaField
        End Get
        Set(value As IDFacturaComunitariaType)
            Me.iDFacturaField = value
        End Set
    End Property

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
    Public Property OperacionIntracomunitaria() As OperacionIntracomunitariaType
        Get
            Return Me.operacionIntracomunitariaField
        End Get
        Set(value As OperacionIntracomunitariaType)
            Me.operacionIntracomunitariaField = value
        End Set
    End Property
End Class
End Namespace
