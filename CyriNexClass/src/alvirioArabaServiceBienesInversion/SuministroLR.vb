Option Strict On
Option Explicit On


Namespace alvirioArabaServiceBienesInversion
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Partial Public Class LROperacionesSegurosType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Insurance-operation record, written after the inherited RegistroAlvirio members. XmlType sets no
    ''' TypeName, so each class name in this file is its schema type name, and renaming a class
    ''' changes any xsi:type written for it.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' XmlSerializer emits members in declaration order, so ClaveOperacion is written between
    ''' Contraparte and ImporteTotal; moving this declaration moves the element.
    ''' </summary>
    Private claveOperacionField As ClaveOperacionType
    
    ''' <summary>
    ''' The amount is held as text, so no range or decimal check happens in this class; any string,
    ''' including an empty one, is written verbatim as the element's content.
    ''' </summary>
    Private importeTotalField As String
    
    ''' <summary>
    ''' When this stays Nothing the EntidadSucedida element is left out, so a record with no
    ''' successor entity needs no placeholder value.
    ''' </summary>
    Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
    
    ''' <summary>
    ''' Contraparte is the first element this class adds after the inherited members; reordering
    ''' these properties reorders the XML elements.
    ''' </summary>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
    
    ''' <summary>
    ''' ClaveOperacion is the one member the cash-receipt and travel-agency records lack, so it is
    ''' what sets this record's content apart from theirs.
    ''' </summary>
    Public Property ClaveOperacion() As ClaveOperacionType
        Get
            Return Me.claveOperacionField
        End Get
        Set
            Me.claveOperacionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the text exactly as set; nothing here parses it, so a malformed amount is not caught
    ''' by this class.
    ''' </summary>
    Public Property ImporteTotal() As String
        Get
            Return Me.importeTotalField
        End Get
        Set
            Me.importeTotalField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Reading a record back leaves this Nothing when the incoming XML carries no EntidadSucedida
    ''' element.
    ''' </summary>
    Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
        Get
            Return Me.entidadSucedidaField
        End Get
        Set
            Me.entidadSucedidaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Partial Public Class LRBajaCobrosMetalicoType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Beyond the inherited members this deletion carries only Contraparte, with no ImporteTotal or
    ''' EntidadSucedida, unlike LRCobrosMetalicoType.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' This deletion differs from the other one-member deletion only by its class, so the class
    ''' name is what separates the two in the serialized output.
    ''' </summary>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            ' Assigning Nothing leaves the record with no elements beyond the inherited ones.
            Me.contraparteField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Partial Public Class LRCobrosMetalicoType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Cash-receipt record. ImporteTotal is text, so the caller formats it, as with invoice
    ''' amounts.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' Same element name and text type as ImporteTotal in LROperacionesSegurosType, so both records
    ''' expect an amount string formatted the same way.
    ''' </summary>
    Private importeTotalField As String
    
    ''' <summary>
    ''' Optional from this class's side: left as Nothing, the element is not written.
    ''' </summary>
    Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
    
    ''' <summary>
    ''' Declared first, so Contraparte precedes ImporteTotal and EntidadSucedida in every
    ''' cash-receipt record.
    ''' </summary>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
    
    Public Property ImporteTotal() As String
        Get
            Return Me.importeTotalField
        End Get
        Set
            Me.importeTotalField = value
        End Set
    End Property
    
    Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
        Get
            Return Me.entidadSucedidaField
        End Get
        Set
            Me.entidadSucedidaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Partial Public Class LRBajaAgenciasViajesType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Like LRBajaCobrosMetalicoType, this carries only Contraparte beyond the inherited members.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' Setting Contraparte is the only way to give this deletion any content of its own; left unset
    ''' it serializes with the inherited members alone.
    ''' </summary>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Partial Public Class LRAgenciasViajesType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Has the same members in the same order as LRCobrosMetalicoType, but it is a separate type,
    ''' so an instance of one is not accepted where the other is declared.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' An empty string here writes an empty ImporteTotal element, while Nothing writes none; the
    ''' two produce different XML.
    ''' </summary>
    Private importeTotalField As String
    
    ''' <summary>
    ''' Holds PersonaFisicaJuridicaUnicaESType rather than the PersonaFisicaJuridicaType used by
    ''' Contraparte, so the two person elements carry different content.
    ''' </summary>
    Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
    
    ''' <summary>
    ''' Contraparte leads the travel-agency record, matching its position in the cash-receipt
    ''' record.
    ''' </summary>
    Public Property Contraparte() As PersonaFisicaJuridicaType
        Get
            Return Me.contraparteField
        End Get
        Set
            Me.contraparteField = value
        End Set
    End Property
    
    Public Property ImporteTotal() As String
        Get
            Return Me.importeTotalField
        End Get
        Set
            Me.importeTotalField = value
        End Set
    End Property
    
    Public Property EntidadSucedida() As PersonaFisicaJuridicaUnicaESType
        Get
            Return Me.entidadSucedidaField
        End Get
        Set
            Me.entidadSucedidaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Partial Public Class LRBajaBienesInversionType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Capital-goods deletion. Its IDFactura uses IDFacturaComunitariaType, unlike the invoice
    ''' deletions below. IdentificacionBien and RefExterna are free text written verbatim.
    ''' </summary>
    Private iDFacturaField As IDFacturaComunitariaType
    
    ''' <summary>
    ''' Free text with no length check here; an empty string yields an empty element and Nothing
    ''' yields none.
    ''' </summary>
    Private identificacionBienField As String
    
    Private refExternaField As String
    
    ''' <summary>
    ''' Declared first, so IDFactura precedes IdentificacionBien and RefExterna in each
    ''' capital-goods deletion.
    ''' </summary>
    Public Property IDFactura() As IDFacturaComunitariaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    Public Property IdentificacionBien() As String
        Get
            Return Me.identificacionBienField
        End Get
        Set
            Me.identificacionBienField = value
        End Set
    End Property
    
    ''' <summary>
    ''' RefExterna is the last element of this record; leaving it Nothing drops it entirely.
    ''' </summary>
    Public Property RefExterna() As String
        Get
            Return Me.refExternaField
        End Get
        Set
            Me.refExternaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Partial Public Class LRBajaRecibidasType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Deletion of a received invoice. Its IDFactura uses IDFacturaRecibidaNombreBCType, a
    ''' different type from the one LRFacturasRecibidasType uses.
    ''' </summary>
    Private iDFacturaField As IDFacturaRecibidaNombreBCType
    
    ''' <summary>
    ''' Held as plain text with no format check in this class.
    ''' </summary>
    Private refExternaField As String
    
    ''' <summary>
    ''' The identifier is the only structured member here, so it carries everything this deletion
    ''' needs to name the invoice.
    ''' </summary>
    Public Property IDFactura() As IDFacturaRecibidaNombreBCType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Left as Nothing, no RefExterna element follows IDFactura in the output.
    ''' </summary>
    Public Property RefExterna() As String
        Get
            Return Me.refExternaField
        End Get
        Set
            Me.refExternaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Partial Public Class LRFacturasRecibidasType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' These elements take this file's namespace, while the children of FacturaRecibida take the
    ''' SuministroInformacion.xsd namespace of FacturaType, so one record mixes both namespaces.
    ''' </summary>
    Private iDFacturaField As IDFacturaRecibidaType
    
    ''' <summary>
    ''' The invoice body lives in a separate member from the identifier, so one can be set without
    ''' the other.
    ''' </summary>
    Private facturaRecibidaField As FacturaRecibidaType
    
    ''' <summary>
    ''' IDFactura is declared before FacturaRecibida, so the identifying data precedes the invoice
    ''' body in each record.
    ''' </summary>
    Public Property IDFactura() As IDFacturaRecibidaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Leaving FacturaRecibida as Nothing writes a record that holds the identifier only.
    ''' </summary>
    Public Property FacturaRecibida() As FacturaRecibidaType
        Get
            Return Me.facturaRecibidaField
        End Get
        Set
            Me.facturaRecibidaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Partial Public Class LRBajaExpedidasType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Deletion of an issued invoice. Its IDFactura uses IDFacturaExpedidaBCType, not the
    ''' IDFacturaExpedidaType of LRfacturasEmitidasType.
    ''' </summary>
    Private iDFacturaField As IDFacturaExpedidaBCType
    
    ''' <summary>
    ''' As in the received-invoice deletion, RefExterna follows the identifier and is written as
    ''' plain text.
    ''' </summary>
    Private refExternaField As String
    
    ''' <summary>
    ''' This identifier type is separate from the one used when the invoice is first recorded, so a
    ''' deletion cannot simply reuse that record's IDFactura object.
    ''' </summary>
    Public Property IDFactura() As IDFacturaExpedidaBCType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    Public Property RefExterna() As String
        Get
            Return Me.refExternaField
        End Get
        Set
            Me.refExternaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
Partial Public Class LRfacturasEmitidasType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' The lower-case f is part of the schema type name, because the class name is used as written.
    ''' </summary>
    Private iDFacturaField As IDFacturaExpedidaType
    
    Private facturaExpedidaField As FacturaExpedidaType
    
    ''' <summary>
    ''' Written before FacturaExpedida, keeping the same identifier-then-body order as
    ''' LRFacturasRecibidasType.
    ''' </summary>
    Public Property IDFactura() As IDFacturaExpedidaType
        Get
            Return Me.iDFacturaField
        End Get
        Set
            Me.iDFacturaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds the issued-invoice body; Nothing here omits the element and leaves only IDFactura
    ''' after the inherited members.
    ''' </summary>
    Public Property FacturaExpedida() As FacturaExpedidaType
        Get
            Return Me.facturaExpedidaField
        End Get
        Set
            Me.facturaExpedidaField = value
        End Set
    End Property
End Class

End Namespace
