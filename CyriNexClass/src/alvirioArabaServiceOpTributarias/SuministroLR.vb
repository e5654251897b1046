Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace alvirioArabaServiceOpTributarias

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")> _
    Partial Public Class LRBajaOperacionIntracomunitariaType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Same IDFacturaComunitariaType as LROperacionIntracomunitariaType.IDFactura, so one
        ''' identifier object can be assigned to both record types.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' Optional: Nothing omits RefExterna from the XML.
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

        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")> _
    Partial Public Class LROperacionIntracomunitariaType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Serialized in declaration order (IDFactura, Contraparte, OperacionIntracomunitaria),
        ''' after any public members inherited from RegistroAlvirio. Reordering these properties
        ''' changes the element order of the output.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' PersonaFisicaJuridicaType is the same type used for Contraparte on FacturaRecibidaType
        ''' and FacturaExpedidaType, so a counterparty object can be shared between those records
        ''' and this one.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        Private operacionIntracomunitariaField As OperacionIntracomunitariaType

        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        Public Property OperacionIntracomunitaria() As OperacionIntracomunitariaType
            Get
                Return Me.operacionIntracomunitariaField
            End Get
            Set(ByVal value As OperacionIntracomunitariaType)
                Me.operacionIntracomunitariaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")> _
    Partial Public Class LRBajaRegistroLROperacionesSegurosType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Carries only Contraparte and ClaveOperacion, which match the first two properties of
        ''' LROperacionesSegurosType by name and type, so those values can be copied across
        ''' unchanged.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' ClaveOperacion has no Specified companion here or in LROperacionesSegurosType, so
        ''' neither class offers a flag to leave it out.
        ''' </summary>
        Private claveOperacionField As ClaveOperacionType

        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set(ByVal value As ClaveOperacionType)
                Me.claveOperacionField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")> _
    Partial Public Class LROperacionesSegurosType
        Inherits RegistroAlvirio

        Private contraparteField As PersonaFisicaJuridicaType

        Private claveOperacionField As ClaveOperacionType

        ''' <summary>
        ''' Amount as text, written exactly as assigned, with no numeric formatting.
        ''' </summary>
        Private importeTotalField As String

        ''' <summary>
        ''' Nothing omits the element. Its type matches EntidadSucedida on FacturaType and
        ''' LRAgenciasViajesType.
        ''' </summary>
        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        Public Property ClaveOperacion() As ClaveOperacionType
            Get
                Return Me.claveOperacionField
            End Get
            Set(ByVal value As ClaveOperacionType)
                Me.claveOperacionField = value
            End Set
        End Property

        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set(ByVal value As String)
                Me.importeTotalField = value
            End Set
        End Property

        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")> _
    Partial Public Class LRBajaCobrosMetalicoType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' This class holds only a Contraparte. With it Nothing, the record has no child elements
        ''' of its own beyond whatever RegistroAlvirio contributes.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")> _
    Partial Public Class LRBajaAgenciasViajesType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Same single-field shape as LRBajaCobrosMetalicoType. LRAgenciasViajesType below adds
        ''' ImporteTotal and EntidadSucedida after the Contraparte.
        ''' </summary>
        Private contraparteField As PersonaFisicaJuridicaType

        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")> _
    Partial Public Class LRAgenciasViajesType
        Inherits RegistroAlvirio

        Private contraparteField As PersonaFisicaJuridicaType

        ''' <summary>
        ''' Text amount passed through unchanged, like ImporteTotal in FacturaType and
        ''' LROperacionesSegurosType.
        ''' </summary>
        Private importeTotalField As String

        Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType

        Public Property Contraparte() As PersonaFisicaJuridicaType
            Get
                Return Me.contraparteField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaType)
                Me.contraparteField = value
            End Set
        End Property

        Public Property ImporteTotal() As String
            Get
                Return Me.importeTotalField
            End Get
            Set(ByVal value As String)
                Me.importeTotalField = value
            End Set
        End Property

        Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
            Get
                Return Me.entidadSucedidaField
            End Get
            Set(ByVal value As PersonaFisicaJuridicaUnicaESType)
                Me.entidadSucedidaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")> _
    Partial Public Class LRBajaBienesInversionType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Uses IDFacturaComunitariaType, the same identifier type as
        ''' LROperacionIntracomunitariaType, not the identifier types of the invoice records.
        ''' </summary>
        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' Plain String written verbatim. LRBienesInversionType has no matching top-level property
        ''' and carries its data in BienesInversion instead.
        ''' </summary>
        Private identificacionBienField As String

        Private refExternaField As String

        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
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

        Public Property RefExterna() As String
            Get
                Return Me.refExternaField
            End Get
            Set(ByVal value As String)
                Me.refExternaField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")> _
    Partial Public Class LRBienesInversionType
        Inherits RegistroAlvirio

        Private iDFacturaField As IDFacturaComunitariaType

        ''' <summary>
        ''' A single BienDeInversionType object, not an array, even though the property name is
        ''' plural.
        ''' </summary>
        Private bienesInversionField As BienDeInversionType

        Public Property IDFactura() As IDFacturaComunitariaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaComunitariaType)
                Me.iDFacturaField = value
            End Set
        End Property

        Public Property BienesInversion() As BienDeInversionType
            Get
                Return Me.bienesInversionField
            End Get
            Set(ByVal value As BienDeInversionType)
                Me.bienesInversionField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")> _
    Partial Public Class LRBajaRecibidasType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' IDFacturaRecibidaNombreBCType differs from the IDFacturaRecibidaType used by
        ''' LRFacturasRecibidasType.IDFactura, so values are not interchangeable between the two
        ''' records.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaNombreBCType

        ''' <summary>
        ''' Optional: Nothing leaves RefExterna out of the XML.
        ''' </summary>
        Private refExternaField As String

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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")> _
    Partial Public Class LRFacturasRecibidasType
        Inherits RegistroAlvirio

        ''' <summary>
        ''' Written before FacturaRecibida; both follow any public members inherited from
        ''' RegistroAlvirio.
        ''' </summary>
        Private iDFacturaField As IDFacturaRecibidaType

        ''' <summary>
        ''' Declared as FacturaRecibidaType, so inside it the elements inherited from FacturaType
        ''' come first, then DesgloseFactura and the rest of the subclass fields.
        ''' </summary>
        Private facturaRecibidaField As FacturaRecibidaType

        Public Property IDFactura() As IDFacturaRecibidaType
            Get
                Return Me.iDFacturaField
            End Get
            Set(ByVal value As IDFacturaRecibidaType)
                Me.iDFacturaField = value
            End Set
        End Property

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
