' Holds the pagination key for paged capital-good queries: LRFiltroBienInversionType uses it as
' its ClavePaginacion value. XmlSerializer writes four child elements in declaration order under
' the namespace set on the type: the issuer block, series number, issue date and good identifier.
' Each property only stores and returns its backing field, so nothing here validates, trims or
' formats a value.
Imports CyriNexClass.alvirioBizkaiaServiceFactRecibidas
Namespace alvirioBizkaiaServiceFactRecibidas
'''<remarks/>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")>
Partial Public Class ClavePaginacionBienType

    ''' <summary>
    ''' Nested issuer block whose identifier is a NIF/IDOtro choice. When it is Nothing, the
    ''' IDEmisorFactura element is left out of the XML.
    ''' </summary>
    Private iDEmisorFacturaField As ClavePaginacionBienTypeIDEmisorFactura

    Private numSerieFacturaEmisorField As String

    ''' <summary>
    ''' The date is kept as text and written verbatim. The caller must supply it already in the form
    ''' the schema expects, because nothing here parses or checks it.
    ''' </summary>
    Private fechaExpedicionFacturaEmisorField As String

    Private identificacionBienField As String

    '''<remarks/>
    Public Property IDEmisorFactura() As ClavePaginacionBienTypeIDEmisorFactura
        Get
            Return Me.iDEmisorFacturaField
        End Get
        Set(value As ClavePaginacionBienTypeIDEmisorFactura)
            Me.iDEmisorFacturaField = value
        End Set
    End Property

    '''<remarks/>
    Public Property NumSerieFacturaEmisor() As String
        Get
            Return Me.numSerieFacturaEmisorField
        End Get
        Set(value As String)
            Me.numSerieFacturaEmisorField = value
        End Set
    End Property

    '''<remarks/>
    Public Property FechaExpedicionFacturaEmisor() As String
        Get
            Return Me.fechaExpedicionFacturaEmisorField
        End Get
        Set(value As String)
            Me.fechaExpedicionFacturaEmisorField = value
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
End Class
End Namespace
