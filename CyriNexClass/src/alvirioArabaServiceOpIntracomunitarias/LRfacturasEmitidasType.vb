' Describes an XML record extending RegistroAlvirio with an IDFactura and a FacturaExpedidaType
' body. Serializing it descends into that body, where Specified flags and the breakdown choice
' decide which elements appear.
Imports System.Xml.Serialization

Namespace alvirioArabaServiceOpIntracomunitarias
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Public Class LRfacturasEmitidasType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Uses IDFacturaExpedidaType, not the BC variant in LRBajaExpedidasType.
    ''' </summary>
    Private iDFacturaField As IDFacturaExpedidaType
    
    ''' <summary>
    ''' Nothing omits the FacturaExpedida element.
    ''' </summary>
    Private facturaExpedidaField As FacturaExpedidaType
    
    '''<remarks/>
    Public Property IDFactura() As IDFacturaExpedidaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FacturaExpedida() As FacturaExpedidaType
        Get
            Return Me.facturaExpedidaField
        End Get
        Set
            Me.facturaExpedidaField = value
        End Set
    End Property
End Class
End Namespace
