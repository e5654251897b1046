' Anonymous paging key for LRFiltroCobrosMetalicoType, made up solely of a
' PersonaFisicaJuridicaType counterparty.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/ConsultaLR.xsd")>
Partial Public Class LRFiltroCobrosMetalicoTypeClavePaginacion

    ''' <summary>
    ''' A Nothing value still lets the enclosing ClavePaginacion element appear, but empty, as long
    ''' as the key object itself is set.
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
