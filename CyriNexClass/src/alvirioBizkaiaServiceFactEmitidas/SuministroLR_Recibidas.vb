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
    Partial Public Class LRBajaRecibidasType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' The deletion uses IDFacturaRecibidaNombreBCType, the same type the received-invoice
        ''' query filter takes as ClavePaginacion.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaNombreBCType

        ''' <summary>
        ''' Starts as Nothing, so RefExterna is absent unless set; an empty string would still
        ''' produce an empty element.
        ''' </summary>
        Private refExternaField As String

        ''' <summary>
        ''' The deletion identifier is filled in as an IDFacturaRecibidaNombreBCType, not by passing
        ''' along the IDFacturaRecibidaType object held by the registration.
        ''' </summary>
        Public Property IDFactura() As IDFacturaRecibidaNombreBCType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaRecibidaNombreBCType)
                Me.iDFacturaField = value
            End Set
        End Property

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
    Partial Public Class LRFacturasRecibidasType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Registration identifies the invoice with IDFacturaRecibidaType, not the NombreBC type
        ''' used by LRBajaRecibidasType. The identifiers for registering and deleting the same
        ''' invoice are built from different types.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaType

        ''' <summary>
        ''' Carries the invoice detail; LRBajaRecibidasType has no counterpart to it, so a deletion
        ''' sends only the identifier and RefExterna.
        ''' </summary>
        Private facturaRecibidaField As FacturaRecibidaType

        ''' <summary>
        ''' The setter stores the value with no validation, so a record can be serialized without
        ''' the caller having set an identifier.
        ''' </summary>
        Public Property IDFactura() As IDFacturaRecibidaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaRecibidaType)
                Me.iDFacturaField = value
            End Set
        End Property

        ''' <summary>
        ''' The detail is stored as given; nothing here checks that it belongs to the invoice named
        ''' in IDFactura.
        ''' </summary>
        Public Property FacturaRecibida() As FacturaRecibidaType
            Get
                Return Me.facturaRecibidaField
            End Get
            Set(ByVal value As FacturaRecibidaType)
                Me.facturaRecibidaField = value
            End Set
        End Property
    End Class

End Namespace
