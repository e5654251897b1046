' Issued-invoice record: a RegistroAlvirio subtype pairing an IDFacturaExpedidaType key with a
' FacturaExpedidaType body, both written after the inherited members.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")>
Partial Public Class LRfacturasEmitidasType

    Inherits RegistroAlvirio

    ''' <summary>
    ''' IDFacturaExpedidaType is a different class from the IDFacturaExpedidaBCType used by
    ''' LRBajaExpedidasType and the issued-invoice filter key, so an instance of one cannot be
    ''' assigned to the other.
    ''' </summary>
    Private iDFacturaField As IDFacturaExpedidaType

    ''' <summary>
    ''' Invoice body, written after the key.
    ''' </summary>
    Private facturaExpedidaField As FacturaExpedidaType

    '''<remarks/>
    Public Property IDFactura() As IDFacturaExpedidaType
        Get
            Return Me.iDFacturaField
        End Get
        Set(value As IDFacturaExpedidaType)
            Me.iDFacturaField = value
        End Set
    End Property

    '''<remarks/>
    Public Property FacturaExpedida() As FacturaExpedidaType
        Get
            Return Me.facturaExpedidaField
        End Get
        Set(value As FacturaExpedidaType)
            Me.facturaExpedidaField = value
        End Set
    End Property
End Class
End Namespace
