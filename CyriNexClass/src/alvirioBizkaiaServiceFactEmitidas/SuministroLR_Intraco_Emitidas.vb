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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")> _
    Partial Public Class LRBajaBienesInversionType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Deletion of a capital-goods record is identified by invoice plus IdentificacionBien.
        ''' Each deletion names one asset, so an invoice with several assets needs one record per
        ''' asset.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' The asset key is sent exactly as set, with no trimming or case change, so any difference
        ''' from the text used when the asset was registered reaches the service as it is.
        ''' </summary>
        Private identificacionBienField As String

        ''' <summary>
        ''' Starts as Nothing, so the element stays absent until a value is assigned.
        ''' </summary>
        Private refExternaField As String

        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        ''' <summary>
        ''' Left as Nothing, IdentificacionBien is not written and the deletion carries only
        ''' IDFactura and RefExterna, with nothing to single out one asset.
        ''' </summary>
        Public Property IdentificacionBien() As String
            Get
                Return Me.identificacionBienField
            End Get
            Set(ByVal value As String)
                Me.identificacionBienField = value
            End Set
        End Property

        ''' <summary>
        ''' When Nothing, the RefExterna element is not written.
        ''' </summary>
        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bizkaia.eus/ogasuna/alvirio/documentos/SuministroLR.xsd")> _
    Partial Public Class LRBienesInversionType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Same IDFacturaComunitariaType as LRBajaBienesInversionType.IDFactura, so the identifier
        ''' used to register an asset can be reused to delete it.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' Holds a single BienDeInversionType, not an array. Each record describes one asset of the
        ''' invoice given in IDFactura.
        ''' </summary>
        Private bienesInversionField As BienDeInversionType

        ''' <summary>
        ''' The value is stored without checks; records for different assets of one invoice each
        ''' hold their own IDFactura value.
        ''' </summary>
        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        ''' <summary>
        ''' Example: an invoice listing three assets is sent as three LRBienesInversionType records,
        ''' each with the same IDFactura and its own BienDeInversionType.
        ''' </summary>
        Public Property BienesInversion() As BienDeInversionType
            Get
                Return Me.bienesInversionField
            End Get
            Set(ByVal value As BienDeInversionType)
                Me.bienesInversionField = value
            End Set
        End Property
    End Class
End Namespace
