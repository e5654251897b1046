' Removal record for a capital-good entry, built on top of the inherited RegistroAlvirio members.
' It names the invoice through IDFacturaComunitariaType, identifies the good by a text identifier
' and carries an external reference. It shares LRBienesInversionType's IDFactura type but replaces
' the full BienDeInversionType block with the single IdentificacionBien string.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")>
Partial Public Class LRBajaBienesInversionType

    Inherits RegistroAlvirio

    Private iDFacturaField As IDFacturaComunitariaType

    Private identificacionBienField As String

    ''' <summary>
    ''' Caller-supplied reference string that is passed through untouched. When it is Nothing, the
    ''' element is omitted.
    ''' </summary>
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
    Public Property IdentificacionBien() As String
        Get
            Return Me.identificacionBienField
        End Get
        Set(value As String)
            Me.identificacionBienField = value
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
