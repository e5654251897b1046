' Capital-good record: a RegistroAlvirio subtype that pairs an IDFacturaComunitariaType invoice
' key with one BienDeInversionType detail block. Both are written after the inherited members.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")>
Partial Public Class LRBienesInversionType

    Inherits RegistroAlvirio

    Private iDFacturaField As IDFacturaComunitariaType

    ''' <summary>
    ''' Despite the plural name, this holds a single instance. The property maps to one
    ''' BienesInversion element, not a list.
    ''' </summary>
    Private bienesInversionField As BienDeInversionType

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
    Public Property BienesInversion() As BienDeInversionType
        Get
            Return Me.bienesInversionField
        End Get
        Set(value As BienDeInversionType)
            Me.bienesInversionField = value
        End Set
    End Property
End Class
End Namespace
