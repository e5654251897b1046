' Removal record for an intra-community operation entry. It identifies the entry through the same
' IDFacturaComunitariaType that LROperacionIntracomunitariaType uses and adds an external
' reference. Both fields are written after the inherited RegistroAlvirio members.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")>
Partial Public Class LRBajaOperacionIntracomunitariaType


    Inherits RegistroAlvirio

    ''' <summary>
    ''' An instance taken from the add record's IDFactura, or from
    ''' LRFiltroDetOperIntracomunitariasType.ClavePaginacion, fits this property directly because
    ''' the types match.
    ''' </summary>
    Private iDFacturaField As IDFacturaComunitariaType

    Private refExternaField As String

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
