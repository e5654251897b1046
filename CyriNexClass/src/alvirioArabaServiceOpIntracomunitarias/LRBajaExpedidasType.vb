' Describes an XML record extending RegistroAlvirio with an IDFactura identifier and an optional
' RefExterna text. XmlSerializer writes the inherited elements first, then these two.
Imports System.Xml.Serialization

Namespace alvirioArabaServiceOpIntracomunitarias
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Public Class LRBajaExpedidasType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Typed IDFacturaExpedidaBCType, not the IDFacturaExpedidaType used by LRfacturasEmitidasType.
    ''' </summary>
    Private iDFacturaField As IDFacturaExpedidaBCType
    
    ''' <summary>
    ''' Nothing leaves RefExterna out of the XML.
    ''' </summary>
    Private refExternaField As String
    
    '''<remarks/>
    Public Property IDFactura() As IDFacturaExpedidaBCType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RefExterna() As String
        Get
            Return Me.refExternaField
        End Get
        Set
            Me.refExternaField = value
        End Set
    End Property
End Class
End Namespace
