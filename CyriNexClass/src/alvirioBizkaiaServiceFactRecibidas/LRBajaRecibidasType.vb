' Removal record for a received invoice. It holds the invoice key as IDFacturaRecibidaNombreBCType
' plus an external reference, both written after the inherited RegistroAlvirio members.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")>
Partial Public Class LRBajaRecibidasType

    Inherits RegistroAlvirio

    ''' <summary>
    ''' This is the same type as LRFiltroRecibidasType.ClavePaginacion, so a key object set on that
    ''' filter maps onto this field without conversion.
    ''' </summary>
    Private iDFacturaField As IDFacturaRecibidaNombreBCType

    Private refExternaField As String

    '''<remarks/>
    Public Property IDFactura() As IDFacturaRecibidaNombreBCType
        Get
            Return Me.iDFacturaField
        End Get
        Set(value As IDFacturaRecibidaNombreBCType)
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
