' Removal record matching LROperacionesSegurosType. It keeps that record's counterparty and
' operation key but drops the total amount and the successor entity. Both fields are written after
' the inherited RegistroAlvirio members, in declaration order.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")>
Partial Public Class LRBajaRegistroLROperacionesSegurosType

    Inherits RegistroAlvirio

    Private contraparteField As PersonaFisicaJuridicaType

    ''' <summary>
    ''' Together with the counterparty, this operation key is all this record contributes beyond its
    ''' base class.
    ''' </summary>
    Private claveOperacionField As ClaveOperacionType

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
End Class
End Namespace
