' Removal counterpart of LRAgenciasViajesType: a RegistroAlvirio subtype whose only own data is
' the counterparty, written after the inherited members.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")>
Partial Public Class LRBajaAgenciasViajesType


    Inherits RegistroAlvirio

    ''' <summary>
    ''' Uses the same PersonaFisicaJuridicaType as the add record, so one instance can be assigned
    ''' to both.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType

    '''<remarks/>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set(value As PersonaFisicaJuridicaType)
            Me.contraparteField = value
        End Set
    End Property
End Class
End Namespace
