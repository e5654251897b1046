Imports System.Xml.Serialization

Namespace alvirioArabaServiceFactEmitidas
  
  ''' <summary>
  ''' Cancels an intra-community operation. It carries only the identifier and RefExterna, and uses
  ''' the same IDFacturaComunitariaType as LROperacionIntracomunitariaType.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
  Public Class LRBajaOperacionIntracomunitariaType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' The identifier is stored exactly as assigned, with no validation. When it is Nothing, the
    ''' serializer leaves the IDFactura element out, so the cancellation goes out without the key
    ''' that names the operation.
    ''' </summary>
    Private iDFacturaField As IDFacturaComunitariaType
    
    ''' <summary>
    ''' Nothing leaves RefExterna out, but an empty string still writes an empty element.
    ''' </summary>
    Private refExternaField As String
    
    ''' <summary>
    ''' XmlSerializer writes public read/write properties in declaration order, after any members
    ''' inherited from RegistroAlvirio. IDFactura therefore precedes RefExterna, and reordering
    ''' these properties reorders the elements on the wire.
    ''' </summary>
    Public Property IDFactura() As IDFacturaComunitariaType
      Get
        Return Me.iDFacturaField
      End Get
      Set
        ' The setter accepts any value, Nothing included, without checks. Any schema rule about
        ' required members has to be met by the code that fills this object before serializing it.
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
  
  ''' <summary>
  ''' Entry for an intra-community operation. A Nothing member is left out rather than sent empty.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
  Public Class LROperacionIntracomunitariaType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' The identifier comes first, followed by Contraparte and then OperacionIntracomunitaria. The
    ''' same IDFacturaComunitariaType instance can be shared with the matching cancellation type,
    ''' because both declare the identifier with this one type.
    ''' </summary>
    Private iDFacturaField As IDFacturaComunitariaType
    
    ''' <summary>
    ''' A Nothing counterparty omits the Contraparte element. No flag or check forces it to be
    ''' present.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' The operation detail is a single nested object. Setting it to Nothing drops the whole
    ''' OperacionIntracomunitaria element, not just some of its members.
    ''' </summary>
    Private operacionIntracomunitariaField As OperacionIntracomunitariaType
    
    Public Property IDFactura() As IDFacturaComunitariaType
      Get
        Return Me.iDFacturaField
      End Get
      Set
        Me.iDFacturaField = value
      End Set
    End Property
    
    Public Property Contraparte() As PersonaFisicaJuridicaType
      Get
        Return Me.contraparteField
      End Get
      Set
        Me.contraparteField = value
      End Set
    End Property
    
    ''' <summary>
    ''' The getter hands back the stored reference. Editing the returned object after assignment
    ''' changes what the next serialization writes.
    ''' </summary>
    Public Property OperacionIntracomunitaria() As OperacionIntracomunitariaType
      Get
        Return Me.operacionIntracomunitariaField
      End Get
      Set
        Me.operacionIntracomunitariaField = value
      End Set
    End Property
  End Class
  
  ''' <summary>
  ''' Insurance cancellation: Contraparte plus ClaveOperacion. The entry type below adds
  ''' ImporteTotal and EntidadSucedida.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
  Public Class LRBajaRegistroLROperacionesSegurosType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' The cancellation is keyed by the counterparty together with the operation key. The
    ''' serializer writes Contraparte first and ClaveOperacion second.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' ClaveOperacion has no Specified companion. Whether it appears depends only on the value held
    ''' here.
    ''' </summary>
    Private claveOperacionField As ClaveOperacionType
    
    Public Property Contraparte() As PersonaFisicaJuridicaType
      Get
        Return Me.contraparteField
      End Get
      Set
        Me.contraparteField = value
      End Set
    End Property
    
    Public Property ClaveOperacion() As ClaveOperacionType
      Get
        Return Me.claveOperacionField
      End Get
      Set
        Me.claveOperacionField = value
      End Set
    End Property
  End Class
  
  ''' <summary>
  ''' The insurance entry repeats the cancellation's Contraparte and ClaveOperacion in the same
  ''' order, then appends ImporteTotal and EntidadSucedida. Any inherited RegistroAlvirio members
  ''' are written before all four.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
  Public Class LROperacionesSegurosType
    Inherits RegistroAlvirio
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    Private claveOperacionField As ClaveOperacionType
    
    ''' <summary>
    ''' Amounts are Strings and go out exactly as given; no decimal or culture conversion happens
    ''' here. For example, 1234.56 formatted under a culture with a comma separator is sent as
    ''' "1234,56".
    ''' </summary>
    Private importeTotalField As String
    
    ''' <summary>
    ''' EntidadSucedida is typed PersonaFisicaJuridicaUnicaESType, not the PersonaFisicaJuridicaType
    ''' used by Contraparte. A counterparty object cannot be assigned here directly; the data must
    ''' be copied into the other type.
    ''' </summary>
    Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
    
    Public Property Contraparte() As PersonaFisicaJuridicaType
      Get
        Return Me.contraparteField
      End Get
      Set
        Me.contraparteField = value
      End Set
    End Property
    
    Public Property ClaveOperacion() As ClaveOperacionType
      Get
        Return Me.claveOperacionField
      End Get
      Set
        Me.claveOperacionField = value
      End Set
    End Property
    
    ''' <summary>
    ''' The setter stores the string untouched. Nothing omits the ImporteTotal element, while an
    ''' empty string writes an empty ImporteTotal element.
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
    ''' A Nothing successor entity leaves the EntidadSucedida element out. The other three members
    ''' are still written.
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
  
  ''' <summary>
  ''' Cash-collection cancellation carries only Contraparte. The entry type below adds ImporteTotal
  ''' and EntidadSucedida.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
  Public Class LRBajaCobrosMetalicoType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' With Contraparte as the only declared member, a Nothing value leaves this cancellation
    ''' carrying nothing but any inherited members.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    Public Property Contraparte() As PersonaFisicaJuridicaType
      Get
        Return Me.contraparteField
      End Get
      Set
        Me.contraparteField = value
      End Set
    End Property
  End Class
  
  ''' <summary>
  ''' The cash-collection entry writes Contraparte, ImporteTotal and EntidadSucedida in that order.
  ''' It has the same layout as the insurance entry, minus ClaveOperacion.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
  Public Class LRCobrosMetalicoType
    Inherits RegistroAlvirio
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' The total is text, so a value such as "1500.00" goes out character for character. Rounding
    ''' and the decimal separator are settled before assignment.
    ''' </summary>
    Private importeTotalField As String
    
    ''' <summary>
    ''' As in the other entries, the successor uses the single-entity person type rather than the
    ''' counterparty type.
    ''' </summary>
    Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
    
    Public Property Contraparte() As PersonaFisicaJuridicaType
      Get
        Return Me.contraparteField
      End Get
      Set
        Me.contraparteField = value
      End Set
    End Property
    
    ''' <summary>
    ''' Nothing omits the element and an empty string writes an empty one. No conversion to a number
    ''' happens on either get or set.
    ''' </summary>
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
  
  ''' <summary>
  ''' Travel-agency cancellation mirrors the cash-collection one and carries only Contraparte.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
  Public Class LRBajaAgenciasViajesType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' Contraparte is the only declared member. The serializer therefore writes any inherited
    ''' members and then at most one Contraparte element.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    Public Property Contraparte() As PersonaFisicaJuridicaType
      Get
        Return Me.contraparteField
      End Get
      Set
        Me.contraparteField = value
      End Set
    End Property
  End Class
  
  ''' <summary>
  ''' The travel-agency entry has the same three members, in the same order, as the cash-collection
  ''' entry. Both share the same types, so the values can be copied between them member by member.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
  Public Class LRAgenciasViajesType
    Inherits RegistroAlvirio
    
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' The amount travels as a string written verbatim, like every ImporteTotal in this namespace.
    ''' </summary>
    Private importeTotalField As String
    
    Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
    
    Public Property Contraparte() As PersonaFisicaJuridicaType
      Get
        Return Me.contraparteField
      End Get
      Set
        Me.contraparteField = value
      End Set
    End Property
    
    ''' <summary>
    ''' The getter returns whatever string was last set, including Nothing, with no formatting
    ''' applied on read.
    ''' </summary>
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
  
  ''' <summary>
  ''' Capital-goods cancellation names the good through the IdentificacionBien string. The entry
  ''' type carries a full BienDeInversionType instead, under the same IDFacturaComunitariaType
  ''' identifier.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
  Public Class LRBajaBienesInversionType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' The serialized order is IDFactura, then IdentificacionBien, then RefExterna. The good is
    ''' named by a free string instead of the full BienDeInversionType object.
    ''' </summary>
    Private iDFacturaField As IDFacturaComunitariaType
    
    ''' <summary>
    ''' IdentificacionBien is sent verbatim. Nothing omits it, while an empty string writes an empty
    ''' element.
    ''' </summary>
    Private identificacionBienField As String
    
    Private refExternaField As String
    
    Public Property IDFactura() As IDFacturaComunitariaType
      Get
        Return Me.iDFacturaField
      End Get
      Set
        Me.iDFacturaField = value
      End Set
    End Property
    
    ''' <summary>
    ''' No check links this string to any BienDeInversionType already sent. The caller must supply
    ''' text that identifies the good the service knows.
    ''' </summary>
    Public Property IdentificacionBien() As String
      Get
        Return Me.identificacionBienField
      End Get
      Set
        Me.identificacionBienField = value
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
  
  ''' <summary>
  ''' The capital-goods entry writes IDFactura and then one BienesInversion element, after any
  ''' inherited members.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
  Public Class LRBienesInversionType
    Inherits RegistroAlvirio
    
    Private iDFacturaField As IDFacturaComunitariaType
    
    ''' <summary>
    ''' Despite the plural property name, this holds a single BienDeInversionType object, not an
    ''' array. Each entry therefore carries exactly one good or none.
    ''' </summary>
    Private bienesInversionField As BienDeInversionType
    
    Public Property IDFactura() As IDFacturaComunitariaType
      Get
        Return Me.iDFacturaField
      End Get
      Set
        Me.iDFacturaField = value
      End Set
    End Property
    
    ''' <summary>
    ''' Assigning Nothing drops the BienesInversion element, leaving an entry that carries only its
    ''' identifier.
    ''' </summary>
    Public Property BienesInversion() As BienDeInversionType
      Get
        Return Me.bienesInversionField
      End Get
      Set
        Me.bienesInversionField = value
      End Set
    End Property
  End Class
  
  ''' <summary>
  ''' The received-invoice cancellation uses IDFacturaRecibidaNombreBCType, a different type from
  ''' the IDFacturaRecibidaType of LRFacturasRecibidasType. An identifier object cannot be reused
  ''' between the two without mapping.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
  Public Class LRBajaRecibidasType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' The received-invoice cancellation identifies the invoice with IDFacturaRecibidaNombreBCType,
    ''' written before RefExterna.
    ''' </summary>
    Private iDFacturaField As IDFacturaRecibidaNombreBCType
    
    Private refExternaField As String
    
    Public Property IDFactura() As IDFacturaRecibidaNombreBCType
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
  
  ''' <summary>
  ''' The received-invoice entry pairs the identifier with the invoice body. FacturaRecibida is
  ''' declared with the exact body type, so the serializer writes it without an xsi:type attribute.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
  Public Class LRFacturasRecibidasType
    Inherits RegistroAlvirio
    
    Private iDFacturaField As IDFacturaRecibidaType
    
    ''' <summary>
    ''' The body type belongs to the SuministroInformacion namespace, while this wrapper is declared
    ''' under SuministroLR. The two parts come from different schema namespaces.
    ''' </summary>
    Private facturaRecibidaField As FacturaRecibidaType
    
    Public Property IDFactura() As IDFacturaRecibidaType
      Get
        Return Me.iDFacturaField
      End Get
      Set
        Me.iDFacturaField = value
      End Set
    End Property
    
    ''' <summary>
    ''' Only a FacturaRecibidaType instance, or a subclass of it, can be assigned here. An
    ''' issued-invoice body cannot be placed in a received-invoice entry.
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
  
  ''' <summary>
  ''' All FacturaType members are written before the ones declared here, so DesgloseFactura follows
  ''' Macrodato on the wire.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
  Public Class FacturaRecibidaType
    Inherits FacturaType
    
    ''' <summary>
    ''' This DesgloseFactura element has the same name as the one FacturaExpedidaTypeTipoDesglose
    ''' writes, but it holds DesgloseFacturaRecibidasType. The two breakdowns are not
    ''' interchangeable objects.
    ''' </summary>
    Private desgloseFacturaField As DesgloseFacturaRecibidasType
    
    ''' <summary>
    ''' In received invoices Contraparte comes right after DesgloseFactura. In FacturaExpedidaType
    ''' it comes near the end, before TipoDesglose.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' The accounting-registration date is a plain string. No date formatting or parsing is
    ''' applied, so the text assigned is the text sent.
    ''' </summary>
    Private fechaRegContableField As String
    
    ''' <summary>
    ''' The deductible amount is text like the other amounts. Nothing omits the element.
    ''' </summary>
    Private cuotaDeducibleField As String
    
    ''' <summary>
    ''' Each value-with-flag pair here sends its element only when the Specified flag is True. A
    ''' value set without the flag is dropped silently.
    ''' </summary>
    Private aDeducirEnPeriodoPosteriorField As DeducirEnPeriodoPosteriorType
    
    ''' <summary>
    ''' The flag starts False. A new object sends no ADeducirEnPeriodoPosterior until this is set to
    ''' True.
    ''' </summary>
    Private aDeducirEnPeriodoPosteriorFieldSpecified As Boolean
    
    ''' <summary>
    ''' EjercicioDeduccion is a String written verbatim. PeriodoDeduccion has its own flag, so the
    ''' two are sent independently.
    ''' </summary>
    Private ejercicioDeduccionField As String
    
    Private periodoDeduccionField As TipoPeriodoType
    
    ''' <summary>
    ''' The flag defaults to False. After deserialization it is True only when the PeriodoDeduccion
    ''' element was present in the input.
    ''' </summary>
    Private periodoDeduccionFieldSpecified As Boolean
    
    Public Property DesgloseFactura() As DesgloseFacturaRecibidasType
      Get
        Return Me.desgloseFacturaField
      End Get
      Set
        Me.desgloseFacturaField = value
      End Set
    End Property
    
    Public Property Contraparte() As PersonaFisicaJuridicaType
      Get
        Return Me.contraparteField
      End Get
      Set
        Me.contraparteField = value
      End Set
    End Property
    
    Public Property FechaRegContable() As String
      Get
        Return Me.fechaRegContableField
      End Get
      Set
        Me.fechaRegContableField = value
      End Set
    End Property
    
    Public Property CuotaDeducible() As String
      Get
        Return Me.cuotaDeducibleField
      End Get
      Set
        Me.cuotaDeducibleField = value
      End Set
    End Property
    
    ''' <summary>
    ''' When the flag is True the serializer writes whatever this holds at that moment. Changing the
    ''' value later does not clear or set the flag.
    ''' </summary>
    Public Property ADeducirEnPeriodoPosterior() As DeducirEnPeriodoPosteriorType
      Get
        Return Me.aDeducirEnPeriodoPosteriorField
      End Get
      Set
        Me.aDeducirEnPeriodoPosteriorField = value
      End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer still finds it by the
    ''' Specified naming pattern and consults it for ADeducirEnPeriodoPosterior.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ADeducirEnPeriodoPosteriorSpecified() As Boolean
      Get
        Return Me.aDeducirEnPeriodoPosteriorFieldSpecified
      End Get
      Set
        Me.aDeducirEnPeriodoPosteriorFieldSpecified = value
      End Set
    End Property
    
    ''' <summary>
    ''' The deduction year is written as given. Nothing omits it, independently of PeriodoDeduccion.
    ''' </summary>
    Public Property EjercicioDeduccion() As String
      Get
        Return Me.ejercicioDeduccionField
      End Get
      Set
        Me.ejercicioDeduccionField = value
      End Set
    End Property
    
    Public Property PeriodoDeduccion() As TipoPeriodoType
      Get
        Return Me.periodoDeduccionField
      End Get
      Set
        Me.periodoDeduccionField = value
      End Set
    End Property
    
    ''' <summary>
    ''' Deserializing sets this True whenever a PeriodoDeduccion element is read. A
    ''' parsed-then-reserialized object keeps the period it arrived with.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PeriodoDeduccionSpecified() As Boolean
      Get
        Return Me.periodoDeduccionFieldSpecified
      End Get
      Set
        Me.periodoDeduccionFieldSpecified = value
      End Set
    End Property
  End Class
  
  ''' <summary>
  ''' XmlInclude lets a FacturaType reference carry a derived instance; the output then tags it with
  ''' xsi:type. A new subclass not listed here makes the serializer throw InvalidOperationException
  ''' when it meets one.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd"),  _
   System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaRecibidaType)),  _
   System.Xml.Serialization.XmlIncludeAttribute(GetType(FacturaExpedidaType))>  _
  Public Class FacturaType
    
    ''' <summary>
    ''' TipoFactura is the first member of every invoice body. Both derived bodies write their own
    ''' members only after all the ones declared here.
    ''' </summary>
    Private tipoFacturaField As ClaveTipoFacturaType
    
    ''' <summary>
    ''' TipoRectificativa is sent only with TipoRectificativaSpecified set. TipoFactura has no flag,
    ''' so only its own value decides whether it appears.
    ''' </summary>
    Private tipoRectificativaField As ClaveTipoRectificativaType
    
    ''' <summary>
    ''' The flag and the value are independent fields. Setting TipoRectificativa does not set this
    ''' flag, so the element stays out until the flag is changed.
    ''' </summary>
    Private tipoRectificativaFieldSpecified As Boolean
    
    ''' <summary>
    ''' Both invoice-list fields hold arrays of the same IDFacturaARType, kept by reference. Neither
    ''' is checked for duplicates or length.
    ''' </summary>
    Private facturasAgrupadasField() As IDFacturaARType
    
    Private facturasRectificadasField() As IDFacturaARType
    
    ''' <summary>
    ''' A Nothing rectification breakdown omits the ImporteRectificacion element, whatever
    ''' TipoRectificativa holds.
    ''' </summary>
    Private importeRectificacionField As DesgloseRectificacionType
    
    ''' <summary>
    ''' The operation date is a string, not a DateTime. Its format is whatever the caller assigns,
    ''' and Nothing leaves the element out.
    ''' </summary>
    Private fechaOperacionField As String
    
    ''' <summary>
    ''' Unlike the two additional keys below, this one has no Specified companion. Only its own
    ''' value decides whether it appears.
    ''' </summary>
    Private claveRegimenEspecialOTrascendenciaField As IdOperacionesTrascendenciaTributariaType
    
    Private claveRegimenEspecialOTrascendenciaAdicional1Field As IdOperacionesTrascendenciaTributariaType
    
    ''' <summary>
    ''' The two additional regime keys follow the main key on the wire. Each is gated by its own
    ''' flag, so Adicional2 can be sent without Adicional1.
    ''' </summary>
    Private claveRegimenEspecialOTrascendenciaAdicional1FieldSpecified As Boolean
    
    Private claveRegimenEspecialOTrascendenciaAdicional2Field As IdOperacionesTrascendenciaTributariaType
    
    Private claveRegimenEspecialOTrascendenciaAdicional2FieldSpecified As Boolean
    
    ''' <summary>
    ''' These plain strings are each omitted when Nothing and written as empty elements when set to
    ''' an empty string.
    ''' </summary>
    Private numRegistroAcuerdoFacturacionField As String
    
    Private importeTotalField As String
    
    Private baseImponibleACosteField As String
    
    Private descripcionOperacionField As String
    
    ''' <summary>
    ''' This RefExterna sits inside the invoice body and is separate from the RefExterna members of
    ''' the cancellation types.
    ''' </summary>
    Private refExternaField As String
    
    ''' <summary>
    ''' The flagged members that follow obey the same rule: each element is sent only while its
    ''' Specified flag is True.
    ''' </summary>
    Private facturaSimplificadaArticulos72_73Field As SimplificadaCualificadaType
    
    Private facturaSimplificadaArticulos72_73FieldSpecified As Boolean
    
    ''' <summary>
    ''' EntidadSucedida has no Specified companion. It is left out only when it is Nothing.
    ''' </summary>
    Private entidadSucedidaField As PersonaFisicaJuridicaUnicaESType
    
    Private regPrevioGGEEoREDEMEoCompetenciaField As RegPrevioGGEEoREDEMEoCompetenciaType
    
    Private regPrevioGGEEoREDEMEoCompetenciaFieldSpecified As Boolean
    
    Private macrodatoField As MacrodatoType
    
    Private macrodatoFieldSpecified As Boolean
    
    ''' <summary>
    ''' The setter does not touch TipoRectificativaSpecified or any other flag. Every flag has to be
    ''' managed separately.
    ''' </summary>
    Public Property TipoFactura() As ClaveTipoFacturaType
      Get
        Return Me.tipoFacturaField
      End Get
      Set
        Me.tipoFacturaField = value
      End Set
    End Property
    
    Public Property TipoRectificativa() As ClaveTipoRectificativaType
      Get
        Return Me.tipoRectificativaField
      End Get
      Set
        Me.tipoRectificativaField = value
      End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TipoRectificativaSpecified() As Boolean
      Get
        Return Me.tipoRectificativaFieldSpecified
      End Get
      Set
        Me.tipoRectificativaFieldSpecified = value
      End Set
    End Property
    
    ''' <summary>
    ''' Written as a FacturasAgrupadas wrapper with one IDFacturaAgrupada element per entry. Nothing
    ''' omits the wrapper, and an empty array writes an empty wrapper. Nothing entries are skipped
    ''' because IsNullable is False.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("IDFacturaAgrupada", IsNullable:=false)>  _
    Public Property FacturasAgrupadas() As IDFacturaARType()
      Get
        ' The getter returns the stored array itself, not a copy. Replacing an element of the
        ' returned array changes what will be serialized.
        Return Me.facturasAgrupadasField
      End Get
      Set
        Me.facturasAgrupadasField = value
      End Set
    End Property
    
    ''' <summary>
    ''' Same item type as FacturasAgrupadas, but a different item element name. Swapping the two
    ''' attributes would send grouped invoices as rectified ones.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("IDFacturaRectificada", IsNullable:=false)>  _
    Public Property FacturasRectificadas() As IDFacturaARType()
      Get
        Return Me.facturasRectificadasField
      End Get
      Set
        ' Assigning Nothing removes the FacturasRectificadas wrapper, while assigning an empty
        ' array keeps an empty wrapper in the output.
        Me.facturasRectificadasField = value
      End Set
    End Property
    
    ''' <summary>
    ''' The rectification breakdown is a single nested object and is written after the two invoice
    ''' lists.
    ''' </summary>
    Public Property ImporteRectificacion() As DesgloseRectificacionType
      Get
        Return Me.importeRectificacionField
      End Get
      Set
        Me.importeRectificacionField = value
      End Set
    End Property
    
    Public Property FechaOperacion() As String
      Get
        Return Me.fechaOperacionField
      End Get
      Set
        Me.fechaOperacionField = value
      End Set
    End Property
    
    ''' <summary>
    ''' This main key is written before both additional keys, in the order the three properties are
    ''' declared.
    ''' </summary>
    Public Property ClaveRegimenEspecialOTrascendencia() As IdOperacionesTrascendenciaTributariaType
      Get
        Return Me.claveRegimenEspecialOTrascendenciaField
      End Get
      Set
        Me.claveRegimenEspecialOTrascendenciaField = value
      End Set
    End Property
    
    Public Property ClaveRegimenEspecialOTrascendenciaAdicional1() As IdOperacionesTrascendenciaTributariaType
      Get
        Return Me.claveRegimenEspecialOTrascendenciaAdicional1Field
      End Get
      Set
        Me.claveRegimenEspecialOTrascendenciaAdicional1Field = value
      End Set
    End Property
    
    ''' <summary>
    ''' Deserialization sets this flag True when ClaveRegimenEspecialOTrascendenciaAdicional1 is
    ''' present. A round-tripped object sends the key again unless the flag is cleared.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ClaveRegimenEspecialOTrascendenciaAdicional1Specified() As Boolean
      Get
        Return Me.claveRegimenEspecialOTrascendenciaAdicional1FieldSpecified
      End Get
      Set
        Me.claveRegimenEspecialOTrascendenciaAdicional1FieldSpecified = value
      End Set
    End Property
    
    Public Property ClaveRegimenEspecialOTrascendenciaAdicional2() As IdOperacionesTrascendenciaTributariaType
      Get
        Return Me.claveRegimenEspecialOTrascendenciaAdicional2Field
      End Get
      Set
        Me.claveRegimenEspecialOTrascendenciaAdicional2Field = value
      End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ClaveRegimenEspecialOTrascendenciaAdicional2Specified() As Boolean
      Get
        Return Me.claveRegimenEspecialOTrascendenciaAdicional2FieldSpecified
      End Get
      Set
        Me.claveRegimenEspecialOTrascendenciaAdicional2FieldSpecified = value
      End Set
    End Property
    
    ''' <summary>
    ''' The agreement registration number goes out verbatim. Nothing omits it and an empty string
    ''' writes an empty element.
    ''' </summary>
    Public Property NumRegistroAcuerdoFacturacion() As String
      Get
        Return Me.numRegistroAcuerdoFacturacionField
      End Get
      Set
        Me.numRegistroAcuerdoFacturacionField = value
      End Set
    End Property
    
    ''' <summary>
    ''' ImporteTotal and BaseImponibleACoste are Strings sent verbatim, so the caller's formatting
    ''' is what the service receives.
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
    ''' BaseImponibleACoste is written directly after ImporteTotal.
    ''' </summary>
    Public Property BaseImponibleACoste() As String
      Get
        Return Me.baseImponibleACosteField
      End Get
      Set
        Me.baseImponibleACosteField = value
      End Set
    End Property
    
    Public Property DescripcionOperacion() As String
      Get
        Return Me.descripcionOperacionField
      End Get
      Set
        Me.descripcionOperacionField = value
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
    
    ''' <summary>
    ''' The element name contains dots, which a VB identifier cannot. Renaming the property leaves
    ''' the wire name unchanged, but editing this string breaks matching with the schema.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("FacturaSimplificadaArticulos7.2_7.3")>  _
    Public Property FacturaSimplificadaArticulos72_73() As SimplificadaCualificadaType
      Get
        Return Me.facturaSimplificadaArticulos72_73Field
      End Get
      Set
        Me.facturaSimplificadaArticulos72_73Field = value
      End Set
    End Property
    
    ''' <summary>
    ''' Renaming the property pair together keeps the flag working. Renaming only one breaks the
    ''' Specified name match, and the element would then be written without regard to the flag.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FacturaSimplificadaArticulos72_73Specified() As Boolean
      Get
        Return Me.facturaSimplificadaArticulos72_73FieldSpecified
      End Get
      Set
        Me.facturaSimplificadaArticulos72_73FieldSpecified = value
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
    
    ''' <summary>
    ''' This value is sent only while RegPrevioGGEEoREDEMEoCompetenciaSpecified is True. Assigning
    ''' it alone changes nothing in the output.
    ''' </summary>
    Public Property RegPrevioGGEEoREDEMEoCompetencia() As RegPrevioGGEEoREDEMEoCompetenciaType
      Get
        Return Me.regPrevioGGEEoREDEMEoCompetenciaField
      End Get
      Set
        Me.regPrevioGGEEoREDEMEoCompetenciaField = value
      End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RegPrevioGGEEoREDEMEoCompetenciaSpecified() As Boolean
      Get
        Return Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified
      End Get
      Set
        Me.regPrevioGGEEoREDEMEoCompetenciaFieldSpecified = value
      End Set
    End Property
    
    ''' <summary>
    ''' Macrodato is the last FacturaType member. The received body's DesgloseFactura and the issued
    ''' body's DatosInmueble follow it directly.
    ''' </summary>
    Public Property Macrodato() As MacrodatoType
      Get
        Return Me.macrodatoField
      End Get
      Set
        Me.macrodatoField = value
      End Set
    End Property
    
    ''' <summary>
    ''' With MacrodatoSpecified False the Macrodato element is never written, even when a value has
    ''' been assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MacrodatoSpecified() As Boolean
      Get
        Return Me.macrodatoFieldSpecified
      End Get
      Set
        Me.macrodatoFieldSpecified = value
      End Set
    End Property
  End Class
  
  ''' <summary>
  ''' The issued-invoice body in the SuministroInformacion namespace. It is listed in FacturaType's
  ''' XmlInclude, so it can travel where a FacturaType is declared.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
  Public Class FacturaExpedidaType
    Inherits FacturaType
    
    ''' <summary>
    ''' Carries issued-invoice members after the FacturaType ones, and adds its own Contraparte
    ''' after them.
    ''' </summary>
    Private datosInmuebleField() As DatosInmuebleType
    
    ''' <summary>
    ''' This amount is text sent verbatim, placed between DatosInmueble and the third-party flags.
    ''' </summary>
    Private importeTransmisionInmueblesSujetoAIVAField As String
    
    Private emitidaPorTercerosODestinatarioField As EmitidaPorTercerosType
    
    ''' <summary>
    ''' The flag defaults to False. Deserialization sets it True when
    ''' EmitidaPorTercerosODestinatario was present in the input.
    ''' </summary>
    Private emitidaPorTercerosODestinatarioFieldSpecified As Boolean
    
    ''' <summary>
    ''' Shares EmitidaPorTercerosType with EmitidaPorTercerosODestinatario, but each has its own
    ''' flag and is sent independently.
    ''' </summary>
    Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField As EmitidaPorTercerosType
    
    Private facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified As Boolean
    
    Private variosDestinatariosField As VariosDestinatariosType
    
    ''' <summary>
    ''' VariosDestinatarios is gated by this flag. Setting the value without the flag leaves it out
    ''' of the output.
    ''' </summary>
    Private variosDestinatariosFieldSpecified As Boolean
    
    Private cuponField As CuponType
    
    ''' <summary>
    ''' The coupon marker obeys the same flag rule and sits between VariosDestinatarios and the
    ''' dotted-name element.
    ''' </summary>
    Private cuponFieldSpecified As Boolean
    
    Private facturaSinIdentifDestinatarioAritculo61dField As CompletaSinDestinatarioType
    
    Private facturaSinIdentifDestinatarioAritculo61dFieldSpecified As Boolean
    
    ''' <summary>
    ''' This Contraparte is declared on FacturaExpedidaType, so it is written after every
    ''' FacturaType member and after all the issued-invoice flags above.
    ''' </summary>
    Private contraparteField As PersonaFisicaJuridicaType
    
    ''' <summary>
    ''' Holds the wrapper whose Item decides which breakdown element appears. It is written last in
    ''' the issued body.
    ''' </summary>
    Private tipoDesgloseField As FacturaExpedidaTypeTipoDesglose
    
    ''' <summary>
    ''' Written as a DatosInmueble wrapper of DetalleInmueble elements. Nothing entries are skipped,
    ''' and a Nothing array omits the wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("DetalleInmueble", IsNullable:=false)>  _
    Public Property DatosInmueble() As DatosInmuebleType()
      Get
        ' The getter returns the stored array reference. Edits to its entries show up in the next
        ' serialization.
        Return Me.datosInmuebleField
      End Get
      Set
        Me.datosInmuebleField = value
      End Set
    End Property
    
    Public Property ImporteTransmisionInmueblesSujetoAIVA() As String
      Get
        Return Me.importeTransmisionInmueblesSujetoAIVAField
      End Get
      Set
        Me.importeTransmisionInmueblesSujetoAIVAField = value
      End Set
    End Property
    
    Public Property EmitidaPorTercerosODestinatario() As EmitidaPorTercerosType
      Get
        Return Me.emitidaPorTercerosODestinatarioField
      End Get
      Set
        Me.emitidaPorTercerosODestinatarioField = value
      End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EmitidaPorTercerosODestinatarioSpecified() As Boolean
      Get
        Return Me.emitidaPorTercerosODestinatarioFieldSpecified
      End Get
      Set
        Me.emitidaPorTercerosODestinatarioFieldSpecified = value
      End Set
    End Property
    
    Public Property FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGas() As EmitidaPorTercerosType
      Get
        Return Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField
      End Get
      Set
        Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasField = value
      End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FacturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasSpecified() As Boolean
      Get
        Return Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified
      End Get
      Set
        Me.facturacionDispAdicionalTerceraYsextayDelMercadoOrganizadoDelGasFieldSpecified = value
      End Set
    End Property
    
    ''' <summary>
    ''' The value alone does not send the element; VariosDestinatariosSpecified must also be True.
    ''' </summary>
    Public Property VariosDestinatarios() As VariosDestinatariosType
      Get
        Return Me.variosDestinatariosField
      End Get
      Set
        Me.variosDestinatariosField = value
      End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property VariosDestinatariosSpecified() As Boolean
      Get
        Return Me.variosDestinatariosFieldSpecified
      End Get
      Set
        Me.variosDestinatariosFieldSpecified = value
      End Set
    End Property
    
    ''' <summary>
    ''' Assigning Cupon does not set CuponSpecified. Both need setting for the element to appear.
    ''' </summary>
    Public Property Cupon() As CuponType
      Get
        Return Me.cuponField
      End Get
      Set
        Me.cuponField = value
      End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CuponSpecified() As Boolean
      Get
        Return Me.cuponFieldSpecified
      End Get
      Set
        Me.cuponFieldSpecified = value
      End Set
    End Property
    
    ''' <summary>
    ''' Dotted element name mapped onto a legal identifier, as with the simplified-invoice element
    ''' in FacturaType.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("FacturaSinIdentifDestinatarioAritculo6.1.d")>  _
    Public Property FacturaSinIdentifDestinatarioAritculo61d() As CompletaSinDestinatarioType
      Get
        ' Sent only when FacturaSinIdentifDestinatarioAritculo61dSpecified is True. The element
        ' name is fixed by the attribute, not by this property's name.
        Return Me.facturaSinIdentifDestinatarioAritculo61dField
      End Get
      Set
        Me.facturaSinIdentifDestinatarioAritculo61dField = value
      End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FacturaSinIdentifDestinatarioAritculo61dSpecified() As Boolean
      Get
        Return Me.facturaSinIdentifDestinatarioAritculo61dFieldSpecified
      End Get
      Set
        Me.facturaSinIdentifDestinatarioAritculo61dFieldSpecified = value
      End Set
    End Property
    
    ''' <summary>
    ''' A Nothing counterparty omits the Contraparte element.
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
    ''' No Specified companion. Nothing omits the element, and the choice itself lives in
    ''' FacturaExpedidaTypeTipoDesglose.
    ''' </summary>
    Public Property TipoDesglose() As FacturaExpedidaTypeTipoDesglose
      Get
        ' The getter returns the wrapper object itself. Changing its Item afterwards switches
        ' which breakdown element gets written.
        Return Me.tipoDesgloseField
      End Get
      Set
        Me.tipoDesgloseField = value
      End Set
    End Property
  End Class
  
  ''' <summary>
  ''' Schema choice between two breakdown forms. AnonymousType means the schema defines this type
  ''' inline, with no named type of its own.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="https://alvirio.araba.eus/documentos/SuministroInformacion.xsd")>  _
  Public Class FacturaExpedidaTypeTipoDesglose
    
    ''' <summary>
    ''' Typed as Object, this field accepts any value at compile time. Only the serializer, working
    ''' from the attributes on Item, limits which types are valid.
    ''' </summary>
    Private itemField As Object
    
    ''' <summary>
    ''' The runtime type of Item picks the element name: TipoSinDesgloseType is written as
    ''' DesgloseFactura, TipoConDesgloseType as DesgloseTipoOperacion. Any other type throws
    ''' InvalidOperationException on serialization, and Nothing writes neither element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("DesgloseFactura", GetType(TipoSinDesgloseType)),  _
     System.Xml.Serialization.XmlElementAttribute("DesgloseTipoOperacion", GetType(TipoConDesgloseType))>  _
    Public Property Item() As Object
      Get
        Return Me.itemField
      End Get
      Set
        ' No type check happens on assignment. A wrong type is reported only later, when
        ' serialization throws.
        Me.itemField = value
      End Set
    End Property
  End Class
  
  ''' <summary>
  ''' Cancels an issued invoice by IDFacturaExpedidaBCType, the same type used as ClavePaginacion in
  ''' LRFiltroEmitidasType.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
   System.SerializableAttribute(),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ComponentModel.DesignerCategoryAttribute("code"),  _
   System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://alvirio.araba.eus/documentos/SuministroLR.xsd")>  _
  Public Class LRBajaExpedidasType
    Inherits RegistroAlvirio
    
    ''' <summary>
    ''' The identifier is written first, then RefExterna, after any inherited RegistroAlvirio
    ''' members.
    ''' </summary>
    Private iDFacturaField As IDFacturaExpedidaBCType
    
    Private refExternaField As String
    
    Public Property IDFactura() As IDFacturaExpedidaBCType
      Get
        Return Me.iDFacturaField
      End Get
      Set
        Me.iDFacturaField = value
      End Set
    End Property
    
    ''' <summary>
    ''' Nothing omits RefExterna, while an empty string writes an empty RefExterna element.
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
  
End Namespace
