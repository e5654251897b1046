' Defines two serializable types in the SuministroInformacion schema namespace.
' ClavePaginacionBienType groups an emitter, an invoice series number, an issue date and an
' IdentificacionBien string. The emitter type, ClavePaginacionBienTypeIDEmisorFactura, is marked
' AnonymousType, so it maps to a schema type defined inline with no XML type name of its own. The
' emitter holds a name and one identifier whose element name follows the runtime type stored in
' Item. Every value is a String or an object, passed to the XML without conversion.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports CyriNexClass.alvirioBizkaiaServiceFactEmitidas

Namespace alvirioBizkaiaServiceFactEmitidas
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
    Partial Public Class ClavePaginacionBienType

        ''' <summary>
        ''' Nesting the emitter in its own object means it is written as an IDEmisorFactura element
        ''' with its own children, or not at all when Nothing.
        ''' </summary>
        Private iDEmisorFacturaField As ClavePaginacionBienTypeIDEmisorFactura

        Private numSerieFacturaEmisorField As String

        ''' <summary>
        ''' The date is held as a String and written verbatim, so the caller supplies the required
        ''' format.
        ''' </summary>
        Private fechaExpedicionFacturaEmisorField As String

        ''' <summary>
        ''' Has the same name and String type as LRFiltroBienInversionType.IdentificacionBien, so
        ''' one can be copied into the other directly.
        ''' </summary>
        Private identificacionBienField As String

        Public Property IDEmisorFactura() As ClavePaginacionBienTypeIDEmisorFactura
            Get
                Return Me.iDEmisorFacturaField
            End Get
            Set(ByVal value As ClavePaginacionBienTypeIDEmisorFactura)
                Me.iDEmisorFacturaField = value
            End Set
        End Property

        Public Property NumSerieFacturaEmisor() As String
            Get
                Return Me.numSerieFacturaEmisorField
            End Get
            Set(ByVal value As String)
                Me.numSerieFacturaEmisorField = value
            End Set
        End Property

        Public Property FechaExpedicionFacturaEmisor() As String
            Get
                Return Me.fechaExpedicionFacturaEmisorField
            End Get
            Set(ByVal value As String)
                Me.fechaExpedicionFacturaEmisorField = value
            End Set
        End Property

        Public Property IdentificacionBien() As String
            Get
                Return Me.identificacionBienField
            End Get
            Set(ByVal value As String)
                Me.identificacionBienField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroInformacion.xsd")> _
    Partial Public Class ClavePaginacionBienTypeIDEmisorFactura

        ''' <summary>
        ''' A free-text name written alongside the identifier held in Item. When it is Nothing, its
        ''' element is omitted.
        ''' </summary>
        Private nombreRazonField As String

        ''' <summary>
        ''' Typed Object because it can hold either of two element kinds. The attributes on Item
        ''' decide which kind is written.
        ''' </summary>
        Private itemField As Object

        Public Property NombreRazon() As String
            Get
                Return Me.nombreRazonField
            End Get
            Set(ByVal value As String)
                Me.nombreRazonField = value
            End Set
        End Property

        ''' <summary>
        ''' The two XmlElement attributes make Item a choice. An IDOtroType value is written as
        ''' IDOtro and a String as NIF; for example, Item = "X" produces a NIF element containing X.
        ''' Any other runtime type makes serialization fail. On reading, the element name found
        ''' decides which type Item ends up holding.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("IDOtro", GetType(IDOtroType)), _
         System.Xml.Serialization.XmlElementAttribute("NIF", GetType(String))> _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set(ByVal value As Object)
                Me.itemField = value
            End Set
        End Property
    End Class
End Namespace
