' Removal record for an issued invoice: a RegistroAlvirio subtype holding the invoice key as
' IDFacturaExpedidaBCType plus an external reference. LRFiltroEmitidasType uses the same key type
' for its ClavePaginacion, so an instance held there can be assigned here directly.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")>
Partial Public Class LRBajaExpedidasType


    Inherits RegistroAlvirio

    Private iDFacturaField As IDFacturaExpedidaBCType

    ''' <summary>
    ''' Optional free-text reference, serialized after IDFactura.
    ''' </summary>
    Private refExternaField As String

    '''<remarks/>
    Public Property IDFactura() As IDFacturaExpedidaBCType
        Get
            Return Me.iDFacturaField
        End Get
        Set(value As IDFacturaExpedidaBCType)
            Me.iDFacturaField = value
        End Set
    End Property

    '''<remarks/>
    Public Property RefExterna() As String
        Get
            Return Me.refExternaField
        End Get
        Set(value As String)
            Me.refExternaField = value
        End Set
    End Property
End Class
End Namespace
